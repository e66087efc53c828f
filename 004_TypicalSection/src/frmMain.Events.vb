Option Strict Off
Option Explicit On

Imports System.Math
Imports Bentley.Interop

Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

#Region "Form and Control Events"

    ''' <summary>
    ''' Main Form Load, sets up and checks existence of all necessayr components
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    Private Sub frmMain_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' Check to see if MicroStation is running, if not the close and exit.
        If Not isAppRunning("ustation.exe") Then
            ' Exit Sub is needed because Close does not stop the rest of Load, which would
            ' then run against a MicroStation instance that isn't there.
            Me.Close()
            Exit Sub
        End If

        ' Create the reference to the running instance of MicroStation.
        uStnApp = New MicroStationDGN.Application

        ' The leading backslash is needed because StartupPath has no trailing separator.
        Dim StdsPath As String = "\CDOTMDL_V8i.ma"
        Dim TypicalPath As String = System.Windows.Forms.Application.StartupPath & StdsPath.Replace("\"c, IO.Path.DirectorySeparatorChar)

        ' If the MDL application file does not exist, show appropriate message to user
        If Not System.IO.File.Exists(TypicalPath) Then
            MsgBoxOnTop("Unable to Load " & StdsPath, MessageBoxButtons.OK, Nothing, MessageBoxIcon.Information, Nothing)
            Me.Close()
            Exit Sub
        End If

        ' The path is wrapped in quotes so that spaces in StartupPath do not split the
        ' command.
        uStnApp.CadInputQueue.SendCommand("MDL LOAD """ & TypicalPath & """" + " NOMENU")

        ' Turn on Annotation Scale.
        AnnotationScaleON()

        ' Turn on Dimension Association.
        DimensionAssociationON()

        ' Set the model scale to 10.
        SetModelScale(10.0)

        ' Set the active text style to "07_ENG-100".
        SetActiveTextStyle("07_ENG-100")

        ' Fill the hash table with controls for easy access
        m_ht = New Hashtable

        For Each ctl As Control In Me.Controls
            ' Hashtable.Add throws on a duplicate key, so control names must be unique across
            ' the form and its group boxes.
            m_ht.Add(ctl.Name, ctl)
            ' GetType.ToString gives the full name, such as "System.Windows.Forms.GroupBox",
            ' so IndexOf is above zero for a group box. Only one level of nesting is read, so
            ' a control inside a panel or a nested group box is never found by name.
            If ctl.GetType.ToString.IndexOf("GroupBox") > 0 Then
                For Each subCtl As Control In ctl.Controls
                    m_ht.Add(subCtl.Name, subCtl)
                Next subCtl
            End If
        Next

        lblT4.Text = "Top:"
        lblT3.Text = "Layer 3:"
        lblT2.Text = "Layer 2:"
        lblT1.Text = "Bottom:"
        lblA1.Text = "ABC:"
        ' DisplayUnits later sets these boxes again to the same 12 and 6.
        txtZOutside.Text = "12"
        txtZSOutside.Text = "6"
        txtZMedian.Text = "12"
        txtZSMedian.Text = "6"

        ' Check the radio buttons so handlers will fire and disable those hash values
        rbnMedNone.Checked = True

        ' The pavement handler runs after the median one. For Widening it may force the median
        ' back to None, which calls the median handler again.
        rbnAsphalt.Checked = True

        rbnLtCNone.Checked = True

        rbnRtCNone.Checked = True

        ' Call DisplayUnits to write all units to the main window
        DisplayUnits()

        ' Set the OnTop switch to false
        mnuOptionsOnTop.Checked = False

        ' And call the handler
        mnuOptionsOnTop_Click(Nothing, Nothing)

        ' Sets up the use of data writelock when drawing and modifing elements on the drawing
        mnuOptionsWritelock.Checked = True
        ' The drawing code's writelock flag is kept in step with the menu check.
        DrawSection.writelock = True

        'Sets use of dimensions in placement
        gUseDimensions = True

    End Sub

    ''' <summary>
    ''' Handles the six radio buttons comprising the Median group and enables and disables fields as needed.
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    Private Sub rbnMedNone_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbnMedNone.CheckedChanged, _
                                                                                                                      rbnMedPaved.CheckedChanged, _
                                                                                                                      rbnMedDepressed.CheckedChanged, _
                                                                                                                      rbnMedMountable.CheckedChanged, _
                                                                                                                      rbnMedBarrier.CheckedChanged, _
                                                                                                                      rbnMedRamp.CheckedChanged

        ' This handler fires for the button losing its check as well as the one gaining it.
        ' Everything is first reset to the plain median layout, and then the checked button's
        ' branch adjusts it.
        gbxLeftSide.Enabled = True
        gbxRightSide.Enabled = True

        EnableFields("LM", "")
        EnableFields("RM", "")

        ' Inside shoulders are used only by Depressed and Ramp, so they start disabled and set
        ' to zero on every change.
        DisableFields("LIS")
        DisableFields("RIS")

        gbxMedian.Text = "Median"
        lblLM.Left = 72
        lblRM.Left = 144

        lblLM.Text = "Left     Median"
        lblRM.Text = "Right    Median"

        medCurbType = "None"
        ' wcm is the median curb width. It is 0 with no curb, 1.5 for Barrier and 1.8333 for
        ' Mountable.
        wcm = 0

        lblZMedian.Enabled = False
        txtZMedian.Enabled = False
        txtZSMedian.Enabled = False
        lblZUnitsM.Enabled = False
        lblZSLabelM.Enabled = False

        lblLM.ForeColor = System.Drawing.Color.Red
        lblRM.ForeColor = System.Drawing.Color.Red

        If rbnMedNone.Checked Then

            DisableFields("LM")
            DisableFields("RM")
            medType = "None"

        ElseIf rbnMedPaved.Checked Then

            ' Nothing to see here, move along
            medType = "Paved"

        ElseIf rbnMedDepressed.Checked Then

            EnableFields("LIS", "")
            EnableFields("RIS", "")
            ' Disable Left and Right Existing Pavement
            If rbnOverlay.Checked Then
                ' With Overlay, existing pavement stays off even for a depressed median.
                DisableFields("LE")
                DisableFields("RE")
            End If

            lblZMedian.Enabled = False

            lblZMedian.Enabled = True
            txtZMedian.Enabled = True
            txtZSMedian.Enabled = True
            lblZUnitsM.Enabled = True
            lblZSLabelM.Enabled = True

            medType = "Depressed"

        ElseIf rbnMedBarrier.Checked Then

            medType = "Barrier"
            medCurbType = "Barrier"
            wcm = 1.5

        ElseIf rbnMedMountable.Checked Then

            medType = "Mountable"
            medCurbType = "Mountable"
            wcm = 1.8333

        ElseIf rbnMedRamp.Checked Then

            ' For a ramp the side groups are off. btnApply moves the inside shoulder widths
            ' into the shoulders and the median widths into the inside lanes.
            gbxLeftSide.Enabled = False
            gbxRightSide.Enabled = False
            gbxMedian.Enabled = True
            EnableFields("LIS", "")
            EnableFields("RIS", "")
            gbxMedian.Text = "Single Lane / Ramp"
            lblLM.Left = 66
            lblRM.Left = 140
            lblLM.Text = "Left     Travel Lane"
            lblRM.Text = "Right    Travel Lane"
            lblRM.ForeColor = System.Drawing.SystemColors.ControlText

            medType = "Ramp"

        End If

    End Sub ' End rbnMedNone Radio Button Handler

    ''' <summary>
    ''' This sets the globals and the form's boxes back to their starting values. Each displayed
    ''' value is paired with the global that btnApply later overwrites.
    ''' </summary>
    Private Sub DisplayUnits()
        'Initialize all global variables to nill, blank, false, etc

        pvmt = "Asphalt"
        crossSlope = -0.02
        vertFactor = 2.0
        wsl = 0
        wcl = 0
        ltCurbType = "None"
        lm = 0
        wlm = 0
        medType = "None"
        medCurbType = "None"
        rm = 0
        wrm = 0
        wcr = 0
        rtCurbType = "None"
        wsr = 0
        wlis = 0
        wris = 0
        swslope = 0.02
        unitsym = "'"
        pvmtsym = "Inches"
        unitprec = 0

        ' Set Globals to Com Class Ctls
        txtT4.Value = 1.5
        txtT3.Value = 1.5
        txtT2.Value = 1.5
        txtT1.Value = 1.5
        txtA1.Value = 12
        txtS1.Value = 12
        ' The box holds -2 (percent), matching crossSlope = -0.02.
        txtCS.Value = -2
        txtVF.Value = 2

        ' Brings all units into the display on the main form
        lblWSLUnits.Text = "ft"
        lblWSRUnits.Text = "ft"
        txtZOutside.Value = 12
        lblZUnitsO.Text = "ft"
        wzo = 12

        txtZMedian.Value = 12
        lblZUnitsM.Text = "ft"
        wzm = 12

        txtZSOutside.Value = 6
        zso = 6

        txtZSMedian.Value = 6
        zsm = 6


        ' We are going to have Left Shoulder display values for the left, and so on.
        txtLS.Value = 10
        lblLSUnits.Text = "ft"
        ls = 10
        wls = 10

        txtLO.Value = 0
        lblLOUnits.Text = "ft"
        lo = 0
        wlo = 0

        txtLI.Value = 12
        lblLIUnits.Text = "ft"
        li = 12
        wli = 12

        txtLM.Value = 0
        lblLMUnits.Text = "ft"
        lm = 0
        wlm = 0

        txtRM.Value = 0
        lblRMUnits.Text = "ft"
        rm = 0
        wrm = 0

        ' Display Left and Right In Side
        lblRISUnits.Text = "ft"
        lblLISUnits.Text = "ft"

        txtRI.Value = 12
        lblRIUnits.Text = "ft"
        ri = 12
        wri = 12

        txtRO.Value = 0
        lblROUnits.Text = "ft"
        ro = 0
        wro = 0

        txtRS.Value = 10
        lblRSUnits.Text = "ft"
        rs = 10
        wrs = 10

        ' Display Left and Right Existing Pavement
        lblLEUnits.Text = "ft"
        lblREUnits.Text = "ft"

        ' Initialize text height government

        swthick = 0.3333
        textHeight = 0.07

        crbDim = 4
        medDim = 6
        botDim = 10
        topDim = 15

        exdimline = -12
        xth = 1

        l_vert = 3
        l_dist = 11

        leaoff = 3

        hatchscale = 0.1

    End Sub ' End of DisplayUnits

    ''' <summary>
    ''' Disables the appropriate text box, accompanying label, and units
    ''' during Median choice.
    ''' </summary>
    ''' <param name="field">A string containing the base for the text box name which we wiil disable</param>
    Private Sub DisableFields(ByVal field As String)
        ' Radio button handlers can fire before Load fills m_ht, so this returns without doing
        ' anything until the table exists.
        If m_ht Is Nothing Then Exit Sub

        Dim ctl As ctlDistance
        Dim lbl As Label
        Dim lblUnits As Label

        ctl = m_ht("txt" & field)
        lbl = m_ht("lbl" & field)
        lblUnits = m_ht("lbl" & field & "Units")

        ctl.Enabled = False
        ' Zeroing the value matters because btnApply reads every box whether or not it is
        ' enabled. A disabled field therefore counts as 0, and any width typed before
        ' disabling is lost.
        ctl.Value = 0
        lbl.Enabled = False
        lblUnits.Enabled = False

    End Sub

    ''' <summary>
    ''' Enables the appropriate text box, accompanying label, and units
    ''' during Median choice.
    ''' </summary>
    ''' <param name="field">A string containing the base for the text box name which we wiil enable</param>
    Private Sub EnableFields(ByVal field As String, ByVal newLabel As String)
        Dim ctl As ctlDistance
        Dim lbl As Label
        Dim lblUnits As Label

        ' Unlike DisableFields, this has no check for an empty table, so m_ht must already be
        ' filled. A name missing from the table gives Nothing, and the next line throws.
        ctl = m_ht("txt" & field)
        lbl = m_ht("lbl" & field)
        lblUnits = m_ht("lbl" & field & "Units")

        ctl.Enabled = True
        lbl.Enabled = True
        lblUnits.Enabled = True
        ' An empty newLabel keeps the current label text.
        If newLabel <> "" Then
            lbl.Text = newLabel
        End If

    End Sub

    ''' <summary>
    ''' Handles the Left Curb radio buttons
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    Private Sub rbnLtC_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbnLtCNone.CheckedChanged, _
                                                                                                          rbnLtCBarrier.CheckedChanged, _
                                                                                                          rbnLtCMountable.CheckedChanged

        If rbnLtCNone.Checked Then
            DisableFields("WSL")
            DisableFields("LB")
            ' btnApply still reads chkLeftOpposite.Checked while it is disabled, so a check
            ' left over from a curb choice still changes bLeftOpp.
            chkLeftOpposite.Enabled = False
            ltCurbType = "None"
            wcl = 0
        ElseIf rbnLtCBarrier.Checked Then
            EnableFields("WSL", "")
            EnableFields("LB", "")
            chkLeftOpposite.Enabled = True
            ltCurbType = "Barrier"
            ' wcl is 0, 2.5 or 2.8333 according to the curb type, and wcr below uses the same
            ' values.
            wcl = 2.5
        ElseIf rbnLtCMountable.Checked Then
            EnableFields("WSL", "")
            EnableFields("LB", "")
            chkLeftOpposite.Enabled = True
            ltCurbType = "Mountable"
            wcl = 2.8333
        End If


    End Sub

    ''' <summary>
    ''' Handles the Right Curb radio buttons
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    Private Sub rbnRtC_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbnRtCBarrier.CheckedChanged, _
                                                                                                          rbnRtCMountable.CheckedChanged, _
                                                                                                          rbnRtCNone.CheckedChanged
        If rbnRtCNone.Checked Then
            DisableFields("WSR")
            DisableFields("RB")
            chkRightOpposite.Enabled = False
            rtCurbType = "None"
            wcr = 0
        ElseIf rbnRtCBarrier.Checked Then
            EnableFields("WSR", "")
            EnableFields("RB", "")
            chkRightOpposite.Enabled = True
            rtCurbType = "Barrier"
            wcr = 2.5
        ElseIf rbnRtCMountable.Checked Then
            EnableFields("WSR", "")
            EnableFields("RB", "")
            chkRightOpposite.Enabled = True
            rtCurbType = "Mountable"
            wcr = 2.8333
        End If

    End Sub

    ''' <summary>
    ''' Handles the four radio buttons which are the Paveement Type
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    Private Sub rbnPaveType_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbnAsphalt.CheckedChanged, _
                                                                                                              rbnOverlay.CheckedChanged, _
                                                                                                              rbnConcrete.CheckedChanged, _
                                                                                                              rbnWidening.CheckedChanged

        ' The median buttons and the T2 label colour are reset here, and only the Widening
        ' branch changes them again.
        lblT2.ForeColor = System.Drawing.SystemColors.ControlText
        rbnMedBarrier.Enabled = True
        rbnMedDepressed.Enabled = True
        rbnMedMountable.Enabled = True
        rbnMedPaved.Enabled = True


        If rbnAsphalt.Checked = True Then
            pvmt = "Asphalt"

            EnableFields("T4", "Top Lift:")
            EnableFields("T3", "Lift 3:")
            EnableFields("T2", "Lift 2:")
            EnableFields("T1", "Bottom Lift:")
            EnableFields("A1", "ABC:")
            EnableFields("S1", "Subbase")
            DisableFields("LE")
            DisableFields("RE")

            chkSafetyEdge.Enabled = True

        ElseIf rbnOverlay.Checked Then
            pvmt = "Overlay"

            EnableFields("T4", "Top Lift:")
            EnableFields("T3", "Middle Lift:")
            EnableFields("T2", "Bottom Lift:")
            DisableFields("T1")
            DisableFields("A1")
            DisableFields("S1")
            DisableFields("LE")
            DisableFields("RE")

            ' The disabled fields' labels are blanked here. A later EnableFields call with a
            ' label text restores them.
            lblT1.Text = ""
            lblA1.Text = ""
            lblS1.Text = ""

            chkSafetyEdge.Enabled = False

        ElseIf rbnWidening.Checked Then
            pvmt = "Widening"

            EnableFields("T4", "Widen Top Lift:")
            EnableFields("T3", " Widen Middle Lift:")
            EnableFields("T2", "Widen Bottom Lift:")
            DisableFields("T1")

            EnableFields("A1", "ABC:")
            EnableFields("S1", "Subbase")
            EnableFields("LE", "")
            EnableFields("RE", "")

            lblT2.ForeColor = System.Drawing.Color.Red

            rbnMedBarrier.Enabled = False
            rbnMedMountable.Enabled = False

            ' Widening disables Barrier and Mountable. Any median except None or Ramp,
            ' including Paved and Depressed, is switched to None, and that runs the median
            ' handler again.
            If Not rbnMedNone.Checked And Not rbnMedRamp.Checked Then
                rbnMedNone.Checked = True
            End If

            chkSafetyEdge.Enabled = True

        ElseIf rbnConcrete.Checked Then
            pvmt = "Concrete"

            EnableFields("T4", "Thickness:")
            DisableFields("T3")
            DisableFields("T2")
            DisableFields("T1")
            DisableFields("LE")
            DisableFields("RE")

            lblT3.Text = ""
            lblT2.Text = ""
            lblT1.Text = ""

            EnableFields("A1", "ABC:")
            EnableFields("S1", "Subbase")
            chkSafetyEdge.Enabled = True
        End If
    End Sub


    ''' <summary>
    ''' Main Function that performs all calculations, error checking, and submission to CreateTypicalSection in Module CreateSection
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    Private Sub btnApply_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnApply.Click
        Dim bLeftWidening As Boolean        'Taken in order to test the widendies and their rationality
        Dim bRightWidening As Boolean       'boolean statements

        vertFactor = txtVF.Value
        ' The box holds a percentage. For example, -2 becomes -0.02, matching the default in
        ' DisplayUnits.
        crossSlope = txtCS.Value / 100

        ' Store the values entered by the user
        wzo = Abs(txtZOutside.Value)
        zso = txtZSOutside.Value
        wzm = Abs(txtZMedian.Value)
        zsm = txtZSMedian.Value

        ' A zone needs both a width and a slope value. If either is zero, both are set to zero
        ' so later code sees one consistent "no zone" state. Abs applies only to the widths,
        ' so the slopes keep their sign.
        If wzo = 0 Or zso = 0 Then
            wzo = 0
            zso = 0
        End If

        If wzm = 0 Or zsm = 0 Then
            wzm = 0
            zsm = 0
        End If

        ls = txtLS.Value
        wls = ls
        lo = txtLO.Value
        wlo = lo
        li = txtLI.Value
        wli = li
        wlm = txtLM.Value
        lm = wlm
        wrm = txtRM.Value
        rm = wrm

        wlis = txtLIS.Value
        wris = txtRIS.Value

        ri = txtRI.Value
        wri = ri
        ro = txtRO.Value
        wro = ro
        rs = txtRS.Value
        wrs = rs
        t4 = txtT4.Value
        t3 = txtT3.Value
        t2 = txtT2.Value
        t1 = txtT1.Value
        a1 = txtA1.Value
        s1 = txtS1.Value

        ' Overlay disables the safety edge box. bSafetyEdge is then False even if the box is
        ' still checked.
        If chkSafetyEdge.Enabled Then
            bSafetyEdge = chkSafetyEdge.Checked
        Else
            bSafetyEdge = False
        End If

        wsl = txtWSL.Value
        wsr = txtWSR.Value
        le = txtLE.Value
        re = txtRE.Value
        lb = txtLB.Value
        rb = txtRB.Value

        ' Find out if the user want to the system to draw the side opposite there curb on the section:
        bLeftOpp = Not chkLeftOpposite.Checked
        bRightOpp = Not chkRightOpposite.Checked

        ' Check to see if the vertical factor has been set to an invalid number
        If vertFactor <= 0 Then
            MsgBoxOnTop("You must enter a Vertical Factor value greater than zero.", MessageBoxButtons.OK, "Error", MessageBoxIcon.Exclamation, Nothing)
            Exit Sub
        End If

        ' Check to see if the top-most lift of pavement has not been set or is less than zero, if so exit
        If t4 <= 0 Then
            If rbnConcrete.Checked Then
                MsgBoxOnTop("You must enter a value for the Thickness of the Concrete.", MessageBoxButtons.OK, "Error", MessageBoxIcon.Exclamation, Nothing)
            Else
                MsgBoxOnTop("You must enter a value for the Top Thickness.", MessageBoxButtons.OK, "Error", MessageBoxIcon.Exclamation, Nothing)
            End If
            Exit Sub
        End If

        'Check to see if the safety edge value is set at an appropriate number
        If chkSafetyEdge.Enabled And chkSafetyEdge.Checked Then
            If rbnConcrete.Checked Then
                ' If using concrete, check the depth of the concrete lift, if <5, exit
                If t4 < 5 Then
                    MsgBoxOnTop("You must enter a value of at least 5 inches for the Thickness of the Concrete when using the a Safety Edge.", MessageBoxButtons.OK, "Error", MessageBoxIcon.Exclamation, Nothing)
                    Exit Sub
                End If
            ElseIf rbnAsphalt.Checked Then
                ' If using asphalt, check to see if the sum of all three asphalt lifts is less than 5, if so exit
                If (t3 + t4 + t2) < 5 Then
                    MsgBoxOnTop("The Top Lift, Lift 2, and Lift 3 must add up to 5 inches of Thickenss when using a Safety Edge.", MessageBoxButtons.OK, "Error", MessageBoxIcon.Exclamation, Nothing)
                    Exit Sub
                End If
            ElseIf rbnWidening.Checked Then
                ' If widening, check to see if the sum of tall three lifts used in widening is less than five, if so exit
                If (t3 + t4 + t2) < 5 Then
                    MsgBoxOnTop("The Top Lift, Middle Lift, and Bottom Lift must add up to 5 inches of Thickenss when using a Safety Edge.", MessageBoxButtons.OK, "Error", MessageBoxIcon.Exclamation, Nothing)
                    Exit Sub
                End If
            End If
        End If


        ' Check if widening and widening thickness from b is greater thnat zero
        If rbnWidening.Checked Then
            ' For Widening, t2 is the field shown in red, and it must be above zero.
            If t2 <= 0 Then
                MsgBoxOnTop("You must enter a value for the Widening Top Thickness.", MessageBoxButtons.OK, "Error", MessageBoxIcon.Exclamation, Nothing)
                Exit Sub
            End If
            ' Proposed width is LI + LO + LS. With 12 + 0 + 10 = 22, an existing width of 22
            ' means no widening on that side, 20 means 2 ft of widening, and 24 is rejected.
            ' Equality is an exact Double comparison.
            If txtLI.Value + txtLO.Value + txtLS.Value < txtLE.Value Then
                MsgBoxOnTop("The existing left pavement width must be less than the total width of the left proposed pavement width", MessageBoxButtons.OK, "Error", MessageBoxIcon.Information, Nothing)
                Exit Sub
            ElseIf txtLI.Value + txtLO.Value + txtLS.Value = txtLE.Value Then
                bLeftWidening = False
            Else
                bLeftWidening = True
            End If

            If txtRI.Value + txtRO.Value + txtRS.Value < txtRE.Value Then
                MsgBoxOnTop("The existing right pavement width must be less than the total width of the right proposed pavement width", MessageBoxButtons.OK, "Error", MessageBoxIcon.Information, Nothing)
                Exit Sub

            ElseIf txtRI.Value + txtRO.Value + txtRS.Value = txtRE.Value Then
                bRightWidening = False
            Else
                bRightWidening = True
            End If

            ' At least one side must be wider than the existing pavement.
            If Not bLeftWidening And Not bRightWidening Then
                MsgBoxOnTop("You must either widen the right of the left side of the pavement", MessageBoxButtons.OK, "Error", MessageBoxIcon.Information, Nothing)
                Exit Sub
            End If
        End If


        ' Check the median type and depth if applicable, if an erronious value exit with error
        If medType = "Barrier" Then
            ' Median limits apply to the total LM + RM.
            If (txtLM.Value + txtRM.Value) < 4 Then
                MsgBoxOnTop("A barrier median must total at least 4 feet.", MessageBoxButtons.OK, "Error", MessageBoxIcon.Exclamation, Nothing)
                Exit Sub
            End If
        End If
        ' The 24 ft depressed median minimum is not applied to Overlay.
        If medType = "Depressed" And pvmt <> "Overlay" Then
            If (txtLM.Value + txtRM.Value) < 24 Then
                MsgBoxOnTop("A depressed median must total at least 24 feet.", MessageBoxButtons.OK, "Error", MessageBoxIcon.Exclamation, Nothing)
                Exit Sub
            End If
        End If
        If medType = "Mountable" Then
            If (txtLM.Value + txtRM.Value) < 4.66 Then
                MsgBoxOnTop("A mountable median must total at least 4.66 feet.", MessageBoxButtons.OK, "Error", MessageBoxIcon.Exclamation, Nothing)
                Exit Sub
            End If
        End If
        If medType = "Paved" Then
            If (txtLM.Value + txtRM.Value) <= 0 Then
                MsgBoxOnTop("A paved median must total more than 0 feet.", MessageBoxButtons.OK, "Error", MessageBoxIcon.Exclamation, Nothing)
                Exit Sub
            End If
        End If
        ' This must run after the values are read above, because it uses the lm and rm values
        ' read from txtLM and txtRM. For example, LIS 4 and LM 12 give ls 4 and li 12, and lm
        ' and wlis become 0.
        If rbnMedRamp.Checked Then
            ' Set shoulder length to travel lane width, set other lanes to 0
            ' and shift lanes to match those found in other medians
            ls = wlis
            wls = ls
            lo = 0
            wlo = lo
            li = lm
            wli = li
            wlis = 0
            wlm = 0
            lm = 0

            rs = wris
            wrs = rs
            ro = 0
            wro = ro
            ri = rm
            wri = ri
            wris = 0
            wrm = 0
            rm = 0
        Else
            ' If not a single lane / ramp, check to see if either of the inside lanes is less than zero,
            ' if so exit.
            If li <= 0 And Not rbnOverlay.Checked Then
                MsgBoxOnTop("You must enter a width for the Left Inside Lane.", MessageBoxButtons.OK, "Error", MessageBoxIcon.Exclamation, Nothing)
                Exit Sub
            End If

            If ri <= 0 And Not rbnOverlay.Checked Then
                MsgBoxOnTop("You must enter a width for the Right Inside Lane.", MessageBoxButtons.OK, "Error", MessageBoxIcon.Exclamation, Nothing)
                Exit Sub
            End If

            ' Check if the existing left and right pavement width are set with an error value
            If rbnWidening.Checked Then
                ' This still catches a zero existing width, which passes the check above
                ' whenever the proposed width is positive.
                If le <= 0 Then
                    MsgBoxOnTop("You must enter a width for the Left Existing Pavement.", MessageBoxButtons.OK, "Error", MessageBoxIcon.Exclamation, Nothing)
                    Exit Sub
                ElseIf re <= 0 Then
                    MsgBoxOnTop("You must enter a width for the Right Existing Pavement.", MessageBoxButtons.OK, "Error", MessageBoxIcon.Exclamation, Nothing)
                    Exit Sub
                End If
            End If
        End If

        Try
            ' Minimize this form during the creation of the section, restore later
            Me.WindowState = FormWindowState.Minimized

            ' CreateTypicalSection is found in Module CreateSection, handles the creation of the section
            gGraphicGroup = CurrentGraphicGroup()
            CreateTypicalSection()

            Me.WindowState = FormWindowState.Normal

        Catch ex As Exception
            ' Every exception from drawing lands here. levelName holds the level or cell being
            ' looked up when it failed, and is empty for any other error.
            If levelName = "" Then
                MsgBoxOnTop(ex.Message, MessageBoxButtons.OK, "Typical Section Error", MessageBoxIcon.Exclamation, Nothing)
            ElseIf levelMessage Then
                MsgBoxOnTop("Level " & levelName & " is not available; please contact the CAD Manager to attach the missing level library.", MessageBoxButtons.OK, "Typical Section Error", MessageBoxIcon.Exclamation, Nothing)
            Else
                MsgBoxOnTop("Cell " & levelName & " is not available; please contact the CAD Manager to attach the missing cell library.", MessageBoxButtons.OK, "Typical Section Error", MessageBoxIcon.Exclamation, Nothing)
            End If
            ' The form is restored on failure as well, so it never stays minimized.
            Me.WindowState = FormWindowState.Normal
        End Try


    End Sub ' End of btnApply_Click

    ''' <summary>
    ''' Closes the Typical Section Wizard
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        ' Close is followed by End, which stops the whole program at once, not just this form.
        Me.Close()
        End
    End Sub

#End Region

End Class
