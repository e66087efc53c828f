''' <summary>
''' The rules that Apply, the browse menus and the job number box rest on.
''' </summary>
Public Class RuleTests
    Implements IDisposable

    ''' <summary>
    ''' xUnit makes a new instance for each test, so each test gets its own root; NewRoot also moves
    ''' the current folder there.
    ''' </summary>
    Private ReadOnly root As String = NewRoot()
    Private ReadOnly tmpl As String = Path.Combine(root, "tmpl")
    Private ReadOnly dest As String = Path.Combine(root, "dest")
    Private ReadOnly proj As String = dest & "\12345"

    Public Sub New()
        ' gStsBar is the global status bar that the create routine writes to; a new one per test
        ' keeps earlier text out of the asserts.
        gStsBar = New StatusBar
        ' Put writes each file with its relative path as its content, which
        ' TemplateFilesAreNotReplaced reads back.
        Put(tmpl, "Design/Drawings/Typical.dgn", "Design/Drawings/Reference_files/x.txt", "ROW_SURVEY/Drawings/x.txt", "Preferences/A.ini")
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Directory.Delete(root, True)
    End Sub

    Private Sub Create(Optional makePcf As Boolean = False)
        CreateProjectDirectory(tmpl, dest, "12345", makePcf)
    End Sub

    <Fact>
    Public Sub SheetFilesGoToTheFolderTheirNameTells()
        Put(SheetDir, "SurvTab.dgn", "Survey.dgn", "Arrow Border.dgn", "Match Border.dgn", "Plan Sheet Border.dgn")
        Create()
        Assert.True(File.Exists(proj & "\Design\Drawings\SurvTab.dgn"))
        Assert.True(File.Exists(proj & "\ROW_SURVEY\Drawings\Survey.dgn"))
        Assert.True(File.Exists(proj & "\ROW_SURVEY\Drawings\Arrow Border.dgn"))
        Assert.True(File.Exists(proj & "\Design\Drawings\Reference_files\Match Border.dgn"))
        ' Plan Sheet Border.dgn is copied to neither Drawings folder, while Match Border.dgn goes
        ' to Reference_files.
        Assert.False(File.Exists(proj & "\Design\Drawings\Reference_files\Plan Sheet Border.dgn"))
        Assert.False(File.Exists(proj & "\Design\Drawings\Plan Sheet Border.dgn"))
    End Sub

    <Fact>
    Public Sub OnlyIniFilesGoIntoPreferences()
        Put(IniDir, "B.INI", "readme.txt")
        Create()
        Assert.True(File.Exists(proj & "\Preferences\B.INI"))
        ' B.INI in upper case is copied, so the .ini match ignores case; readme.txt is left out.
        Assert.False(File.Exists(proj & "\Preferences\readme.txt"))
    End Sub

    <Fact>
    Public Sub TemplateFilesAreNotReplaced()
        Put(SheetDir, "Typical.dgn")
        Put(IniDir, "A.ini")
        Create()
        ' The file still holds the template's text, so the copies from the sheet and preferences
        ' folders did not overwrite template files.
        Assert.Equal("Design/Drawings/Typical.dgn", File.ReadAllText(proj & "\Design\Drawings\Typical.dgn"))
        Assert.Equal("Preferences/A.ini", File.ReadAllText(proj & "\Preferences\A.ini"))
    End Sub

    <Fact>
    Public Sub PcfPointsAtTheProjectFolder()
        Create(makePcf:=True)
        Dim lines = File.ReadAllLines(Path.GetFullPath(PcfDir) & "\12345.pcf")
        ' The second line holds the project folder with its backslashes turned into forward
        ' slashes, ending in the job number and a slash.
        Assert.Equal("MS_DEF=" & dest.Replace("\", "/") & "/12345/", lines(1))
        Assert.Equal("MS_RFDIR=$(MS_DEF)", lines(3))
        Assert.Equal("BRINODEX_PREF=$(BRINODEX_WKSP)/Standards-Global/InRoads/Preferences/", lines.Last())
    End Sub

    <Theory>
    <InlineData("template")>
    <InlineData(PcfDir)>
    <InlineData(SheetDir)>
    <InlineData(IniDir)>
    Public Sub MissingFolderIsToldAndNoProjectIsMade(folder As String)
        ' "template" stands for the test's template folder; the other values are the fixed
        ' standards folders resolved under the current root.
        Directory.Delete(If(folder = "template", tmpl, Path.GetFullPath(folder)), True)
        Dim messages = Answering("OK", Sub() Create(makePcf:=True))
        Assert.Equal(1, messages.Count)
        Assert.False(Directory.Exists(proj))
        ' dest exists only when a standards folder is missing, so a missing template is found
        ' before dest is made, and a missing standards folder only after.
        Assert.Equal(folder <> "template", Directory.Exists(dest))
    End Sub

    <Fact>
    Public Sub NoToAnExistingProjectCopiesNothing()
        Create()
        ' With a file deleted and the question answered "No", nothing is copied again, so the file
        ' stays missing.
        File.Delete(proj & "\Design\Drawings\Typical.dgn")
        Dim messages = Answering("No", Sub() Create())
        Assert.Equal(1, messages.Count)
        Assert.False(File.Exists(proj & "\Design\Drawings\Typical.dgn"))
        Assert.Equal("Files not copied.", gStsBar.Text)
    End Sub

    <Fact>
    Public Sub ApplyRefusesAMissingOrShortJobNumber()
        Using f As New frmMain
            f.Show()
            f.txtJobNumber.Text = ""
            Assert.Equal({"Missing JPC"}, Answering("OK", Sub() f.cmdApply.PerformClick()))
            f.txtJobNumber.Text = "1234"
            ' Four digits are refused as invalid; five digits, as in "12345", are accepted by the
            ' create routine.
            Assert.Equal({"Invalid JPC"}, Answering("OK", Sub() f.cmdApply.PerformClick()))
        End Using
    End Sub

    <Fact>
    Public Sub SecondLeadingMIsRefusedUnlessTheOldOneIsSelected()
        Using f As New frmMain
            f.Show()
            f.txtJobNumber.Text = "M12"
            ' The caret is placed before the existing M, so a typed m would give a second one.
            f.txtJobNumber.SelectionStart = 0
            Assert.Equal("", Press(f, "m"c))
            f.txtJobNumber.SelectAll()
            ' With all the text selected, the typed M would replace the old one, so it is let
            ' through.
            Assert.Equal("M", Press(f, "m"c))
        End Using
    End Sub

    <Fact>
    Public Sub DismissedMenuChangesNothing()
        Dim dialogs = 0
        Using f As New frmMain
            f.Show()
            Dim t As New Timer With {.Interval = 100}
            ' Every form other than the main one is counted and closed; the count must stay 0, so
            ' dismissing the menu opens no dialog.
            AddHandler t.Tick, Sub()
                                   For Each o In Application.OpenForms.Cast(Of Form)().Where(Function(x) x IsNot f).ToArray()
                                       dialogs += 1
                                       o.Close()
                                   Next
                               End Sub
            t.Start()
            Dim p = f.cmdBrowseDest.PointToScreen(New Point(10, 10))
            ' The point lies outside the opened menu, so clicking there dismisses it without
            ' choosing a row.
            Dim away = f.PointToScreen(New Point(300, 90))
            Xdo($"mousemove {p.X} {p.Y} click 1 sleep 1 mousemove {away.X} {away.Y} click 1")
            t.Dispose()
            Assert.Equal("C:\Projects", f.txtDestination.Text)
        End Using
        Assert.Equal(0, dialogs)
    End Sub

    <Fact>
    Public Sub RecentListKeepsTheFiveNewest()
        Dim rf As New cRecentFiles
        ' A GUID-named key keeps this list apart from any real recent list.
        rf.Init("CreatePrjDir.Tests\" & Guid.NewGuid().ToString("N"))
        For i = 1 To 6
            rf.AddRF("p" & i)
        Next
        Assert.Equal(5S, rf.numRF())
        ' The newest entry is first: p6 is entry 1 and p2 is entry 5, so p1 was dropped.
        Assert.Equal("p6", rf.getRF(1))
        Assert.Equal("p2", rf.getRF(5))
        ' DeleteSetting removes the whole CreatePrjDir.Tests key, including this test's section.
        DeleteSetting("CreatePrjDir.Tests")
    End Sub

End Class
