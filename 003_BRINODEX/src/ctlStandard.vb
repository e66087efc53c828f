Imports System.Data.OleDb
Imports Bentley.Interop.MicroStationDGN
Public Class ctlStandard
    Public myParent As Form
    Public currentMenu As String 'Menu name
    Public menuType As String   'Menu level ("type" column of menu table)
    Public startCommand As String 'Command to issue when form is initialized
    Public placeIdx As Integer  'index of list element to set on menu initialization
    Public statusIdx As Integer 'index to selected radio button on menu initialization
    Public typeIdx As Integer   'index of selected type list element
    Public pickString As String 'used to set selected pick list option
    Public buttonIdx As Integer 'used to trigger selected button
    Public listIdx As Integer   'index of listview element to select onitialization
    Public showLines As Boolean       'flag to show linear commands
    Public showText As Boolean        'flag to show text commands
    Public showPatterns As Boolean    'flag to show pattern commands
    Public showCells As Boolean       'flag to show cell commands
    Public userFilterIndex As Integer   'index to selected user filter button on menu initialization

    Private currButton As Button
    Private currRadio As RadioButton
    Private currUserFilter As RadioButton

    Private pID As String
    Private loadPID As String
    Private currentParent As String
    Private tableName As String
    Private dialogName As String
    Private bFill As Boolean

    Private Const rbnMAX As Integer = 13
    Private bIgnoreSelect As Boolean = False

    Private cTypeShown As Boolean
    Private cPickListShown As Boolean
    Private cUserFiltersShown As Boolean

    '_________________________________________________________________________________________________________________________

    Public mainPicBox As PictureBox 'main picture box on dialogcurrrent image button click (in ctlSymbology)
    '_________________________________________________________________________________________________________________________

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()
    End Sub

