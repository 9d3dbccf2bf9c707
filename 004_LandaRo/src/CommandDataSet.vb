' Runs SQL against one of several Jet database files chosen by a name key. Each method builds its
' own connection from a path in the settings, runs its statements and closes it, so calls share no
' connection state. The three write methods first fill a local DataSet with a SELECT and then
' execute the write statement on the same open connection. They return False on success and True
' after showing the error. The two read methods return either a next number taken from a
' TotalCount column or a single field value as text.
Imports System.Data.OleDb
Imports System.Windows.Forms.MessageBox

Public Class CommandDataSet
    ''' <summary>
    ''' Runs RegisterText as the adapter's InsertCommand after SelectText has filled a local DataSet
    ''' under SearchTableName. The result is False when both statements ran and True when an error
    ''' was shown to the user, so callers test for True to detect failure.
    ''' </summary>
    Public Shared Function RegisterSearchCreate(ByVal RegisterText As String, _
                                                ByVal SelectText As String, _
                                                ByVal SearchTableName As String, _
                                                ByVal MDBName As String) As Boolean
        Dim danOleDbconnection As OleDbConnection
        ' Genzai, Atena, Jalribex and Chizu read their file paths from the IniJalribex settings.
        ' Any other name goes to the Echo database named by EchoFileName. The connection is only
        ' created here and is opened later.
        Select Case MDBName
            Case "Genzai"
                danOleDbconnection = New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source = " & InitialValues.IniJalribex_InitialValues("GenzaiFileName") & ";")
            Case "Atena"
                danOleDbconnection = New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source = " & InitialValues.IniJalribex_InitialValues("AtenaFileName") & ";")
            Case "Jalribex"
                danOleDbconnection = New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source = " & " " & InitialValues.IniJalribex_InitialValues("JalribexFileName") & ";")
            Case "Chizu"
                danOleDbconnection = New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source = " & InitialValues.IniJalribex_InitialValues("ChizuFileName") & ";")
            Case Else
                danOleDbconnection = New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source = " & EchoFileName & ";")
        End Select
        Try
            Dim danOleDbDataSet As New DataSet
            Dim danOleDbDataAdapter = New OleDbDataAdapter(SelectText, danOleDbconnection)
            danOleDbDataAdapter.InsertCommand = New OleDbCommand(RegisterText, danOleDbconnection)
            danOleDbDataAdapter.InsertCommand.CommandType = CommandType.Text
            ' The connection is opened explicitly so that Fill leaves it open afterwards and the
            ' following ExecuteNonQuery, which needs an open connection, can run on it.
            danOleDbconnection.Open()
            ' If the SELECT throws, control jumps to the Catch before the insert runs, so a
            ' failing SelectText also prevents the write.
            danOleDbDataAdapter.Fill(danOleDbDataSet, SearchTableName)
            ' The affected-row count is not checked, so a statement that touches no rows still
            ' returns False.
            danOleDbDataAdapter.InsertCommand.ExecuteNonQuery()
            danOleDbconnection.Close()
            RegisterSearchCreate = False
            danOleDbDataAdapter.Dispose()
        Catch ex As Exception
            Show(ex.Message, "新規登録", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            ' Close also runs on the error path, where the connection may never have been opened;
            ' closing an OleDbConnection that is not open does not throw.
            danOleDbconnection.Close()
            RegisterSearchCreate = True
        End Try

    End Function

    ''' <summary>
    ''' Follows the same order as RegisterSearchCreate, but RegisterText is run as the adapter's
    ''' UpdateCommand. It returns False on success and True after the 更新処理 message.
    ''' </summary>
    Public Shared Function UpdateSearchCreate(ByVal RegisterText As String, _
                                              ByVal SelectText As String, _
                                              ByVal SearchTableName As String, _
                                              ByVal MDBName As String) As Boolean
        Dim danOleDbconnection As OleDbConnection
        Select Case MDBName
            Case "Genzai"
                danOleDbconnection = New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source = " & InitialValues.IniJalribex_InitialValues("GenzaiFileName") & ";")
            Case "Atena"
                danOleDbconnection = New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source = " & InitialValues.IniJalribex_InitialValues("AtenaFileName") & ";")
            Case "Jalribex"
                danOleDbconnection = New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source = " & " " & InitialValues.IniJalribex_InitialValues("JalribexFileName") & ";")
            Case "Chizu"
                danOleDbconnection = New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source = " & InitialValues.IniJalribex_InitialValues("ChizuFileName") & ";")
            Case Else
                danOleDbconnection = New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source = " & EchoFileName & ";")
        End Select
        Try
            Dim danOleDbDataSet As New DataSet
            Dim danOleDbDataAdapter = New OleDbDataAdapter(SelectText, danOleDbconnection)
            danOleDbDataAdapter.UpdateCommand = New OleDbCommand(RegisterText, danOleDbconnection)
            danOleDbDataAdapter.UpdateCommand.CommandType = CommandType.Text
            danOleDbconnection.Open()
            danOleDbDataAdapter.Fill(danOleDbDataSet, SearchTableName)
            ' As with the insert, zero affected rows is still reported as success.
            danOleDbDataAdapter.UpdateCommand.ExecuteNonQuery()
            danOleDbconnection.Close()
            UpdateSearchCreate = False
            danOleDbDataAdapter.Dispose()
        Catch ex As Exception
            Show(ex.Message, "更新処理", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            danOleDbconnection.Close()
            UpdateSearchCreate = True
        End Try

    End Function

    ''' <summary>
    ''' Follows the same order again, with RegisterText run as the DeleteCommand. It returns False
    ''' on success and True after the 削除処理 message.
    ''' </summary>
    Public Shared Function DeleteSearchCreate(ByVal RegisterText As String, _
                                              ByVal SelectText As String, _
                                              ByVal SearchTableName As String, _
                                              ByVal MDBName As String) As Boolean
        Dim danOleDbconnection As OleDbConnection
        Select Case MDBName
            Case "Genzai"
                danOleDbconnection = New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source = " & InitialValues.IniJalribex_InitialValues("GenzaiFileName") & ";")
            Case "Atena"
                danOleDbconnection = New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source = " & InitialValues.IniJalribex_InitialValues("AtenaFileName") & ";")
            Case "Jalribex"
                danOleDbconnection = New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source = " & " " & InitialValues.IniJalribex_InitialValues("JalribexFileName") & ";")
            Case "Chizu"
                danOleDbconnection = New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source = " & InitialValues.IniJalribex_InitialValues("ChizuFileName") & ";")
            Case Else
                danOleDbconnection = New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source = " & EchoFileName & ";")
        End Select
        Try
            Dim danOleDbDataSet As New DataSet
            Dim danOleDbDataAdapter = New OleDbDataAdapter(SelectText, danOleDbconnection)
            danOleDbDataAdapter.DeleteCommand = New OleDbCommand(RegisterText, danOleDbconnection)
            danOleDbDataAdapter.DeleteCommand.CommandType = CommandType.Text
            danOleDbconnection.Open()
            danOleDbDataAdapter.Fill(danOleDbDataSet, SearchTableName)
            danOleDbDataAdapter.DeleteCommand.ExecuteNonQuery()
            danOleDbconnection.Close()
            DeleteSearchCreate = False
            danOleDbDataAdapter.Dispose()
        Catch ex As Exception
            Show(ex.Message, "削除処理", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            danOleDbconnection.Close()
            DeleteSearchCreate = True
        End Try

    End Function

    ''' <summary>
    ''' Runs SQLText, which must return a TotalCount column, and returns that value plus one. For
    ''' example, a TotalCount of 41 gives 42, and no rows or an empty value gives 1. Names that
    ''' match no case use the Jalribex file rather than Echo.
    ''' </summary>
    Public Shared Function FormInitRMaxID(ByVal SQLText As String, ByVal MasterName As String, ByVal MDBName As String) As Long
        Dim danOleDbconnection As OleDbConnection
        Select Case MDBName
            Case "Genzai"
                danOleDbconnection = New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source = " & InitialValues.IniJalribex_InitialValues("GenzaiFileName") & ";")
            Case "Atena"
                danOleDbconnection = New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source = " & InitialValues.IniJalribex_InitialValues("AtenaFileName") & ";")
            Case "Jalribex"
                danOleDbconnection = New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source = " & " " & InitialValues.IniJalribex_InitialValues("JalribexFileName") & ";")
            Case "Chizu"
                danOleDbconnection = New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source = " & InitialValues.IniJalribex_InitialValues("ChizuFileName") & ";")
            ' Unlike the other methods, names that match no case here fall back to the Jalribex
            ' database.
            Case Else
                danOleDbconnection = New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source = " & " " & InitialValues.IniJalribex_InitialValues("JalribexFileName") & ";")
        End Select
        Try
            ' If anything in this outer block throws, the error is shown and no value is assigned,
            ' so the function returns 0, the default for Long.
            Dim danOleDbDataAdapter = New OleDbDataAdapter(SQLText, danOleDbconnection)
            Dim danOleDbDataSet = New DataSet
            ' There is no Open call: Fill opens the closed connection itself and closes it again,
            ' so the later Close has nothing left to do.
            danOleDbDataAdapter.Fill(danOleDbDataSet, MasterName)
            If danOleDbDataSet.Tables(MasterName).DefaultView.Count = 0 Then
                FormInitRMaxID = 1
            Else
                Try
                    ' IIf evaluates both branches before choosing one, so when TotalCount is
                    ' DBNull, CLng throws even though ToString gives "". The inner Catch turns
                    ' that case, and any non-numeric value, into 1.
                    FormInitRMaxID = IIf(danOleDbDataSet.Tables(MasterName).DefaultView(0)("TotalCount").ToString = "", 1, CLng(danOleDbDataSet.Tables(MasterName).DefaultView(0)("TotalCount")) + 1)
                Catch ex As Exception
                    FormInitRMaxID = 1
                End Try
            End If
            danOleDbconnection.Close()
            danOleDbDataAdapter.Dispose()
        Catch ex As Exception
            Show(ex.Message, "DataSet", MessageBoxButtons.OK, MessageBoxIcon.Error)
            danOleDbconnection.Close()
        End Try
    End Function

    ''' <summary>
    ''' Returns the FieldName column of the first row as text; a DBNull field comes back as "". When
    ''' the query returns no rows, or fails after the message box, nothing is assigned and the
    ''' result is Nothing.
    ''' </summary>
    Public Shared Function FormInitSelectData(ByVal SQLText As String, ByVal MasterName As String, ByVal FieldName As String, ByVal MDBName As String) As String
        Dim danOleDbconnection As OleDbConnection
        Select Case MDBName
            Case "Genzai"
                danOleDbconnection = New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source = " & InitialValues.IniJalribex_InitialValues("GenzaiFileName") & ";")
            Case "Atena"
                danOleDbconnection = New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source = " & InitialValues.IniJalribex_InitialValues("AtenaFileName") & ";")
            Case "Jalribex"
                danOleDbconnection = New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source = " & " " & InitialValues.IniJalribex_InitialValues("JalribexFileName") & ";")
            Case "Chizu"
                danOleDbconnection = New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source = " & InitialValues.IniJalribex_InitialValues("ChizuFileName") & ";")
            Case Else
                danOleDbconnection = New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source = " & EchoFileName & ";")
        End Select
        Try
            Dim danOleDbDataAdapter = New OleDbDataAdapter(SQLText, danOleDbconnection)
            Dim danOleDbDataSet = New DataSet
            ' As in FormInitRMaxID, Fill opens and closes the connection on its own.
            danOleDbDataAdapter.Fill(danOleDbDataSet, MasterName)
            If danOleDbDataSet.Tables(MasterName).DefaultView.Count <> 0 Then
                FormInitSelectData = danOleDbDataSet.Tables(MasterName).DefaultView(0)(FieldName).ToString
            End If
            danOleDbconnection.Close()
            danOleDbDataAdapter.Dispose()
        Catch ex As Exception
            Show(ex.Message, "DataSet", MessageBoxButtons.OK, MessageBoxIcon.Error)
            danOleDbconnection.Close()
        End Try
    End Function

End Class
