''' <summary>
''' The rules in which this version differs from Create Project Directory: the root folder from the
''' configuration file, the preferences folder under it, and the status bar text.
''' </summary>
Public Class RuleTests

    <Fact>
    Public Sub RootPathComesFromTheConfigurationFileWithoutATrailingBackslash()
        ' The configured value ends in a backslash. gRootPath drops it, and the template box adds
        ' "\Project Template" to the trimmed root.
        NewRoot("D:\Root\")
        Using f As New frmMain
            f.Show()
            Assert.Equal("D:\Root", gRootPath)
            Assert.Equal("D:\Root\Project Template", f.txtProjectTree.Text)
        End Using
    End Sub

    <Fact>
    Public Sub RootPathHasADefault()
        ' Nothing writes a configuration with no RootPath key, so the form falls back to its
        ' built-in root.
        NewRoot(Nothing)
        Using f As New frmMain
            f.Show()
            Assert.Equal("C:\Workspace\Workspace-BRINODEX_V8i\Project Template", f.txtProjectTree.Text)
        End Using
    End Sub

    <Fact>
    Public Sub MissingPreferencesFolderIsToldAndNoProjectIsMade()
        Dim root = NewRoot()
        Put(".\Project Template", "a.txt")
        ' This removes the preferences folder NewRoot made, so Apply finds it missing.
        Directory.Delete(Path.GetFullPath(Preferences))
        Using f As New frmMain
            f.Show()
            f.txtDestination.Text = Path.Combine(root, "dest")
            f.txtJobNumber.Text = "12345"
            ' Exactly one message is expected, and it is answered with OK. The asserts after it
            ' show that no project folder was made and the status bar never reached "Finished.".
            Assert.Equal(1, Answering("OK", Sub() f.cmdApply.PerformClick()).Count)
            Assert.False(Directory.Exists(Path.Combine(root, "dest") & "\12345"))
            Assert.NotEqual("Finished.", f.stsBar.Text)
        End Using
    End Sub

    <Fact>
    Public Sub NoToAnExistingProjectLeavesFilesNotCopiedOnTheStatusBar()
        Dim root = NewRoot()
        Put(".\Project Template", "a.txt")
        Using f As New frmMain
            f.Show()
            f.txtDestination.Text = Path.Combine(root, "dest")
            f.txtJobNumber.Text = "12345"
            ' The first Apply makes the project. The second finds it already there and asks, and
            ' answering No leaves "Files not copied." on the status bar.
            f.cmdApply.PerformClick()
            Assert.Equal(1, Answering("No", Sub() f.cmdApply.PerformClick()).Count)
            Assert.Equal("Files not copied.", f.stsBar.Text)
        End Using
    End Sub

End Class
