Imports System.Runtime.InteropServices
Imports SmartSort

Public Class ctlTrafficSigning
#Region "Member Variables"

    Dim structSign(10) As String
    Dim currButton As RadioButton
    Dim currCell As String
    Dim currAryType As TrafficSigning.arrayTypes
    Dim currSign As TrafficSigning.SIGNS '/* keeps reference to current sign catagory */

    Private Declare Function GetAsyncKeyState Lib "user32" (ByVal vKey As Integer) As Integer

    Dim topNames(100) As String
    Dim topCount As Integer
    Dim exitFlag As Boolean

#End Region

    Public Sub TrafficSigning_Load(ByVal sender As Object, ByVal e As EventArgs) Handles Me.Load
        '/* called by SigningItem when form is loaded */
        Static firstLoad As Boolean = True
        Dim imgName As String = ""
        Dim lastindexused As Integer
        Dim tmpX As Integer, tmpY As Integer

        gMove = False '/* disable the move of signs to placed items */

        '/* Look up the traffic index to see which tab was last opened so it will be selected */
        lastindexused = gConfig.TrafficSignIndex
        ' The saved index was read above on purpose. Checking a category below fills the tree and
        ' selects node 0, and AfterSelect then stores 0 over the saved index.
        If firstLoad Then

            '/* get the line type that was last used and activate the controls */
            cbxLineType.Items.Clear()
            cbxLineType.Items.Add("Sign")
            cbxLineType.Items.Add("Structure")
            cbxLineType.Items.Add("Sign & Structure")
            ' The items must already be in the list. A DropDownList accepts only text that matches
            ' an item, and a match raises SelectedIndexChanged, which enables the group boxes.
            cbxLineType.Text = gConfig.TrafficSignPlace

            ' These Tags choose which sign arrays rbn_CheckedChanged lists.
            rbn1.Tag = TrafficSigning.arrayTypes.regulatory
            rbn2.Tag = TrafficSigning.arrayTypes.warning
            rbn3.Tag = TrafficSigning.arrayTypes.mType
            rbn4.Tag = TrafficSigning.arrayTypes.dType
            rbn5.Tag = TrafficSigning.arrayTypes.other
            rbn6.Tag = TrafficSigning.arrayTypes.top
            rbn7.Tag = TrafficSigning.arrayTypes.all
            Refresh()

            '/* Fill the Top 20 category and the structure array */
            TrafficSigning.FillMostUsedArray(imgName)
            rbn6.Text = imgName

            ' The buttons get cell names only if FilterCells succeeds. Otherwise their Tags stay
            ' Nothing and currCell is never set from them.
            If TrafficSigning.FilterCells(structSign) Then
                AttachToButtons() '/* link strcture cells to buttons */
            End If ' '/* FilterCells */

            '/* Setting the line style to the value saved in the regkey */
            If gConfig.TrafficSignStatus = "0" Then
                rbnExisting.Checked = True
            Else
                rbnProposed.Checked = True
            End If ' '/* gstrTrafficSignStatus */

            '/* Set the FHWA and CSUP boxes */
            chkFHWA.Checked = gConfig.TrafficSignFHWA
            chkCSUP.Checked = gConfig.TrafficSignCSUP

            '/* Setting the structure button to the value saved in the regkey */
            Select Case gConfig.TrafficSignStructure
                Case "1"
                    StructureButton_Click(btn1, Nothing)
                Case "2"
                    StructureButton_Click(btn2, Nothing)
                Case "3"
                    StructureButton_Click(btn3, Nothing)
                Case "4"
                    StructureButton_Click(btn4, Nothing)
                Case "5"
                    StructureButton_Click(btn5, Nothing)
                Case "6"
                    StructureButton_Click(btn6, Nothing)
                Case "7"
                    StructureButton_Click(btn7, Nothing)
                Case "8"
                    StructureButton_Click(btn8, Nothing)
                Case "9"
                    StructureButton_Click(btn9, Nothing)
                Case "10"
                    StructureButton_Click(btn10, Nothing)
            End Select ' '/* gstrTrafficSignStructure */

            '/* Setting the radio button to the value saved in the regkey */
            Select Case gConfig.TrafficSignButton
                Case "1"
                    rbn1.Checked = True
                Case "2"
                    rbn2.Checked = True
                Case "3"
                    rbn3.Checked = True
                Case "4"
                    rbn4.Checked = True
                Case "5"
                    rbn5.Checked = True
                Case "6"
                    rbn6.Checked = True
                Case "7"
                    rbn7.Checked = True
            End Select ' '/* gstrTrafficSignButton */
            firstLoad = False
        End If

        '/* select the last used index for this tab */
        If tvwSigns.Nodes.Count > 0 Then
            ' A saved index past the end of the current list falls back to the first sign.
            If lastindexused <= tvwSigns.Nodes.Count - 1 Then
                tvwSigns.SelectedNode = tvwSigns.Nodes(lastindexused)
            Else
                tvwSigns.SelectedNode = tvwSigns.Nodes(0)
            End If
        End If

        '/* Set current image */
        Try
            ' With an empty tree SelectedNode is Nothing, and the image name becomes empty.
            gCurrImage = tvwSigns.SelectedNode.Text
        Catch
            gCurrImage = ""
        End Try

        '/* show the picbox unless the location is disabled */
        If gPicLocation = PIC_LOC_TOP Then
            pbxTrafficSmall.Visible = False
            TranslateCoordinates(tmpX, tmpY)
            gPicBox.Left = tmpX
            gPicBox.Top = tmpY
            gPicBox.Width = pbxTrafficBig.Width
            gPicBox.Height = pbxTrafficBig.Height
            gPicBox.Visible = True
            gPicBox.BringToFront()
            ChangeCellImage(gPicBox, gCurrImage)
        ElseIf gPicLocation = PIC_LOC_BTN Then
            pbxTrafficBig.Visible = False
            TranslateCoordinates(tmpX, tmpY)
            gPicBox.Left = tmpX
            gPicBox.Top = tmpY
            gPicBox.Width = pbxTrafficSmall.Width
            gPicBox.Height = pbxTrafficSmall.Height
            gPicBox.Visible = True
            gPicBox.BringToFront()
            ChangeCellImage(gPicBox, gCurrImage)
        Else
            pbxTrafficBig.Visible = False
            pbxTrafficSmall.Visible = False
        End If
        pbxTrafficBig.Visible = False
        pbxTrafficSmall.Visible = False
    End Sub '/* SigningItem_Load */
    Private Sub AttachToButtons()
        Dim ctr As Integer

        For ctr = 0 To 9 '/* this is for the number of structures */
            ' Matching is by case-insensitive name suffix, in this order. An entry with no
            ' matching suffix is ignored, and a later entry with the same suffix overwrites an
            ' earlier one. Only entries 0 to 9 are read.
            If structSign(ctr).ToLower.EndsWith("1p1d") Then
                btn1.Tag = structSign(ctr)
            ElseIf structSign(ctr).ToLower.EndsWith("2p1d") Then
                btn2.Tag = structSign(ctr)
            ElseIf structSign(ctr).ToLower.EndsWith("2p2d") Then
                btn3.Tag = structSign(ctr)
            ElseIf structSign(ctr).ToLower.EndsWith("1p2d") Then
                btn4.Tag = structSign(ctr)
            ElseIf structSign(ctr).ToLower.EndsWith("1p3d") Then
                btn5.Tag = structSign(ctr)
            ElseIf structSign(ctr).ToLower.EndsWith("cantilever") Then
                btn6.Tag = structSign(ctr)
            ElseIf structSign(ctr).ToLower.EndsWith("bridge") Then
                btn7.Tag = structSign(ctr)
            ElseIf structSign(ctr).ToLower.EndsWith("rp2d") Then
                btn8.Tag = structSign(ctr)
            ElseIf structSign(ctr).ToLower.EndsWith("rp1d") Then
                btn9.Tag = structSign(ctr)
            ElseIf structSign(ctr).ToLower.EndsWith("1p4d") Then
                btn10.Tag = structSign(ctr)
            End If
        Next ' '/* each Structure(ctr) */
    End Sub
    Private Sub rbn_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles rbn7.CheckedChanged, rbn6.CheckedChanged, rbn5.CheckedChanged, rbn4.CheckedChanged, rbn3.CheckedChanged, rbn2.CheckedChanged, rbn1.CheckedChanged
        Dim key As String
        Dim currentRadioButton As RadioButton
        Dim i As Integer
        Dim CSUP As Boolean
        Dim FHWA As Boolean
        Dim list As ArrayList = New ArrayList

        currentRadioButton = CType(sender, RadioButton)

        '/* Set variable to description of radio button clicked or if not checked dump it */
        If Not currentRadioButton.Checked Then
            ' With FlatStyle.System the gray BackColor and white ForeColor are not drawn.
            ' Switching back to System is enough to remove the highlight from the unchecked
            ' button.
            currentRadioButton.FlatStyle = FlatStyle.System
            Exit Sub
        End If

        '/* Change color of radio button */
        currentRadioButton.BackColor = Color.Gray
        currentRadioButton.ForeColor = Color.White
        currentRadioButton.FlatStyle = FlatStyle.Standard

        '/* Get the current state of the checkboxes */
        FHWA = chkFHWA.Checked
        CSUP = chkCSUP.Checked

        ' This relies on single-digit names: rbn7 gives "7", which Load maps back to the button.
        gConfig.TrafficSignButton = currentRadioButton.Name.Substring(currentRadioButton.Name.Length - 1)
        currAryType = CType(currentRadioButton.Tag, TrafficSigning.arrayTypes)

        '/* Clear the treeview and selection */
        tvwSigns.SelectedNode = Nothing '/* this forces an afterselect is problems occur */
        tvwSigns.Nodes.Clear()

        '/* Now that we have determined the tag from the checked radio button, fill the treeview */
        If currAryType = TrafficSigning.arrayTypes.regulatory Or currAryType = TrafficSigning.arrayTypes.all Then
            If Not regSign Is Nothing Then
                For i = 0 To UBound(regSign)
                    If regSign(i).name = "" Then Exit For
                    If (regSign(i).isCSUP And CSUP) Or (Not regSign(i).isCSUP And FHWA) Then
                        list.Add(regSign(i).name)
                    End If
                Next i ' '/* Regulatory Sign Count */
            End If
        End If
        If currAryType = TrafficSigning.arrayTypes.warning Or currAryType = TrafficSigning.arrayTypes.all Then
            If Not warnSign Is Nothing Then
                For i = 0 To UBound(warnSign)
                    If warnSign(i).name = "" Then Exit For
                    If (warnSign(i).isCSUP And CSUP) Or (Not warnSign(i).isCSUP And FHWA) Then
                        list.Add(warnSign(i).name)
                    End If
                Next i ' '/* Warning Sign count */
            End If
        End If
        If currAryType = TrafficSigning.arrayTypes.mType Or currAryType = TrafficSigning.arrayTypes.all Then
            If Not mSign Is Nothing Then
                For i = 0 To UBound(mSign)
                    If mSign(i).name = "" Then Exit For
                    If (mSign(i).isCSUP And CSUP) Or (Not mSign(i).isCSUP And FHWA) Then
                        list.Add(mSign(i).name)
                    End If
                Next i ' '/* M Sign count */
            End If
        End If
        If currAryType = TrafficSigning.arrayTypes.dType Or currAryType = TrafficSigning.arrayTypes.all Then
            If Not dSign Is Nothing Then
                For i = 0 To UBound(dSign)
                    If dSign(i).name = "" Then Exit For
                    If (dSign(i).isCSUP And CSUP) Or (Not dSign(i).isCSUP And FHWA) Then
                        list.Add(dSign(i).name)
                    End If
                Next i ' '/* D Sign Count */
            End If
        End If
        ' The Top category is listed only on its own and is not part of "all".
        If currAryType = TrafficSigning.arrayTypes.top Then
            If Not topSign Is Nothing Then
                For i = 0 To UBound(topSign)
                    If topSign(i).name = "" Then Exit For
                    If (topSign(i).isCSUP And CSUP) Or (Not topSign(i).isCSUP And FHWA) Then
                        list.Add(topSign(i).name)
                    End If
                Next i
            End If
        End If

        If currAryType = TrafficSigning.arrayTypes.other Or currAryType = TrafficSigning.arrayTypes.all Then
            If Not otherSign Is Nothing Then
                For i = 0 To UBound(otherSign)
                    If otherSign(i).name = "" Then Exit For
                    If (otherSign(i).isCSUP And CSUP) Or (Not otherSign(i).isCSUP And FHWA) Then
                        list.Add(otherSign(i).name)
                    End If
                Next i
            End If
        End If

        '/* sort by alpha then numbers */
        list.Sort(New SignComparer)
        For Each key In list
            tvwSigns.Nodes.Add(key)
        Next

        ' Selecting node 0 raises AfterSelect, which builds the child nodes and writes index 0 to
        ' the config.
        If tvwSigns.Nodes.Count > 0 Then
            tvwSigns.SelectedNode = tvwSigns.Nodes(0)
        End If
    End Sub '/* rbn_CheckedChanged */
    Private Sub StructureButton_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btn9.Click, btn8.Click, btn7.Click, btn6.Click, btn5.Click, btn4.Click, btn3.Click, btn2.Click, btn10.Click, btn1.Click
        Dim clickedButton As RadioButton = CType(sender, RadioButton)

        ' Only the last character of the name is kept, so btn10 yields "0". The next line maps
        ' that back to "10" so the Select in Load can restore it.
        gConfig.TrafficSignStructure = clickedButton.Name.Substring(clickedButton.Name.Length - 1)
        If gConfig.TrafficSignStructure = "0" Then gConfig.TrafficSignStructure = "10"
        If Not currButton Is Nothing Then currButton.BackColor = SystemColors.ControlLightLight '/* ControlLightLight = &H80000014& */
        clickedButton.BackColor = SystemColors.ActiveBorder '/* ActiveBorder = &H80200014& */
        currButton = clickedButton
        ' A button without a Tag leaves currCell at the previous structure's cell.
        If Not clickedButton.Tag Is Nothing Then currCell = clickedButton.Tag.ToString()
    End Sub '/* btn_Click */
    Private Sub tvwSigns_AfterSelect(ByVal sender As Object, ByVal e As System.Windows.Forms.TreeViewEventArgs) Handles tvwSigns.AfterSelect
        Static topNode As TreeNode
        Dim subNode As TreeNode
        Dim j As Integer
        Dim index As Integer
        Dim currentNode As TreeNode = tvwSigns.SelectedNode

        '/* Trap for child nodes (caused by mouse keyboard mayhem */
        If currentNode.Parent IsNot Nothing Then Exit Sub

        '/* Save the index of the tab to the registry */
        gConfig.TrafficSignIndex = currentNode.Index.ToString
        ' topNode is Nothing on the first selection, so clearing it there throws and is ignored.
        ' Afterwards it clears the children of the previously expanded sign.
        Try
            topNode.Nodes.Clear()
        Catch Ex As Exception

        End Try

        '/* create array for child node */
        Select Case currAryType
            Case TrafficSigning.arrayTypes.regulatory
                index = TrafficSigning.signIndex(regSign, currentNode.Text)
                TrafficSigning.GetText(regSign(index))
                currSign = regSign(index)

            Case TrafficSigning.arrayTypes.warning
                index = TrafficSigning.signIndex(warnSign, currentNode.Text)
                TrafficSigning.GetText(warnSign(index))
                currSign = warnSign(index)

            Case TrafficSigning.arrayTypes.mType
                index = TrafficSigning.signIndex(mSign, currentNode.Text)
                TrafficSigning.GetText(mSign(index))
                currSign = mSign(index)

            Case TrafficSigning.arrayTypes.dType
                index = TrafficSigning.signIndex(dSign, currentNode.Text)
                TrafficSigning.GetText(dSign(index))
                currSign = dSign(index)

            Case TrafficSigning.arrayTypes.other
                index = TrafficSigning.signIndex(otherSign, currentNode.Text)
                TrafficSigning.GetText(otherSign(index))
                currSign = otherSign(index)

            Case TrafficSigning.arrayTypes.top
                index = TrafficSigning.signIndex(topSign, currentNode.Text)
                TrafficSigning.GetText(topSign(index))
                currSign = topSign(index)

            ' For "all" the arrays are searched in a fixed order: regulatory, warning, M, D,
            ' other. The first match wins. If no array matches, currSign keeps its previous value.
            Case TrafficSigning.arrayTypes.all
                '/* check regulatory array */
                index = TrafficSigning.signIndex(regSign, currentNode.Text)
                If index >= 0 Then
                    TrafficSigning.GetText(regSign(index))
                    currSign = regSign(index)
                Else
                    '/* check warning array */
                    index = TrafficSigning.signIndex(warnSign, currentNode.Text)
                    If index >= 0 Then
                        TrafficSigning.GetText(warnSign(index))
                        currSign = warnSign(index)
                    Else
                        '/* check m array */
                        index = TrafficSigning.signIndex(mSign, currentNode.Text)
                        If index >= 0 Then
                            TrafficSigning.GetText(mSign(index))
                            currSign = mSign(index)
                        Else
                            '/* check d array */
                            index = TrafficSigning.signIndex(dSign, currentNode.Text)
                            If index >= 0 Then
                                TrafficSigning.GetText(dSign(index))
                                currSign = dSign(index)
                            Else
                                '/* check other array */
                                index = TrafficSigning.signIndex(otherSign, currentNode.Text)
                                If index >= 0 Then
                                    TrafficSigning.GetText(otherSign(index))
                                    currSign = otherSign(index)
                                End If
                            End If
                        End If
                    End If
                End If
        End Select

        '/* Get the child node now that the array was determined */
        If Not currSign.origText Is Nothing Then
            For j = 0 To UBound(currSign.origText)
                ' Children are added in array order and stop at the first empty entry. A child's
                ' Index therefore equals its position in userText and origText.
                If currSign.origText(j) = "" Then Exit For
                subNode = currentNode.Nodes.Add(currSign.userText(j))
                subNode.Tag = currSign.origText(j)
            Next
        End If

        '/* make the subnodes visible */
        currentNode.Expand()
        topNode = currentNode

        '/* Get cell name to draw to pictureboxes */
        gCurrImage = currentNode.Text
        ChangeCellImage(gPicBox, gCurrImage)
    End Sub '/* tvwSigns_AfterSelect */
    Private Sub tvwSigns_MouseUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles tvwSigns.MouseUp
        '/* Clicking on a child node displays a context menu to edit the value */
        Dim point As Point
        Dim clientPoint As Point
        Dim clickedNode As TreeNode

        If e.Button <> Windows.Forms.MouseButtons.Right Then Exit Sub

        ' e.X and e.Y are tree-view coordinates. They go to screen and then to this control's
        ' coordinates because the menu is shown relative to Me.
        point = New Point(e.X, e.Y) '/* Get the Treenode */
        clickedNode = tvwSigns.GetNodeAt(point)
        If clickedNode Is Nothing Then Exit Sub

        '/* If the clicked node is the parent dump it */
        If clickedNode.Parent Is Nothing Then Exit Sub
        tvwSigns.SelectedNode = clickedNode

        '/* Get the point in client (convert from treeview point) and show menu */
        clientPoint = tvwSigns.PointToScreen(point)
        clientPoint = PointToClient(clientPoint) '/* this puts it on top of the treeview to show both options */
        ' The child Tag holds the original text, so the Reset caption shows what the text will
        ' return to.
        mnuSignTextReset.Text = "Reset (" & clickedNode.Tag.ToString & ")"

        mnuSignText.Show(Me, clientPoint)
    End Sub '/* tvwSigns_MouseUp */
    Private Sub mnuSignTextReset_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuSignTextReset.Click
        '/* Reset the text of the node */
        Dim currentNode As TreeNode
        currentNode = tvwSigns.SelectedNode
        ' The Index-to-array match set up in AfterSelect is what lets this index into currSign.
        currentNode.Text = currentNode.Tag.ToString() '/* Tag was set with the original text in AfterSelect */

        '/* Now reset the array */
        currSign.userText(currentNode.Index) = currSign.origText(currentNode.Index)
    End Sub '/* mnuListReset_Click */
    Private Sub mnuSignTextEdit_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuSignTextEdit.Click
        Dim currentNode As TreeNode = tvwSigns.SelectedNode
        currentNode.BeginEdit()
    End Sub '/* mnuTextEdit_Click */
    Private Sub tvwSigns_BeforeLabelEdit(ByVal sender As Object, ByVal e As System.Windows.Forms.NodeLabelEditEventArgs) Handles tvwSigns.BeforeLabelEdit
        Dim currentNode As TreeNode = CType(sender, TreeView).SelectedNode

        '/* Do not allow parents to be edited */
        If currentNode.Parent Is Nothing Then
            ' LabelEdit is on for the whole tree, so only parents are blocked here. Parent text is
            ' the cell name used for lookup and placement.
            e.CancelEdit = True
        End If
    End Sub '/* tvwSigns_BeforeLabelEdit */
    Private Sub tvwSigns_AfterLabelEdit(ByVal sender As Object, ByVal e As System.Windows.Forms.NodeLabelEditEventArgs) Handles tvwSigns.AfterLabelEdit
        Dim currentNode As TreeNode = tvwSigns.SelectedNode
        ' This relies on the same Index-to-array match as Reset. The edited text goes only into
        ' userText, and origText stays as the reset value.
        If e.Label IsNot Nothing Then currSign.userText(currentNode.Index) = e.Label
    End Sub '/* tvwSigns_AfterLabelEdit */
    Private Sub btnApply_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnApply.Click
        Dim rotation As Double
        Dim loc As String
        Dim parentNode As TreeNode
        Dim accepted As Integer
        Dim X As Double
        Dim Y As Double
        Dim scale As Double

        '/* Check if MICROSTATION is running */
        If Not isCADStillRunning(True) Then Exit Sub
        GetScales(scale, rotation)
        ' The structure rotation is corrected by the current view angle.
        rotation -= ustnInterface.viewAngle

        ' The loop ends only through Return: when a point is not accepted (reset) or when
        ' placement reports failure.
        Do While (True) '/* infinte loop.. Pound routine till user presses reset to break out of the loop */

            '/* check the level */
            If rbnExisting.Checked Then
                loc = "TRAF_SIGNING_Existing"
            Else
                loc = "TRAF_SIGNING_Proposed"
            End If

            '/* if structures are enabled do it here */
            If gbxStructures.Enabled Then

                accepted = LocatePoint("Locate structure point / Reset to exit", X, Y)
                ' Any result other than 1 from LocatePoint ends placement.
                If accepted <> 1 Then Return
                If Not TrafficSigning.placeStructureCell(currCell, X, Y, scale, rotation, loc) Then Return

            End If 'gbxStructures.Enabled


            If gbxSigns.Enabled Then
                accepted = LocatePoint("Locate sign point / Reset to exit", X, Y)
                If accepted <> 1 Then Return
                parentNode = tvwSigns.SelectedNode
                If parentNode IsNot Nothing Then
                    ' A child node's text is the sign text, not a cell name, so the parent's text
                    ' is used for placement.
                    If parentNode.Parent IsNot Nothing Then '/* Fix for when user selects child to spin sign */
                        parentNode = parentNode.Parent
                    End If
                    ' The sign is rotated only by the negative view angle. The rotation from
                    ' GetScales applies to the structure alone.
                    If Not TrafficSigning.PlaceSignCell(parentNode.Text, currSign, X, Y, -ustnInterface.viewAngle, scale, loc) Then Return
                End If
            End If 'gbxSigns.Enabled()

            '/* if both boxes are infinitly check place both siggn and structure if both boxes are enabled*/
            If gbxStructures.Enabled And gbxSigns.Enabled Then
                ' When placing both a sign and a structure, the current command is reset, the
                ' level is switched and a curve placement is started before waiting.
                uStnApp.CadInputQueue.SendReset()
                uStnApp.CadInputQueue.SendCommand("lv=DRAFT_WT-1")
                uStnApp.CadInputQueue.SendKeyin("place curve point")

                exitFlag = False
                ' Virtual-key 2 is the right mouse button. This waits until GetAsyncKeyState
                ' reports it, then pauses 500 ms before the next structure point. Where user32 has
                ' no GetAsyncKeyState (Mono), it waits for MicroStation's reset instead.
                Do While (exitFlag = False)

                    '/* check for escape key */
                    Try
                        If GetAsyncKeyState(2) <> 0 Then
                            exitFlag = True
                        End If
                    Catch ex As EntryPointNotFoundException
                        exitFlag = uStnApp.CadInputQueue.GetInput(Bentley.Interop.MicroStationDGN.MsdCadInputType.msdCadInputTypeReset).InputType = Bentley.Interop.MicroStationDGN.MsdCadInputType.msdCadInputTypeReset
                    End Try

                Loop '/* exitFlag = False */
                System.Threading.Thread.Sleep(500)
            End If '/* gbxStructures.Enabled='true' And gbxSigns.Enabled= 'true' */

        Loop '/* infinte loop.. Pound routine till user presses reset to break out of the loop */

    End Sub '/* btnApply_Click */
    ''' <summary>
    ''' Apply is disabled in Structure mode, so here placement starts by calling btnApply_Click
    ''' directly on mouse up over the checked structure button.
    ''' </summary>
    Private Sub btn1_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles btn9.MouseUp, btn8.MouseUp, btn7.MouseUp, btn6.MouseUp, btn5.MouseUp, btn4.MouseUp, btn3.MouseUp, btn2.MouseUp, btn10.MouseUp, btn1.MouseUp
        '/* set the flag for switching enabled controls according to MOUSE up action */
        '/* if switching too soon, then the click event never happens.  This causes passing a null ref */
        '/* to the "radiobutton.checked" condition in the apply_click function */
        If cbxLineType.Text = "Structure" Then
            If CType(sender, RadioButton).Checked Then btnApply_Click(Nothing, Nothing)
        End If
    End Sub '/* btn_MouseUp */
    Private Sub txtDistance_KeyPress(ByVal sender As Object, ByVal e As KeyPressEventArgs)
        Dim objTextBox As TextBox = CType(sender, TextBox)
        Dim KeyAscii As Integer = Asc(e.KeyChar)
        Dim returnValue As Boolean = False

        '/* allow numbers, backspaces, deletes, and decimal points */
        If KeyAscii < 32 Then
            returnValue = True

        ElseIf KeyAscii >= 48 And KeyAscii <= 57 Then
            returnValue = True

        ElseIf KeyAscii = 46 Then
            If InStr(objTextBox.Text, Chr(KeyAscii)) = 0 Then
                '/* a period (like a dot) was entered but there currently is no dot in the box */
                returnValue = True
            Else
                '/* a dot is in the box, see if it is highlighted because a highlight is a replacement */
                If InStr(objTextBox.SelectedText, Chr(KeyAscii)) Then returnValue = True
            End If
        End If

        '/* must do this to prevent naughty text */
        If Not returnValue Then
            e.Handled = True
            Beep()
        End If

    End Sub '/* txtDistance_KeyPress */
    ''' <summary>
    ''' This handles Click, not CheckedChanged. The Checked assignments in Load therefore do not
    ''' write the status back to the config.
    ''' </summary>
    Private Sub rbnStatus_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbnProposed.Click, rbnExisting.Click
        '/* Set the regkey to the value picked */
        If rbnExisting.Checked Then
            gConfig.TrafficSignStatus = "0"
        Else
            gConfig.TrafficSignStatus = "1"
        End If ' '/* rbnExisting.Checked */
    End Sub '/* rbnStatus_CheckedChanged */
    Private Sub cbxLineType_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbxLineType.SelectedIndexChanged
        If cbxLineType.Text = "Sign" Then
            gbxSigns.Enabled = True
            gbxStructures.Enabled = False
            btnApply.Enabled = True
        ElseIf cbxLineType.Text = "Structure" Then
            gbxSigns.Enabled = False
            gbxStructures.Enabled = True
            btnApply.Enabled = False
        Else
            gbxSigns.Enabled = True
            gbxStructures.Enabled = True
            btnApply.Enabled = True
        End If

        '/* Set the regkey to the value picked */
        gConfig.TrafficSignPlace = cbxLineType.Text
    End Sub '/* cbxLineType_SelectedIndexChanged */

    Private Sub pbxHelp_Click(ByVal sender As Object, ByVal e As EventArgs) Handles pbxHelp.Click
        DisplayWorkflowDocument("Traffic ITS>Signing")

    End Sub

    Private Sub chkSigns_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkCSUP.CheckedChanged, chkFHWA.CheckedChanged
        Dim rdo As RadioButton

        '/* Refresh the treeview based on the which radio button is checked */
        If rbn1.Checked Then
            rdo = rbn1
        ElseIf rbn2.Checked Then
            rdo = rbn2
        ElseIf rbn3.Checked Then
            rdo = rbn3
        ElseIf rbn4.Checked Then
            rdo = rbn4
        ElseIf rbn5.Checked Then
            rdo = rbn5
        ElseIf rbn6.Checked Then
            rdo = rbn6
        ElseIf rbn7.Checked Then
            rdo = rbn7
        Else
            Exit Sub
        End If
        ' The checkbox states are stored as "True" or "False", once a category is checked: the
        ' designer's and Load's own settings of the boxes come before that and must not overwrite them.
        gConfig.TrafficSignFHWA = chkFHWA.Checked.ToString
        gConfig.TrafficSignCSUP = chkCSUP.Checked.ToString

        ' The checked category's handler is reused to rebuild the tree under the new filter.
        rbn_CheckedChanged(rdo, Nothing) '/* Call the check change event for the specific radio button */
    End Sub

End Class '/* SigningItem */