#Region "Initialize controls"
    Public Sub Standard_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        'Set location of picture box to the left of report on initialization
        'Set tableName from currentMenu
        '      if currentMenu includes "\", then tableName  = first piece, dialogName = second piece
        '      else tablename = currentMenu
        'Set pID = MenuID for ParentID based on table/dialog
        'Type combobox visible or hidden based on Menu record
        'SetupFilterButtons
        'Repository settings retrieved
        'Disable Existing radiobutton when no valid menu items are defined

        Dim sqlStr As String
        Dim conDB As OleDb.OleDbConnection
        Dim datDB As OleDb.OleDbDataAdapter
        Dim menuRow As DataRow
        Dim myDS As data.dataset
        Dim idx As Integer
        Dim x As Integer
        Dim y As Integer
        Dim myCol As DataColumn
        Dim myTable As New DataTable


        'Hide objects that are shown only when required
        lblType.Visible = False
        cbxType.Visible = False
        cTypeShown = False
        lblPickList.Visible = False
        cbxPickList.Visible = False
        cPickListShown = False
        pnlUserFilter.Visible = False
        pnlUserFilter.Top = pnlFilter.Top
        pnlUserFilter.Left = pnlFilter.Left
        cUserFiltersShown = False

        bFill = False

        ' A backslash splits table and dialog, so "Drafting\Striping" gives table "Drafting" and
        ' dialog "Striping". A backslash at position 0 is not treated as a separator.
        If currentMenu.IndexOf("\") > 0 Then
            tableName = currentMenu.Substring(0, currentMenu.IndexOf("\"))
            dialogName = currentMenu.Substring(currentMenu.IndexOf("\") + 1)
        Else
            tableName = currentMenu
            dialogName = currentMenu
        End If

        'Initialize PID for filling command list
        pID = "0"

        ' Search for PID for command list display (parent is one of the top level items)
        If tableName = "Traffic ITS" Then
            sqlStr = "SELECT * from [" & tableName & "] WHERE ParentID = 0"
            datDB = New OleDb.OleDbDataAdapter(sqlStr, menuConn)
            myDS = New DataSet()
            datDB.Fill(myDS, tableName)
            For Each menuRow In myDS.Tables(tableName).Rows
                If menuRow("Caption").ToString.Trim = dialogName Then
                    'Found it, stop looking
                    pID = menuRow("MenuID").ToString.Trim
                    Exit For
                End If
            Next
            myDS.Dispose()
            datDB.Dispose()
        End If
        loadPID = pID

        'Shuffle objects based on Type combobox
        If dialogName = "Striping" Then
            'Fill the Type combobox and select the stored type
            ShowType(True)
            If cbxType.Items.Count > 0 Then
                If typeIdx < cbxType.Items.Count Then
                    cbxType.SelectedIndex = typeIdx
                Else
                    cbxType.SelectedIndex = 0
                End If
                ' bFill is still False here, so the FillCommandList inside the handler returns at
                ' once. Only button setup and storing typeIdx take effect.
                cbxType_SelectedIndexChanged(Nothing, Nothing)
            End If
        Else
            ShowType(False)
        End If

        gbxMain.Text = dialogName
        ' get list of what commands are available
        SetupFilterButtons()

        ' Need to render this form so CheckForExistingData will work.
        Me.Refresh()

        ' Each Checked change fires chkShow_CheckedChanged. That handler calls FillCommandList,
        ' which does nothing until bFill is set below.
        chkShowLines.Checked = showLines
        chkShowText.Checked = showText
        chkShowCells.Checked = showCells
        chkShowPatterns.Checked = showPatterns
        If Not showLines And Not showText And Not showCells And Not showPatterns Then
            chkShowAll.Checked = True
        End If

        'Select user filter index based on repository setting
        Try
            Dim filterButton As RadioButton
            filterButton = getUserFilterButton(userFilterIndex)
            If filterButton Is Nothing Then
                chkUserFilterAll.Checked = True
            Else
                filterButton.Checked = True
            End If
        Catch ex As Exception
            chkUserFilterAll.Checked = True
        End Try

        ' Status button.
        rbnExisting.Enabled = CheckForExistingData()
        If rbnExisting.Enabled And statusIdx = 0 Then
            rbnExisting.Checked = True
        Else
            rbnProposed.Checked = True
        End If
        If cTypeShown Then
            'This will call setupButtons as a change event for the Type combobox
            cbxType_SelectedIndexChanged(Nothing, Nothing)
        Else
            setupButtons()
        End If

        ' Select current active button and associated display
        Try
            ' An unknown name such as "rbn0" returns Nothing. Reading Enabled then throws, and the
            ' catch leaves currRadio as it is.
            Dim btnActive As RadioButton = getControlFromName("rbn" & buttonIdx.ToString)
            'Find next available on list if current is not enabled
            If Not btnActive.Enabled Then
                For idx = 1 To rbnMAX
                    btnActive = getControlFromName("rbn" & idx.ToString)
                    If btnActive.Enabled Then Exit For
                Next
            End If
            btnActive.Checked = True
            currRadio = btnActive

        Catch e2 As Exception
            ' no problem, on Striping menu there is no button 1
        End Try

        ' bFill is set only once the filters, status and buttons are in place. Earlier events
        ' therefore cannot fill the list from a half-set form.
        bFill = True
        ' get the commands for the current menu.
        FillCommandList(True)

        ToolTip1.SetToolTip(chkShowLines, "Show Lines")
        ToolTip1.SetToolTip(chkShowText, "Show Text")
        ToolTip1.SetToolTip(chkShowCells, "Show Cells")
        ToolTip1.SetToolTip(chkShowAll, "Show All")
        ToolTip1.SetToolTip(chkShowPatterns, "Show Pattern")

        'Set location of picture box to the left of report
        If gPicLocation = PIC_LOC_BTN Or gPicLocation = PIC_LOC_BTN Then
            gPicLocation = PIC_LOC_BTN
            TranslateCoordinates(x, y)
            gPicBox.Left = x
            gPicBox.Top = y
            gPicBox.Width = pbxStandard.Width
            gPicBox.Height = pbxStandard.Height
            gPicBox.Visible = True
            gPicBox.BringToFront()
            ChangeCellImage(gPicBox, gCurrImage)
        Else
            pbxStandard.Visible = False
        End If
    End Sub

  ''' <summary>
  ''' The list moves to y=76 when the type combo is shown and y=46 when it is hidden. Height changes
  ''' by the same delta so the bottom edge stays put; for example, Top 80 becomes 76 and Height
  ''' grows by 4. Category buttons are restacked from the list top in 30-pixel steps.
  ''' </summary>
  Private Sub ShowType(ByVal bShow As Boolean)
        'Shuffle objects based on Type combobox
    ' Shift the command list up or down
    Dim delta As Integer
    If bShow Then
      delta = lvwCommands.Top - 76
      lvwCommands.Top = 76
      lvwCommands.Height += delta
    Else
      delta = lvwCommands.Top - 46
      lvwCommands.Top = 46
      lvwCommands.Height += delta
    End If

    ' Set vertical position of the command radio buttons.
    Dim top As Integer = lvwCommands.Top
    Dim idx As Integer
    For idx = 1 To rbnMAX
      Try
        getControlFromName("rbn" & idx.ToString).Top = top
      Catch
      End Try
      top += 30
    Next

    cbxType.Visible = bShow
    lblType.Visible = bShow
    cTypeShown = bShow

    If bShow Then Fill_type()
  End Sub

  ''' <summary>
  ''' Hiding puts the list back below the type combo (76) when that is shown, else at 46.
  ''' </summary>
  Private Sub ShowPickList(ByVal bShow As Boolean)
    ' Shift the command list up or down
    Dim delta As Integer
    If bShow Then
      delta = lvwCommands.Top - 100

      lvwCommands.Top = 100
      lvwCommands.Height += delta
    Else
      delta = lvwCommands.Top - If(cTypeShown, 76, 46)
      lvwCommands.Top = If(cTypeShown, 76, 46)
      lvwCommands.Height += delta
    End If
    lblPickList.Visible = bShow
    cbxPickList.Visible = bShow
    cPickListShown = bShow

    If bShow Then FillPickList()
  End Sub

  Private Sub Fill_type()
        FillComboBox(cbxType)
    End Sub

    Private Sub FillPickList()
        ' An empty Tag means the choices come from the database. Any other Tag, set to
        ' "Justifications" for text, means the fixed justification list.
        If lblPickList.Tag.ToString = "" Then
            ' fill from database
            FillComboBox(cbxPickList)
        Else
            ' fill from array
            FillComboBox(cbxPickList, 1)
        End If
    End Sub

    Private Sub FillComboBox(ByVal cbx As ComboBox, Optional ByVal listType As Integer = 0)
    Dim sqlStr As String
    Dim conDB As OleDb.OleDbConnection
    Dim datDB As OleDb.OleDbDataAdapter
        Dim menuRow As DataRow
        Dim myDS As DataSet
        If listType = 0 Then
            sqlStr = "SELECT * from [" & tableName & "] WHERE ParentID = " & pID & " ORDER BY Caption"
            datDB = New OleDb.OleDbDataAdapter(sqlStr, menuConn)
            myDS = New DataSet()
            datDB.Fill(myDS, tableName)
            cbx.Items.Clear()
            ' Only rows with no Command, Existing or Proposed value are grouping rows and are
            ' listed. Their MenuID travels in StringIDPair.ID and becomes the next ParentID.
            For Each menuRow In myDS.Tables(tableName).Rows
                'Make sure this item does not have any commands
                'Most for types and pickList should only include object lists for control
                If menuRow("Command").ToString = "" And _
                   menuRow("Existing").ToString = "" And _
                   menuRow("Proposed").ToString = "" Then
                    cbx.Items.Add(New StringIDPair(menuRow("Caption").ToString, menuRow("MenuID").ToString))
                End If
            Next
            myDS.Dispose()
            datDB.Dispose()
        Else
            cbx.Items.Clear()
            cbx.Items.Add("Left Top")
            cbx.Items.Add("Left Center")
            cbx.Items.Add("Left Bottom")
            cbx.Items.Add("Center Top")
            cbx.Items.Add("Center Center")
            cbx.Items.Add("Center Bottom")
            cbx.Items.Add("Right Top")
            cbx.Items.Add("Right Center")
            cbx.Items.Add("Right Bottom")
            ' Setting the index fires cbxPickList_SelectedIndexChanged. For the justification list
            ' this sends "active txj lb" at once.
            cbx.SelectedIndex = 2
        End If
    End Sub

  Private Sub SetupFilterButtons()
        Dim conDB As OleDb.OleDbConnection
        Dim datDB As OleDb.OleDbDataAdapter
        Dim sqlStr As String
        Dim newMenuItem As DataRow
        Dim myDS As DataSet
        Dim hasCellItems As Boolean = False
        Dim hasLineItems As Boolean = False
        Dim hasPatternItems As Boolean = False
        Dim hasTextItems As Boolean = False
        ' pull all of the different commands from the repository.
        sqlStr = "SELECT DISTINCT Command from [" & tableName & "]"
        datDB = New OleDb.OleDbDataAdapter(sqlStr, menuConn)
        myDS = New DataSet()
    Try
      datDB.Fill(myDS, tableName)
    Catch ex As Exception

      WindowPos.MsgBoxOnTop(ex.ToString)
    End Try
    ' Each command falls into the first class it matches, tested in the order line, cell, text,
    ' pattern.
    For Each newMenuItem In myDS.Tables(tableName).Rows
      Dim cmdString As String = newMenuItem("Command").ToString.ToLower.Trim
      If cmdString <> "" Then
        ' Check if this is a line command.
        If IsLineCommand(cmdString) Then
          hasLineItems = True
          ' Check to see if this is a cell command
        ElseIf IsCellCommand(cmdString) Then
          hasCellItems = True
          ' Check for text commands.
        ElseIf isTextCommand(cmdString) Then
          hasTextItems = True
          'Check for pattern Commands
        ElseIf isPatternCommand(cmdString) Then
          hasPatternItems = True
        End If
      End If
    Next
        myDS.Dispose()
        datDB.Dispose()
    End Sub

  Private Sub chkShow_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkShowLines.CheckedChanged, chkShowText.CheckedChanged, _
chkShowCells.CheckedChanged, chkShowAll.CheckedChanged, chkShowPatterns.CheckedChanged
    ' All five filter buttons are RadioButtons in one panel, so this fires for the one being
    ' unchecked too. Only the checked one refills the list.
    Dim rbn As RadioButton = CType(sender, RadioButton)
    If rbn.Checked Then
      rbn.BackColor = Color.Gray
    Else
      rbn.BackColor = SystemColors.Control
    End If
    ' strictly for the all button
    If rbn.ImageList Is Nothing Then
      If rbn.Checked Then
        rbn.ForeColor = Color.White
      Else
        rbn.ForeColor = SystemColors.ControlText
      End If
    End If
    If rbn.Checked Then
      ' Fill command list
      FillCommandList(False)
    End If
  End Sub

  Private Sub cbxType_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbxType.SelectedIndexChanged
    ' Always reinit button state.
    setupButtons()
    'Fill command list based on item selected in Type combobox
    FillCommandList(True)
    'Store changes to selected index
    typeIdx = Me.cbxType.SelectedIndex
  End Sub

  Private Sub cbxPickList_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbxPickList.SelectedIndexChanged
    ' For a database pick list, the selection is a parent whose commands are shown. For the
    ' justification list, it only sends a keyin.
    If lblPickList.Tag.ToString = "" Then
      FillCommandList(True)
      pickString = Me.cbxPickList.Text
    Else
      ' assume the selection in the list box is how to
      ' snap
      Dim lowStr As String = Me.cbxPickList.Text.ToLower
      Dim txjStr As String
      If lowStr = "" Then
        Return
      End If

      ' The justification code is the first letter of each word. "Center Bottom" gives "cb", which
      ' sends "active txj cb". With no space, IndexOf returns -1, so the first letter is taken
      ' twice.
      txjStr = lowStr.Substring(0, 1)
      txjStr += lowStr.Substring(lowStr.IndexOf(" ") + 1, 1)

      ustnInterface.uStnApp.CadInputQueue.SendKeyin("active txj " + txjStr)

    End If

  End Sub

  Private Function CheckForExistingData() As Boolean
        Dim sqlStr As String
        Dim datDB As OleDb.OleDbDataAdapter
        Dim myDS As DataSet
        ' Get the existing data, if any. for any command
        sqlStr = "SELECT * from [" & tableName & "] WHERE Existing <> ''"
        datDB = New OleDb.OleDbDataAdapter(sqlStr, menuConn)
        myDS = New DataSet()
        datDB.Fill(myDS, tableName)
        If myDS.Tables(tableName).Rows.Count > 0 Then Return True
        Return False
    End Function
#End Region

#Region "Build command list"
    ''' <summary>
    ''' Rebuilds rbn1..rbn13 from the child rows of currentParent. The caption of the checked button
    ''' is remembered so the same button can be checked again afterwards.
    ''' </summary>
    Private Sub setupButtons()
        Dim bFound As Boolean
        Dim bAddSpacer As Boolean
        Dim idx As Integer  'Index to radio button control
        Dim sArray() As String
        Dim sDelimiter() As Char
        Dim buttonTop As Integer
        Dim radioText As String
        Dim sqlStr As String
        Dim datDB As OleDb.OleDbDataAdapter
        Dim btnActive As RadioButton
        Dim myName As String
        Dim menuRow As DataRow
        Dim myDS As DataSet
        Dim iDS As Integer
        Dim iID As Integer
        Dim viewOnly As Boolean
        Dim custName As String
        Dim custMenuID As String

        ' hide all the buttons, as we're going to show and position them
        ' based on the query into the database.
        If Not (currRadio Is Nothing) AndAlso currRadio.Checked Then
            radioText = currRadio.Text
        Else
            radioText = ""
        End If
        For idx = 1 To rbnMAX
            Try
                btnActive = getControlFromName("rbn" & idx.ToString)
                btnActive.Visible = False
                btnActive.Checked = False
            Catch
            End Try
        Next

        ' Get the matching records for the current menu for our list view
        If cTypeShown Then
            Try
                ' With no type selected, SelectedItem is Nothing and reading ID throws, so the
                ' parent falls back to pID.
                currentParent = CType(cbxType.SelectedItem, StringIDPair).ID
            Catch ex As Exception
                currentParent = pID
            End Try
        Else
            currentParent = pID
        End If

        ' The flag keeps the clearing of the list from sending a command through
        ' lvwCommands_SelectedIndexChanged.
        bIgnoreSelect = True
        lvwCommands.Items.Clear()
        bIgnoreSelect = False
        If currentParent Is Nothing Then Exit Sub

        'Fill radiobuttons based on list of menus with currentParent as parentID
        sqlStr = "SELECT * from [" & tableName & "] WHERE ParentID = " & currentParent & " ORDER BY Caption ASC"
        datDB = New OleDb.OleDbDataAdapter(sqlStr, menuConn)
        myDS = New DataSet()
        datDB.Fill(myDS, tableName)

        idx = 1
        bFound = False
        bAddSpacer = False
        buttonTop = rbn1.Top
        iDS = myDS.Tables(tableName).Rows.Count
        ' Find the menu items for this tree node.
        For iID = 0 To iDS

            If iID < iDS Then
                menuRow = myDS.Tables(tableName).Rows(iID)
            Else
                menuRow = Nothing
            End If

            viewOnly = False
            If iID = iDS And bAddSpacer Then
                myName = "Common"
                custMenuID = currentParent
                bAddSpacer = False
                viewOnly = True
            ElseIf Not (menuRow Is Nothing) AndAlso menuRow("Command").ToString = "" AndAlso _
                   menuRow("Existing").ToString = "" AndAlso _
                   menuRow("Proposed").ToString = "" Then
                myName = menuRow("Caption").ToString
                custMenuID = menuRow("MenuID").ToString
                viewOnly = True
            Else
                custMenuID = ""
                myName = ""
                bAddSpacer = True
            End If
            ' Get the cell library of the radio button (the item we clicked on)
            ' and fill up the list.
            If viewOnly Then
                Try
                    ' Only add to the list of buttons if we have valid selections.
                    If ValidSelection(custMenuID, rbnExisting.Checked) Then
                        ' Rows beyond rbn13 find no control. The exception is caught and idx still
                        ' advances.
                        btnActive = CType(getControlFromName("rbn" & idx.ToString), RadioButton)
                        btnActive.Text = myName
                        btnActive.Tag = custMenuID
                        btnActive.Top = buttonTop
                        btnActive.Visible = True
                        ' The "Common" button is pushed 6 pixels lower to set it apart, unless it
                        ' is the first button.
                        If custMenuID = currentParent And iID = iDS And btnActive.Name <> "rbn1" Then
                            btnActive.Top += 6
                        End If
                        btnActive.Visible = True
                        idx += 1
                        buttonTop += 30
                    End If
                Catch excp As Exception
                    idx += 1
                End Try
            End If
        Next
        pbxStandard.Left = rbn1.Left
        pbxStandard.Top = buttonTop + 6
        ' release resources
        myDS.Dispose()
        datDB.Dispose()
        ' Check to see if we need to reselect the button.
        Dim bFoundButton As Boolean = False
        If radioText <> "" Then
            For idx = 1 To rbnMAX
                btnActive = CType(getControlFromName("rbn" & idx.ToString), RadioButton)
                If btnActive.Visible And btnActive.Enabled Then
                    If btnActive.Text = radioText Then
                        ' Checking fires ButtonList_CheckedChanged, which sets currRadio and fills
                        ' the command list.
                        btnActive.Checked = True
                        bFoundButton = True
                        Exit For
                    End If
                End If
            Next
        End If
        'Select the first button that is enabled and visible
        If Not bFoundButton Then
            For idx = 1 To rbnMAX
                btnActive = CType(getControlFromName("rbn" & idx.ToString), RadioButton)
                If btnActive.Visible And btnActive.Enabled Then
                    currRadio = btnActive
                    btnActive.Checked = True
                    Exit For
                End If
            Next
        End If

    End Sub

  Private Sub rbnStatus_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles rbnProposed.Click, rbnExisting.Click
    ' Save status in repository
    If rbnExisting.Checked Then
      ' Existing is stored as "0" and Proposed as "1", under the menu path without "\" followed by "Status".
      gConfig.GroupSetting(currentMenu.Replace("\", "") & "Status") = "0"
    Else
      gConfig.GroupSetting(currentMenu.Replace("\", "") & "Status") = "1"
    End If
    ShowPickList(False)
    ' pID goes back to the parent found in Load, dropping any pick-list parent the button handler saved.
    pID = loadPID
        setupButtons()
        FillCommandList(True)

  End Sub

  ''' <summary>
  ''' This fires for both the button being checked and the one being unchecked. Only the checked one
  ''' queries its children.
  ''' </summary>
  Private Sub ButtonList_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles rbn1.CheckedChanged, rbn2.CheckedChanged, _
                                                                                         rbn3.CheckedChanged, rbn4.CheckedChanged, _
                                                                                         rbn5.CheckedChanged, rbn6.CheckedChanged, _
                                                                                         rbn7.CheckedChanged, rbn8.CheckedChanged, _
                                                                                         rbn9.CheckedChanged, rbn10.CheckedChanged, _
                                                                                         rbn11.CheckedChanged, rbn12.CheckedChanged, _
                                                                                         rbn13.CheckedChanged

    Dim hdrStr As String

        currRadio = CType(sender, RadioButton)

        If currRadio.Checked Then
            currRadio.BackColor = Color.Gray
            currRadio.ForeColor = Color.White
            currRadio.FlatStyle = FlatStyle.Standard

            ' We have to check for a pick list or a filter set in this submenu. If so, set up
            ' the form to collapse on to the header and scroll up.
            Dim conDB As OleDb.OleDbConnection
            Dim datDB As OleDb.OleDbDataAdapter
            Dim sqlStr As String
            Dim myDS As DataSet
            Dim menuRow As DataRow
            Dim iID As Integer

            sqlStr = "SELECT * from [" & tableName & "] WHERE ParentID = " & currRadio.Tag.ToString & " ORDER BY Caption"
            datDB = New OleDb.OleDbDataAdapter(sqlStr, menuConn)
            myDS = New DataSet()
            datDB.Fill(myDS, tableName)
            ' See if we have a PICK LIST as our first command
            Try
                menuRow = myDS.Tables(tableName).Rows.Item(0)
                ' A first child whose caption contains "PICK LIST" turns into a combo box. "PICK
                ' LIST (Size)" gives the label "Size:". pID takes that row's MenuID so
                ' FillComboBox lists its children.
                If Not menuRow Is Nothing AndAlso menuRow("Caption").ToString.IndexOf("PICK LIST") >= 0 Then
                    hdrStr = menuRow("Caption").ToString
                    hdrStr = hdrStr.Replace("PICK LIST", "")
                    hdrStr = hdrStr.Replace("(", "")
                    hdrStr = hdrStr.Replace(")", "").Trim
                    lblPickList.Text = hdrStr & ":"
                    lblPickList.Tag = ""
                    ' save this parent's id for use when building the commandlist
                    pID = menuRow("MenuID").ToString
                    ' We have a picklist. Show it.
                    ShowPickList(True)

                    ' Set the picklist to the selected but with the simple string
                    cbxPickList.Text = pickString
                    ' Select the first one if we don't have an index
                    If cbxPickList.SelectedIndex = -1 Then cbxPickList.SelectedIndex = 0
                ElseIf cPickListShown And Not cTypeShown Then
                    ' Hide the pickList.
                    ShowPickList(False)
                End If

                ' Now, see if the same command is a FILTER separator.  This
                ' menu contains a number of user drafting standard's that we can show
                ' or hide at will.
                If Not menuRow Is Nothing AndAlso menuRow("Caption").ToString.IndexOf("FILTER") >= 0 Then
                    pnlFilter.Visible = False
                    pnlUserFilter.Visible = True
                    cUserFiltersShown = True
                    ' Get the children commands and fill the user filter options.
                    sqlStr = "SELECT * from [" & tableName & "] WHERE ParentID = " & menuRow("MenuID").ToString
                    datDB = New OleDb.OleDbDataAdapter(sqlStr, menuConn)
                    myDS = New DataSet()
                    datDB.Fill(myDS, tableName)

                    ' Check to see if we need to hide any buttons, in which case they have
                    ' an empty caption.
                    iID = 0
                    ' Slot 5 is reset to hidden first. With four or fewer children, slot 5 stays
                    ' hidden and All shows. A fifth child takes the place of All, which sits at
                    ' the same position.
                    chkUserFilter5.Visible = False
                    chkUserFilter5.Text = "<hide>"
                    chkUserFilterAll.Visible = True
                    Dim strIDs As String = ""
                    For Each menuRow In myDS.Tables(tableName).Rows
                        iID += 1
                        Select Case iID
                            Case 1
                                chkUserFilter1.Text = menuRow("Caption").ToString
                                chkUserFilter1.Visible = chkUserFilter1.Text <> "<hide>"
                                chkUserFilter1.Tag = menuRow("MenuID").ToString
                                ToolTip1.SetToolTip(chkUserFilter1, menuRow("Argument").ToString)
                                strIDs = chkUserFilter1.Tag.ToString
                            Case 2
                                chkUserFilter2.Text = menuRow("Caption").ToString
                                chkUserFilter2.Visible = chkUserFilter2.Text <> "<hide>"
                                chkUserFilter2.Tag = menuRow("MenuID").ToString
                                ToolTip1.SetToolTip(chkUserFilter2, menuRow("Argument").ToString)
                                strIDs = strIDs & "," & chkUserFilter2.Tag.ToString
                            Case 3
                                chkuserFilter3.Text = menuRow("Caption").ToString
                                chkuserFilter3.Visible = chkuserFilter3.Text <> "<hide>"
                                chkuserFilter3.Tag = menuRow("MenuID").ToString
                                ToolTip1.SetToolTip(chkuserFilter3, menuRow("Argument").ToString)
                                strIDs = strIDs & "," & chkuserFilter3.Tag.ToString
                            Case 4
                                chkUserFilter4.Text = menuRow("Caption").ToString
                                chkUserFilter4.Visible = chkUserFilter4.Text <> "<hide>"
                                chkUserFilter4.Tag = menuRow("MenuID").ToString
                                ToolTip1.SetToolTip(chkUserFilter4, menuRow("Argument").ToString)
                                strIDs = strIDs & "," & chkUserFilter4.Tag.ToString
                            Case 5
                                chkUserFilter5.Text = menuRow("Caption").ToString
                                chkUserFilter5.Visible = chkUserFilter5.Text <> "<hide>"
                                chkUserFilter5.Tag = menuRow("MenuID").ToString
                                ToolTip1.SetToolTip(chkUserFilter5, menuRow("Argument").ToString)
                                strIDs = strIDs & "," & chkUserFilter5.Tag.ToString
                                chkUserFilterAll.Visible = Not chkUserFilter5.Visible
                        End Select
                    Next
                    ResizeUserFilterButtons()
                    ' All carries every child MenuID as a comma list, for example "12,15,18", so
                    ' FillCommandList queries all of them together.
                    chkUserFilterAll.Tag = strIDs
                Else
                    pnlUserFilter.Visible = False
                    cUserFiltersShown = False
                    pnlFilter.Visible = True
                End If
            Catch e1 As Exception
                MsgBox(e1.ToString)
            End Try

            ' Setup pick list for text standards.
            If tableName.IndexOf("Drafting") >= 0 AndAlso currRadio.Text = "Text" Then
                lblPickList.Text = "Justification:"
                lblPickList.Tag = "Justifications"
                ShowPickList(True)
            End If
            FillCommandList(True)
        Else
            currRadio.FlatStyle = FlatStyle.System
        End If
        lvwCommands_SelectedIndexChanged(Nothing, Nothing)
    End Sub

  ''' <summary>
  ''' The parent comes from the checked user filter first, then the pick list, then the checked
  ''' category button.
  ''' </summary>
  Private Sub FillCommandList(ByVal bForceFill As Boolean)
    If Not bFill Then Return
    If currRadio Is Nothing Then Exit Sub
    If currRadio.Tag Is Nothing Then Exit Sub

    Dim orSep As String
    Dim datDB As OleDb.OleDbDataAdapter
    Dim cmdString As String
    Dim menuRow As DataRow
    Dim foundRows() As DataRow
    Dim sortedRow As DataColumn
    Dim menuID As String
    Dim caption As String
    Dim bmaStr As String
    Dim myDS As DataSet
    Dim bHasList As Boolean
    Dim bIsExisting As Boolean
    Dim parentID As String
    Dim strIDs() As String
    Dim sqlStr As String

    bIsExisting = False

    If rbnExisting.Checked Then
      bIsExisting = True
    End If

    'Get the parent menu ID from the user filter, the pick list or the selected button
    If cUserFiltersShown Then
    Try
          parentID = currUserFilter.Tag.ToString
        Catch ex As Exception
          parentID = currRadio.Tag.ToString
        End Try
    ElseIf cPickListShown Then
        Try
            parentID = CType(cbxPickList.SelectedItem, StringIDPair).ID
        Catch ex As Exception
            parentID = currRadio.Tag.ToString
        End Try
    Else
        parentID = currRadio.Tag.ToString
    End If

    ' Get the matching records for the current menu for our list view
    bIgnoreSelect = True

    lvwCommands.BeginUpdate()
    lvwCommands.Items.Clear()
    bIgnoreSelect = False

    ' A comma list of parents comes from the All user filter's Tag. For example, "12,15" becomes
    ' "WHERE ParentID = 12 OR ParentID = 15 ORDER BY Caption".
    If parentID.IndexOf(",") > 0 Then
      strIDs = parentID.Split(",".ToCharArray)
      orSep = ""
      sqlStr = "SELECT * from [" & tableName & "] WHERE "
      For Each s As String In strIDs
        sqlStr = sqlStr & orSep & "ParentID = " & s
        orSep = " OR "
      Next
      sqlStr = sqlStr & " ORDER BY Caption"
    Else
            sqlStr = "SELECT * from [" & tableName & "] WHERE ParentID = " & parentID & " ORDER BY Caption"
    End If
    datDB = New OleDb.OleDbDataAdapter(sqlStr, menuConn)
        myDS = New DataSet()
        datDB.Fill(myDS, tableName)
        ' hack to see if we need to pop up a list of cells
        ' Only read the first entry if we have a single row.
    bHasList = False
    ' A single child row captioned "CELL LIST (...)" stands for a cell library. The text in
    ' parentheses is the library name and the Cell column is the name prefix. bHasList is set even
    ' when the cell filter is off, so nothing is listed in that case.
    If myDS.Tables(tableName).Rows.Count = 1 Then
      menuRow = myDS.Tables(tableName).Rows(0)
      If menuRow("Caption").ToString.IndexOf("CELL LIST") >= 0 Then
        caption = menuRow("Caption").ToString
        caption = caption.Replace("CELL LIST", "")
        caption = caption.Replace("(", "")
        caption = caption.Replace(")", "").Trim
        If chkShowCells.Checked Or chkShowAll.Checked Then
          ' Give us the Cell Library
                    FillListWithNamedCells(caption, menuRow("Cell").ToString, menuRow("MenuID").ToString)
        End If
        bHasList = True
      End If
    End If
    If Not bHasList Then
            ' Under All, rows are ordered lines=1, notes/text=2, dimensions and labels=3, cells=4,
            ' patterns=5, others=6, then by caption. The dimension test is nested because
            ' isTextCommand also matches "dim" and "label".
            If chkShowAll.Checked Then
                ' Sort the tables.
                sortedRow = New DataColumn("SortIndex", GetType(Integer))
                myDS.Tables(tableName).Columns.Add(sortedRow)
                For Each menuRow In myDS.Tables(tableName).Rows
                    cmdString = menuRow("Command").ToString.ToLower
                    If IsLineCommand(cmdString) Then
                        menuRow("SortIndex") = 1
                    ElseIf isTextCommand(cmdString) Then
                        ' Sort the notes after the dimension attributes.
                        If Not isDimensionCommand(cmdString) Then
                            menuRow("SortIndex") = 2
                        Else
                            menuRow("SortIndex") = 3
                        End If
                    ElseIf IsCellCommand(cmdString) Then
                        menuRow("SortIndex") = 4
                    ElseIf isPatternCommand(cmdString) Then
                        menuRow("SortIndex") = 5
                    Else
                        menuRow("SortIndex") = 6
                    End If
                Next
                ' Now, show these commands in order.
                foundRows = myDS.Tables(tableName).Select("", "sortIndex, caption")
                For Each menuRow In foundRows
                    AddRowToCommandList(menuRow, bIsExisting)
                Next
            Else
                ' Show these commands - using the database ordering.
                For Each menuRow In myDS.Tables(tableName).Rows
                    AddRowToCommandList(menuRow, bIsExisting)
                Next
            End If
    End If
    ' Done.
    lvwCommands.EndUpdate()
    datDB.Dispose()
    myDS.Dispose()

    ' A forced fill that comes back empty switches to All and refills once with bForceFill False,
    ' so the fallback cannot repeat. Checking chkShowAll also fires chkShow_CheckedChanged, which
    ' fills the list one more time.
    If bForceFill And lvwCommands.Items.Count = 0 AndAlso Not chkShowAll.Checked Then
      ' show all rows.
      chkShowAll.Checked = True
      FillCommandList(False)
    End If
  End Sub
    ''' <summary>
    ''' A row is listed only when its Existing or Proposed column, matching the current status, is
    ''' non-empty. A row with no command is shown with the symbology icon.
    ''' </summary>
    Private Sub AddRowToCommandList(ByVal dRow As DataRow, ByVal bExisting As Boolean)
    Dim cmdString As String
    Dim labelCaption As String
    cmdString = dRow("Command").ToString.ToLower.Trim
        labelCaption = dRow("Caption").ToString.Trim
        Dim caption As String
        If bExisting Then
            caption = dRow("Existing").ToString.Trim
        Else
            caption = dRow("Proposed").ToString.Trim
        End If

    If cmdString <> "" And caption <> "" Then
      ' If we have a command, determine if it is a valid
      ' text entry or symbol
      If validItemForFilter(cmdString) Then
        ' First, see if we have a dummy "BUILD STRING" entry.  If so, show the string,
        ' then read the repository for custom strings to show.
        If labelCaption = "BUILD STRING" Then
                    ' Throw in a "NEW" entry.
                    AddItem("<New Text String>", "text", "User String " & dRow("menuID").ToString)
                    ' Now, get the list of custom strings, if any, and add them to the list.
                    Dim labelList As Collections.ArrayList = gConfig.UserStrings(tableName & currRadio.Text)
                    If Not labelList Is Nothing Then
                        For Each sString As String In labelList
                            AddItem(sString, "text", "User String " & dRow("menuID").ToString)
                        Next
                    End If
                Else
                    AddItem(dRow("Caption").ToString, cmdString, dRow("MenuID").ToString)
                End If
            End If
        ElseIf caption <> "" Then
            AddItem(dRow("Caption").ToString, "symbology", dRow("MenuID").ToString)
        End If
    End Sub

  Private Function validItemForFilter(ByVal strCaption As String) As Boolean
    Dim cmdString As String

    cmdString = strCaption.ToLower

        'Determine what the command is doing.
        If chkShowAll.Checked Then
            Return True
        ElseIf chkShowLines.Checked AndAlso IsLineCommand(cmdString) Then
            Return True
        ElseIf chkShowText.Checked AndAlso isTextCommand(cmdString) Then
            Return True
        ElseIf chkShowCells.Checked AndAlso IsCellCommand(cmdString) Then
            Return True
        ElseIf chkShowPatterns.Checked AndAlso isPatternCommand(cmdString) Then
            Return True
        ElseIf cmdString.IndexOf("raster") >= 0 Then
            Return True
        End If

        Return False
    End Function

  Private Sub AddItem(ByVal caption As String, ByVal command As String, ByVal menuID As String)
        Dim listIdx As Integer
        Dim sizeListNbr As Integer
        Dim sizeText As Integer
        Dim listElement As ListViewItem
        ' Captions that start with a digit and contain "true scale" are inserted in order of their
        ' leading number, before the first row with a larger one. Adding "12 True Scale" to rows
        ' "6 ..." and "24 ..." puts it at index 1.
        If caption.ToLower.IndexOf("true scale") >= 0 And IsNumeric(caption(0)) Then
            ' find index of last item.
            listIdx = 0
            If lvwCommands.Items.Count > 0 Then
                sizeText = GetSize(caption)
                For Each listElement In lvwCommands.Items
                    sizeListNbr = GetSize(listElement.Text)
                    If sizeListNbr > sizeText Then Exit For
                    listIdx += 1
                Next
            End If
            listElement = lvwCommands.Items.Insert(listIdx, caption)
        Else
            listElement = lvwCommands.Items.Add(caption)
        End If
        listElement.ImageIndex = GetImageIndex(command)
        listElement.Tag = menuID

    End Sub

  ''' <summary>
  ''' Returns the leading run of digits. "24in" gives 24. No leading digit gives 0.
  ''' </summary>
  Private Function GetSize(ByVal caption As String) As Integer
    Dim sizeList As String
    Dim sizeText As Integer
    Dim currIdx As Integer

    ' Snag the first part of the number string
    sizeList = ""
    For currIdx = 0 To caption.Length - 1
      If Not IsNumeric(caption(currIdx)) Then Exit For
      sizeList &= caption(currIdx)
    Next
    If sizeList = "" Then
      sizeText = 0
    Else
      sizeText = CInt(sizeList)
    End If
    Return sizeText
  End Function

  Private Function GetImageIndex(ByVal cmdString As String) As Integer
    Dim lcString As String

    ' Normalize the command string.
    lcString = cmdString.ToLower

    ' The order of the tests matters. Longer phrases such as "pattern line", "label line" and the
    ' dimension phrases must come before "dim" and "line", and "crosshatch" must come before
    ' "hatch". Results are indexes into imlIcons (0..23), and -1 means no icon.
    If lcString.IndexOf("pattern line") >= 0 Then
      Return 15
    ElseIf lcString.IndexOf("dimension element") >= 0 Then
      Return 17
    ElseIf lcString.IndexOf("dimension size arrow") >= 0 Then
      Return 18
    ElseIf lcString.IndexOf("dimension angle size") >= 0 Then
      Return 19
    ElseIf lcString.IndexOf("dimension angle lines") >= 0 Then
      Return 20
    ElseIf lcString.IndexOf("label line") >= 0 Then
      Return 21
    ElseIf lcString.IndexOf("dim") >= 0 Then
      Return 4
    ElseIf lcString.IndexOf("dimension") >= 0 Then
      Return 4
    ElseIf lcString.IndexOf("line") >= 0 Then
      Return 0
    ElseIf lcString.IndexOf("text") >= 0 Then
      Return 1
    ElseIf lcString.IndexOf("cell") >= 0 Then
      Return 2
    ElseIf lcString.IndexOf("sym") >= 0 Then
      Return 5
    ElseIf lcString.IndexOf("attr") >= 0 Then
      Return 5
    ElseIf lcString.IndexOf("term") >= 0 Then
      Return 7
    ElseIf lcString.IndexOf("pattern") >= 0 Then
      Return 8
    ElseIf lcString.IndexOf("flood") >= 0 Then
      Return 9
    ElseIf lcString.IndexOf("raster") >= 0 Then
      Return 10
    ElseIf lcString.IndexOf("crosshatch") >= 0 Then
      Return 11
    ElseIf lcString.IndexOf("hatch") >= 0 Then
      Return 12
    ElseIf lcString.IndexOf("shape") >= 0 Then
      Return 14
    ElseIf lcString.IndexOf("mdl") >= 0 Then
      Return 6
    ElseIf lcString.IndexOf("vba") >= 0 Then
      Return 6
    ElseIf lcString.IndexOf("note") >= 0 Then
      Return 16
    ElseIf lcString.IndexOf("cloud") >= 0 Then
      Return 22
    ElseIf lcString.IndexOf("block") >= 0 Then
      Return 23
    End If
    Return -1
  End Function
#End Region

#Region "Handle list item selection"
  Private Sub lvwCommands_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles lvwCommands.SelectedIndexChanged
    Dim CmdString As String
        Dim caption As String = ""

        ' Only a saved user string can be renamed in place, so only its click may begin an edit:
        ' Mono ends a cancelled one by handling the click's mouse-up inside its mouse-down.
        lvwCommands.LabelEdit = lvwCommands.SelectedItems.Count > 0 AndAlso lvwCommands.SelectedItems(0).Tag.ToString.IndexOf("User String") >= 0 _
            AndAlso lvwCommands.SelectedItems(0).Text <> "<New Text String>"

        'Send message to executeCommands to fill command list based on selected command,
        ' We always pass the existing state, as the placement commands are forced to use
        ' the proposed objects.
        If Not bIgnoreSelect AndAlso lvwCommands.SelectedItems.Count > 0 Then
            Dim listElement As ListViewItem = lvwCommands.SelectedItems(0)
            If Not listElement Is Nothing AndAlso listElement.Text <> "<New Text String>" Then
                Try
                    If listElement.Tag.ToString.IndexOf("User String") >= 0 Then
                        ' "User String " is 12 characters long, so Substring(12) leaves the MenuID
                        ' of the BUILD STRING row. The user's text goes in as a separate argument.
                        CmdString = listElement.Tag.ToString.Substring(12)
                        DBCommands.SendCommands(CmdString, "", rbnExisting.Checked, tableName, listElement.Text, caption)
                    Else
                        CmdString = listElement.Tag.ToString
                        DBCommands.SendCommands(CmdString, "", rbnExisting.Checked, tableName, "", caption)
                    End If
                Catch ex As Exception
                End Try
            End If
        End If
        ' caption is passed to SendCommands and then used as the current preview image name. With
        ' nothing selected it stays empty.
        gCurrImage = caption
        ChangeCellImage(gPicBox, gCurrImage)
    End Sub

    ''' <summary>
    ''' Returns True when any row below menuID has a non-empty Existing or Proposed value for the
    ''' requested status, or has a caption of "celllist". setupButtons uses this to show only
    ''' buttons that lead to something usable.
    ''' </summary>
    Private Function ValidSelection(ByVal menuID As String, ByVal bExisting As Boolean) As Boolean
        'Return false if form selection is invalid (no valid commands for selected menuid
        Dim sqlStr As String
        Dim datDB As oledb.oledbdataadapter
        Dim menuRow As datarow
        Dim myds As dataset
        Dim str As String

        sqlStr = "SELECT * from [" & tableName & "] WHERE ParentID = " & menuID
        datDB = New OleDb.OleDbDataAdapter(sqlStr, menuConn)
        myDS = New DataSet()
        datDB.Fill(myDS, tableName)
        ValidSelection = False

        For Each menuRow In myDS.Tables(tableName).Rows
            If bExisting Then
                str = menuRow("Existing").ToString.Trim
            Else
                str = menuRow("Proposed").ToString.Trim
            End If
            If (str <> "") Then
                ValidSelection = True
            Else
                If (menuRow("Caption").ToString.ToLower = "celllist") Then
                    ValidSelection = True
                    Exit For
                Else
                    ' The search is depth first over child rows, so the menu table has to form a
                    ' tree. A row that is its own ancestor through ParentID would recurse without
                    ' end.
                    If ValidSelection(menuRow("MenuID").ToString, bExisting) = True Then
                        ValidSelection = True
                        Exit For
                    End If
                End If
            End If
        Next

        myDS.Dispose()
        datDB.Dispose()
    End Function

#End Region

#Region "Bump versions of functions to help userflow"
    Private Sub pbxHelp_Click(ByVal sender As System.Object, _
                              ByVal e As System.EventArgs)
        'Display form with workflows from menu system
        WindowPos.MsgBoxOnTop("Workflow documentation coming soon!", , "Workflow")
    End Sub

  ''' <summary>
  ''' Matches names without regard to case or surrounding spaces, among gbxMain's direct children
  ''' only. Returns Nothing when there is no match, and callers rely on the exception that follows.
  ''' </summary>
  Public Function getControlFromName(ByVal name As String) As Control
    Try
      For Each ctl As Control In gbxMain.Controls
        If ctl.Name.ToUpper.Trim = name.ToUpper.Trim Then
          Return ctl
        End If
      Next
    Catch ex As Exception
    End Try
    Return Nothing
  End Function

  Public Function getUserFilterButton(ByVal index As Integer) As RadioButton
    Try
      Select Case index
        Case 1
          Return chkUserFilter1
        Case 2
          Return chkUserFilter2
        Case 3
          Return chkuserFilter3
        Case 4
          Return chkUserFilter4
        Case 5
          Return chkUserFilter5
      End Select
    Catch ex As Exception
    End Try
    Return Nothing
  End Function

#End Region

#Region "Check attributes of command string"
  ''' <summary>
  ''' The exclusions must run before the plain "line" match. "pattern line" then counts as a
  ''' pattern, and "label line" and "angle lines" count as text.
  ''' </summary>
  Private Function IsLineCommand(ByVal cmdString As String) As Boolean
    ' A pattern line is NOT a line command.
    If cmdString.IndexOf("pattern line") >= 0 Then Return False
    If cmdString.IndexOf("label line") >= 0 Then Return False
        If cmdString.IndexOf("angle lines") >= 0 Then Return False

        ' See if this is one of the line commands
        If cmdString.IndexOf("line") >= 0 Then Return True
        If cmdString.IndexOf("shape") >= 0 Then Return True
        If cmdString.IndexOf("cloud") >= 0 Then Return True
        If cmdString.IndexOf("block") >= 0 Then Return True
        ' attribute linestring
        If cmdString.IndexOf("attr") >= 0 Then Return True
        Return False
    End Function
    Private Function IsCellCommand(ByVal cmdstring As String) As Boolean
        ' See if this is one of the cell commands
        If cmdstring.IndexOf("cell") >= 0 Then Return True
        If cmdstring.IndexOf("term") >= 0 Then Return True
        Return False
    End Function

    Private Function isTextCommand(ByVal cmdstring As String) As Boolean
        ' See if this is one of the text commands
        If cmdstring.IndexOf("text") >= 0 Or cmdstring.IndexOf("note") >= 0 Then Return True
        ' Dimension and label commands also count as text. This is why the Text filter shows them
        ' and why FillCommandList sorts them inside the text group.
        If cmdstring.IndexOf("dim") >= 0 Or cmdstring.IndexOf("label") >= 0 Then Return True
        Return False
    End Function

    Private Function isDimensionCommand(ByVal cmdstring As String) As Boolean
        ' See if this is one of the dimension commands
        If cmdstring.IndexOf("dim") >= 0 Or cmdstring.IndexOf("label") >= 0 Then Return True
    End Function

    Private Function isPatternCommand(ByVal cmdString As String) As Boolean
        ' See if this is one of the pattern commands
        If cmdString.IndexOf("pattern") >= 0 Then Return True
        If cmdString.IndexOf("hatch") >= 0 Then Return True
        If cmdString.IndexOf("flood") >= 0 Then Return True
        Return False
    End Function

    Private Sub lvwCommands_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles lvwCommands.MouseUp
      Dim selectedIdx As Integer = -1
      ' Edit/Delete is offered only for saved user strings. The point is converted from list
      ' coordinates to this control's coordinates because the menu is shown relative to Me.
      If e.Button = Windows.Forms.MouseButtons.Right Then
        ' select the line item on a right-mouse-button click
        Dim pt As Point = New Point(e.X, e.Y)
        Dim lvw As ListViewItem = lvwCommands.GetItemAt(e.X, e.Y)
        If lvw Is Nothing Then Return
        lvw.Selected = True

        ' fancy logic that converts from lco to screen coordinate
        ' then to this grid control's lco.
        If lvw.Tag.ToString.IndexOf("User String") >= 0 And lvw.Text <> "<New Text String>" Then
            lvw.Selected = True
            Dim pt2 As Point
            pt2 = lvwCommands.PointToScreen(pt)
            pt = Me.PointToClient(pt2)
            mnuText.Show(Me, pt)
        End If
      ElseIf e.Button = Windows.Forms.MouseButtons.Left Then
        ' create a custom text string.
        Dim lvw As ListViewItem
        Dim pt As Point = New Point(e.X, e.Y)
        lvw = lvwCommands.GetItemAt(e.X, e.Y)
    If lvw Is Nothing Then Return
    If lvw.Text = "<New Text String>" Then
      lvw.Selected = True
      lvwCommands.Refresh()
      Dim dlg As New frmCreateText
      dlg.tableName = tableName
      dlg.ParentID = lvw.Tag.ToString.Substring(12)
      dlg.menuItem = currRadio.Text
      ' The host window's TopMost is cleared so the modal dialog is not hidden behind it. It is
      ' restored only when WindowPos.AlwaysOnTop is set.
      myParent.TopMost = False
        Dim dr As DialogResult = dlg.ShowDialog()

        If dr = Windows.Forms.DialogResult.OK And dlg.returnString <> "" Then
                ' The index is taken before the refill, because FillCommandList clears the list
                ' and detaches lvw. The row chosen is the one just after "<New Text String>".
                selectedIdx = lvw.Index + 1
                gConfig.AddUserString(tableName & currRadio.Text, dlg.returnString)
                FillCommandList(True)
                lvwCommands.Items(selectedIdx).Selected = True
                lvwCommands.Refresh()
            End If
            dlg.Dispose()
            WindowPos.TopForm = myParent
            If WindowPos.AlwaysOnTop Then
                myParent.TopMost = True
            End If
        End If
    End If

  End Sub

  Private Sub mnuTextDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuTextDelete.Click
    Dim lvw As ListViewItem = lvwCommands.SelectedItems(0)
    If lvw Is Nothing Then Return
        gConfig.DeleteUserString(tableName & currRadio.Text, lvw.Text)
        lvwCommands.Items.Remove(lvw)
    End Sub

  Private Sub mnuTextEdit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuTextEdit.Click
    Dim lvw As ListViewItem = lvwCommands.SelectedItems(0)
    If lvw Is Nothing Then Return
    lvw.BeginEdit()
  End Sub

  Private Sub lvwCommands_BeforeLabelEdit(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LabelEditEventArgs) Handles lvwCommands.BeforeLabelEdit
    ' we will set a cancel flag on the label edit. only
    ' do not cancel if it is our variable fields.
    Dim lvw As ListViewItem = lvwCommands.Items(e.Item)
    ' Only saved user strings can be renamed in place.
    If lvw.Text = "<New Text String>" Then
      e.CancelEdit = True
        ElseIf lvw.Tag.ToString.IndexOf("User String") >= 0 Then
            e.CancelEdit = False
        Else
            e.CancelEdit = True
        End If
    End Sub

  Private Sub lvwCommands_AfterLabelEdit(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LabelEditEventArgs) Handles lvwCommands.AfterLabelEdit
    ' Rename the user string in the repository.
    Dim lvw As ListViewItem = lvwCommands.Items(e.Item)
    ' A cancelled edit gives a Nothing label, which VB compares equal to "", so nothing is
    ' renamed. lvw.Text still holds the old text here because the new label is applied after this
    ' event.
    If e.Label <> "" Then
            gConfig.RenameUserString(tableName & currRadio.Text, lvw.Text, e.Label)
        End If
    End Sub

  Private Sub ctlStandard_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Resize
    lvwCommands.Columns.Item(0).Width = lvwCommands.Width - 20
  End Sub

  Private Sub pbxHelp_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles pbxHelp.Click
    ' display the workflow
    If tableName = dialogName Then
      Workflows.DisplayWorkflowDocument(dialogName)
    Else
      Workflows.DisplayWorkflowDocument(tableName & ">" + dialogName)
    End If
  End Sub

  Private Sub chkUserFilter_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) _
        Handles chkUserFilterAll.CheckedChanged, chkuserFilter3.CheckedChanged, chkUserFilter2.CheckedChanged, _
                chkUserFilter1.CheckedChanged, chkUserFilter4.CheckedChanged, chkUserFilter5.CheckedChanged
    'Set background color of radio button based on Checked property
    Dim rbn As RadioButton = CType(sender, RadioButton)
    If rbn.Checked Then
      rbn.BackColor = Color.Gray
      rbn.ForeColor = Color.White
    Else
      rbn.BackColor = SystemColors.Control
      ' All keeps the normal text colour when unchecked, and the numbered filters go back to
      ' maroon.
      If rbn.Text = "All" Then
        rbn.ForeColor = SystemColors.ControlText
      Else
        rbn.ForeColor = Color.Maroon
      End If
    End If
    If rbn.Checked Then
      currUserFilter = rbn

      FillCommandList(False)


      ' if text "S" then select .07 100% Standard or if

      ' text "T" then select .10 100% Title

      If Not (currRadio Is Nothing) Then


        ' Under the Text button, filters "S" and "T" preselect a row by its exact caption. This
        ' fires the selection handler and sends that command.
        If currRadio.Text = "Text" And rbn.Text = "S" Then

          ' find Standard Line

          For Each element As ListViewItem In lvwCommands.Items()

            If element.Text = ".07"" 100% Standard" Then

              element.Selected = True

              Exit For

            End If

          Next

        ElseIf currRadio.Text = "Text" And rbn.Text = "T" Then

          ' find Title Line

          For Each element As ListViewItem In lvwCommands.Items()

            If element.Text = ".10"" 100% Title" Then

              element.Selected = True

              Exit For

            End If

          Next

        End If

      End If
    End If
  End Sub

  Public Function getCheckedUserFilter() As String
    If chkUserFilter1.Checked Then Return "1"
    If chkUserFilter2.Checked Then Return "2"
    If chkuserFilter3.Checked Then Return "3"
    If chkUserFilter4.Checked Then Return "4"
    If chkUserFilter5.Checked Then Return "5"
    ' All gives "0", which no filter button has, so Load checks All again.
    Return "0"
  End Function

  ''' <summary>
  ''' Widths are 32 for "All", 0 for "&lt;hide&gt;", 24 for one character, and 24 + 5 per character
  ''' otherwise; "AB" gives 34. All's width is added when slot 5 is hidden, because All then takes
  ''' that place.
  ''' </summary>
  Private Sub ResizeUserFilterButtons()
    ' Resize and move the user filter buttons.
    Dim rbnWidths(6) As Integer
    Dim rbnBtn As RadioButton
    Dim totalWidth As Integer = 0
    Dim rbnIdx As Integer
    For rbnIdx = 1 To 5
      rbnBtn = getUserFilterButton(rbnIdx)
      If rbnBtn Is Nothing Then
        Return
      End If
      If rbnBtn.Text = "All" Then
        rbnWidths(rbnIdx) = 32
      ElseIf rbnBtn.Text = "<hide>" Then
        rbnWidths(rbnIdx) = 0
      ElseIf rbnBtn.Text.Length > 1 Then
        rbnWidths(rbnIdx) = 24 + rbnBtn.Text.Length * 5
      Else
        rbnWidths(rbnIdx) = 24
      End If
      totalWidth += rbnWidths(rbnIdx)
    Next
    If chkUserFilter5.Text = "<hide>" Then
      totalWidth += chkUserFilterAll.Width
    End If
    pnlUserFilter.Width = totalWidth
    ' Now, readjust the locations of the buttons.
    Dim left As Integer = 0
    For rbnIdx = 1 To 5
      rbnBtn = getUserFilterButton(rbnIdx)
      rbnBtn.Width = rbnWidths(rbnIdx)
      rbnBtn.Left = left
      left += rbnBtn.Width
    Next
    chkUserFilterAll.Left = left
  End Sub

  ''' <summary>
  ''' Lists the cells whose names start with cellPrefix (ignoring case), with the prefix removed and
  ''' dashes turned into spaces. "PFX_STOP-SIGN" becomes "STOP SIGN". Each Tag is
  ''' "CELLLIST,&lt;MenuID&gt;,&lt;full name&gt;".
  ''' </summary>
  Private Function FillListWithNamedCells(ByVal cellLibName As String, ByVal cellPrefix As String, ByVal MenuID As String) As Boolean

    ' Attach a cell library. Make sure that we disable the filter.
    If Not ustnInterface.isCADStillRunning(True) Then Return False

        Dim CellComplete As String
        Dim cellName As String
        Dim skip As Integer
        Dim caption As String

        Try
            ustnInterface.uStnApp.AttachCellLibrary(cellLibName, 0)
        Catch
            WindowPos.MsgBoxOnTop("Cannot find cell library " & cellLibName & " , check directories specied by MS_CELL configuration variable.")
            Return False
        End Try
        ' Bring back only the base.
        If Not ustnInterface.uStnApp.IsCellLibraryAttached Then Return False
        '_________________________________________________________________________________________
        '   Iterate through each cell in the library
        Dim nextCell As CellInformation
        Dim CELLINFORenum As CellInformationEnumerator
        CELLINFORenum = ustnInterface.uStnApp.GetCellInformationEnumerator(False, False)

        With CELLINFORenum
      ' The length is taken before lowercasing; lowercasing does not change it.
      skip = cellPrefix.Length
      cellPrefix = cellPrefix.ToLower
      Try
        Do While .MoveNext
          'Bring the next cell into memory only
          nextCell = .Current

          ' Get the cell name
          CellComplete = nextCell.Name()

          ' See if we match the starting string, if any.  Set up the string.
          If CellComplete.ToLower.StartsWith(cellPrefix) Then
            cellName = CellComplete.Substring(skip).Replace("-", " ")
            AddItem(cellName, "CELL LIST", "CELLLIST," & MenuID & "," & CellComplete)
          End If

        Loop
      Catch excp As Exception
        ' Cells already added stay in the list when the enumeration fails partway.
        Return False
      End Try
    End With
    Return True
  End Function
#End Region

End Class
