Imports Mono.Data.Sqlite

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' A fresh working folder for one test, made the current directory, with SQLite databases made from
''' SQL and jalribex2004.ini under the name the code reads.
''' </summary>
Public Class TestFolder
    Implements IDisposable

    ''' <summary>
    ''' The GUID makes each folder unique, so leftovers from an earlier run never clash.
    ''' </summary>
    Public ReadOnly Path As String
    ''' <summary>
    ''' The initializer runs before the constructor body changes the directory, so this holds the
    ''' directory that Dispose restores.
    ''' </summary>
    Private ReadOnly previous As String = Directory.GetCurrentDirectory()

    Public Sub New()
        Path = IO.Path.Combine(IO.Path.GetTempPath(), "suite-test-" & Guid.NewGuid().ToString("N"))
        Directory.CreateDirectory(Path)
        ' Relative database names such as "Genzai.mdb" then resolve inside this folder.
        Directory.SetCurrentDirectory(Path)
    End Sub

    Public Shared Function RepoFile(ByVal relative As String) As String
        Dim dir As String = AppDomain.CurrentDomain.BaseDirectory
        Do Until File.Exists(IO.Path.Combine(dir, "Suite.slnx"))
            ' Without the trailing slash trimmed, GetDirectoryName of "a/b/" would return "a/b"
            ' and the walk would not rise.
            dir = IO.Path.GetDirectoryName(dir.TrimEnd("/"c))
        Loop
        Return IO.Path.Combine(dir, relative)
    End Function

    Public Sub WriteIni(ByVal name As String, ByVal ParamArray lines() As String)
        ' Backslashes become slashes so that a Windows-style name splits into folders on systems
        ' that use "/".
        name = name.Replace("\", "/")
        If name.Contains("/") Then Directory.CreateDirectory(IO.Path.GetDirectoryName(name))
        ' Lines go under one [Startup] section, joined by LF, with a closing newline.
        File.WriteAllText(name, "[Startup]" & vbLf & String.Join(vbLf, lines) & vbLf)
    End Sub

    Public Shared Function Query(ByVal db As String, ByVal sql As String) As DataTable
        Using cn As New SqliteConnection("Data Source=" & db)
            Dim table As New DataTable
            Using da As New SqliteDataAdapter(sql, cn)
                ' Fill opens and closes the connection itself.
                da.Fill(table)
            End Using
            Return table
        End Using
    End Function

    Public Shared Sub Execute(ByVal db As String, ByVal sql As String)
        Using cn As New SqliteConnection("Data Source=" & db)
            cn.Open()
            Using cmd As New SqliteCommand(sql, cn)
                cmd.ExecuteNonQuery()
            End Using
        End Using
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        ' The directory is restored first, because a folder that is still current may not delete.
        Directory.SetCurrentDirectory(previous)
        Try
            Directory.Delete(Path, True)
        Catch
        End Try
    End Sub
End Class

''' <summary>
''' Answers the message boxes that the code under test shows on this thread, and keeps their texts.
''' </summary>
Public Class DialogAnswerer
    Implements IDisposable

    Public ReadOnly Seen As New List(Of String)
    Private ReadOnly answers As Queue(Of DialogResult)
    ''' <summary>
    ''' This Timer's Tick is handled while a message box's modal loop pumps messages, so it can
    ''' reach the box while the code under test waits on it.
    ''' </summary>
    Private WithEvents timer As New Timer With {.Interval = 100}

    ''' <summary>
    ''' Answers are used in order; once they run out, every box gets OK.
    ''' </summary>
    Public Sub New(ByVal ParamArray answers() As DialogResult)
        Me.answers = New Queue(Of DialogResult)(answers)
        timer.Start()
    End Sub

    Private Sub timer_Tick(ByVal sender As Object, ByVal e As EventArgs) Handles timer.Tick
        For Each frm As Form In Application.OpenForms
            If frm.GetType().Name.Contains("MessageBox") AndAlso frm.Visible Then
                Dim text As String = ""
                ' The box's private string fields hold its text; each one's value goes into the
                ' record, followed by "|".
                For Each field In frm.GetType().GetFields(Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)
                    If field.FieldType Is GetType(String) Then text &= CStr(field.GetValue(frm)) & "|"
                Next
                Seen.Add(frm.Text & "|" & text)
                ' Setting DialogResult closes the modal box; only one box is handled per tick.
                frm.DialogResult = If(answers.Count > 0, answers.Dequeue(), DialogResult.OK)
                Exit For
            End If
        Next
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        timer.Dispose()
    End Sub
End Class
