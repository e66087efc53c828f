Imports System.Diagnostics
Imports BRINODEX

''' <summary>
''' The settings file round trip and SmartSort's order, in the test process.
''' </summary>
Public Class SettingsAndSortTests

    ''' <summary>
    ''' The settings path lives in Globals and is shared by every test in the process, so this test
    ''' points it at a private file, then puts the old path back in the Finally block.
    ''' </summary>
    <Fact>
    Public Sub SettingsFileKeepsFieldsGroupSettingsAndStrings()
        ' The folder name ends in a new GUID, so the file saved here cannot meet another run's
        ' file or a real settings file.
        Dim dir As String = Path.Combine(Path.GetTempPath(), "BRINODEX.Tests." & Guid.NewGuid().ToString("N"))
        Directory.CreateDirectory(dir)
        Dim before As String = Globals.gConfigFile
        Try
            Globals.gConfigFile = Path.Combine(dir, "ObneVex.config.xml")
            Dim written As New UserSettings
            ' The indexer takes an integer and holds a Boolean; only index 3 is set, so reading
            ' index 4 back as False shows that unset indices read False.
            written(3) = True
            written.dialogPos = "80, 100"
            written.GroupSetting("DraftingButton") = "12"
            written.GroupSetting("DraftingStatus") = "0"
            written.GroupSetting("DraftingLines") = "False"
            written.GroupSetting("DraftingFilter") = "2"
            ' The text holds doubled quotes and a comma, so the round trip shows the file keeps
            ' them inside one entry rather than splitting it at the comma.
            written.AddUserString("DraftingText", "12"" PIPE, ""A""")
            written.AddUserString("DraftingText", "EDGE OF PAVEMENT")
            written.AddBuildItem("DraftingTextLabel", "RIGHT OF WAY")
            written.Save()

            ' A second instance reads the file, so each value asserted below must have passed
            ' through the saved file and not through the writer's memory.
            Dim read As New UserSettings
            read.Load()
            Assert.True(read(3))
            Assert.False(read(4))
            Assert.Equal("80, 100", read.dialogPos)
            Assert.Equal("12", read.GroupSetting("DraftingButton"))
            Assert.Equal("0", read.GroupSetting("DraftingStatus"))
            Assert.Equal("False", read.GroupSetting("DraftingLines"))
            Assert.Equal("2", read.GroupSetting("DraftingFilter"))
            ' A menu never saved reads the defaults.
            Assert.Equal("1", read.GroupSetting("RoadwayButton"))
            Assert.Equal("Not Set", read.GroupSetting("RoadwayDialog"))
            ' The entries come back in the reverse of the order they were added: "EDGE OF
            ' PAVEMENT" was added last and is read first.
            Assert.Equal({"EDGE OF PAVEMENT", "12"" PIPE, ""A"""}, read.UserStrings("DraftingText").ToArray())
            Assert.Equal({"RIGHT OF WAY"}, read.BuildStrings("DraftingTextLabel").ToArray())
        Finally
            Globals.gConfigFile = before
            ' The recursive delete removes the saved settings file along with its folder.
            Directory.Delete(dir, True)
        End Try
    End Sub

    <Fact>
    Public Sub StringComparerOrdersNumbersByValueAndTextByItsTrailingNumber()
        ' The input mixes plain numbers, a decimal, numbers followed by a unit, letter-led names
        ' in mixed case and an empty string.
        Dim items As New ArrayList From {"A10", "b1", "a2", "10 in", "", "9 in", "12", "2.5"}
        items.Sort(New SmartSort.StringComparer)
        ' The empty string sorts first, then entries led by a number, by value: 2.5 < 9 < 10 < 12,
        ' so "10 in" comes before "12". Then come letter-led entries: "a2" before "A10" shows case
        ' is ignored and 2 < 10; "b1" last shows the letter decides before the number.
        Assert.Equal({"", "2.5", "9 in", "10 in", "12", "a2", "A10", "b1"}, items.ToArray())
    End Sub

    <Fact>
    Public Sub SignComparerOrdersByMainNumberThenSubNumber()
        Dim items As New ArrayList From {"W13-1", "R10-10", "R9-1", "R10-2", "W3-1", "R10-1", "R1-1"}
        items.Sort(New SmartSort.SignComparer)
        ' "R9-1" comes before "R10-1" because 9 < 10 as numbers, where text order would put "R10"
        ' first; within R10 the part after the dash orders 1, 2, 10.
        Assert.Equal({"R1-1", "R9-1", "R10-1", "R10-2", "R10-10", "W3-1", "W13-1"}, items.ToArray())
        ' A letter after the main number is not counted, so "R1a-2" and "R1-2" compare equal.
        Assert.Equal(0, New SmartSort.SignComparer().Compare("R1a-2", "R1-2"))
    End Sub

End Class

''' <summary>
''' The command-line group mapping, on the built program.
''' </summary>
Public Class CommandLineTests
    Implements IClassFixture(Of Ustation)

    <Fact>
    Public Sub ArgumentsAreJoinedAndLandscapeMapsToItsGroup()
        Using run As New MenuRun
            ' The two trailing arguments are joined into one group name, "Traffic ITS", which the
            ' program maps to GroupMenu2 and the Signing tree path, read back from the saved
            ' settings after Close.
            run.Start("BRINODEX Menu", "Traffic", "ITS")
            run.Close()
            Assert.Equal("True", run.Setting("GroupMenu2"))
            Assert.Equal("Traffic ITS\Signing", run.Setting("TreeviewPathSelection"))
            ' Deleting the settings file between runs makes the second run start from scratch, so
            ' none of its values can be left over from the first run.
            File.Delete(run.SettingsFile)
            ' The upper-case words "LANDSCAPE PLANTING" map to "Landscape and Environmental" and
            ' GroupMenu3, so the mapping does not simply join the words.
            run.Start("BRINODEX Menu", "LANDSCAPE", "PLANTING")
            run.Close()
            Assert.Equal("True", run.Setting("GroupMenu3"))
            Assert.Equal("False", run.Setting("GroupMenu2"))
            Assert.Equal("Landscape and Environmental", run.Setting("TreeviewPathSelection"))
        End Using
    End Sub

