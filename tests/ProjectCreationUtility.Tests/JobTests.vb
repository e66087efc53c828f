Imports System.Diagnostics

''' <summary>
''' One test per job of the form, driven as a user drives it. The browse and close tests move the
''' mouse with xdotool.
''' </summary>
Public Class JobTests

    ''' <summary>
    ''' The form is expected to show the template and destination taken from the shipped
    ''' configuration, and to load the Templates recent list.
    ''' </summary>
    <Fact>
    Public Sub StartTakesTheTemplateFromTheShippedConfigurationAndReadsTheRecentLists()
        NewRoot()
        ' This copies the configuration file that sits beside the built program over the one
        ' NewRoot wrote, so the start values asserted below come from the shipped file.
        File.Copy(Path.Combine(Path.GetDirectoryName(GetType(frmMain).Assembly.Location), ConfigFile), ConfigFile, True)
        Dim mark = Path.Combine(Path.GetTempPath(), Guid.NewGuid().ToString("N"))
        ' The unique path is saved in the Templates recent list before the form is created, so
        ' finding it afterwards shows the form read that list on start.
        SaveSetting("BRINODEXCreatePrjDir\Templates", "RF", mark, "")
        Using f As New frmMain
            f.Show()
            Assert.Equal(".\Project Template", f.txtProjectTree.Text)
            Assert.Equal("C:\Projects", f.txtDestination.Text)
            Dim rf = RecentTemplates(f)
            ' getRF takes a 1-based Short index, so the range runs from 1 to numRF.
            Assert.Contains(mark, Enumerable.Range(1, rf.numRF).Select(Function(i) rf.getRF(CShort(i))))
            ' This takes the mark back out, so the saved settings don't keep an entry from this
            ' test.
            rf.RemoveRF(mark)
        End Using
    End Sub

    <Fact>
    Public Sub BrowseOpenPutsTheChosenFolderInTheBoxAndAtTheTopOfTheRecentList()
        Dim folder = NewRoot()
        Using f As New frmMain
            f.Show()
            ' The folder browser starts at the box's folder, so OK chooses it.
            f.txtProjectTree.Text = folder
            ' This is a point just inside the browse button, in screen coordinates, because
            ' xdotool clicks by screen position.
            Dim p = f.cmdBrowseTree.PointToScreen(New Point(10, 10))
            ' The menu opens at the mouse; "Open..." is its first row.
            Xdo($"mousemove {p.X} {p.Y} click 1 sleep 1 mousemove {p.X + 30} {p.Y + 12} click 1 sleep 2 key Return")
            ' Accepting the browser with Return returns the folder it started at. The box
            ' therefore keeps that folder, and getRF(1) shows the folder was put at the head of
            ' the list.
            Assert.Equal(folder, f.txtProjectTree.Text)
            Assert.Equal(folder, RecentTemplates(f).getRF(1))
            ' This removes the folder again so the recent list does not grow with temporary paths.
            RecentTemplates(f).RemoveRF(folder)
        End Using
    End Sub

    <Fact>
    Public Sub JobNumberTakesDigitsAndALeadingMWrittenAsCapital()
        NewRoot()
        Using f As New frmMain
            f.Show()
            ' A lowercase m comes back as a capital, a digit is kept, and any other letter is
            ' dropped, leaving the box empty.
            Assert.Equal("M", Press(f, "m"c))
            Assert.Equal("7", Press(f, "7"c))
            Assert.Equal("", Press(f, "x"c))
        End Using
    End Sub

    <Fact>
    Public Sub ApplyCreatesTheProjectAndSaysFinished()
        Dim root = NewRoot()
        ' Template names carry JPC#, and the asserts expect each JPC# in folder and file names to
        ' be replaced by the job number.
        Put(".\Project Template", "JPC#_Docs/JPC#_Readme.txt", "Preferences/A.ini")
        ' B.ini sits in the preferences folder under the root, and the asserts expect it to be
        ' copied into the new project's Preferences folder.
        Put(Preferences, "B.ini")
        Using f As New frmMain
            f.Show()
            f.txtDestination.Text = Path.Combine(root, "dest")
            f.txtJobNumber.Text = "M1234"
            f.cmdApply.PerformClick()
            Dim proj = Path.Combine(root, "dest") & "\M1234"
            Assert.True(File.Exists(proj & "\M1234_Docs\M1234_Readme.txt"))
            Assert.True(File.Exists(proj & "\Preferences\B.ini"))
            Assert.Equal("Finished.", f.stsBar.Text)
        End Using
    End Sub

    <Fact>
    Public Sub AboutOpensRightOfAndBelowTheForm()
        NewRoot()
        Dim shownAt As Point
        Using f As New frmMain
            f.Show()
            ' The location is set after Show so the form keeps it. The expected point (120,170) is
            ' this location moved 20 right and 20 down.
            f.Location = New Point(100, 150)
            shownAt = AboutShownAt(AddressOf f.btnAbout.PerformClick)
        End Using
        Assert.Equal(New Point(120, 170), shownAt)
    End Sub

    <Fact>
    Public Sub CloseEndsTheProgram()
        NewRoot()
        Dim exe = GetType(frmMain).Assembly.Location
        ' Close ends the whole program, so the built executable runs in its own process under
        ' mono. The path is quoted in case it contains spaces.
        Using p = Process.Start(New ProcessStartInfo("mono", """" & exe & """") With {.UseShellExecute = False})
            ' --sync waits until a window titled exactly "Close" appears, and %1 is the first
            ' window that search found.
            Xdo("search --sync --name ""^Close$"" mousemove --window %1 10 10 click 1")
            Assert.True(p.WaitForExit(20000))
        End Using
    End Sub

End Class
