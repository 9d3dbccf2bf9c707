' Runs a one-time maintenance pass on a Jet .mdb database when the form loads, then ends the
' program. After the user confirms, databasecheck adds and changes columns through OleDb and
' reopens the same fixed-path file through DAO so that text fields accept empty strings. It then
' copies the configured database file to a time-stamped backup and deletes EchoBeliever rows that
' no EchoList row points to. The schema statements must run before the DAO pass so that newly
' added text columns are included. The shared DAO fields are used only by that pass.
Imports System.Data.OleDb

Public Class Form1

    Public Sub New()
        MyBase.New()

        'この呼び出しは Windows フォーム デザイナで必要です。
        InitializeComponent()

        'InitializeComponent() 呼び出しの後で初期化を追加します。

    End Sub

    ''' <summary>
    ''' These are Shared, so one table definition, loop counter, database and engine serve every
    ''' instance; dbE is created on first use of the class, before any form loads.
    ''' </summary>
    Shared td As DAO.TableDef
    Shared i As Integer
    Shared db As DAO.Database
    Shared dbE As New DAO.DBEngine

    ''' <summary>
    ''' The check runs inside Load and End then terminates the process, so the form itself is never
    ''' left on screen.
    ''' </summary>
    Private Sub Form1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Cursor = Cursors.WaitCursor
        databasecheck()
        Cursor = Cursors.Default
        End

    End Sub

    ''' <summary>
    ''' Declares no return type and returns no value, so it is used only for its effects; a No
    ''' answer skips every database step.
    ''' </summary>
    Private Function databasecheck()

        If MessageBox.Show("データチェックをします。よろしいですか？", "データチェック", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.Yes Then
            Dim cn2 As OleDbConnection
            Try
                cn2 = New OleDbConnection( _
                  "Provider = Microsoft.Jet.Oledb.4.0;" & _
                  "Data Source=C:\JalribexEcho\JalribexEcho.mdb;")
                cn2.Open()

                ' Every schema change sits in its own Try with an empty Catch, so a statement that
                ' fails, for instance because the column already exists on a repeated run, is
                ' dropped silently and the next one still runs. This lets the whole list be
                ' replayed against a partly updated file. The row count from ExecuteNonQuery is
                ' not used.
                Try
                    'EchoList
                    Dim sqlstr2 As String = "ALTER TABLE EchoList ADD ToubaKB BIT"
                    Dim cmd2 As New OleDbCommand(sqlstr2, cn2)
                    Dim recs2 As Integer = cmd2.ExecuteNonQuery()
                Catch ex As Exception
                End Try
                ' Each of the first three EchoList changes is paired with the same change on
                ' EchoQuery, so both tables receive identical columns there.
                Try
                    Dim sqlstr2 As String = "ALTER TABLE EchoQuery ADD ToubaKB BIT"
                    Dim cmd2 As New OleDbCommand(sqlstr2, cn2)
                    Dim recs2 As Integer = cmd2.ExecuteNonQuery()
                Catch ex As Exception
                End Try


                Try
                    'EchoList
                    Dim sqlstr2 As String = "ALTER TABLE EchoList ADD DeathDate datetime, Zokugara TEXT(50) WITH COMPRESSION"
                    Dim cmd2 As New OleDbCommand(sqlstr2, cn2)
                    Dim recs2 As Integer = cmd2.ExecuteNonQuery()
                Catch ex As Exception
                End Try
                Try
                    Dim sqlstr2 As String = "ALTER TABLE EchoQuery ADD DeathDate datetime, Zokugara TEXT(50) WITH COMPRESSION"
                    Dim cmd2 As New OleDbCommand(sqlstr2, cn2)
                    Dim recs2 As Integer = cmd2.ExecuteNonQuery()
                Catch ex As Exception
                End Try


                Try
                    'EchoList
                    Dim sqlstr2 As String = "ALTER TABLE EchoList ADD DeathAge long, BelieverName TEXT(50) WITH COMPRESSION, BelieverNameKana TEXT(50) WITH COMPRESSION, Sex TEXT(50) WITH COMPRESSION, JapanYear TEXT(50) WITH COMPRESSION, Seireki long, Tuki long, Hi long"
                    Dim cmd2 As New OleDbCommand(sqlstr2, cn2)
                    Dim recs2 As Integer = cmd2.ExecuteNonQuery()
                Catch ex As Exception
                End Try
                Try
                    Dim sqlstr2 As String = "ALTER TABLE EchoQuery ADD DeathAge long, BelieverName TEXT(50) WITH COMPRESSION, BelieverNameKana TEXT(50) WITH COMPRESSION, Sex TEXT(50) WITH COMPRESSION, JapanYear TEXT(50) WITH COMPRESSION, Seireki long, Tuki long, Hi long"
                    Dim cmd2 As New OleDbCommand(sqlstr2, cn2)
                    Dim recs2 As Integer = cmd2.ExecuteNonQuery()
                Catch ex As Exception
                End Try

                '2003/2/13 add start--------------------------
                Try
                    Dim sqlstr2 As String = "ALTER TABLE EchoBeliever ADD Assortment TEXT(50) WITH COMPRESSION, AcreCD long, AcreName TEXT(50) WITH COMPRESSION, AcreLine TEXT(50) WITH COMPRESSION, AcreNo TEXT(50) WITH COMPRESSION"
                    Dim cmd2 As New OleDbCommand(sqlstr2, cn2)
                    Dim recs2 As Integer = cmd2.ExecuteNonQuery()
                Catch ex As Exception
                End Try
                '2003/2/13 add end ---------------------------

                Try
                    Dim sqlstr2 As String = "ALTER TABLE EchoList ADD SeshuKana TEXT(50) WITH COMPRESSION, OldID long"
                    Dim cmd2 As New OleDbCommand(sqlstr2, cn2)
                    Dim recs2 As Integer = cmd2.ExecuteNonQuery()
                Catch ex As Exception
                End Try
                Try
                    Dim sqlstr2 As String = "ALTER TABLE EchoBeliever ADD SeshuKana TEXT(50) WITH COMPRESSION"
                    Dim cmd2 As New OleDbCommand(sqlstr2, cn2)
                    Dim recs2 As Integer = cmd2.ExecuteNonQuery()
                Catch ex As Exception
                End Try

                Try
                    ' Adds ZokumyoEchoKB as BIT; the ALTER COLUMN further down turns it into
                    ' TEXT(2). On a fresh file this ADD must come first, and on later runs it
                    ' fails while the conversion is simply applied again.
                    Dim sqlstr2 As String = "ALTER TABLE EchoQuery ADD ZokumyoEchoKB BIT, OldID long"
                    Dim cmd2 As New OleDbCommand(sqlstr2, cn2)
                    Dim recs2 As Integer = cmd2.ExecuteNonQuery()
                Catch ex As Exception
                End Try
                Try
                    Dim sqlstr2 As String = "ALTER TABLE EchoList ADD Kingaku long, BelieverID long"
                    Dim cmd2 As New OleDbCommand(sqlstr2, cn2)
                    Dim recs2 As Integer = cmd2.ExecuteNonQuery()
                Catch ex As Exception
                End Try
                Try
                    Dim sqlstr2 As String = "ALTER TABLE EchoQuery ADD Kingaku long"
                    Dim cmd2 As New OleDbCommand(sqlstr2, cn2)
                    Dim recs2 As Integer = cmd2.ExecuteNonQuery()
                Catch ex As Exception
                End Try
                Try
                    Dim sqlstr2 As String = "ALTER TABLE EchoQuery ADD MainKaimyou TEXT(50) WITH COMPRESSION, MainKaimyouKana TEXT(50) WITH COMPRESSION"
                    Dim cmd2 As New OleDbCommand(sqlstr2, cn2)
                    Dim recs2 As Integer = cmd2.ExecuteNonQuery()
                Catch ex As Exception
                End Try
                Try
                    ' Keep this after the ADD of ZokumyoEchoKB: the column has to exist before its
                    ' type can be changed to a two-character text field.
                    Dim sqlstr2 As String = "ALTER TABLE EchoQuery ALTER COLUMN ZokumyoEchoKB TEXT(2) WITH COMPRESSION"
                    Dim cmd2 As New OleDbCommand(sqlstr2, cn2)
                    Dim recs2 As Integer = cmd2.ExecuteNonQuery()
                Catch ex As Exception
                End Try
                Try
                    Dim sqlstr2 As String = "ALTER TABLE EchoQuery ADD MeisaiID long"
                    Dim cmd2 As New OleDbCommand(sqlstr2, cn2)
                    Dim recs2 As Integer = cmd2.ExecuteNonQuery()
                Catch ex As Exception
                End Try
                Try
                    Dim sqlstr2 As String = "ALTER TABLE EchoBeliever ADD PostFG YESNO"
                    Dim cmd2 As New OleDbCommand(sqlstr2, cn2)
                    Dim recs2 As Integer = cmd2.ExecuteNonQuery()
                Catch ex As Exception
                End Try
                Try
                    Dim sqlstr2 As String = "ALTER TABLE EchoQuery ADD KaimyouEchoKB TEXT(2) WITH COMPRESSION"
                    Dim cmd2 As New OleDbCommand(sqlstr2, cn2)
                    Dim recs2 As Integer = cmd2.ExecuteNonQuery()
                Catch ex As Exception
                End Try
            Catch ex As Exception
                ' A database that cannot be opened stops the check, as a failed backup does.
                MessageBox.Show(ex.Message, "データチェック", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                GoTo line1
            Finally
                ' This also runs when the Catch jumps to line1, because leaving a Try block by
                ' GoTo still executes Finally; the connection is closed before DAO opens the same
                ' file.
                cn2.Close()
                cn2.Dispose()
            End Try


            ' Walks each field of the three tables by index, using the shared counter i. It sets
            ' AllowZeroLength only on dbText fields, which include the text columns just added. An
            ' exception in one table skips the tables after it, but the check still goes on to the
            ' backup.
            Try
                '法名データベースを開く
                db = dbE.OpenDatabase("C:\JalribexEcho\JalribexEcho.mdb")

                td = db.TableDefs.Item("EchoList")
                For i = 0 To td.Fields.Count - 1
                    If td.Fields(i).Type = DAO.DataTypeEnum.dbText Then td.Fields(i).AllowZeroLength = True
                Next
                td = db.TableDefs.Item("EchoQuery")
                For i = 0 To td.Fields.Count - 1
                    If td.Fields(i).Type = DAO.DataTypeEnum.dbText Then td.Fields(i).AllowZeroLength = True
                Next
                td = db.TableDefs.Item("EchoBeliever")
                For i = 0 To td.Fields.Count - 1
                    If td.Fields(i).Type = DAO.DataTypeEnum.dbText Then td.Fields(i).AllowZeroLength = True
                Next

            Catch ex As Exception
                MessageBox.Show(ex.Message, "データチェック", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Finally
                ' Closing and clearing the shared field here means no database stays open once the
                ' pass ends, even after an error.
                If Not db Is Nothing Then
                    db.Close()
                    db = Nothing
                End If
            End Try

            'ローカルにファイルをコピー
            Dim tmpdate As String
            Dim datafile As String
            Try
                ' The source path comes from the EchoFileName setting, while the schema steps
                ' above use the fixed path C:\JalribexEcho\JalribexEcho.mdb.
                Dim echoFilePath As String = InitialValues.Ini_InitialValues("EchoFileName").ToString
                datafile = "C:\JalribexEcho\JalribexEcho"
                ' Minute precision, e.g. yyyyMMddHHmm gives twelve digits, so the copy is
                ' C:\JalribexEcho\JalribexEcho plus those digits plus .mdb; two runs in the same minute
                ' produce the same name.
                tmpdate = Format(Date.Now, "yyyyMMddHHmm")
                FileSystem.FileCopy(echoFilePath, datafile & tmpdate & ".mdb")
            Catch excep As Exception
                MessageBox.Show(excep.Message, "データバックアップ", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                GoTo line1
            End Try


            ' This connection uses the configured EchoFileName path, not the fixed one. It is
            ' never opened here, because Fill opens and closes a closed connection on its own.
            Dim cn As OleDbConnection
            cn = New OleDbConnection( _
              "Provider=Microsoft.Jet.OLEDB.4.0;" & _
              "Data Source=" & InitialValues.Ini_InitialValues("EchoFileName").ToString & ";")
            Try
                ' The LEFT JOIN keeps every EchoBeliever row, and the Is Null filter keeps only
                ' those with no EchoList row whose BelieverID equals their ID. For example, IDs 1,
                ' 2 and 3 with EchoList BelieverIDs 1 and 3 yield just 2.
                Dim EchoBelieverDA As New OleDbDataAdapter("SELECT EchoBeliever.ID FROM EchoBeliever LEFT JOIN EchoList ON EchoBeliever.ID = EchoList.BelieverID WHERE (((EchoList.BelieverID) Is Null));", cn)
                Dim EchoBelieverDS As New DataSet
                EchoBelieverDA.Fill(EchoBelieverDS, "EchoBeliever")
                ' With no orphans, Exit Try leaves at once; Finally still closes the connection.
                If EchoBelieverDS.Tables("EchoBeliever").DefaultView.Count = 0 Then
                    Exit Try
                End If
                Dim ix As Long
                For ix = 0 To EchoBelieverDS.Tables("EchoBeliever").DefaultView.Count - 1
                    ' Each orphan is deleted by its ID, written directly into the SQL text,
                    ' through CommandDataSet.DeleteSearchCreate. The loop stops at the first call
                    ' that returns True, so any IDs after that one stay in the table.
                    If CommandDataSet.DeleteSearchCreate("DELETE FROM EchoBeliever WHERE ID=" & EchoBelieverDS.Tables("EchoBeliever").DefaultView(ix)("ID").ToString & "", "SELECT * FROM EchoBeliever", "EchoBeliever", "") = True Then
                        Exit For
                    End If
                Next

            Catch ex As Exception
                MessageBox.Show(ex.Message, "削除", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Finally
                cn.Close()
                cn.Dispose()
            End Try


            ' This is reached after the cleanup even if it raised an error, since that Catch only
            ' shows a message.
            MessageBox.Show("終了しました。", "データチェック", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End If
        ' Runs whether the user answered Yes or No; only the jumps after a failed open or backup skip it.
        Shell("C:\JalribexEcho\dataconv.exe", AppWinStyle.NormalFocus)
' This is the target of both GoTo jumps. Nothing follows, so the function returns and Load then
' ends the program.
line1:

    End Function

End Class
