''' <summary>
''' LandaRo's jobs through its own classes: the Genzai search and its detail screens, the
''' CommandDataSet calls, the INI readers and the era names.
''' </summary>
Public Class LandaRoTests

    ''' <summary>
    ''' Each test gets an INI that names the three database files and a Genzai.mdb built from the
    ''' repository's schema and sample SQL; later asserts rely on those sample rows.
    ''' </summary>
    Private Shared Sub MakeGenzai(ByVal folder As TestFolder)
        folder.WriteIni("C:\JALRIBEX2004\jalribex2004.ini", "GenzaiFileName=Genzai.mdb", "JalribexFileName=Jalribex.mdb", "ChizuFileName=Chizu.mdb")
        TestFolder.Execute("Genzai.mdb", File.ReadAllText(TestFolder.RepoFile("004_LandaRo/data/Genzai.sql")) & File.ReadAllText(TestFolder.RepoFile("004_LandaRo/data/Genzai.sample.sql")))
    End Sub

    <Fact>
    Public Sub SearchListsByKanaPrefixAndOpensBothDetailScreens()
        Using folder As New TestFolder
            MakeGenzai(folder)
            Dim frm As New frmSearchGenzai
            frm.Show()
            ' The empty box matches all four sample rows.
            Assert.Equal(4, frm.lstGenzai.Items.Count)
            ' Setting Text raises TextChanged, which runs the search before the next line, so the
            ' count can be checked at once.
            frm.txtSearchKana.Text = "ヤマ"
            Assert.Equal(2, frm.lstGenzai.Items.Count)
            frm.txtSearchKana.Text = "ワタナベ"
            Assert.Equal(0, frm.lstGenzai.Items.Count)
            frm.txtSearchKana.Text = "ヤマモト"
            ' The only ヤマモト row is the one with ID 2.
            frm.lstGenzai.SelectedIndex = 0
            frm.btnOpen.PerformClick()
            ' Single fails unless exactly one form of each type is open, so this also checks that
            ' one click opens one of each.
            Dim edit As frmGenzaiEdit = Application.OpenForms.OfType(Of frmGenzaiEdit)().Single()
            Dim belcho As frmBelcho3 = Application.OpenForms.OfType(Of frmBelcho3)().Single()
            Assert.Equal("現在帳詳細情報", edit.Text)
            ' These values reach the forms through ShowDetail's "txt" plus column name matching.
            Assert.Equal("2", edit.txtID.Text)
            Assert.Equal("花子", edit.txtName.Text)
            Assert.Equal("大阪府大阪市北区梅田1-1", edit.txtAddress1.Text)
            Assert.Equal("世帯主詳細情報", belcho.Text)
            Assert.Equal("山本", belcho.txtFamilyName.Text)
            Assert.Equal("06-1111-2222", belcho.txtTelephone.Text)
            edit.Close()
            belcho.Close()
            frm.Close()
            ' Closing the search form must also close the shared connection.
            Assert.Equal(ConnectionState.Closed, GOleDbconnection.State)
        End Using
    End Sub

    <Fact>
    Public Sub CommandDataSetRunsEachStatementAgainstTheNamedDatabase()
        Using folder As New TestFolder
            MakeGenzai(folder)
            TestFolder.Execute("Jalribex.mdb", "CREATE TABLE Master (ID LONG, Title TEXT(50))")
            TestFolder.Execute("Chizu.mdb", "CREATE TABLE Chizu (ID LONG)")
            ' False means the statement and its follow-up search both succeeded; the next test
            ' shows True on failure.
            Assert.False(CommandDataSet.RegisterSearchCreate("INSERT INTO Genzai (ID, FamilyName) VALUES (5, '佐藤')", "SELECT * FROM Genzai", "Genzai", "Genzai"))
            Assert.False(CommandDataSet.RegisterSearchCreate("INSERT INTO Master VALUES (1, 'A')", "SELECT * FROM Master", "Master", "Jalribex"))
            Assert.False(CommandDataSet.UpdateSearchCreate("UPDATE Master SET Title = 'B' WHERE ID = 1", "SELECT * FROM Master", "Master", "Jalribex"))
            Assert.False(CommandDataSet.DeleteSearchCreate("DELETE FROM Genzai WHERE ID = 1", "SELECT * FROM Genzai", "Genzai", "Genzai"))
            Assert.Equal("B", TestFolder.Query("Jalribex.mdb", "SELECT Title FROM Master").Rows(0)(0))
            ' FormInitRMaxID gives the maximum plus one: the inserted ID 5 makes it return 6.
            Assert.Equal(5L, CommandDataSet.FormInitRMaxID("SELECT Max(ID) AS TotalCount FROM Genzai", "Genzai", "Genzai") - 1)
            Assert.Equal("佐藤", CommandDataSet.FormInitSelectData("SELECT FamilyName FROM Genzai WHERE ID = 5", "Genzai", "FamilyName", "Genzai"))
            ' No rows, and a Null maximum, both give 1; an unknown database name reads Jalribex.
            Assert.Equal(1L, CommandDataSet.FormInitRMaxID("SELECT ID AS TotalCount FROM Chizu", "Chizu", "Chizu"))
            Assert.Equal(1L, CommandDataSet.FormInitRMaxID("SELECT Max(ID) AS TotalCount FROM Chizu", "Chizu", "Chizu"))
            Assert.Equal(2L, CommandDataSet.FormInitRMaxID("SELECT Max(ID) AS TotalCount FROM Master", "Master", "Other"))
            ' With no rows, FormInitSelectData gives Nothing.
            Assert.Null(CommandDataSet.FormInitSelectData("SELECT ID FROM Chizu", "Chizu", "ID", "Chizu"))
            ' Every method reaches the same Atena database.
            Directory.CreateDirectory("c:/jalribex2004")
            TestFolder.Execute("c:/jalribex2004/Atena.mdb", "CREATE TABLE Atena (ID LONG)")
            ' This answers any message box that the Atena calls show, so the test cannot hang on
            ' one.
            Using New DialogAnswerer()
                Assert.False(CommandDataSet.RegisterSearchCreate("INSERT INTO Atena VALUES (1)", "SELECT * FROM Atena", "Atena", "Atena"))
                Assert.False(CommandDataSet.DeleteSearchCreate("DELETE FROM Atena WHERE ID = 1", "SELECT * FROM Atena", "Atena", "Atena"))
            End Using
            ' The insert and then the delete leave the table empty.
            Assert.Equal(0L, TestFolder.Query("c:/jalribex2004/Atena.mdb", "SELECT Count(*) FROM Atena").Rows(0)(0))
        End Using
    End Sub

    <Fact>
    Public Sub FailingStatementShowsItsMessageReturnsTrueAndChangesNothing()
        Using folder As New TestFolder
            MakeGenzai(folder)
            Using answer As New DialogAnswerer()
                ' The insert reuses ID 1, which a sample row already holds.
                Assert.True(CommandDataSet.RegisterSearchCreate("INSERT INTO Genzai (ID) VALUES (1)", "SELECT * FROM Genzai", "Genzai", "Genzai"))
                ' The delete itself is valid, but its follow-up search names a missing table; the
                ' row count checked after the block shows the delete was not kept.
                Assert.True(CommandDataSet.DeleteSearchCreate("DELETE FROM Genzai", "SELECT * FROM NoSuchTable", "Genzai", "Genzai"))
                ' A failing query gives 0 here, not the 1 that an empty result gives.
                Assert.Equal(0L, CommandDataSet.FormInitRMaxID("SELECT * FROM NoSuchTable", "Genzai", "Genzai"))
                ' Each of the three failures showed one message box.
                Assert.Equal(3, answer.Seen.Count)
                ' Each entry starts with the box's title and then "|".
                Assert.StartsWith("新規登録|", answer.Seen(0))
            End Using
            Assert.Equal(4L, TestFolder.Query("Genzai.mdb", "SELECT Count(*) FROM Genzai").Rows(0)(0))
        End Using
    End Sub

    <Fact>
    Public Sub IniReadersGiveDefaultsTypedValuesAndEmptyForEmptyKeys()
        Using folder As New TestFolder
            ' This INI sits beside the assembly rather than in the test folder, so it is deleted
            ' before the test and again in Finally to keep it from reaching other tests.
            Dim echoIni As String = Path.Combine(Path.GetDirectoryName(GetType(InitialValues).Assembly.Location), "JalribexEcho.ini")
            File.Delete(echoIni)
            ' With no INI files present, both readers return built-in defaults of the key's type.
            Assert.Equal("整理番号", InitialValues.Ini_InitialValues("Moji1"))
            Assert.Equal(6, InitialValues.IniJalribex_InitialValues("Day7int"))
            Assert.Equal(False, InitialValues.IniJalribex_InitialValues("Year25boolean"))
            Assert.Equal("c:\jalribex2004\Genzai2004.mdb", InitialValues.IniJalribex_InitialValues("GenzaiFileName"))
            Try
                folder.WriteIni(echoIni, "Moji1=", "Moji2=  檀家  ")
                ' The key is written in another case and still matches, and the 300-character
                ' value comes back cut to 255.
                folder.WriteIni("C:\JALRIBEX2004\jalribex2004.ini", "day7INT=8", "Year25boolean=true", "AppName=" & New String("a"c, 300))
                Assert.Equal("", InitialValues.Ini_InitialValues("Moji1"))
                ' Surrounding spaces are trimmed from values.
                Assert.Equal("檀家", InitialValues.Ini_InitialValues("Moji2"))
                ' A key missing from an existing echo INI gives Nothing.
                Assert.Null(InitialValues.Ini_InitialValues("Moji3"))
                Assert.Equal(8, InitialValues.IniJalribex_InitialValues("Day7int"))
                Assert.Equal(True, InitialValues.IniJalribex_InitialValues("Year25boolean"))
                Assert.Equal(255, InitialValues.IniJalribex_InitialValues("AppName").Length)
                ' A key missing from an existing Jalribex INI gives an empty string, where
                ' Ini_InitialValues gave Nothing.
                Assert.Equal("", InitialValues.IniJalribex_InitialValues("CultName"))
            Finally
                File.Delete(echoIni)
            End Try
        End Using
    End Sub

    <Fact>
    Public Sub EraNamesChangeOnTheirBoundaryDays()
        ' The day before Meiji's first day has no era name.
        Assert.Equal("", New clsJapaneseYear(#10/22/1868#).JapaneseCalendar)
        Assert.Equal("明治", New clsJapaneseYear(#10/23/1868#).JapaneseCalendar)
        Assert.Equal("明治", New clsJapaneseYear(#7/30/1912#).JapaneseCalendar)
        Assert.Equal("大正", New clsJapaneseYear(#7/31/1912#).JapaneseCalendar)
        Assert.Equal("昭和", New clsJapaneseYear(#1/7/1989#).JapaneseCalendar)
        Assert.Equal("平成", New clsJapaneseYear(#1/8/1989#).JapaneseCalendar)
        Assert.Equal("平成", New clsJapaneseYear(#4/30/2019#).JapaneseCalendar)
        Assert.Equal("令和", New clsJapaneseYear(#5/1/2019#).JapaneseCalendar)
        Assert.Equal("令和", New clsJapaneseYear(Now).JapaneseCalendar)
        ' Dates after today fall outside every era and also give an empty name.
        Assert.Equal("", New clsJapaneseYear(Now.AddDays(1)).JapaneseCalendar)
    End Sub
End Class
