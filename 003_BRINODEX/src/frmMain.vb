''' <summary>
''' Main window of the tool. On load it checks that the host CAD product is running, reads an XML
''' settings file and an Access menu database that sit beside the executable, and builds the group,
''' add-on and help menus and a tree of groups from that database. Selecting a tree node puts a
''' workflow user control into pnlWFHolder and restores that node's settings from Globals.gConfig.
''' BeforeSelect saves the settings of the node being left. A shared preview picture box
''' (Globals.gPicBox) can be dragged and snaps to one of three anchor points given by
''' Globals.TranslateCoordinates, and the resize handlers keep it and the tree aligned.
''' Globals.menuConn must be open before any menu handler or tree fill runs, and ExitMenu writes
''' everything back when the form closes.
''' </summary>
Friend Class frmMain
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Compared with each group name after ToLower, so it only matches when it is already lower
    ''' case; if it matches, that group is checked and its top-level node is selected at startup.
    ''' </summary>
    Public initialGroup As String
    ''' <summary>
    ''' True only around the first FillGroupTreeView call in Load, so the node path saved at the
    ''' last exit is restored once and not on later rebuilds.
    ''' </summary>
    Private bLoading As Boolean
    Private setState As Boolean
    ''' <summary>
    ''' Set by AfterSelect; until the first node is selected, the resize handlers only place the
    ''' tree and the settings button and leave the picture box alone.
    ''' </summary>
    Private bShowPicBox As Boolean

#Region " Form Related Events "
    ''' <summary>
    ''' Steps run in a fixed order: host check, interop objects, old config, XML settings, database
    ''' connection, menus, tree, then window placement and topmost state. If the connection fails to
    ''' open, the method returns early and no menus or tree are built.
    ''' </summary>
    Private Sub frmMain_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            ' If the check returns False, the form closes and End stops the whole process. If the
            ' check throws, the exception is only shown in a message box and loading continues.
            If Not ustnInterface.isBentleyProductRunning(Globals.bRunningRedline) Then
                Me.Close()
                End
            End If
        Catch ex As Exception
            MsgBox(ex.ToString)
        End Try

        ' Redline mode also changes which database flag columns filter the groups and the add-ons
        ' further down.
        If Globals.bRunningRedline Then
            Me.Text &= " (Redline)"
        End If

        ' Publishes this form to other modules through startupMain.gMain.
        startupMain.gMain = Me

        ' The interop Application object is created only after the host check passes.
        ' AddOnMenuClick later sends commands through its CadInputQueue.
        ustnInterface.uStnApp = New Bentley.Interop.MicroStationDGN.Application

        ' Change tracking events are created in both modes, but the communication object and its
        ' module are set up only outside Redline mode. ExitMenu calls unloadCommunicationMDL in
        ' either mode.
        ustnInterface.gChangeTrack = New ChangeTrackEvents
        If Not Globals.bRunningRedline Then
            ' Initialize a communication object... this object resides in the Component.mdl
            ' Note that there are two MDL level "products", one for visual basic 5 users (Component.mdl)
            ' and one for users of Visual Basic 6 (Component6.mdl).  Be sure to load the correct
            ' mdl application.  Dont send VB5 commands to Component 6 and vice versa
            Globals.gUstnComm = New ustnCommunication

            ustnInterface.loadCommunicationMDL()
        End If

        ' load up the old config file to "convert it over"
        Globals.gConfig.Load()

        ' Each setting is read from an add element under AppConfig whose key attribute names it.
        ' When the element is missing, a built-in default is used instead.
        Dim cfgDoc As System.Xml.XmlDocument

        cfgDoc = New System.Xml.XmlDocument
        cfgDoc.Load(Application.StartupPath & "\BRINODEXApplications.config.xml")
        Dim rootNode As System.Xml.XmlNode = cfgDoc.SelectSingleNode("//AppConfig/add[@key='RootPath']")
        If Not rootNode Is Nothing Then
            Globals.gRootPath = rootNode.Attributes("value").Value
        Else
            Globals.gRootPath = "C:\Program Files\Workspace-BRINODEX_XM"
        End If

        rootNode = cfgDoc.SelectSingleNode("//AppConfig/add[@key='AccessProvider']")
        If Not rootNode Is Nothing Then
            Globals.gAccessProvider = rootNode.Attributes("value").Value
        Else
            Globals.gAccessProvider = "Microsoft.ACE.OLEDB.12.0"
        End If

        ' From here on all picture box moves go through Globals.gPicBox, which is this form's
        ' movePicBox. PreviewLocation is converted with CInt, so it must hold the number string
        ' that movePicBox_Mouseup saves.
        Globals.gPicBox = Me.movePicBox
        Globals.gPicLocation = CInt(Globals.gConfig.PreviewLocation)
        ' In the main location the pbxMain frame is shown, and the movable box is placed at the
        ' point that TranslateCoordinates returns through tLeft and tTop for the current
        ' gPicLocation.
        If Globals.gPicLocation = Globals.PIC_LOC_MAIN Then
            Me.pbxMain.Visible = True
            Dim tLeft As Integer
            Dim tTop As Integer
            Globals.TranslateCoordinates(tLeft, tTop)
            Globals.gPicBox.Left = tLeft
            Globals.gPicBox.Top = tTop
            Globals.gPicBox.Visible = True
            Globals.gPicBox.BringToFront()
        End If

        Dim sTVSize As String
        sTVSize = Globals.gConfig.GroupTVWidth
        ' "Not Set" is the value gConfig gives for a key that was never saved. Any other value
        ' must parse as an integer, or CInt throws.
        If sTVSize <> "Not Set" Then
            Me.TreeViewGroups.Width = CInt(sTVSize)
        End If

        Dim sCon As String
        Dim mnuMDBFile As String
        mnuMDBFile = System.AppDomain.CurrentDomain.BaseDirectory & "ObneVexs.mdb"
        ' The database must sit beside the executable, for example
        ' "PROVIDER=Microsoft.ACE.OLEDB.12.0;DATA SOURCE=...\ObneVexs.mdb;".
        sCon = "PROVIDER=" & Globals.gAccessProvider & ";DATA SOURCE=" & mnuMDBFile & ";"
        ' The connection stays open in Globals.menuConn for the life of the form; every later menu
        ' click and tree fill queries through it.
        Try
            Globals.menuConn.ConnectionString = sCon
            Globals.menuConn.Open()
        Catch exp As Exception
            WindowPos.MsgBoxOnTop(exp.ToString, MessageBoxButtons.OK, Nothing, MessageBoxIcon.Asterisk, Nothing)
            Exit Sub
        End Try

        ' Only the two option names tested below rename menus; any other rows in Options are
        ' ignored.
        Dim da As OleDb.OleDbDataAdapter
        da = New OleDb.OleDbDataAdapter("SELECT * FROM Options", Globals.menuConn)
        Dim ds As DataSet
        ds = New DataSet
        da.Fill(ds, "Options")
        Dim dr As DataRow
        For Each dr In ds.Tables("Options").Rows
            Dim optName As String = dr("optName").ToString
            Select Case optName
                Case "menuAddOnsName"
                    Me.mnuAddOns.Text = dr("optValue").ToString
                Case "menuGroupItemsName"
                    Me.mnuGroupItems.Text = dr("optValue").ToString
            End Select
        Next
        ds.Dispose()
        da.Dispose()
        Dim query As String

        ' Access stores True as -1, so these queries list the enabled groups. FillGroupTreeView
        ' uses the same queries, so the menu and the tree list the same groups in the same order.
        If Globals.bRunningRedline Then
            query = "SELECT * from AAGroups WHERE Redline = -1 ORDER BY SortOrder, Name"
        Else
            query = "SELECT * from AAGroups WHERE Display = -1 ORDER BY SortOrder, Name"
        End If

        da = New OleDb.OleDbDataAdapter(query, Globals.menuConn)
        ds = New DataSet
        da.Fill(ds, "AAGroups")
        Dim newItem As MenuItem
        Dim groupID As Integer
        Dim groupMenuID As Integer
        ' Each item is inserted at an increasing index, so the group items come first in query
        ' order, ahead of the items already in mnuGroupItems. The select-all handlers rely on this
        ' and stop at the first "-" item.
        groupMenuID = 0
        For Each dr In ds.Tables("AAGroups").Rows
            newItem = New MenuItem
            newItem.Text = dr("Name").ToString
            groupID = CInt(dr("GroupID"))
            Me.mnuGroupItems.MenuItems.Add(groupMenuID, newItem)
            ' A group that matches initialGroup is forced on and stored in gConfig. Every other
            ' group takes its checked state from gConfig, indexed by GroupID.
            If newItem.Text.ToLower = Me.initialGroup Then
                newItem.Checked = True
                Globals.gConfig(groupID) = True
            Else
                newItem.Checked = Globals.gConfig(groupID)
            End If
            groupMenuID += 1
            ' All group items share one handler, which finds the row again by the item's caption.
            AddHandler newItem.Click, AddressOf Me.menuGroupClick
        Next
        ds.Dispose()
        da.Dispose()

        If Globals.bRunningRedline Then
            query = "SELECT * from AddOns WHERE ShowInRedline = True ORDER BY Caption"
        Else
            query = "SELECT * from AddOns WHERE ShowInUstn = True ORDER BY Caption"
        End If
        da = New OleDb.OleDbDataAdapter(query, Globals.menuConn)
        ds = New DataSet
        da.Fill(ds, "AddOns")
        ' Add-on items are appended in Caption order; AddOnMenuClick finds the row again through
        ' the caption text.
        For Each dr In ds.Tables("AddOns").Rows
            newItem = Me.mnuAddOns.MenuItems.Add(dr("Caption").ToString)
            AddHandler newItem.Click, AddressOf Me.AddOnMenuClick
        Next
        ds.Dispose()
        da.Dispose()

        query = "SELECT * from Help"
        da = New OleDb.OleDbDataAdapter(query, Globals.menuConn)
        ds = New DataSet
        da.Fill(ds, "Help")
        ' Help items are inserted at positions 0, 1, 2… in table order, so they sit above the
        ' items already in mnuHelp.
        Dim pos As Integer = 0
        For Each dr In ds.Tables("Help").Rows
            newItem = New MenuItem(dr("Caption").ToString, AddressOf Me.HelpMenuClick)
            Me.mnuHelp.MenuItems.Add(pos, newItem)
            pos += 1
        Next
        ds.Dispose()
        da.Dispose()

        ' with the connection opened up, lets fill the treeview with all the items
        Me.TreeViewGroups.Nodes.Clear()
        ' With bLoading set, the fill reselects the saved TreeviewPathSelection. Setting
        ' SelectedNode raises AfterSelect, which loads the workflow control for that node.
        bLoading = True
        FillGroupTreeView()
        bLoading = False
        ' initialGroup, when given, overrides the saved selection, but only top-level nodes are
        ' searched.
        If Not Me.initialGroup = "" Then
            For Each tvd As TreeNode In Me.TreeViewGroups.Nodes
                If tvd.Text.ToLower = Me.initialGroup Then
                    Me.TreeViewGroups.SelectedNode = tvd
                    Exit For
                End If
            Next
        End If

        ' If there is a selected node, try to expand the selection...
        If Not Me.TreeViewGroups.SelectedNode Is Nothing Then
            Me.TreeViewGroups.SelectedNode.Expand()
        End If

        Me.Show()       ' for android palette ... does not show correctly if the form is initially .show'd when loaded. 

        Dim result() As String
        Dim sPos As String
        ' ExitMenu saves the position as "Top, Left", so result(0) is the top and result(1) the
        ' left. For example, "120, 300" gives Top 120 and Left 300; CInt accepts the leading
        ' space.
        sPos = Globals.gConfig.dialogPos
        ' if the .Nothing key is missing then this will cause an error
        If sPos <> "Not Set" Then
            ' this is the top, left position of the form
            result = Split(sPos, ",", 2)
            ' Values outside 0 to 32000 are skipped, and the form keeps its default position.
            If CInt(result(0)) >= 0 And CInt(result(0)) <= 32000 And CInt(result(1)) >= 0 And CInt(result(1)) <= 32000 Then
                ' make sure that the form is not place offscreen, set to default location instead...
                If Screen.AllScreens.GetUpperBound(0) = 0 Then ' only 1 monitor installed.  Much easier to figure out where an out of bounds form is located
                    ' With one monitor, a top below the screen height or a left beyond the screen
                    ' width is reset to 100. For example, on a 1920×1080 screen "1500, 200"
                    ' becomes Top 100, Left 200.
                    Dim tScreenWidth As Integer = Screen.PrimaryScreen.Bounds.Width
                    Dim tScreenHeight As Integer = Screen.PrimaryScreen.Bounds.Height
                    If CInt(result(0)) > tScreenHeight Then
                        result(0) = "100"
                    End If

                    If CInt(result(1)) > tScreenWidth Then
                        result(1) = "100"
                    End If
                End If
                Me.Top = CInt(result(0))
                Me.Left = CInt(result(1))
            End If
        End If

        Dim sSize As String
        ' dialogSize holds "Width, Height", as written by TreeViewGroups_BeforeSelect.
        sSize = Globals.gConfig.dialogSize
        ' sSize could be "" meaning that the key is missing....
        If sSize <> "Not Set" Then
            result = Split(sSize, ",", 2)
            If CInt(result(0)) >= 0 And CInt(result(0)) < 32000 And CInt(result(1)) >= 0 And CInt(result(1)) < 32000 Then
                Me.Width = CInt(result(0))
                Me.Height = CInt(result(1))
            End If
        End If

        ' AlwaysOnTop is stored as the string "True" or "False", which CBool turns back into a
        ' Boolean.
        WindowPos.AlwaysOnTop = CBool(Globals.gConfig.AlwaysOnTop)
        Me.mnuOptionsOnTop.Checked = WindowPos.AlwaysOnTop
        WindowPos.TopForm = Me
        If WindowPos.AlwaysOnTop Then
            WindowPos.SetWindowOnTop(Me.Handle.ToInt32())
        Else
            WindowPos.ClearWindowOnTop(Me.Handle.ToInt32())
        End If
        ' A final resize pass places the tree and the picture box to fit the restored size.
        frmMain_Resize(Nothing, Nothing)
    End Sub