End Class

''' <summary>
''' Redline mode: with a process named BentleyRdl instead of ustation, the menus list the groups and
''' add-ons flagged for Redline. (Not in a class with the ustation fixture: no ustation may run.)
''' </summary>
Public Class RedlineTests

    <Fact>
    Public Sub RedlineListsTheRedlineGroupsAndAddOns()
        ' This class has no ustation fixture, and the test stops at once if one is still running,
        ' because Redline mode needs BentleyRdl without ustation.
        Assert.Empty(Process.GetProcessesByName("ustation"))
        Using run As New MenuRun
            Dim rdl As String = Path.Combine(run.Work, "BentleyRdl")
            ' A copy of sleep saved under the name BentleyRdl gives a process with that name, the
            ' same way Ustation makes its ustation process.
            File.Copy("/bin/sleep", rdl)
            Using redline As Process = Process.Start(rdl, "600")
                Dim waited As Stopwatch = Stopwatch.StartNew()
                ' Until the copy has exec'd, it goes by the test runner's name, so the loop polls
                ' every 20 ms for up to 20 seconds until the name shows.
                Do While Process.GetProcessesByName("BentleyRdl").Length = 0 AndAlso waited.Elapsed.TotalSeconds < 20 : Threading.Thread.Sleep(20) : Loop
                Try
                    run.Start("BRINODEX Menu \(Redline\)")
                    ' Drafting, Traffic ITS, Survey: the third is Survey, group 4.
                    run.Click(MenuRun.GroupDisplay) : run.Click(MenuRun.Item(MenuRun.GroupDisplay, 2))
                    ' Level Manager, Redline Notes.
                    run.Click(MenuRun.AddOns) : run.Click(MenuRun.Item(MenuRun.AddOns, 1))
                    run.Close()
                Finally
                    ' Killing the process in Finally and waiting for it ends the BentleyRdl copy
                    ' even when a menu step throws, so later tests do not run in Redline mode.
                    redline.Kill()
                    redline.WaitForExit()
                End Try
            End Using
            ' The "place note" command in the output shows that the second add-on, Redline Notes,
            ' was chosen.
            Assert.Contains("ustn command: place note", run.Output)
            ' In Redline the settings file sits directly in _USTN_USER.
            Dim doc As New Xml.XmlDocument
            doc.Load(Path.Combine(run.Work, "cfg", "ObneVex.config.xml"))
            Assert.Equal("True", doc.SelectSingleNode("//AppConfig/add[@key='GroupMenu4']").Attributes("value").Value)
            ' Choosing Survey sets GroupMenu4 and leaves GroupMenu2 "False"; GroupMenu2 is the
            ' Traffic ITS group in CommandLineTests.
            Assert.Equal("False", doc.SelectSingleNode("//AppConfig/add[@key='GroupMenu2']").Attributes("value").Value)
        End Using
    End Sub

End Class
