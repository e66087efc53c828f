Imports BRINODEX

''' <summary>
''' The traffic signing panel (Traffic ITS\Signing) on TRAF_Signs.cel, and the rules it rests on:
''' how FilterCells bins the library's cells, the FHWA and supplemental boxes kept in the settings,
''' and edited sign text kept in the settings file.
''' </summary>
Public Class TrafficSigningTests
    Implements IClassFixture(Of Ustation)

    ''' <summary>
    ''' Only the top-level nodes are read, so the result is the list of sign names and not their
    ''' text lines.
    ''' </summary>
    Private Shared Function Signs(ByVal panel As ctlTrafficSigning) As String()
        Return panel.tvwSigns.Nodes.Cast(Of TreeNode)().Select(Function(n) n.Text).ToArray()
    End Function

    <Fact>
    Public Sub SignTextIsEditedAndSignAndStructureArePlacedUntilAReset()
        Using s As New PanelSession
            Dim panel As ctlTrafficSigning = s.ShowSigning()
            Assert.Equal("Sign & Structure", panel.cbxLineType.Text)
            ' The panel's list is sorted: C_R7-1 comes first and R9-1 comes before R10-1. regSign
            ' keeps the library's own order, as
            ' FilterCellsBinsByFirstLetterStructureAndCustomerPrefix shows.
            Assert.Equal({"C_R7-1", "R1-1", "R1-2", "R2-1", "R3-1", "R9-1", "R10-1"}, Signs(panel))
            ' Index 3 in the sorted list is R2-1; its child nodes are the cell's text lines.
            Dim sign As TreeNode = panel.tvwSigns.Nodes(3)
            ' Selecting the sign is what fills its child nodes;
            ' ASignWhoseCellWasMissingIsReadWhenItIsChosenAgain shows the text is read on
            ' selection.
            panel.tvwSigns.SelectedNode = sign
            Assert.Equal({"SPEED", "LIMIT", "55"}, sign.Nodes.Cast(Of TreeNode)().Select(Function(n) n.Text).ToArray())
            panel.tvwSigns.SelectedNode = sign.Nodes(2)
            ' The handler is not public, so it is reached by name through PanelSession.Invoke,
            ' with an edit that sets the third line to "45".
            PanelSession.Invoke(panel, "tvwSigns_AfterLabelEdit", panel.tvwSigns, New NodeLabelEditEventArgs(sign.Nodes(2), "45"))
            ' a cancelled edit keeps the text
            PanelSession.Invoke(panel, "tvwSigns_AfterLabelEdit", panel.tvwSigns, New NodeLabelEditEventArgs(sign.Nodes(2)))
            ' With Existing chosen, the cells placed below go to level TRAF_SIGNING_Existing, and
            ' the saved TrafficSignStatus becomes "0".
            panel.rbnExisting.PerformClick()
            ' The second structure button gives the Structure2p1d cell and saves
            ' TrafficSignStructure as "2".
            panel.btn2.PerformClick()
            ' The list asserted after Apply starts at Apply's own first command, so this call
            ' keeps the earlier output out of it.
            s.Lines()

            ' Structure point, sign point, the leader curve's point and its reset, then a reset.
            Console.SetIn(New StringReader("10 20" & vbLf & "10 25" & vbLf & "11 26" & vbLf & "reset" & vbLf & "reset" & vbLf))
            ' Apply reads the points from standard input in order: structure (10,20), sign
            ' (10,25), then one leader point (11,26). The first reset ends the curve and the
            ' placement starts over; the second reset ends it.
            panel.btnApply.PerformClick()
            ' The sign cell goes in with the cell's own text, and then each line is rewritten with
            ' the user's text, so the third line becomes "45". The leader curve is drawn on level
            ' DRAFT_WT-1.
            Assert.Equal({"ustn command: NULL", "ustn prompt: Locate structure point / Reset to exit", "ustn input: datapoint (10,20)",
                          "ustn add cell level=TRAF_SIGNING_Existing cell=Structure2p1d at=(10,20)",
                          "ustn command: NULL", "ustn prompt: Locate sign point / Reset to exit", "ustn input: datapoint (10,25)",
                          "ustn add cell level=TRAF_SIGNING_Existing cell=R2-1 at=(10,25) text=""SPEED"" text=""LIMIT"" text=""55""",
                          "ustn rewrite text level=TRAF_SIGNING_Existing at=(10,25) text=""SPEED""",
                          "ustn rewrite text level=TRAF_SIGNING_Existing at=(10,25) text=""LIMIT""",
                          "ustn rewrite text level=TRAF_SIGNING_Existing at=(10,25) text=""45""",
                          "ustn reset", "ustn command: lv=DRAFT_WT-1", "ustn keyin: place curve point",
                          "ustn input: datapoint (11,26)", "ustn input: reset",
                          "ustn command: NULL", "ustn prompt: Locate structure point / Reset to exit", "ustn input: reset"}, s.Lines())
            Assert.Equal("0", Globals.gConfig.TrafficSignStatus)
            Assert.Equal("2", Globals.gConfig.TrafficSignStructure)

            ' Reset gives the cell's own text back.
            PanelSession.Invoke(panel, "mnuSignTextReset_Click", panel.mnuSignTextReset, EventArgs.Empty)
            ' The reset puts the cell's text back both in the tree and in the userText of the
            ' sign's regSign entry.
            Assert.Equal("55", sign.Nodes(2).Text)
            Assert.Equal("55", Globals.regSign(TrafficSigning.signIndex(Globals.regSign, "R2-1")).userText(2))
        End Using
    End Sub

    <Fact>
    Public Sub FilterCellsBinsByFirstLetterStructureAndCustomerPrefix()
        Using s As New PanelSession
            ' A VB array declared with bound 10 has eleven slots; ten structure cells fill them
            ' and the last slot stays Nothing.
            Dim structures(10) As String
            ' Besides returning True, FilterCells fills the structure array and the four sign
            ' arrays in Globals.
            Assert.True(TrafficSigning.FilterCells(structures))
            Assert.Equal({"Structure1p1d", "Structure2p1d", "Structure2p2d", "Structure1p2d", "Structure1p3d",
                          "StructureCantilever", "StructureBridge", "StructureRp2d", "StructureRp1d", "Structure1p4d", Nothing}, structures)
            ' regSign keeps the library's order, with "R10-1" before "R9-1"; sorting happens only
            ' in the panel's list.
            Assert.Equal({"R1-1", "R1-2", "R2-1", "R10-1", "R9-1", "R3-1", "C_R7-1"}, Globals.regSign.Select(Function(x) x.name).ToArray())
            ' isCSUP is True only for the name that starts with "C_".
            Assert.Equal({False, False, False, False, False, False, True}, Globals.regSign.Select(Function(x) x.isCSUP).ToArray())
            Assert.Equal({"W1-1", "W3-1", "W13-1", "C_W20-1"}, Globals.warnSign.Select(Function(x) x.name).ToArray())
            ' "default" starts with d but is no distance sign.
            Assert.Equal({"D1-1", "D3-1", "C_D3-1"}, Globals.dSign.Select(Function(x) x.name).ToArray())
            ' Names with none of the other first letters, here S and OM, go to otherSign.
            Assert.Equal({"S1-1", "OM1-1"}, Globals.otherSign.Select(Function(x) x.name).ToArray())
        End Using
    End Sub

    <Fact>
    Public Sub SavedFhwaAndSupplementalBoxesChooseTheSignsListed()
        Using s As New PanelSession
            Globals.gConfig.TrafficSignFHWA = "False"
            Globals.gConfig.TrafficSignCSUP = "True"
            ' These values are set before the panel is shown, so it reads them when it loads;
            ' button 2 chooses the warning signs.
            Globals.gConfig.TrafficSignButton = "2"
            Dim panel As ctlTrafficSigning = s.ShowSigning()
            Assert.False(panel.chkFHWA.Checked)
            Assert.True(panel.chkCSUP.Checked)
            ' With the FHWA box cleared, only the C_ supplemental sign of the warning group is
            ' listed.
            Assert.Equal({"C_W20-1"}, Signs(panel))
            ' Checking the box relists the signs at once and writes "True" back to gConfig.
            panel.chkFHWA.Checked = True
            Assert.Equal({"C_W20-1", "W1-1", "W3-1", "W13-1"}, Signs(panel))
            Assert.Equal("True", Globals.gConfig.TrafficSignFHWA)
        End Using
    End Sub

    <Fact>
    Public Sub SignsAreFoundThroughTheCellListAfterACellListPanelAttachedItsLibrary()
        Using s As New PanelSession
            Dim panel As ctlTrafficSigning = s.ShowSigning()
            ' Showing the Drafting panel attaches DRAFT_Symbols.cel, so the signing library is no
            ' longer the one attached when the sign is placed.
            s.Host.Controls.Clear()
            s.ShowStandard("Drafting")
            Assert.Contains(s.Lines(), Function(l) l.StartsWith("ustn attach cell library: ") AndAlso l.EndsWith("DRAFT_Symbols.cel (5 cells)"))
            s.Host.Controls.Clear()
            ' The same panel instance goes back into the host, so the state it had before is kept.
            s.Host.Controls.Add(panel)
            panel.tvwSigns.SelectedNode = panel.tvwSigns.Nodes(3)
            ' No leader point is given: the first reset ends the leader and the second ends the
            ' placement.
            Console.SetIn(New StringReader("10 20" & vbLf & "10 25" & vbLf & "reset" & vbLf & "reset" & vbLf))
            panel.btnApply.PerformClick()
            ' No message box appears, so the sign cell is still found through the cell list.
            ' Existing was not chosen in this session, so the cell goes to the Proposed level.
            Assert.Empty(s.Boxes)
            Assert.Contains(s.Lines(), Function(l) l.StartsWith("ustn add cell level=TRAF_SIGNING_Proposed cell=R2-1 at=(10,25)"))
        End Using
    End Sub

    <Fact>
    Public Sub ASignWhoseCellWasMissingIsReadWhenItIsChosenAgain()
        Using s As New PanelSession
            Dim panel As ctlTrafficSigning = s.ShowSigning()
            Dim cellList As String = Environment.GetEnvironmentVariable("MS_CELLLIST")
            ustnInterface.uStnApp = New Bentley.Interop.MicroStationDGN.Application
            ' An empty MS_CELLLIST leaves the cell unfound, so selecting R2-1 gives it no text
            ' lines.
            Environment.SetEnvironmentVariable("MS_CELLLIST", "")
            panel.tvwSigns.SelectedNode = panel.tvwSigns.Nodes(3)
            Assert.Empty(panel.tvwSigns.Nodes(3).Nodes)
            Environment.SetEnvironmentVariable("MS_CELLLIST", cellList)
            ' Selecting another sign and then R2-1 again reads the text anew, so the empty result
            ' from before was not kept.
            panel.tvwSigns.SelectedNode = panel.tvwSigns.Nodes(2)
            panel.tvwSigns.SelectedNode = panel.tvwSigns.Nodes(3)
            Assert.Equal({"SPEED", "LIMIT", "55"}, panel.tvwSigns.Nodes(3).Nodes.Cast(Of TreeNode)().Select(Function(n) n.Text).ToArray())
        End Using
    End Sub

    <Fact>
    Public Sub EditedSignTextIsKeptInTheSettingsFile()
        Using s As New PanelSession
            Dim structures(10) As String
            TrafficSigning.FilterCells(structures)
            Dim i As Integer = TrafficSigning.signIndex(Globals.regSign, "R2-1")
            ' GetText fills both origText and userText of the entry from the cell.
            TrafficSigning.GetText(Globals.regSign(i))
            Globals.regSign(i).userText(1) = "ZONE"
            Globals.gConfig.Save()
            Try
                ' FilterCells rebuilds regSign from the library, so "ZONE" can only come back from
                ' the settings file, through GetText.
                Globals.regSign = Nothing
                TrafficSigning.FilterCells(structures)
                TrafficSigning.GetText(Globals.regSign(i))
                Assert.Equal({"SPEED", "ZONE", "55"}, Globals.regSign(i).userText)
                ' origText stays the cell's own text, which is what a reset puts back.
                Assert.Equal({"SPEED", "LIMIT", "55"}, Globals.regSign(i).origText)
            Finally
                ' Deleting the settings file keeps the edited "ZONE" from reaching later tests.
                File.Delete(Globals.gConfigFile)
            End Try
        End Using
    End Sub

End Class
