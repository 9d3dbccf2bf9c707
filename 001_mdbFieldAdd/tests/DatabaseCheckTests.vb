Imports System.Reflection

''' <summary>
''' Form1's database check as the program runs it on Load (the End that follows it aside), with
''' its message boxes answered.
''' </summary>
Public Class DatabaseCheckTests

    ''' <summary>
    ''' The database path that every test builds, queries and deletes. With no INI present, the
    ''' check falls back to the EchoFileName default in InitialValues, which names this same
    ''' location written with backslashes.
    ''' </summary>
    Private Const Echo As String = "C:/JalribexEcho/JalribexEcho.mdb"
    ''' <summary>
    ''' The INI location the tests write or remove, in the folder of the assembly that holds
    ''' InitialValues. Each test deletes it before running the check or in a Finally, so an
    ''' EchoFileName written by one test cannot carry over into another.
    ''' </summary>
    Private ReadOnly echoIni As String = Path.Combine(Path.GetDirectoryName(GetType(LandaRo.InitialValues).Assembly.Location), "JalribexEcho.ini")

    Private Shared Sub LayOut()
        Directory.CreateDirectory("C:/JalribexEcho")
        ' The schema SQL and the sample SQL are joined into one script with the schema first, so
        ' the sample rows are inserted into tables that already exist.
        TestFolder.Execute(Echo, File.ReadAllText(TestFolder.RepoFile("001_mdbFieldAdd/data/Echo.sql")) & File.ReadAllText(TestFolder.RepoFile("001_mdbFieldAdd/data/Echo.sample.sql")))
        ' Shell looks for a file whose name is that whole path, then reads it as C:/JalribexEcho/dataconv.exe.
        File.Copy(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "dataconv.exe"), "C:/JalribexEcho/dataconv.exe")
        ' The copied file needs the execute bit before anything can launch it. WaitForExit makes
        ' chmod, and ln after it, finish before the check runs.
        Process.Start("chmod", "+x C:/JalribexEcho/dataconv.exe").WaitForExit()
        ' The doubled quotes keep the backslash name as one argument, so ln creates a single link
        ' whose file name contains the backslashes.
        Process.Start("ln", "-s C:/JalribexEcho/dataconv.exe ""C:\JalribexEcho\dataconv.exe""").WaitForExit()
    End Sub

    ''' <summary>
    ''' Runs the private check once on a fresh Form1, with the given answers handed to
    ''' DialogAnswerer, and returns the message boxes recorded in Seen. The tests match entries by a
    ''' caption prefix followed by a bar.
    ''' </summary>
    Private Shared Function RunCheck(ByVal ParamArray answers() As DialogResult) As List(Of String)
        Using answer As New DialogAnswerer(answers)
            ' databasecheck is private, so reflection needs NonPublic with Instance. If the name
            ' stops matching, GetMethod returns Nothing and the Invoke call fails. Any exception
            ' raised inside the check arrives wrapped in TargetInvocationException.
            GetType(mdbFieldAdd.Form1).GetMethod("databasecheck", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(New mdbFieldAdd.Form1, Nothing)
            Return answer.Seen
        End Using
    End Function

    Private Shared Function Snapshot() As String
        Dim text As String = ""
        For Each table As String In {"EchoList", "EchoQuery", "EchoBeliever"}
            For Each row As DataRow In TestFolder.Query(Echo, "PRAGMA table_info(" & table & ")").Rows
                text &= table & "." & row("name") & " " & row("type") & vbLf
            Next
            For Each row As DataRow In TestFolder.Query(Echo, "SELECT * FROM " & table & " ORDER BY ID").Rows
                text &= String.Join("|", row.ItemArray) & vbLf
            Next
        Next
        Return text
    End Function

    ''' <summary>
    ''' Polls for dataconv.log up to 50 times at 100 ms intervals, about five seconds in all, and
    ''' returns True the first time the file is seen. The relative name is resolved against the
    ''' current directory.
    ''' </summary>
    Private Shared Function DataconvStarted() As Boolean
        For wait As Integer = 1 To 50
            If File.Exists("dataconv.log") Then Return True
            Threading.Thread.Sleep(100)
        Next
        Return False
    End Function

    <Fact>
    Public Sub YesUpgradesBacksUpDropsUnreferencedMembersAndStartsDataconv()
        Using folder As New TestFolder
            File.Delete(echoIni)
            LayOut()
            ' Yes answers the upgrade prompt and OK the closing message. The assertions then check
            ' the added columns, ZokumyoEchoKB filled with -1 and 0, and only IDs 1 and 3 left in
            ' EchoBeliever, while the backup still holds all four rows.
            Dim seen As List(Of String) = RunCheck(DialogResult.Yes, DialogResult.OK)
            Dim schema As String = Snapshot()
            For Each column As String In {"EchoQuery.MainKaimyouKana TEXT(50)", "EchoQuery.MeisaiID long", "EchoQuery.KaimyouEchoKB TEXT(2)", "EchoQuery.ZokumyoEchoKB TEXT(2)", "EchoBeliever.PostFG YESNO"}
                Assert.Contains(column & vbLf, schema)
            Next
            Assert.Equal({"-1", "0"}, TestFolder.Query(Echo, "SELECT ZokumyoEchoKB FROM EchoQuery ORDER BY ID").Rows.Cast(Of DataRow).Select(Function(r) r(0).ToString))
            Assert.Equal({1L, 3L}, TestFolder.Query(Echo, "SELECT ID FROM EchoBeliever ORDER BY ID").Rows.Cast(Of DataRow).Select(Function(r) CLng(r(0))))
            Dim backup As String = Directory.GetFiles("C:/JalribexEcho", "JalribexEcho2*.mdb").Single()
            ' The backup name is the base name followed by twelve digits. The glob above also
            ' requires exactly one such file.
            Assert.Matches("JalribexEcho\d{12}\.mdb$", backup)
            Assert.Equal(4L, TestFolder.Query(backup, "SELECT Count(*) FROM EchoBeliever").Rows(0)(0))
            Assert.Contains("終了しました。", seen.Last())
            Assert.True(DataconvStarted())
            ' A second run leaves schema and rows as the first left them.
            RunCheck(DialogResult.Yes, DialogResult.OK)
            Assert.Equal(schema, Snapshot())
        End Using
    End Sub

    <Fact>
    Public Sub NoChangesNothingButStillStartsDataconv()
        Using folder As New TestFolder
            File.Delete(echoIni)
            LayOut()
            Dim before As String = Snapshot()
            ' Answering No shows exactly one box, changes neither schema nor rows, and creates no
            ' backup file.
            Assert.Single(RunCheck(DialogResult.No))
            Assert.Equal(before, Snapshot())
            Assert.Empty(Directory.GetFiles("C:/JalribexEcho", "JalribexEcho2*.mdb"))
            Assert.True(DataconvStarted())
        End Using
    End Sub

    <Fact>
    Public Sub FailedOpenOrBackupSkipsTheDeletionsAndTheLaunch()
        Using folder As New TestFolder
            LayOut()
            Try
                ' EchoFileName points at a file that does not exist, so the last box shown carries
                ' the backup caption.
                folder.WriteIni(echoIni, "EchoFileName=C:\JalribexEcho\Missing.mdb")
                Dim seen As List(Of String) = RunCheck(DialogResult.Yes, DialogResult.OK)
                Assert.StartsWith("データバックアップ|", seen.Last())
            Finally
                File.Delete(echoIni)
            End Try
            ' The sample database was not touched, so all four EchoBeliever rows remain.
            Assert.Equal(4L, TestFolder.Query(Echo, "SELECT Count(*) FROM EchoBeliever").Rows(0)(0))
            ' A database that cannot be opened shows its error and stops there.
            File.Delete(Echo)
            Assert.StartsWith("データチェック|", RunCheck(DialogResult.Yes, DialogResult.OK).Last())
            ' Neither failing run may produce dataconv.log.
            Assert.False(DataconvStarted())
        End Using
    End Sub
End Class
