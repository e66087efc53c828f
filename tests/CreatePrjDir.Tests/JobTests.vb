Imports System.Diagnostics

''' <summary>
''' One test per job of the form, driven as a user drives it. The browse and close tests move the
''' mouse with xdotool.
''' </summary>
Public Class JobTests

    <Fact>
    Public Sub StartFillsTheBoxesAndReadsTheRecentLists()
        ' A path made unique with a GUID marks this run's entry, so finding it proves the list was
        ' read from the stored settings at start.
        Dim mark = Path.Combine(Path.GetTempPath(), Guid.NewGuid().ToString("N"))
        ' The marker is stored as a key with an empty value under the RF section of the
        ' destination list's settings.
        SaveSetting("BRINODEXCreatePrjDir\Destination", "RF", mark, "")
        Using f As New frmMain
            f.Show()
            Assert.Equal("C:\Program Files\Workspace-BRINODEX\Project Template", f.txtProjectTree.Text)
            Assert.Equal("C:\Projects", f.txtDestination.Text)
            Dim rf = RecentDestinations(f)
            ' getRF counts from 1, so entries 1 through numRF cover the whole list.
            Assert.Contains(mark, Enumerable.Range(1, rf.numRF).Select(Function(i) rf.getRF(CShort(i))))
            ' The marker is removed so the stored recent list is left as it was.
            rf.RemoveRF(mark)
        End Using
    End Sub

    <Fact>
    Public Sub BrowseOpenPutsTheChosenFolderInTheBoxAndAtTheTopOfTheRecentList()
        Dim folder = NewRoot()
        Using f As New frmMain
            f.Show()
            ' The folder browser starts at the box's folder, so OK chooses it.
            f.txtDestination.Text = folder
            ' The point 10,10 inside the browse button, in screen coordinates, is where Xdo
            ' clicks.
            Dim p = f.cmdBrowseDest.PointToScreen(New Point(10, 10))
            ' The menu opens at the mouse; "Open..." is its first row.
            Xdo($"mousemove {p.X} {p.Y} click 1 sleep 1 mousemove {p.X + 30} {p.Y + 12} click 1 sleep 2 key Return")
            ' The chosen folder lands in the box and also as entry 1 of the recent list, so the
            ' newest entry goes first.
            Assert.Equal(folder, f.txtDestination.Text)
            Assert.Equal(folder, RecentDestinations(f).getRF(1))
            RecentDestinations(f).RemoveRF(folder)
        End Using
    End Sub

    <Fact>
    Public Sub JobNumberTakesDigitsAndOneLeadingM()
        Using f As New frmMain
            f.Show()
            ' A lower-case m typed at the start comes through as an upper-case M.
            Assert.Equal("M", Press(f, "m"c))
            f.txtJobNumber.Text = "M"
            f.txtJobNumber.SelectionStart = 1
            Assert.Equal("1", Press(f, "1"c))
            ' A key that is refused is marked Handled, so Press returns "".
            Assert.Equal("", Press(f, "x"c))
            ' A second m is refused because the box already starts with M and the caret sits after
            ' it.
            Assert.Equal("", Press(f, "m"c))
        End Using
    End Sub

    <Fact>
    Public Sub ApplyCreatesTheProjectFromTheTemplate()
        Dim root = NewRoot()
        Dim tmpl = Path.Combine(root, "tmpl")
        Put(tmpl, "JPC#_Docs/JPC#_Readme.txt", "Preferences/A.ini")
        Put(IniDir, "B.ini")
        Using f As New frmMain
            f.Show()
            f.txtProjectTree.Text = tmpl
            f.txtDestination.Text = Path.Combine(root, "dest")
            f.txtJobNumber.Text = "M1234"
            f.cmdApply.PerformClick()
            Dim proj = Path.Combine(root, "dest") & "\M1234"
            ' "JPC#" in the template's folder and file names is replaced by the job number.
            Assert.True(File.Exists(proj & "\M1234_Docs\M1234_Readme.txt"))
            ' B.ini comes from the standards preferences folder and not from the template.
            Assert.True(File.Exists(proj & "\Preferences\B.ini"))
            ' The .pcf file, named by the job number, goes into the standards Projects folder.
            Assert.True(File.Exists(Path.GetFullPath(PcfDir) & "\M1234.pcf"))
            Assert.Equal("Finished.", f.stsBar.Text)
        End Using
    End Sub

    <Fact>
    Public Sub AboutOpensRightOfAndBelowTheForm()
        Dim shownAt As Point
        Using f As New frmMain
            f.Show()
            f.Location = New Point(100, 150)
            shownAt = AboutShownAt(AddressOf f.btnAbout.PerformClick)
        End Using
        ' The About box opens 20 pixels right of and 20 below the form's location: (100,150)
        ' becomes (120,170).
        Assert.Equal(New Point(120, 170), shownAt)
    End Sub

    <Fact>
    Public Sub CloseEndsTheProgram()
        NewRoot()
        ' The program is started as its own process from the test's reference assembly, so Close
        ' can end it without ending the test runner.
        Dim exe = GetType(frmMain).Assembly.Location
        Using p = Process.Start(New ProcessStartInfo("mono", """" & exe & """") With {.UseShellExecute = False})
            ' Xdo waits until a window named exactly "Close" exists, then clicks 10,10 inside it.
            Xdo("search --sync --name ""^Close$"" mousemove --window %1 10 10 click 1")
            ' WaitForExit returns False if the process is still running after 20 seconds.
            Assert.True(p.WaitForExit(20000))
        End Using
    End Sub

End Class
