Imports System.Reflection
Imports BRINODEX

''' <summary>
''' A menu panel in the test process, as frmMain shows it: the built menu database, a MicroStation
''' stand-in session whose output lines are kept, settings that start empty, and a form holding the
''' panel. A message box that comes up is noted and closed, so none is left waiting.
''' </summary>
Public Class PanelSession
    Implements IDisposable

    ''' <summary>
    ''' The panel is docked to fill this form, so the form's size fixes the item bounds that later
    ''' tests click inside.
    ''' </summary>
    Public ReadOnly Host As New Form With {.Size = New Drawing.Size(360, 760)}
    ''' <summary>
    ''' Holds the title of each message box the timer closed, in the order it found them.
    ''' </summary>
    Public ReadOnly Boxes As New List(Of String)
    ''' <summary>
    ''' Console output goes here once the constructor calls SetOut. Lines() reads it and then clears
    ''' it.
    ''' </summary>
    Private ReadOnly printed As New StringWriter
    ''' <summary>
    ''' Console.Out, Console.In and gConfigFile are captured when the session is made, and Dispose
    ''' puts them back.
    ''' </summary>
    Private ReadOnly savedOut As TextWriter = Console.Out
    Private ReadOnly savedIn As TextReader = Console.In
    Private ReadOnly savedConfigFile As String = Globals.gConfigFile
    ''' <summary>
    ''' Declared WithEvents so that boxCloser_Tick can handle its Tick, checking for message boxes
    ''' every 300 ms while it runs.
    ''' </summary>
    Private WithEvents boxCloser As New Timer With {.Interval = 300}
    ''' <summary>
    ''' Shared, so Globals.menuConn is opened only once per test process and stays open for every
    ''' later session.
    ''' </summary>
    Private Shared databaseOpen As Boolean

    Public Sub New()
        ' The built database and cell libraries sit beside this assembly (not the runner's folder).
        Dim bin As String = Path.GetDirectoryName(GetType(PanelSession).Assembly.Location)
        ' These variables are set before the session check and before any panel exists, so the
        ' program's code finds them on its first read.
        Environment.SetEnvironmentVariable("MS_CELL", bin)
        Environment.SetEnvironmentVariable("MS_CELLLIST", Path.Combine(bin, "*.cel"))
        Environment.SetEnvironmentVariable("USTN_LEVELS", "TRAF_SIGNING_Existing;TRAF_SIGNING_Proposed")
        Assert.True(ustnInterface.isBentleyProductRunning(False))
        ustnInterface.uStnApp = New Bentley.Interop.MicroStationDGN.Application
        If Not databaseOpen Then
            ' Only the DATA SOURCE part names the file, which is the built ObneVexs.mdb beside
            ' this assembly.
            Globals.menuConn.ConnectionString = "PROVIDER=Microsoft.Jet.OLEDB.4.0;DATA SOURCE=" & Path.Combine(bin, "ObneVexs.mdb") & ";"
            Globals.menuConn.Open()
            databaseOpen = True
        End If
        ' A new temp file name and a new UserSettings per session mean every panel starts with no
        ' saved settings.
        Globals.gConfigFile = Path.Combine(Path.GetTempPath(), "BRINODEX.Tests." & Guid.NewGuid().ToString("N") & ".config.xml")
        Globals.gConfig = New UserSettings
        Globals.gPicBox = New PictureBox With {.Size = New Drawing.Size(88, 88)}
        ' The sign fields are cleared so no image left by an earlier session is reused.
        Globals.regSign = Nothing : Globals.warnSign = Nothing : Globals.mSign = Nothing
        Globals.dSign = Nothing : Globals.otherSign = Nothing : Globals.topSign = Nothing
        WindowPos.TopForm = Nothing
        ' Output is captured only from here on. Anything printed while the session was being set
        ' up goes to the real console.
        Console.SetOut(printed)
        boxCloser.Start()
    End Sub

    ''' <summary>Shows a ctlStandard panel for a tree path, with no saved settings.</summary>
    Public Function ShowStandard(ByVal menu As String) As ctlStandard
        ' The fields are set before the panel is added to the host, because it loads when it is
        ' shown. statusIdx 1 gives Proposed, and buttonIdx 1 gives the first button, such as Cells
        ' in Drafting.
        Dim panel As New ctlStandard
        panel.currentMenu = menu
        panel.statusIdx = 1
        panel.buttonIdx = 1
        panel.typeIdx = 1
        panel.pickString = ""
        panel.myParent = Host
        ' Program code that reaches the panel through Globals.wfStandard finds this one.
        Globals.wfStandard = panel
        Return Shown(panel)
    End Function

    Public Function ShowSigning() As ctlTrafficSigning
        Dim panel As New ctlTrafficSigning
        Globals.wfTrafficSigning = panel
        Return Shown(panel)
    End Function

    ''' <summary>Makes the panel the current one and shows it filling the host form.</summary>
    Private Function Shown(Of T As UserControl)(ByVal panel As T) As T
        ' currControl is set before the panel is added, so code that runs while it loads already
        ' sees it as current.
        Globals.currControl = panel
        panel.Dock = DockStyle.Fill
        Host.Controls.Add(panel)
        Host.Show()
        ' DoEvents lets the panel's load and pending messages run before it is handed back.
        Application.DoEvents()
        Return panel
    End Function

    ''' <summary>The "ustn ..." lines the stand-in has printed since the last call.</summary>
    Public Function Lines() As String()
        Dim all As String = printed.ToString()
        printed.GetStringBuilder().Clear()
        ' The text is split on line feeds, empty entries are dropped and only "ustn " lines are
        ' kept. The buffer is cleared first, so the next call returns only newer lines.
        Return all.Split({ControlChars.Lf}, StringSplitOptions.RemoveEmptyEntries).Where(Function(l) l.StartsWith("ustn ")).ToArray()
    End Function

    ''' <summary>Calls one of the panel's own private handlers or functions.</summary>
    Public Shared Function Invoke(ByVal target As Object, ByVal name As String, ByVal ParamArray args() As Object) As Object
        ' GetMethod looks only at non-public instance methods and is case-sensitive. With a public
        ' or misspelled name it returns Nothing, and the call then throws NullReferenceException.
        Return target.GetType().GetMethod(name, BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(target, args)
    End Function

    Private Sub boxCloser_Tick(ByVal sender As Object, ByVal e As EventArgs) Handles boxCloser.Tick
        ' OpenForms is copied with ToArray first, because closing a form changes that collection
        ' while it is being walked.
        For Each f As Form In Application.OpenForms.Cast(Of Form)().ToArray()
            ' Only forms whose type is named MessageBoxForm are noted and closed. Dialogs such as
            ' frmCreateText are left for the tests to answer.
            If f.GetType().Name = "MessageBoxForm" Then
                Boxes.Add(f.Text)
                f.Close()
            End If
        Next
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        ' The timer is stopped before the host is disposed. gConfig, the environment variables and
        ' the open database connection stay as they are for the next session.
        boxCloser.Stop()
        Host.Dispose()
        Console.SetOut(savedOut)
        Console.SetIn(savedIn)
        Globals.gConfigFile = savedConfigFile
    End Sub
End Class

''' <summary>
''' The jobs of the ctlStandard menu panel (every group but Signing) and of Create Text.
''' </summary>
Public Class MenuPanelTests
    Implements IClassFixture(Of Ustation)

    Private Shared Function Buttons(ByVal panel As ctlStandard) As String()
        ' rbn1 to rbn13 are looked up by name, in number order, and only the visible ones are
        ' kept.
        Return Enumerable.Range(1, 13).Select(Function(i) CType(panel.getControlFromName("rbn" & i), RadioButton)) _
            .Where(Function(b) b.Visible).Select(Function(b) b.Text).ToArray()
    End Function

    Private Shared Function Listed(ByVal panel As ctlStandard) As String()
        Return panel.lvwCommands.Items.Cast(Of ListViewItem)().Select(Function(i) i.Text).ToArray()
    End Function

    Private Shared Sub Choose(ByVal panel As ctlStandard, ByVal caption As String)
        ' First throws if no row has the caption. DoEvents lets the selection's handler run, and
        ' it sends the commands.
        panel.lvwCommands.Items.Cast(Of ListViewItem)().First(Function(i) i.Text = caption).Selected = True
        Application.DoEvents()
    End Sub

    <Fact>
    Public Sub PanelShowsCategoriesUserFiltersAndSendsTheJustification()
        Using s As New PanelSession
            Dim panel As ctlStandard = s.ShowStandard("Drafting")
            Assert.Equal({"Cells", "Lines", "Patterns", "Text", "Common"}, Buttons(panel))
            Assert.True(panel.rbnProposed.Checked)
            ' This discards what loading printed, such as the cell library line, so later reads
            ' see only new lines.
            s.Lines()
            panel.rbn4.Checked = True
            ' Text: the FILTER row's children become the user filters, and the justification list is
            ' shown, its default sent at once.
            Assert.True(panel.pnlUserFilter.Visible)
            Assert.False(panel.pnlFilter.Visible)
            ' Only the visible check boxes count. Text has two user filters, S and T, plus All.
            Assert.Equal({"S", "T", "All"}, {panel.chkUserFilter1, panel.chkUserFilter2, panel.chkuserFilter3, panel.chkUserFilter4, panel.chkUserFilter5, panel.chkUserFilterAll}.Where(Function(b) b.Visible).Select(Function(b) b.Text).ToArray())
            Assert.Equal({"ustn keyin: active txj lb"}, s.Lines())
            panel.chkUserFilter2.Checked = True
            Assert.Equal({".10"" 100% Title", "Dimension Line"}, Listed(panel))
            ' Setting SelectedItem fires the change, which sends the new justification. Last() is
            ' used because the same call may print other lines before it.
            panel.cbxPickList.SelectedItem = "Right Center"
            Assert.Equal("ustn keyin: active txj rc", s.Lines().Last())
        End Using
    End Sub

    <Fact>
    Public Sub ChoosingACommandSendsItsSymbologyThenItsCommand()
        Using s As New PanelSession
            Dim panel As ctlStandard = s.ShowStandard("Drafting")
            panel.rbn2.Checked = True
            s.Lines()
            Choose(panel, "Centerline")
            ' The symbology is sent before the command, as two separate key-ins.
            Assert.Equal({"ustn keyin: lv=CENTERLINE;co=3;lc=4;wt=1", "ustn keyin: place line"}, s.Lines())
            panel.rbn3.Checked = True
            s.Lines()
            Choose(panel, "Asphalt Pattern")
            ' The row's cell goes with its command and names the preview.
            Assert.Equal({"ustn keyin: lv=PATTERN;co=3", "ustn keyin: pattern area icon ASPHALT"}, s.Lines())
            Assert.Equal("ASPHALT", Globals.gCurrImage)
        End Using
    End Sub

    <Fact>
    Public Sub NewTextStringJoinsTheFieldsAndIsSavedListedEditedAndDeleted()
        Using s As New PanelSession
            Dim panel As ctlStandard = s.ShowStandard("Drafting")
            panel.rbn4.Checked = True
            Dim fields As String = ""
            ' The timer polls for the dialog and fills it. The fields are read right after the
            ' MouseUp call, so that call must not return until the dialog has closed.
            Dim fill As New Timer With {.Interval = 200}
            AddHandler fill.Tick,
                Sub()
                    Dim dlg As frmCreateText = Application.OpenForms.OfType(Of frmCreateText)().FirstOrDefault()
                    If dlg Is Nothing Then Return
                    ' The timer stops before acting, so a later tick cannot fill a second dialog.
                    fill.Stop()
                    ' The captions and drop-down styles are recorded before the fields are filled:
                    ' Size can be typed in, while Station is a fixed list.
                    fields = String.Join("|", {dlg.Label1.Text, dlg.ComboBox1.DropDownStyle.ToString, dlg.Label2.Text, dlg.Label3.Text, dlg.ComboBox3.DropDownStyle.ToString})
                    dlg.ComboBox1.Text = "4'"
                    dlg.ComboBox2.Text = "GUARDRAIL"
                    dlg.ComboBox3.SelectedItem = "STA 10+00"
                    dlg.btnOK.PerformClick()
                End Sub
            fill.Start()
            Dim newItem As ListViewItem = panel.lvwCommands.Items.Cast(Of ListViewItem)().First(Function(i) i.Text = "<New Text String>")
            Dim at As Drawing.Rectangle = newItem.Bounds
            s.Lines()
            ' The left MouseUp is placed 5 px into the row and at its vertical middle. Inside the
            ' "<New Text String>" row, that is what opens the dialog.
            PanelSession.Invoke(panel, "lvwCommands_MouseUp", panel.lvwCommands, New MouseEventArgs(MouseButtons.Left, 1, at.X + 5, at.Y + at.Height \ 2, 0))
            Assert.Equal("Size:|DropDown|Label:|Station:|DropDownList", fields)
            Dim saved As ListViewItem = panel.lvwCommands.SelectedItems(0)
            ' The fields are joined with ", ": "4'", "GUARDRAIL" and "STA 10+00" become one
            ' string.
            Assert.Equal("4', GUARDRAIL, STA 10+00", saved.Text)
            ' The new string is inserted directly below "<New Text String>" and left selected.
            Assert.Equal("<New Text String>", panel.lvwCommands.Items(saved.Index - 1).Text)
            Assert.Equal({"ustn keyin: lv=TEXT;co=3;tx=0.07", "ustn keyin: place text 4', GUARDRAIL, STA 10+00"}, s.Lines())
            ' Only the label goes into the build list, under "DraftingTextLabel". The size and the
            ' station do not.
            Assert.Equal({"GUARDRAIL"}, Globals.gConfig.BuildStrings("DraftingTextLabel").ToArray())

            ' Right-click Edit, then Delete.
            PanelSession.Invoke(panel, "lvwCommands_AfterLabelEdit", panel.lvwCommands, New LabelEditEventArgs(saved.Index, "6', FENCE"))
            Assert.Equal({"6', FENCE"}, Globals.gConfig.UserStrings("DraftingText").ToArray())
            ' Calling the handler directly does not change the row, so its text is set here to
            ' match what the edit produces.
            saved.Text = "6', FENCE"
            ' The selected row is the one being deleted. Afterwards it leaves both the list and
            ' UserStrings.
            PanelSession.Invoke(panel, "mnuTextDelete_Click", panel.mnuTextDelete, EventArgs.Empty)
            Assert.DoesNotContain("6', FENCE", Listed(panel))
            Assert.Empty(Globals.gConfig.UserStrings("DraftingText"))
        End Using
    End Sub

    <Fact>
    Public Sub NewTextStringOpensAgainOnTheSelectedRowAfterACancel()
        Using s As New PanelSession
            Dim panel As ctlStandard = s.ShowStandard("Drafting")
            panel.rbn4.Checked = True
            Dim opened As New List(Of frmCreateText)
            Dim failed As New List(Of Exception)
            ' ThreadException receives exceptions thrown inside handlers run by the message loop.
            ' They are collected here and must be none.
            Dim noteFailure As Threading.ThreadExceptionEventHandler = Sub(sender, e) failed.Add(e.Exception)
            AddHandler Application.ThreadException, noteFailure
            Dim answer As New Timer With {.Interval = 200}
            AddHandler answer.Tick,
                Sub()
                    Dim dlg As frmCreateText = Application.OpenForms.OfType(Of frmCreateText)().FirstOrDefault()
                    ' Each dialog is answered only once. The first is cancelled, and any later one
                    ' gets a size and OK.
                    If dlg Is Nothing OrElse opened.Contains(dlg) Then Return
                    opened.Add(dlg)
                    If opened.Count = 1 Then
                        dlg.btnCancel.PerformClick()
                    Else
                        dlg.ComboBox1.Text = "4'"
                        dlg.btnOK.PerformClick()
                    End If
                End Sub
            answer.Start()
            ' The user's two clicks: the row stays selected after the Cancel, so the second is on a selected row.
            Dim row As Drawing.Rectangle = panel.lvwCommands.Items.Cast(Of ListViewItem)().First(Function(i) i.Text = "<New Text String>").Bounds
            ' xdotool moves the real pointer, so the point 20 px into the row is turned into
            ' screen coordinates.
            Dim at As Drawing.Point = panel.lvwCommands.PointToScreen(New Drawing.Point(row.X + 20, row.Y + row.Height \ 2))
            ' The two clicks are one second apart, the second landing on the row after the first
            ' dialog was cancelled.
            Xdo("mousemove " & at.X & " " & at.Y & " click 1 sleep 1 click 1 sleep 1")
            ' The timer and the handler are removed before the assertions, so a failing assertion
            ' does not leave them running.
            answer.Dispose()
            RemoveHandler Application.ThreadException, noteFailure
            Assert.Empty(failed)
            Assert.Equal(2, opened.Count)
            ' Only the second dialog's text is saved, and it is the row left selected.
            Assert.Equal({"4'"}, Globals.gConfig.UserStrings("DraftingText").ToArray())
            Assert.Equal("4'", panel.lvwCommands.SelectedItems(0).Text)
        End Using
    End Sub

    <Fact>
    Public Sub CellListAttachesItsLibraryAndChoosingACellPlacesIt()
        Using s As New PanelSession
            Dim panel As ctlStandard = s.ShowStandard("Drafting")
            ' The library line ends with the file name and its cell count, five here.
            Assert.Contains(s.Lines(), Function(l) l.StartsWith("ustn attach cell library: ") AndAlso l.EndsWith("DRAFT_Symbols.cel (5 cells)"))
            Choose(panel, "SECTION MARKER")
            Assert.Equal({"ustn keyin: lv=SYMBOL;co=3", "ustn keyin: place cell DR_SECTION-MARKER"}, s.Lines())
            Assert.Equal("DR_SECTION-MARKER", Globals.gCurrImage)
            ' Choosing the cell also puts an image into the preview picture box.
            Assert.NotNull(Globals.gPicBox.BackgroundImage)
        End Using
    End Sub

    <Fact>
    Public Sub HelpOpensTheMenusWorkflowOrSaysItIsComingSoon()
        ' The temp folder is put at the front of PATH, so the program's call to explorer.exe finds
        ' this script first.
        Dim bin As String = Path.Combine(Path.GetTempPath(), "BRINODEX.Tests." & Guid.NewGuid().ToString("N"))
        Directory.CreateDirectory(bin)
        Dim path0 As String = Environment.GetEnvironmentVariable("PATH")
        Try
            ' explorer.exe here only notes what it is asked to open.
            File.WriteAllText(Path.Combine(bin, "explorer.exe"), "#!/bin/sh" & vbLf & "echo ""$@"" > """ & Path.Combine(bin, "opened") & """" & vbLf)
            ' The script must be executable to be run by name. The test waits for chmod to finish.
            Process.Start("chmod", "+x """ & Path.Combine(bin, "explorer.exe") & """").WaitForExit()
            Environment.SetEnvironmentVariable("PATH", bin & ":" & path0)
            Using s As New PanelSession
                Dim panel As ctlStandard = s.ShowStandard("Drafting")
                PanelSession.Invoke(panel, "pbxHelp_Click_1", panel.pbxHelp, EventArgs.Empty)
                ' The script runs as a separate process, so the test waits up to 50 × 100 ms,
                ' about five seconds, for its file.
                For i As Integer = 1 To 50
                    If File.Exists(Path.Combine(bin, "opened")) Then Exit For
                    Threading.Thread.Sleep(100)
                Next
                ' The path expected is the base directory plus "Workflows\" and the menu name with
                ' ".html".
                Assert.Equal(AppDomain.CurrentDomain.BaseDirectory & "Workflows\Drafting.html", File.ReadAllText(Path.Combine(bin, "opened")).Trim())
                ' Drafting has a workflow page, so no message box may come up.
                Assert.Empty(s.Boxes)
                s.Host.Controls.Clear()
                panel = s.ShowStandard("Roadway")
                PanelSession.Invoke(panel, "pbxHelp_Click_1", panel.pbxHelp, EventArgs.Empty)
                ' Roadway gets a message box titled "Workflow" instead of a page being opened.
                Assert.Equal({"Workflow"}, s.Boxes)
            End Using
        Finally
            ' Finally restores PATH and removes the folder even when an assertion fails.
            Environment.SetEnvironmentVariable("PATH", path0)
            Directory.Delete(bin, True)
        End Try
    End Sub

End Class
