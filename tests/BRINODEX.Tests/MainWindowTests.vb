''' <summary>
''' The main window's jobs, run on the built program with its database and the stand-ins. Each test
''' reads what the program printed (the MicroStation stand-in's key-ins, explorer.exe's argument)
''' and the settings file it writes when its window is closed.
''' </summary>
Public Class MainWindowTests
    Implements IClassFixture(Of Ustation)

    ''' <summary>
    ''' MenuRun.Start matches this text as the whole window name (anchored with ^ and $), so it must
    ''' equal the main window's title exactly.
    ''' </summary>
    Private Const Title As String = "BRINODEX Menu"

    <Fact>
    Public Sub StartSwitchesOnAndSelectsTheGroupNamedOnTheCommandLine()
        ' Each MenuRun has its own work folder and settings file, deleted on Dispose, so settings
        ' never carry from one test to the next.
        Using run As New MenuRun
            run.Start(Title, "landscape")
            ' Settings are read only after Close, because the program writes its file when its
            ' window closes.
            run.Close()
            Assert.Equal("True", run.Setting("GroupMenu3"))
            Assert.Equal("False", run.Setting("GroupMenu0"))
            Assert.Equal("Landscape and Environmental", run.Setting("TreeviewPathSelection"))
        End Using
    End Sub

    <Fact>
    Public Sub GroupDisplayTogglesAGroupAndTheTreeFollows()
        Using run As New MenuRun
            run.Start(Title)
            ' The menu must be opened again before each item. Item 0 is toggled twice and item 2
            ' once, and afterwards group 0 is off and group 2 on.
            run.Click(MenuRun.GroupDisplay) : run.Click(MenuRun.Item(MenuRun.GroupDisplay, 0))
            run.Click(MenuRun.GroupDisplay) : run.Click(MenuRun.Item(MenuRun.GroupDisplay, 2))
            run.Click(MenuRun.GroupDisplay) : run.Click(MenuRun.Item(MenuRun.GroupDisplay, 0))
            ' Traffic ITS is now the only node; selecting it shows its first panel, Signing.
            run.Click(MenuRun.Node(0))
            run.Close()
            Assert.Equal("False", run.Setting("GroupMenu0"))
            Assert.Equal("True", run.Setting("GroupMenu2"))
            Assert.Equal("Traffic ITS\Signing", run.Setting("TreeviewPathSelection"))
            ' The line is matched against the whole output, so it only has to appear somewhere
            ' after the node was chosen.
            Assert.Matches("ustn attach cell library: .*TRAF_Signs\.cel", run.Output)
        End Using
    End Sub

    <Fact>
    Public Sub SelectAllAndDeselectAllSwitchEveryGroup()
        Using run As New MenuRun
            ' The same MenuRun starts twice, and both runs share one settings file, so each
            ' assertion reads the file written by the run just before it.
            run.Start(Title, "drafting")
            run.Click(MenuRun.GroupDisplay) : run.Click(MenuRun.SelectAll)
            run.Close()
            ' There are 21 groups, GroupMenu0 to GroupMenu20, and every one must hold the same
            ' value.
            Assert.True(Enumerable.Range(0, 21).All(Function(i) run.Setting("GroupMenu" & i) = "True"))
            run.Start(Title)
            run.Click(MenuRun.GroupDisplay) : run.Click(MenuRun.DeselectAll)
            run.Close()
            Assert.True(Enumerable.Range(0, 21).All(Function(i) run.Setting("GroupMenu" & i) = "False"))
        End Using
    End Sub

    <Fact>
    Public Sub AddOnsLoadTheirMdlAndSendTheirCommand()
        Using run As New MenuRun
            run.Start(Title)
            run.Click(MenuRun.AddOns) : run.Click(MenuRun.Item(MenuRun.AddOns, 0))
            run.Click(MenuRun.AddOns) : run.Click(MenuRun.Item(MenuRun.AddOns, 1))
            run.Click(MenuRun.AddOns) : run.Click(MenuRun.Item(MenuRun.AddOns, 2))
            run.Close()
            ' Only lines starting "ustn " are compared, in order. Item 0 gives one command, item 1
            ' one, and item 2 two (a load, then a place), so three clicks give four lines.
            Assert.Equal({"ustn command: mdl load cellsel", "ustn command: dialog levelmanager", "ustn command: mdl load border", "ustn command: border place"},
                         run.Output.Split(ControlChars.Lf).Where(Function(l) l.StartsWith("ustn ")).ToArray())
        End Using
    End Sub

    <Fact>
    Public Sub AlwaysOnTopIsSwitchedOffAndKept()
        Using run As New MenuRun
            run.Start(Title)
            ' The first Options item is a toggle. One click leaves it False, so it starts switched
            ' on.
            run.Click(MenuRun.Options) : run.Click(MenuRun.Item(MenuRun.Options, 0))
            run.Close()
            Assert.Equal("False", run.Setting("AlwaysOnTop"))
        End Using
    End Sub

    <Fact>
    Public Sub HelpOpensItsUrlThroughExplorerAndAboutOpensBelowRight()
        Using run As New MenuRun
            run.Start(Title)
            run.Click(MenuRun.Help) : run.Click(MenuRun.Item(MenuRun.Help, 1))
            run.Click(MenuRun.Help) : run.Click(MenuRun.About)
            ' --sync makes xdotool wait until the About window is visible before its position is
            ' read.
            Dim about As String = Xdo("search --sync --onlyvisible --name ""^About BRINODEX""")
            Dim mainAt() As String = run.Geometry(run.Window).Split(" "c)(0).Split(","c)
            Dim aboutAt() As String = run.Geometry(about).Split(" "c)(0).Split(","c)
            MenuRun.CloseWindow(about)
            ' The pause lets the About window finish closing before the main window is asked to
            ' close.
            Threading.Thread.Sleep(800)
            run.Close()
            Assert.Contains("explorer.exe https://www.example.com/brinodex/cad-standards.html", run.Output)
            ' The About window's top-left corner must sit 20 pixels right of and 20 pixels below
            ' the main window's.
            Assert.Equal(CInt(mainAt(0)) + 20, CInt(aboutAt(0)))
            Assert.Equal(CInt(mainAt(1)) + 20, CInt(aboutAt(1)))
        End Using
    End Sub

    <Fact>
    Public Sub SelectingANodeShowsItsPanelAndThePreviewSnapsToASlot()
        Using run As New MenuRun
            run.Start(Title, "drafting")
            ' The Drafting panel opens on its first button, Cells, a cell list.
            Assert.Matches("ustn attach cell library: .*DRAFT_Symbols\.cel", run.Output)
            ' From under the tree to below the panel's buttons.
            run.Drag(New Drawing.Point(110, 458), New Drawing.Point(298, 308))
            run.Close()
            Assert.Equal("2", run.Setting("PreviewLocation"))
        End Using
    End Sub

    <Fact>
    Public Sub ClosingWritesTheSettingsAndTheNextStartRestoresThem()
        Using run As New MenuRun
            run.Start(Title, "landscape")
            ' The click picks a button of the Landscape panel. It is saved as Button 12 under that
            ' group's Setting node.
            run.Click(New Drawing.Point(330, 475))
            Xdo("windowmove " & run.Window & " 150 60")
            Xdo("windowsize " & run.Window & " 640 660")
            ' The pause gives the program time to take in the new position and size before it
            ' closes.
            Threading.Thread.Sleep(1000)
            run.Close()
            ' dialogPos is stored as "Y, X": windowmove to 150 60 is saved as "60, 150".
            Assert.Equal("60, 150", run.Setting("dialogPos"))
            Dim saved As Xml.XmlNode = run.SettingsDocument().SelectSingleNode("//GroupSettings/Setting[@Name='Landscape and Environmental']")
            Assert.Equal("12", saved.Attributes("Button").Value)

            ' This start has no group argument, so what is checked below can only come from the
            ' settings file.
            run.Start(Title)
            Dim geometry As String = run.Geometry(run.Window)
            run.Close()
            ' Geometry returns "x,y WxH", so the window reopens exactly where it was moved and at
            ' the size it was given.
            Assert.Equal("150,60 640x660", geometry)
            Assert.Equal("Landscape and Environmental", run.Setting("TreeviewPathSelection"))
            Assert.Equal("True", run.Setting("GroupMenu3"))
            ' Wetlands, the twelfth button, is still the one chosen.
            saved = run.SettingsDocument().SelectSingleNode("//GroupSettings/Setting[@Name='Landscape and Environmental']")
            Assert.Equal("12", saved.Attributes("Button").Value)
        End Using
    End Sub

    <Fact>
    Public Sub TheMenuRunsWithItsHiddenMicroStationWindow()
        Using run As New MenuRun
            run.Start(Title)
            ' Without --onlyvisible this search also finds windows that are not shown. It returns
            ' an empty string when nothing matches.
            Dim hidden As String = Xdo("search --name ""^OBNEVEXAPP$""")
            run.Close()
            Assert.NotEqual("", hidden)
        End Using
    End Sub

End Class
