Imports BRINODEX

''' <summary>
''' The rules the menu panel's jobs rest on: what SendCommands sends for each kind of id, the
''' command filters' keywords, the Type combo and pick lists, the Status switch, the All user
''' filter kept in the settings, the Create Text size check and the cell prefix filter.
''' </summary>
Public Class MenuPanelRuleTests
    Implements IClassFixture(Of Ustation)

    ''' <summary>
    ''' Each row holds an id, the Existing status, user text, the expected lines joined with "|",
    ''' and the caption expected afterwards. In the Existing rows the level takes an EX_ prefix, co
    ''' becomes 0 and wt becomes 0. Pattern and cell ids hand their cell name out through the
    ''' caption.
    ''' </summary>
    <Theory>
    <InlineData("10", False, "", "ustn keyin: lv=CENTERLINE;co=3;lc=4;wt=1|ustn keyin: place line", "")>
    <InlineData("10", True, "", "ustn keyin: lv=EX_CENTERLINE;co=0;lc=4;wt=0|ustn keyin: place line", "")>
    <InlineData("41", False, "", "ustn keyin: lv=PATTERN;co=3|ustn keyin: pattern area icon ASPHALT", "ASPHALT")>
    <InlineData("212", True, "4', GUARDRAIL", "ustn keyin: lv=EX_TEXT;co=0;tx=0.07|ustn keyin: place text 4', GUARDRAIL", "")>
    <InlineData("CELLLIST,30,DR_NORTH-ARROW", False, "", "ustn keyin: lv=SYMBOL;co=3|ustn keyin: place cell DR_NORTH-ARROW", "DR_NORTH-ARROW")>
    Public Sub SendCommandsSendsTheSymbologyOfTheStatusThenTheCommand(ByVal id As String, ByVal isExisting As Boolean, ByVal userText As String, ByVal sent As String, ByVal preview As String)
        Using s As New PanelSession
            Dim caption As String = "old"
            ' caption goes in as "old". Rows with no cell expect "", so SendCommands overwrites it
            ' in every case.
            DBCommands.SendCommands(id, "", isExisting, "Drafting", userText, caption)
            ' Lines() also empties the buffer, so each row sees only the lines sent by its own
            ' call.
            Assert.Equal(sent, String.Join("|", s.Lines()))
            Assert.Equal(preview, caption)
        End Using
    End Sub

    <Theory>
    <InlineData("place smartline", "line")>
    <InlineData("place block", "line")>
    <InlineData("place pattern line", "pattern")>
    <InlineData("label line", "text")>
    <InlineData("dimension angle lines", "text")>
    <InlineData("place note", "text")>
    <InlineData("place terminator", "cell")>
    <InlineData("crosshatch icon", "pattern")>
    Public Sub FiltersSortACommandByItsKeywords(ByVal command As String, ByVal kind As String)
        ' The panel is never shown. The filters are called by reflection with Instance Or
        ' NonPublic and no IgnoreCase, so each name must match its method's exact case, such as
        ' IsLineCommand next to isTextCommand.
        Dim panel As New ctlStandard
        Dim kinds As New Dictionary(Of String, String) From {{"line", "IsLineCommand"}, {"cell", "IsCellCommand"}, {"text", "isTextCommand"}, {"pattern", "isPatternCommand"}}
        For Each k As String In kinds.Keys
            ' Every command must fall into exactly one kind. "dimension angle lines" contains
            ' "lines" but must count only as text.
            Assert.Equal(k = kind, CBool(PanelSession.Invoke(panel, kinds(k), command)))
        Next
    End Sub

    <Fact>
    Public Sub TypeComboAndPickListChooseTheParentOfTheCommands()
        Using s As New PanelSession
            ' ShowStandard sets typeIdx 1, and the combo holds Longitudinal then Transverse, so
            ' the panel opens on Transverse.
            Dim panel As ctlStandard = s.ShowStandard("Traffic ITS\Striping")
            Assert.True(panel.cbxType.Visible)
            Assert.Equal({"Longitudinal", "Transverse"}, panel.cbxType.Items.Cast(Of Object)().Select(Function(i) i.ToString).ToArray())
            Assert.Equal("Transverse", panel.cbxType.Text)
            Assert.Equal({"Crosswalks", "Stop Bars"}, {panel.rbn1.Text, panel.rbn2.Text})
            Assert.Equal("Continental Crosswalk", panel.lvwCommands.Items(0).Text)
            ' Changing the Type reloads the buttons' captions and the command list for the chosen
            ' parent.
            panel.cbxType.SelectedIndex = 0
            Assert.Equal({"Edge Lines", "Lane Lines"}, {panel.rbn1.Text, panel.rbn2.Text})
            Assert.Equal({"4 in Solid White", "4 in Solid Yellow"}, panel.lvwCommands.Items.Cast(Of ListViewItem)().Select(Function(i) i.Text).ToArray())

            ' The host's controls are cleared before the next panel, so only one panel fills the
            ' host at a time.
            s.Host.Controls.Clear()
            panel = s.ShowStandard("Roadway")
            panel.rbn2.Checked = True
            ' Button 2 of Roadway shows a pick list. Choosing its second entry, "18 in", leaves
            ' only the command for that size.
            Assert.Equal("Size:", panel.lblPickList.Text)
            Assert.Equal({"12 in", "18 in"}, panel.cbxPickList.Items.Cast(Of Object)().Select(Function(i) i.ToString).ToArray())
            panel.cbxPickList.SelectedIndex = 1
            Assert.Equal({"Pipe Outline 18 in"}, panel.lvwCommands.Items.Cast(Of ListViewItem)().Select(Function(i) i.Text).ToArray())
        End Using
    End Sub

    <Fact>
    Public Sub StatusSwitchKeepsTheDialogsButtonsAndIsSavedUnderItsPath()
        Using s As New PanelSession
            Dim panel As ctlStandard = s.ShowStandard("Traffic ITS\ITS")
            panel.rbnExisting.PerformClick()
            Assert.Equal({"Cameras", "Conduit"}, {panel.rbn1.Text, panel.rbn2.Text})
            Assert.False(panel.rbn3.Visible)
            ' The status is saved under the menu path with its backslash removed plus "Status":
            ' "Traffic ITS\ITS" gives "Traffic ITSITSStatus", and Existing is 0.
            Assert.Equal("0", Globals.gConfig.GroupSetting("Traffic ITSITSStatus"))
            Assert.Equal("CCTV Pole", panel.lvwCommands.Items(0).Text)

            ' Where a Type combo is shown, the list stays below it.
            s.Host.Controls.Clear()
            panel = s.ShowStandard("Traffic ITS\Striping")
            panel.rbnExisting.PerformClick()
            Assert.True(panel.cbxType.Visible)
            ' The upper bound of Integer.MaxValue means this only checks that the list's Top is at
            ' or below the combo's Bottom.
            Assert.InRange(panel.lvwCommands.Top, panel.cbxType.Bottom, Integer.MaxValue)
        End Using
    End Sub

    <Fact>
    Public Sub AllUserFilterIsSavedAsNoFilterButtonAndRestoredAsAll()
        Using s As New PanelSession
            Dim panel As ctlStandard = s.ShowStandard("Drafting")
            panel.rbn4.Checked = True
            panel.chkUserFilter2.Checked = True
            ' Checking user filter 2 reports "2". Checking All then reports "0", the value kept
            ' when no single filter button applies.
            Assert.Equal("2", panel.getCheckedUserFilter())
            panel.chkUserFilterAll.Checked = True
            Dim saved As String = panel.getCheckedUserFilter()
            Assert.Equal("0", saved)

            s.Host.Controls.Clear()
            ' A new panel is built from the saved values, with button 4 and filter index 0. It
            ' must come back with All checked and list five commands.
            panel = New ctlStandard With {.currentMenu = "Drafting", .buttonIdx = 4, .statusIdx = 1, .userFilterIndex = CInt(saved), .myParent = s.Host}
            s.Host.Controls.Add(panel)
            Application.DoEvents()
            Assert.True(panel.chkUserFilterAll.Checked)
            Assert.Equal(5, panel.lvwCommands.Items.Count)
        End Using
    End Sub

    <Theory>
    <InlineData("Size:", "", "1"c, True)>
    <InlineData("Size:", "12", "'"c, True)>
    <InlineData("Size:", "1.5", "."c, False)>
    <InlineData("Size:", "12'", "3"c, False)>
    <InlineData("Size:", "12'", """"c, False)>
    <InlineData("Size:", "12", "a"c, False)>
    <InlineData("Size:", "12'", ChrW(8), True)>
    <InlineData("Label:", "EDGE", "x"c, True)>
    Public Sub CreateTextSizeTakesANumberAndOneFootOrInchMark(ByVal field As String, ByVal typed As String, ByVal key As Char, ByVal accepted As Boolean)
        Using dlg As New frmCreateText
            dlg.Label1.Text = field
            dlg.ComboBox1.Text = typed
            Dim e As New KeyPressEventArgs(key)
            ' The private handler is called directly. Its verdict is read from e.Handled
            ' afterwards.
            PanelSession.Invoke(dlg, "ComboBox1_KeyPress", dlg.ComboBox1, e)
            Assert.Equal(accepted, Not e.Handled)
        End Using
    End Sub

    <Fact>
    Public Sub CellListShowsTheCellsStartingWithThePrefixWithoutIt()
        Using s As New PanelSession
            Dim panel As ctlStandard = s.ShowStandard("Drafting")
            ' Cell names are listed without their prefix and with hyphens as spaces, so
            ' "Dr_Bench-Mark" shows as "Bench Mark". The Tag keeps the full "CELLLIST,30,name" id
            ' that SendCommands takes.
            Assert.Equal("Cells", panel.rbn1.Text)
            ' Prefix DR_, matched without regard to case; TITLE_BLOCK is left out.
            Assert.Equal({"NORTH ARROW|CELLLIST,30,DR_NORTH-ARROW", "SECTION MARKER|CELLLIST,30,DR_SECTION-MARKER",
                          "DETAIL CALLOUT|CELLLIST,30,DR_DETAIL-CALLOUT", "Bench Mark|CELLLIST,30,Dr_Bench-Mark"},
                         panel.lvwCommands.Items.Cast(Of ListViewItem)().Select(Function(i) i.Text & "|" & i.Tag.ToString).ToArray())
        End Using
    End Sub

End Class