#Region " MoveWindow Code "
    ''' <summary>
    ''' Starts a drag. The press point goes into gX/gY and gClickX/gClickY, and gMove is set so that
    ''' MouseMove keeps calling MoveWindow until MouseUp clears it.
    ''' </summary>
    Public Sub movePicBox_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles movePicBox.MouseDown
        ' if the file selection window is too SHORT, the stretch uses are unable to select an IMG 
        ' graphic for the bottom of the list

        If Globals.gPicLocation = Globals.PIC_LOC_BTN And Globals.gPicBox.Height < 80 Then
            Globals.gPicBox.Height = 80
            Globals.ChangeCellImage(Globals.gPicBox, Globals.gCurrImage)
        End If
        Globals.gPicBox.Visible = True
        Globals.gPicBox.BringToFront()
        Globals.gX = e.X
        Globals.gY = e.Y
        Globals.gMove = True
        Globals.gClickX = e.X
        Globals.gClickY = e.Y
        Globals.MoveWindow(Globals.gPicBox)
    End Sub

    ''' <summary>
    ''' Always records the pointer position, but moves the box only while a drag is active.
    ''' </summary>
    Public Sub movePicBox_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles movePicBox.MouseMove
        Globals.gX = e.X
        Globals.gY = e.Y
        If Globals.gMove Then
            Globals.MoveWindow(Globals.gPicBox)
        End If
    End Sub

    ''' <summary>
    ''' Snaps the box to the nearest of three anchors. Each anchor is read by setting gPicLocation
    ''' to BTN, TOP and MAIN in turn and calling TranslateCoordinates; the branch chosen below then
    ''' sets gPicLocation for good. AfterSelect also calls this with Nothing arguments, which works
    ''' because e is never read.
    ''' </summary>
    Public Sub movePicBox_Mouseup(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles movePicBox.MouseUp
        Dim aboveBelowSign(1) As Integer
        Dim aboveBelowStandard(1) As Integer
        Dim leftRightStandard(1) As Integer
        Dim theX As Integer
        Dim theY As Integer

        Dim sX As Integer
        Dim sY As Integer


        ' Before any workflow control has been shown there is nothing to fit the box to, so
        ' gPicLocation and the box stay as they are.
        If Globals.currControl Is Nothing Then
            Return
        End If

        Globals.gPicLocation = Globals.PIC_LOC_BTN
        Globals.TranslateCoordinates(theX, theY)
        aboveBelowStandard(0) = theX
        aboveBelowStandard(1) = theY

        Globals.gPicLocation = Globals.PIC_LOC_TOP
        Globals.TranslateCoordinates(theX, theY)
        aboveBelowSign(0) = theX
        aboveBelowSign(1) = theY

        Globals.gPicLocation = Globals.PIC_LOC_MAIN
        Globals.TranslateCoordinates(theX, theY)
        leftRightStandard(0) = theX
        leftRightStandard(1) = theY

        ' The box's current location is taken as the drag end point that is measured against each
        ' anchor.
        sX = Globals.gPicBox.Location.X
        sY = Globals.gPicBox.Location.Y
        If Not Globals.wfTrafficSigning Is Nothing Then
            ' the context sensitive little popups to stop users from playing
            ' with the picboxes are disturbing.  Lets keep them hidden from owners site
            Globals.wfTrafficSigning.pbxTrafficBig.Visible = False
            Globals.wfTrafficSigning.pbxTrafficSmall.Visible = False
        End If

        If Not Globals.wfStandard Is Nothing Then
            Globals.wfStandard.pbxStandard.Visible = False
        End If

        ' if the picbox is moving, always set it to visible
        pbxMain.Visible = False
        Globals.gPicBox.Visible = True
        ' TOP wins only if it is closer than both BTN and MAIN; otherwise BTN wins if it is closer
        ' than MAIN; otherwise MAIN. For example, if DistanceTo gives 392 to TOP, 45 to BTN and
        ' 180 to MAIN, the box goes to the BTN anchor.
        If Globals.DistanceTo(sX, sY, aboveBelowSign(0), aboveBelowSign(1)) < Globals.DistanceTo(sX, sY, aboveBelowStandard(0), aboveBelowStandard(1)) Then
            If Globals.DistanceTo(sX, sY, aboveBelowSign(0), aboveBelowSign(1)) < Globals.DistanceTo(sX, sY, leftRightStandard(0), leftRightStandard(1)) Then
                ' Go above below ... 
                Me.TreeViewGroups.Height = Me.Height - 100
                ' If aboveBelow < ExamplePic, set the examplePic to the same width as tbe treevew
                If Globals.currControl.Name = "ctlTrafficSigning" Then
                    Globals.gPicLocation = Globals.PIC_LOC_TOP
                    Globals.gPicBox.Width = 136
                    Globals.gPicBox.Height = 136
                ElseIf Globals.currControl.Name = "ctlStandard" Then
                    Globals.gPicLocation = Globals.PIC_LOC_BTN
                    Globals.gPicBox.Width = 88
                    Globals.gPicBox.Height = 88
                End If
                Globals.gPicBox.Left = aboveBelowSign(0)
                Globals.gPicBox.Top = aboveBelowSign(1)
            Else
                'Go left right...
                Me.TreeViewGroups.Height = Me.Height - 230
                Globals.gPicLocation = Globals.PIC_LOC_MAIN
                Globals.gPicBox.Width = 120
                Globals.gPicBox.Height = 120
                Globals.gPicBox.Left = leftRightStandard(0)
                Globals.gPicBox.Top = leftRightStandard(1)
            End If

        ElseIf Globals.DistanceTo(sX, sY, aboveBelowStandard(0), aboveBelowStandard(1)) < Globals.DistanceTo(sX, sY, leftRightStandard(0), leftRightStandard(1)) Then
            'go above below...
            Me.TreeViewGroups.Height = Me.Height - 100
            Globals.gPicLocation = Globals.PIC_LOC_BTN
            If Globals.currControl.Name = "ctlTrafficSigning" Then
                Globals.gPicBox.Width = 80
                Globals.gPicBox.Height = 80
            ElseIf Globals.currControl.Name = "ctlStandard" Then
                Globals.gPicBox.Width = 88
                Globals.gPicBox.Height = 88
            End If
            Globals.gPicBox.Left = aboveBelowStandard(0)
            Globals.gPicBox.Top = aboveBelowStandard(1)

        Else
            ' Go left right...
            Me.TreeViewGroups.Height = Me.Height - 230
            Globals.gPicLocation = Globals.PIC_LOC_MAIN
            Globals.gPicBox.Width = 120
            Globals.gPicBox.Height = 120
            Globals.gPicBox.Left = leftRightStandard(0)
            Globals.gPicBox.Top = leftRightStandard(1)
        End If
        Globals.gPicBox.BringToFront()
        Globals.gPicBox.Visible = True
        ' Saved as a number string, which Load reads back with CInt.
        Globals.gConfig.PreviewLocation = Globals.gPicLocation.ToString
        Globals.gMove = False

        ' The current image is redrawn at the new size. TreeViewGroups_Resize then re-centres the
        ' frame and limits the box height.
        Globals.ChangeCellImage(Globals.gPicBox, Globals.gCurrImage)

        TreeViewGroups_Resize(Nothing, Nothing)
    End Sub

#End Region
    ' this sub sets the panel and form size based on teh setting in the config file...
    Private Sub Size_Panel(ByVal sizeStr As String)
        ' Expects "width,height,panelWidth", as saved per node by TreeViewGroups_BeforeSelect. A
        ' string with fewer than three parts, such as an empty one, leaves all sizes unchanged.
        ' For example, "600,450,180" gives Panel1 a width of 180 and the form 600×450.
        Dim tStr() As String

        tStr = Split(sizeStr, ",")

        If UBound(tStr) < 2 Then
            Exit Sub
        End If

        Me.Panel1.Width = CInt(tStr(2))
        Me.Width = CInt(tStr(0))
        Me.Height = CInt(tStr(1))

        ' gSplitLeft is kept in step with the panel so that TranslateCoordinates sees the new
        ' width.
        Globals.gSplitLeft = Me.Panel1.Width
    End Sub

    ''' <summary>
    ''' Any exception here is ignored, so the handler can run at any point during startup.
    ''' </summary>
    Private Sub frmMain_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Resize    'the treeview takes up all of its flowcontrol window.
        ' size it down so that it does not overlay arecord
        Dim tLeft As Integer
        Dim tTop As Integer

        Try
            Me.TreeViewGroups.Height = Me.Height - 100
            Globals.TranslateCoordinates(tLeft, tTop)
            ' The tree is cut to 230 pixels shorter only when the box sits in the main location
            ' and a node has been selected.
            If Globals.gPicLocation = Globals.PIC_LOC_MAIN And bShowPicBox Then
                Me.TreeViewGroups.Height = Me.Height - 230
            End If
            Globals.gPicBox.Left = tLeft
            Globals.gPicBox.Top = tTop
        Catch ex As Exception
            Return
        End Try

    End Sub

    ''' <summary>
    ''' Centres btnSettings under the tree, falling back to a left of 10 when the tree is narrower
    ''' than the button. For example, a 200-pixel tree and an 80-pixel button give Left = 60.
    ''' </summary>
    Private Sub TreeViewGroups_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles TreeViewGroups.Resize
        Dim tDbl As Double
        Dim tHeight As Integer

        ' gSplitLeft is refreshed before any TranslateCoordinates call below.
        Globals.gSplitLeft = Me.Panel1.Width

        Try
            ' Check for safe height values
            tDbl = (Me.TreeViewGroups.Width - Me.btnSettings.Width) / 2
            If tDbl < 0 Then
                Me.btnSettings.Left = 10
            Else
                Me.btnSettings.Left = CInt(tDbl)
            End If

            If Not bShowPicBox Then
                Exit Sub
            End If
            If Globals.gPicLocation = Globals.PIC_LOC_MAIN Then
                tDbl = (Me.TreeViewGroups.Width - Me.pbxMain.Width) / 2
                If tDbl < 0 Then
                    Me.pbxMain.Left = 10
                Else
                    Me.pbxMain.Left = CInt(tDbl)
                End If
                Dim tLeft As Integer
                Dim tTop As Integer
                Globals.TranslateCoordinates(tLeft, tTop)
                Globals.gPicBox.Left = tLeft
                Globals.gPicBox.Top = tTop
                Globals.gPicBox.Visible = True
                Globals.gPicBox.BringToFront()
            End If

            ' In the bottom location the box height works out to wfBot − tTop, limited to the
            ' range 0–80 for signing and 0–88 for the standard control. This keeps the box inside
            ' the bottom of the control's group box. For example, tTop 300 and wfBot 350 give 50;
            ' wfBot 250 gives 0.
            If Globals.gPicLocation = Globals.PIC_LOC_BTN Then
                If Globals.currControl IsNot Nothing Then
                    Dim tTop As Integer
                    Dim tLeft As Integer
                    If Globals.currControl.Name = "ctlTrafficSigning" Then

                        Globals.TranslateCoordinates(tLeft, tTop)
                        tHeight = tTop + Globals.gPicBox.Height
                        Dim wfBot As Integer = Globals.wfTrafficSigning.gbxSigns.Top + Globals.wfTrafficSigning.gbxSigns.Height

                        If tHeight > wfBot Then
                            If wfBot < tTop Then
                                tHeight = 0
                            Else
                                tHeight = wfBot - tTop
                            End If
                        ElseIf tHeight <= wfBot Then
                            tHeight = wfBot - tTop
                        Else
                            tHeight = 80
                        End If

                        If tHeight < 0 Then
                            tHeight = 0
                        End If
                        If tHeight > 80 Then
                            tHeight = 80
                        End If

                        Globals.gPicBox.Height = tHeight
                    ElseIf Globals.currControl.Name = "ctlStandard" Then

                        Globals.TranslateCoordinates(tLeft, tTop)
                        tHeight = tTop + Globals.gPicBox.Height
                        Dim wfBot As Integer = Globals.wfStandard.gbxMain.Top + Globals.wfStandard.gbxMain.Height

                        If tHeight > wfBot Then
                            If wfBot < tTop Then
                                tHeight = 0

                            Else
                                tHeight = wfBot - tTop
                            End If
                        ElseIf tHeight <= wfBot Then
                            tHeight = wfBot - tTop
                        Else
                            tHeight = 88
                        End If

                        If tHeight < 0 Then
                            tHeight = 0
                        End If
                        If tHeight > 88 Then
                            tHeight = 88
                        End If

                        Globals.gPicBox.Height = tHeight
                    End If
                End If
            End If
        Catch ex As Exception
            Return
        End Try
    End Sub

    ''' <summary>
    ''' Shared Click handler for the group items built in Load. It stores the new checked state
    ''' under the group's GroupID and rebuilds the tree.
    ''' </summary>
    Private Sub menuGroupClick(ByVal sender As Object, ByVal e As EventArgs)
        Dim clickedItem As MenuItem
        Dim da As OleDb.OleDbDataAdapter
        Dim query As String
        Dim ds As DataSet

        clickedItem = CType(sender, MenuItem)
        ' The check mark is flipped first, so the value stored in gConfig is the new state.
        clickedItem.Checked = Not clickedItem.Checked

        ' OleDb binds "?" placeholders by position, so the parameter name passed to AddWithValue
        ' does not matter.
        query = "SELECT * from AAGroups WHERE Name = ?"
        da = New OleDb.OleDbDataAdapter(query, Globals.menuConn)
        da.SelectCommand.Parameters.AddWithValue("Name", clickedItem.Text)

        ds = New DataSet
        da.Fill(ds, "AAGroups")
        ' Rows(0) is the first group with this exact name.
        Globals.gConfig(CInt(ds.Tables("AAGroups").Rows(0)("GroupID"))) = clickedItem.Checked
        ds.Dispose()
        da.Dispose()

        ' always start with a clean tree view.
        Me.TreeViewGroups.Nodes.Clear()
        ' bLoading is False here, so the rebuild does not reselect the saved path.
        FillGroupTreeView()

        clickedItem = Nothing
    End Sub

    ''' <summary>
    ''' Unchecks the group items down to the first "-" item, which are the ones Load inserted at the
    ''' top. It then clears gConfig flags 0 to 20, whether or not groups with those IDs exist.
    ''' </summary>
    Private Sub mnuDeselectAll_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuDeselectAll.Click
        Dim itemx As Integer

        ' the first turn off the check marks
        For Each grpItem As MenuItem In Me.mnuGroupItems.MenuItems
            If grpItem.Text = "-" Then Exit For
            grpItem.Checked = False
        Next

        ' next turn off the configs
        For itemx = 0 To 20
            Globals.gConfig(itemx) = False
        Next

        ' always start with a clean tree view.
        Me.TreeViewGroups.Nodes.Clear()
        FillGroupTreeView()
    End Sub

    ''' <summary>
    ''' Mirror of mnuDeselectAll_Click: checks the group items above the first "-" and sets gConfig
    ''' flags 0 to 20 to True.
    ''' </summary>
    Private Sub mnuSelectAll_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuSelectAll.Click
        Dim itemx As Integer

        ' the first turn on the check marks
        For Each grpItem As MenuItem In Me.mnuGroupItems.MenuItems
            If grpItem.Text = "-" Then Exit For
            grpItem.Checked = True
        Next

        ' next turn on the configs
        For itemx = 0 To 20
            Globals.gConfig(itemx) = True
        Next

        ' always start with a clean tree view.
        Me.TreeViewGroups.Nodes.Clear()
        FillGroupTreeView()
    End Sub

    ''' <summary>
    ''' Runs the add-on whose caption was clicked. It first makes sure the CAD session still exists,
    ''' then finds the row by caption and queues its module load and its command in the host.
    ''' </summary>
    Private Sub AddOnMenuClick(ByVal sender As Object, ByVal e As EventArgs)
        Dim xli As MenuItem
        Dim cmd As OleDb.OleDbCommand
        Dim da As OleDb.OleDbDataAdapter
        Dim ds As DataSet
        Dim dr As DataRow
        Dim query As String
        Dim mdlName As String
        Dim ustnCommand As String

        xli = CType(sender, MenuItem)
        cmd = New OleDb.OleDbCommand

        If Not ustnInterface.isCADStillRunning(True) Then
            Exit Sub
        End If

        query = "SELECT * from AddOns WHERE Caption = ?"
        da = New OleDb.OleDbDataAdapter(query, Globals.menuConn)
        da.SelectCommand.Parameters.AddWithValue("Caption", xli.Text)
        ds = New DataSet
        da.Fill(ds, "Help")
        dr = ds.Tables("Help").Rows(0)
        If Not dr Is Nothing Then
            ' Only the window's topmost state is cleared, not WindowPos.AlwaysOnTop, so
            ' frmMain_Activated puts the window back on top the next time it is activated.
            If WindowPos.AlwaysOnTop Then
                WindowPos.ClearWindowOnTop(Me.Handle.ToInt32())
            End If
            mdlName = dr("MdlApp").ToString
            ustnCommand = dr("Command").ToString

            ' The module load is queued before the command. Either step is skipped when its column
            ' is empty.
            If mdlName <> "" Then
                ' load the add on mdl id one is specified
                ustnInterface.uStnApp.CadInputQueue.SendCommand("mdl load " & mdlName, False)
            End If
            If ustnCommand <> "" Then
                ' send any commands...
                ustnInterface.uStnApp.CadInputQueue.SendCommand(ustnCommand, False)
            End If
        End If
        ds.Dispose()
        da.Dispose()
    End Sub

    ''' <summary>
    ''' Opens the URL of the help row whose caption was clicked. Any double quotes are stripped and
    ''' the result wrapped in quotes, so it reaches explorer.exe as one argument even with spaces;
    ''' the window starts minimized with focus.
    ''' </summary>
    Private Sub HelpMenuClick(ByVal sender As Object, ByVal e As EventArgs)
        Dim xli As MenuItem
        Dim da As OleDb.OleDbDataAdapter
        Dim query As String
        Dim ds As DataSet

        xli = CType(sender, MenuItem)

        query = "SELECT * from Help WHERE Caption = ?"
        da = New OleDb.OleDbDataAdapter(query, Globals.menuConn)
        da.SelectCommand.Parameters.AddWithValue("Caption", xli.Text)
        ds = New DataSet
        da.Fill(ds, "Help")
        Shell("explorer.exe """ & ds.Tables("Help").Rows(0).Item("URL").ToString.Replace("""", "") & """", AppWinStyle.MinimizedFocus)
        ds.Dispose()
        da.Dispose()
    End Sub

    ''' <summary>
    ''' Returns the Checked state of the first group item whose caption matches exactly
    ''' (case-sensitive). With no match the function ends without a Return, so it gives False.
    ''' </summary>
    Private Function menuItemOn(ByVal Caption As String) As Boolean

        For Each grpItem As MenuItem In Me.mnuGroupItems.MenuItems
            If grpItem.Text = Caption Then
                Return grpItem.Checked
            End If
        Next

    End Function

    ''' <summary>
    ''' Toggles the check mark and the topmost state together, then stores the result as "True" or
    ''' "False" for Load to read with CBool.
    ''' </summary>
    Private Sub mnuOptionsOnTop_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuOptionsOnTop.Click

        If Me.mnuOptionsOnTop.Checked Then
            Me.mnuOptionsOnTop.Checked = False
            WindowPos.ClearWindowOnTop(Me.Handle.ToInt32())
        Else
            Me.mnuOptionsOnTop.Checked = True
            WindowPos.SetWindowOnTop(Me.Handle.ToInt32())
        End If
        WindowPos.AlwaysOnTop = Me.mnuOptionsOnTop.Checked
        Globals.gConfig.AlwaysOnTop = CStr(WindowPos.AlwaysOnTop)

    End Sub

    ''' <summary>
    ''' Adds a top-level node for each enabled group whose menu item is checked. The tag "GroupID:0"
    ''' carries the ParentID that AddChildNodes queries; for example, GroupID 7 gives the tag "7:0",
    ''' so its first level comes from rows with ParentID 0.
    ''' </summary>
    Private Sub FillGroupTreeView()
        Dim query As String

        If Globals.bRunningRedline Then
            query = "SELECT * from AAGroups WHERE Redline = -1 ORDER BY SortOrder, Name"
        Else
            query = "SELECT * from AAGroups WHERE Display = -1 ORDER BY SortOrder, Name"
        End If

        Dim da As OleDb.OleDbDataAdapter
        da = New OleDb.OleDbDataAdapter(query, Globals.menuConn)
        Dim ds As DataSet
        ds = New DataSet
        da.Fill(ds, "AAGroups")
        Dim dr As DataRow
        Dim groupName As String
        Dim groupID As String
        Dim menuType As String
        Dim tNode As TreeNode

        For Each dr In ds.Tables("aagroups").Rows
            groupName = dr("Name").ToString
            groupID = dr("GroupID").ToString
            menuType = dr("MenuType").ToString
            If menuItemOn(groupName) Then
                tNode = Me.TreeViewGroups.Nodes.Add(groupName)
                ' Lets see if we can find any child items
                tNode.Tag = groupID & ":0"
                ' Groups whose MenuType is "Standard" stay as single nodes; every other group gets
                ' child nodes from its own table.
                If menuType <> "Standard" Then
                    AddChildNodes(tNode, groupID, groupName)
                End If
                If bLoading Then
                    ' The saved path is compared only during the first load, so a matching node is
                    ' selected there.
                    If tNode.FullPath = Globals.gConfig.TreeviewPathSelection Then
                        Me.TreeViewGroups.SelectedNode = tNode
                    End If
                End If
            End If
        Next
        ds.Dispose()
        da.Dispose()
    End Sub

    ''' <summary>
    ''' tableName is the group name, and each such group has its own table, bracketed so that names
    ''' with spaces work. The ParentID is the part of the parent's tag after the colon. For example,
    ''' tag "7:12" queries rows with ParentID = 12.
    ''' </summary>
    Private Sub AddChildNodes(ByVal tNode As TreeNode, ByVal groupID As String, ByVal tableName As String)
        Dim query As String
        Dim da As OleDb.OleDbDataAdapter
        Dim ds As DataSet
        Dim dr As DataRow
        Dim catchStr() As String
        Dim pID As String
        Dim childNode As TreeNode

        pID = tNode.Tag.ToString
        query = "SELECT * from [" & tableName & "] WHERE ParentID = " & pID.Substring(pID.IndexOf(":") + 1)
        da = New OleDb.OleDbDataAdapter(query, Globals.menuConn)
        ds = New DataSet
        da.Fill(ds, tableName)

        For Each dr In ds.Tables(tableName).Rows
            ' Only rows with empty Command, Existing and Proposed become nodes; rows that carry
            ' any of these values are not added to the tree.
            If dr("Command").ToString = "" And dr("Existing").ToString = "" And dr("Proposed").ToString = "" Then
                childNode = tNode.Nodes.Add(dr("Caption").ToString)
                ' The child's tag keeps the group ID but carries its own MenuID, so the recursive
                ' call lists that node's children.
                childNode.Tag = groupID & ":" & dr("MenuID").ToString
                If bLoading Then
                    If childNode.FullPath = Globals.gConfig.TreeviewPathSelection Then
                        Me.TreeViewGroups.SelectedNode = childNode
                    End If
                End If

                Dim bExpand As Boolean
                bExpand = True
                ' Recursion stops one level below "Traffic ITS". For example, the FullPath
                ' "Traffic ITS\Signing" splits into two parts, so the children of Signing are not
                ' loaded.
                catchStr = Split(childNode.FullPath, "\")
                If catchStr(0) = "Traffic ITS" And UBound(catchStr) > 0 Then
                    bExpand = False
                End If

                If bExpand Then
                    AddChildNodes(childNode, groupID, tableName)
                End If
            End If
        Next
        ds.Dispose()
        da.Dispose()

    End Sub


    ''' <summary>
    ''' Saves the state of the node being left into gConfig. ExitMenu also calls it with Nothing
    ''' arguments to save the current node, which works because e is never read.
    ''' </summary>
    Private Sub TreeViewGroups_BeforeSelect(ByVal sender As Object, ByVal e As System.Windows.Forms.TreeViewCancelEventArgs) Handles TreeViewGroups.BeforeSelect
        Dim saveStr As String
        Dim typeStr As String = ""
        Dim theKey As String

        ' Nothing is saved on the very first selection, because there is no previous node whose
        ' state could be stored.
        ' Mono keeps a cleared tree's last node as SelectedNode: a node no longer in the tree counts
        ' as no selection.
        If Me.TreeViewGroups.SelectedNode Is Nothing OrElse Me.TreeViewGroups.SelectedNode.TreeView Is Nothing Then Exit Sub

        ' The overall dialog size and the tree width are saved for every node, but the size only
        ' when the form is taller than 50 pixels.
        If Me.Height > 50 Then
            Globals.gConfig.dialogSize = Me.Width.ToString & ", " & Me.Height.ToString

        End If
        Globals.gConfig.GroupTVWidth = Me.TreeViewGroups.Width.ToString

        ' Turns the checked radio button into its number. rbn11 is not tested, so it ends up in
        ' the final Else.
        If Not Globals.wfStandard Is Nothing Then
            If Globals.wfStandard.rbn1.Checked Then
                typeStr = "1"
            ElseIf Globals.wfStandard.rbn2.Checked Then
                typeStr = "2"
            ElseIf Globals.wfStandard.rbn3.Checked Then
                typeStr = "3"
            ElseIf Globals.wfStandard.rbn4.Checked Then
                typeStr = "4"
            ElseIf Globals.wfStandard.rbn5.Checked Then
                typeStr = "5"
            ElseIf Globals.wfStandard.rbn6.Checked Then
                typeStr = "6"
            ElseIf Globals.wfStandard.rbn7.Checked Then
                typeStr = "7"
            ElseIf Globals.wfStandard.rbn8.Checked Then
                typeStr = "8"
            ElseIf Globals.wfStandard.rbn9.Checked Then
                typeStr = "9"
            ElseIf Globals.wfStandard.rbn10.Checked Then
                typeStr = "10"
            ElseIf Globals.wfStandard.rbn12.Checked Then
                typeStr = "12"
            ElseIf Globals.wfStandard.rbn13.Checked Then
                typeStr = "13"
            Else
                ' "11" means rbn11 or no button is checked. typeStr stays "" when no Standard
                ' control has been created yet.
                typeStr = "11"
            End If
        End If

        ' Saved as "width,height,treeWidth". Size_Panel later applies the third part to Panel1's
        ' width.
        saveStr = Me.Width.ToString & "," & Me.Height.ToString & "," & Me.TreeViewGroups.Width.ToString

        ' The signing node saves only its dialog string. Other nodes save their keys only once a
        ' standard control exists, with keys made from the FullPath without backslashes; for
        ' example, "Roads\Marking" gives "RoadsMarkingStatus".
        If Me.TreeViewGroups.SelectedNode.FullPath = "Traffic ITS\Signing" Then
            Globals.gConfig.TrafficSignDialog = saveStr
        Else
            theKey = Me.TreeViewGroups.SelectedNode.FullPath.Replace("\", "")
            If Not Globals.wfStandard Is Nothing Then
                If Globals.wfStandard.rbnProposed.Checked Then
                    Globals.gConfig.GroupSetting(theKey & "Status") = "1"
                Else
                    Globals.gConfig.GroupSetting(theKey & "Status") = "0"
                End If
                Globals.gConfig.GroupSetting(theKey & "Button") = typeStr
                Globals.gConfig.GroupSetting(theKey & "Dialog") = saveStr
                Globals.gConfig.GroupSetting(theKey & "Lines") = Globals.wfStandard.chkShowLines.Checked.ToString
                Globals.gConfig.GroupSetting(theKey & "Cells") = Globals.wfStandard.chkShowCells.Checked.ToString
                Globals.gConfig.GroupSetting(theKey & "Text") = Globals.wfStandard.chkShowText.Checked.ToString

                If Globals.wfStandard.chkShowPatterns.Checked = True Then
                    Globals.gConfig.GroupSetting(theKey & "Patterns") = True.ToString
                Else
                    Globals.gConfig.GroupSetting(theKey & "Patterns") = False.ToString
                End If

                Globals.gConfig.GroupSetting(theKey & "Filter") = Globals.wfStandard.getCheckedUserFilter()


                ' and the current command...
                If Globals.wfStandard.lvwCommands.SelectedItems.Count > 0 Then
                    Globals.gConfig.GroupSetting(theKey & "Command") = Globals.wfStandard.lvwCommands.SelectedItems.Item(0).Text
                Else
                    Globals.gConfig.GroupSetting(theKey & "Command") = ""
                End If

                ' Type and PickString are saved only while their combo boxes are visible;
                ' otherwise the earlier stored values stay.
                If Globals.wfStandard.cbxType.Visible Then
                    Globals.gConfig.GroupSetting(theKey & "Type") = CStr(Globals.wfStandard.typeIdx)
                End If
                If Globals.wfStandard.cbxPickList.Visible Then
                    Globals.gConfig.GroupSetting(theKey & "PickString") = Globals.wfStandard.pickString
                End If

            End If
        End If

    End Sub

    ''' <summary>
    ''' A node with children passes the selection to its first child. That raises the select events
    ''' again, so the selection moves down to a leaf, and the code below reads SelectedNode rather
    ''' than e.Node.
    ''' </summary>
    Private Sub TreeViewGroups_AfterSelect(ByVal sender As Object, ByVal e As System.Windows.Forms.TreeViewEventArgs) Handles TreeViewGroups.AfterSelect
        Dim saveStr As String
        Dim theKey As String

        If Not Me.TreeViewGroups.SelectedNode.Nodes Is Nothing Then
            If Me.TreeViewGroups.SelectedNode.Nodes.Count > 0 Then
                Dim firstNode As TreeNode
                firstNode = Me.TreeViewGroups.SelectedNode.Nodes(0)
                Me.TreeViewGroups.SelectedNode = firstNode
            End If
        End If

        Globals.gCurrImage = ""
        bShowPicBox = True

        ' "Traffic ITS\Signing" uses one signing control, created once and reused. Every other
        ' path shares one ctlStandard instance, set up again from that node's GroupSetting values,
        ' which must parse with CInt and CBool.
        Select Case Me.TreeViewGroups.SelectedNode.FullPath
            Case "Traffic ITS\Signing"
                If Globals.wfTrafficSigning Is Nothing Then
                    Globals.wfTrafficSigning = New ctlTrafficSigning
                End If
                Globals.currControl = Globals.wfTrafficSigning
                saveStr = Globals.gConfig.TrafficSignDialog

                Try
                    ' gCurrImage is the selected sign's text, or empty when no sign is selected
                    ' and the property access throws.
                    Globals.gCurrImage = Globals.wfTrafficSigning.tvwSigns.SelectedNode.Text
                Catch
                    Globals.gCurrImage = ""
                End Try
            Case Else
                theKey = Me.TreeViewGroups.SelectedNode.FullPath.Replace("\", "")
                If Globals.wfStandard Is Nothing Then
                    Globals.wfStandard = New ctlStandard
                End If
                'setup the propertices of the user control.
                Globals.wfStandard.currentMenu = Me.TreeViewGroups.SelectedNode.FullPath
                Globals.wfStandard.menuType = "Standard"
                Globals.wfStandard.statusIdx = CInt(Globals.gConfig.GroupSetting(theKey & "Status"))
                Globals.wfStandard.buttonIdx = CInt(Globals.gConfig.GroupSetting(theKey & "Button"))
                Globals.wfStandard.typeIdx = CInt(Globals.gConfig.GroupSetting(theKey & "Type"))
                Globals.wfStandard.pickString = Globals.gConfig.GroupSetting(theKey & "PickString")
                Globals.wfStandard.startCommand = Globals.gConfig.GroupSetting(theKey & "Command")
                Globals.wfStandard.showLines = CBool(Globals.gConfig.GroupSetting(theKey & "Lines"))
                Globals.wfStandard.showCells = CBool(Globals.gConfig.GroupSetting(theKey & "Cells"))
                Globals.wfStandard.showText = CBool(Globals.gConfig.GroupSetting(theKey & "Text"))
                Globals.wfStandard.showPatterns = CBool(Globals.gConfig.GroupSetting(theKey & "Patterns"))
                Globals.wfStandard.userFilterIndex = CInt(Globals.gConfig.GroupSetting(theKey & "Filter"))
                Globals.wfStandard.myParent = Me
                saveStr = Globals.gConfig.GroupSetting(theKey & "Dialog")
                Globals.currControl = Globals.wfStandard
                Try
                    ' gCurrImage is the first command's text, or empty when the list has no items
                    ' and Items(0) throws.
                    Globals.gCurrImage = Globals.wfStandard.lvwCommands.Items(0).Text
                Catch
                    Globals.gCurrImage = ""
                End Try
        End Select
        ' The control is hidden and its layout suspended while it is swapped in.
        ' RemovePreviousWorkflow takes out the old control first, so the panel holds one workflow
        ' at a time.
        Globals.currControl.Visible = False
        Globals.currControl.SuspendLayout()

        Me.pnlWFHolder.Visible = True
        Me.pnlWFHolder.BringToFront()
        RemovePreviousWorkflow()
        Globals.currControl.Dock = DockStyle.Fill
        pnlWFHolder.Controls.Add(Globals.currControl)

        ' The reused standard control is loaded again by hand so that it rebuilds itself for the
        ' new currentMenu and settings.
        If Globals.currControl.Name = "ctlStandard" Then
            Globals.wfStandard.Standard_Load(Nothing, Nothing)
        End If

        Globals.currControl.ResumeLayout()
        Globals.currControl.Refresh()
        Globals.currControl.Visible = True

        ' Applies this node's saved dialog string to the panel and form sizes.
        Size_Panel(saveStr)

        If bShowPicBox Then
            ' After the layout pass, the Mouseup call snaps the box from wherever it currently
            ' sits and redraws gCurrImage.
            TreeViewGroups_Resize(Nothing, Nothing)
            movePicBox_Mouseup(Nothing, Nothing)
        Else
            ' if there is no image, dont show them ... shrink down the tree view.
            Me.TreeViewGroups.Height = Me.Height - 100
            Globals.gPicBox.Visible = False
        End If
    End Sub

    ''' <summary>
    ''' Removes the control at index 0. On the first selection the panel is empty, and the exception
    ''' this raises is caught.
    ''' </summary>
    Private Sub RemovePreviousWorkflow()
        Try
            Me.pnlWFHolder.Controls.RemoveAt(0)
        Catch ex As Exception
            Return
        End Try
    End Sub

    Private Sub TreeViewGroups_BeforeLabelEdit(ByVal sender As Object, ByVal e As System.Windows.Forms.NodeLabelEditEventArgs) Handles TreeViewGroups.BeforeLabelEdit
        ' Node captions are database values used as lookup keys, so label editing is always
        ' cancelled.
        e.CancelEdit = True
    End Sub

    Private Sub TreeViewGeneral_BeforeLabelEdit(ByVal sender As Object, ByVal e As System.Windows.Forms.NodeLabelEditEventArgs)
        e.CancelEdit = True
    End Sub

    ''' <summary>
    ''' Settings are saved while the form is closing, while its controls still exist.
    ''' </summary>
    Private Sub frmMain_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles MyBase.Closing
        ExitMenu()
    End Sub

    ''' <summary>
    ''' Saves the selected path and the window position, lets BeforeSelect store the current node's
    ''' settings, then writes gConfig and unloads the communication module. Save must follow the
    ''' BeforeSelect call, or the current node's settings would be lost.
    ''' </summary>
    Public Sub ExitMenu()
        Dim tStr As String

        ' Same check as in BeforeSelect: a node detached from the tree counts as no selection and
        ' saves an empty path.
        If Not Me.TreeViewGroups.SelectedNode Is Nothing AndAlso Not Me.TreeViewGroups.SelectedNode.TreeView Is Nothing Then
            Globals.gConfig.TreeviewPathSelection = Me.TreeViewGroups.SelectedNode.FullPath
        Else
            Globals.gConfig.TreeviewPathSelection = ""
        End If
        ' The position is saved only when Top is above 0, so a zero or negative top keeps the
        ' previously saved value.
        If Me.Top > 0 Then
            tStr = Me.Top.ToString & ", " & Me.Left.ToString
            Globals.gConfig.dialogPos = tStr
            ' and until we have a setting for it, the width and height of the app is not saved... but the width of the splitter is..
        End If

        TreeViewGroups_BeforeSelect(Nothing, Nothing)
        Globals.gConfig.Save()

        ustnInterface.unloadCommunicationMDL()
    End Sub

    ''' <summary>
    ''' Clears TopMost while the modal settings dialog is open, then makes this form the WindowPos
    ''' target again and restores TopMost if AlwaysOnTop is set.
    ''' </summary>
    Private Sub btnSettings_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSettings.Click
        Dim appFrm As ActiveSettings
        appFrm = New ActiveSettings
        Me.TopMost = False
        appFrm.ShowDialog()
        appFrm.Dispose()
        WindowPos.TopForm = Me
        If WindowPos.AlwaysOnTop Then Me.TopMost = True
    End Sub

    ''' <summary>
    ''' Saves the new panel width and moves the picture box to the anchor that TranslateCoordinates
    ''' computes from it.
    ''' </summary>
    Private Sub Splitter1_moved(ByVal sender As System.Object, ByVal e As System.Windows.Forms.SplitterEventArgs) Handles Splitter1.SplitterMoved
        Globals.gSplitLeft = Me.Panel1.Width
        Globals.gConfig.SplitterLocation = Globals.gSplitLeft.ToString
        If Not Globals.gPicBox Is Nothing Then
            Dim dX As Integer
            Dim dY As Integer
            Globals.TranslateCoordinates(dX, dY)
            Globals.gPicBox.Left = dX
            Globals.gPicBox.Top = dY
        End If
    End Sub

    ''' <summary>
    ''' The About dialog opens 20 pixels down and to the right of this window.
    ''' </summary>
    Private Sub mnuHelpAbout_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuHelpAbout.Click
        Dim about As frmAbout

        about = New frmAbout
        about.topPos = Me.Top + 20
        about.leftPos = Me.Left + 20
        about.ShowDialog()
        about.Dispose()
        about = Nothing
    End Sub

    ''' <summary>
    ''' Applies the topmost state again on each activation, undoing the temporary clearing done by
    ''' AddOnMenuClick.
    ''' </summary>
    Private Sub frmMain_Activated(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Activated
        If WindowPos.AlwaysOnTop Then
            WindowPos.SetWindowOnTop(Me.Handle.ToInt32())
        End If
    End Sub

#End Region

End Class
