Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

#Region " Windows Form Designer generated code "

    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmMain))
        Me.gbxPaveThick = New System.Windows.Forms.GroupBox()
        Me.lblA1Units = New System.Windows.Forms.Label()
        Me.lblT1Units = New System.Windows.Forms.Label()
        Me.lblS1Units = New System.Windows.Forms.Label()
        Me.txtS1 = New TypicalSection.ctlDistance()
        Me.lblS1 = New System.Windows.Forms.Label()
        Me.txtA1 = New TypicalSection.ctlDistance()
        Me.lblA1 = New System.Windows.Forms.Label()
        Me.txtT1 = New TypicalSection.ctlDistance()
        Me.lblT1 = New System.Windows.Forms.Label()
        Me.txtT2 = New TypicalSection.ctlDistance()
        Me.lblT2 = New System.Windows.Forms.Label()
        Me.txtT3 = New TypicalSection.ctlDistance()
        Me.lblT3 = New System.Windows.Forms.Label()
        Me.lblT4Units = New System.Windows.Forms.Label()
        Me.txtT4 = New TypicalSection.ctlDistance()
        Me.lblT4 = New System.Windows.Forms.Label()
        Me.lblT2Units = New System.Windows.Forms.Label()
        Me.lblT3Units = New System.Windows.Forms.Label()
        Me.gbxZSlopes = New System.Windows.Forms.GroupBox()
        Me.lblZMedian = New System.Windows.Forms.Label()
        Me.lblZSLabelM = New System.Windows.Forms.Label()
        Me.txtZSMedian = New TypicalSection.ctlDistance()
        Me.lblZUnitsM = New System.Windows.Forms.Label()
        Me.txtZMedian = New TypicalSection.ctlDistance()
        Me.lblZOutside = New System.Windows.Forms.Label()
        Me.lblZSLabelO = New System.Windows.Forms.Label()
        Me.txtZSOutside = New TypicalSection.ctlDistance()
        Me.lblZS = New System.Windows.Forms.Label()
        Me.lblZUnitsO = New System.Windows.Forms.Label()
        Me.txtZOutside = New TypicalSection.ctlDistance()
        Me.lblZ = New System.Windows.Forms.Label()
        Me.gbxLeftSide = New System.Windows.Forms.GroupBox()
        Me.lblLIUnits = New System.Windows.Forms.Label()
        Me.txtLI = New TypicalSection.ctlDistance()
        Me.lblLI = New System.Windows.Forms.Label()
        Me.lblLOUnits = New System.Windows.Forms.Label()
        Me.txtLO = New TypicalSection.ctlDistance()
        Me.lblLO = New System.Windows.Forms.Label()
        Me.lblLSUnits = New System.Windows.Forms.Label()
        Me.txtLS = New TypicalSection.ctlDistance()
        Me.lblLS = New System.Windows.Forms.Label()
        Me.gbxRightSide = New System.Windows.Forms.GroupBox()
        Me.lblRSUnits = New System.Windows.Forms.Label()
        Me.txtRS = New TypicalSection.ctlDistance()
        Me.lblRS = New System.Windows.Forms.Label()
        Me.lblROUnits = New System.Windows.Forms.Label()
        Me.txtRO = New TypicalSection.ctlDistance()
        Me.lblRO = New System.Windows.Forms.Label()
        Me.lblRIUnits = New System.Windows.Forms.Label()
        Me.txtRI = New TypicalSection.ctlDistance()
        Me.lblRI = New System.Windows.Forms.Label()
        Me.gbxMedian = New System.Windows.Forms.GroupBox()
        Me.lblRISUnits = New System.Windows.Forms.Label()
        Me.txtRIS = New TypicalSection.ctlDistance()
        Me.lblRIS = New System.Windows.Forms.Label()
        Me.lblRMUnits = New System.Windows.Forms.Label()
        Me.txtRM = New TypicalSection.ctlDistance()
        Me.lblRM = New System.Windows.Forms.Label()
        Me.lblLMUnits = New System.Windows.Forms.Label()
        Me.txtLM = New TypicalSection.ctlDistance()
        Me.lblLM = New System.Windows.Forms.Label()
        Me.lblLISUnits = New System.Windows.Forms.Label()
        Me.txtLIS = New TypicalSection.ctlDistance()
        Me.lblLIS = New System.Windows.Forms.Label()
        Me.gbxExistingPavement = New System.Windows.Forms.GroupBox()
        Me.lblREUnits = New System.Windows.Forms.Label()
        Me.txtRE = New TypicalSection.ctlDistance()
        Me.lblRE = New System.Windows.Forms.Label()
        Me.lblLEUnits = New System.Windows.Forms.Label()
        Me.txtLE = New TypicalSection.ctlDistance()
        Me.lblLE = New System.Windows.Forms.Label()
        Me.btnApply = New System.Windows.Forms.Button()
        Me.btnClose = New System.Windows.Forms.Button()
        Me.gbxVertical = New System.Windows.Forms.GroupBox()
        Me.lblVF2 = New System.Windows.Forms.Label()
        Me.txtVF = New TypicalSection.ctlDistance()
        Me.gbxCrossSlope = New System.Windows.Forms.GroupBox()
        Me.txtCS = New TypicalSection.ctlDistance()
        Me.lblCSUnits = New System.Windows.Forms.Label()
        Me.lblCS = New System.Windows.Forms.Label()
        Me.gbxPavement = New System.Windows.Forms.GroupBox()
        Me.chkSafetyEdge = New System.Windows.Forms.CheckBox()
        Me.rbnConcrete = New System.Windows.Forms.RadioButton()
        Me.rbnWidening = New System.Windows.Forms.RadioButton()
        Me.rbnOverlay = New System.Windows.Forms.RadioButton()
        Me.rbnAsphalt = New System.Windows.Forms.RadioButton()
        Me.gbxMedianType = New System.Windows.Forms.GroupBox()
        Me.rbnMedRamp = New System.Windows.Forms.RadioButton()
        Me.rbnMedMountable = New System.Windows.Forms.RadioButton()
        Me.rbnMedBarrier = New System.Windows.Forms.RadioButton()
        Me.rbnMedDepressed = New System.Windows.Forms.RadioButton()
        Me.rbnMedPaved = New System.Windows.Forms.RadioButton()
        Me.rbnMedNone = New System.Windows.Forms.RadioButton()
        Me.gbxLeftCurb = New System.Windows.Forms.GroupBox()
        Me.lblWSLUnits = New System.Windows.Forms.Label()
        Me.txtWSL = New TypicalSection.ctlDistance()
        Me.lblWSL = New System.Windows.Forms.Label()
        Me.rbnLtCMountable = New System.Windows.Forms.RadioButton()
        Me.rbnLtCBarrier = New System.Windows.Forms.RadioButton()
        Me.rbnLtCNone = New System.Windows.Forms.RadioButton()
        Me.gbxRightCurb = New System.Windows.Forms.GroupBox()
        Me.lblWSRUnits = New System.Windows.Forms.Label()
        Me.txtWSR = New TypicalSection.ctlDistance()
        Me.lblWSR = New System.Windows.Forms.Label()
        Me.rbnRtCMountable = New System.Windows.Forms.RadioButton()
        Me.rbnRtCBarrier = New System.Windows.Forms.RadioButton()
        Me.rbnRtCNone = New System.Windows.Forms.RadioButton()
        Me.lblRequired = New System.Windows.Forms.Label()
        Me.gbxBench = New System.Windows.Forms.GroupBox()
        Me.chkRightOpposite = New System.Windows.Forms.CheckBox()
        Me.chkLeftOpposite = New System.Windows.Forms.CheckBox()
        Me.lblRBUnits = New System.Windows.Forms.Label()
        Me.txtRB = New TypicalSection.ctlDistance()
        Me.lblRB = New System.Windows.Forms.Label()
        Me.lblLBUnits = New System.Windows.Forms.Label()
        Me.txtLB = New TypicalSection.ctlDistance()
        Me.lblLB = New System.Windows.Forms.Label()
        Me.openFileDlg = New System.Windows.Forms.OpenFileDialog()
        Me.saveFileDlg = New System.Windows.Forms.SaveFileDialog()
        Me.mainMenu = New System.Windows.Forms.MainMenu(Me.components)
        Me.mnuFile = New System.Windows.Forms.MenuItem()
        Me.mnuFileOpen = New System.Windows.Forms.MenuItem()
        Me.mnuFileSave = New System.Windows.Forms.MenuItem()
        Me.mnuFileSep1 = New System.Windows.Forms.MenuItem()
        Me.mnuFileExit = New System.Windows.Forms.MenuItem()
        Me.mnuOptions = New System.Windows.Forms.MenuItem()
        Me.mnuOptionsOnTop = New System.Windows.Forms.MenuItem()
        Me.mnuOptionsWritelock = New System.Windows.Forms.MenuItem()
        Me.mnuOptionsDimensions = New System.Windows.Forms.MenuItem()
        Me.mnuHelp = New System.Windows.Forms.MenuItem()
        Me.mnuHelpCAD = New System.Windows.Forms.MenuItem()
        Me.mnuHelpManual = New System.Windows.Forms.MenuItem()
        Me.mnuHelpRequest = New System.Windows.Forms.MenuItem()
        Me.mnuHelpWorkflow = New System.Windows.Forms.MenuItem()
        Me.MenuItem1 = New System.Windows.Forms.MenuItem()
        Me.mnuHelpAbout = New System.Windows.Forms.MenuItem()
        Me.pbxHelp = New System.Windows.Forms.PictureBox()
        Me.gbxPaveThick.SuspendLayout()
        Me.gbxZSlopes.SuspendLayout()
        Me.gbxLeftSide.SuspendLayout()
        Me.gbxRightSide.SuspendLayout()
        Me.gbxMedian.SuspendLayout()
        Me.gbxExistingPavement.SuspendLayout()
        Me.gbxVertical.SuspendLayout()
        Me.gbxCrossSlope.SuspendLayout()
        Me.gbxPavement.SuspendLayout()
        Me.gbxMedianType.SuspendLayout()
        Me.gbxLeftCurb.SuspendLayout()
        Me.gbxRightCurb.SuspendLayout()
        Me.gbxBench.SuspendLayout()
        CType(Me.pbxHelp, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'gbxPaveThick
        '
        Me.gbxPaveThick.Controls.Add(Me.lblA1Units)
        Me.gbxPaveThick.Controls.Add(Me.lblT1Units)
        Me.gbxPaveThick.Controls.Add(Me.lblS1Units)
        Me.gbxPaveThick.Controls.Add(Me.txtS1)
        Me.gbxPaveThick.Controls.Add(Me.lblS1)
        Me.gbxPaveThick.Controls.Add(Me.txtA1)
        Me.gbxPaveThick.Controls.Add(Me.lblA1)
        Me.gbxPaveThick.Controls.Add(Me.txtT1)
        Me.gbxPaveThick.Controls.Add(Me.lblT1)
        Me.gbxPaveThick.Controls.Add(Me.txtT2)
        Me.gbxPaveThick.Controls.Add(Me.lblT2)
        Me.gbxPaveThick.Controls.Add(Me.txtT3)
        Me.gbxPaveThick.Controls.Add(Me.lblT3)
        Me.gbxPaveThick.Controls.Add(Me.lblT4Units)
        Me.gbxPaveThick.Controls.Add(Me.txtT4)
        Me.gbxPaveThick.Controls.Add(Me.lblT4)
        Me.gbxPaveThick.Controls.Add(Me.lblT2Units)
        Me.gbxPaveThick.Controls.Add(Me.lblT3Units)
        Me.gbxPaveThick.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.gbxPaveThick.Location = New System.Drawing.Point(144, 8)
        Me.gbxPaveThick.Name = "gbxPaveThick"
        Me.gbxPaveThick.Size = New System.Drawing.Size(200, 192)
        Me.gbxPaveThick.TabIndex = 1
        Me.gbxPaveThick.TabStop = False
        Me.gbxPaveThick.Text = "Pavement Thickness"
        '
        'lblA1Units
        '
        Me.lblA1Units.Location = New System.Drawing.Point(168, 112)
        Me.lblA1Units.Name = "lblA1Units"
        Me.lblA1Units.Size = New System.Drawing.Size(16, 20)
        Me.lblA1Units.TabIndex = 22
        Me.lblA1Units.Text = "in"
        '
        'lblT1Units
        '
        Me.lblT1Units.Location = New System.Drawing.Point(168, 88)
        Me.lblT1Units.Name = "lblT1Units"
        Me.lblT1Units.Size = New System.Drawing.Size(16, 20)
        Me.lblT1Units.TabIndex = 21
        Me.lblT1Units.Text = "in"
        '
        'lblS1Units
        '
        Me.lblS1Units.Location = New System.Drawing.Point(168, 136)
        Me.lblS1Units.Name = "lblS1Units"
        Me.lblS1Units.Size = New System.Drawing.Size(16, 20)
        Me.lblS1Units.TabIndex = 20
        Me.lblS1Units.Text = "in"
        '
        'txtS1
        '
        Me.txtS1.Location = New System.Drawing.Point(108, 137)
        Me.txtS1.MaxLength = 32767
        Me.txtS1.Name = "txtS1"
        Me.txtS1.Precision = 2
        Me.txtS1.Size = New System.Drawing.Size(48, 20)
        Me.txtS1.TabIndex = 19
        Me.txtS1.TextStr = "0.00"
        Me.txtS1.Value = 0
        '
        'lblS1
        '
        Me.lblS1.Location = New System.Drawing.Point(8, 136)
        Me.lblS1.Name = "lblS1"
        Me.lblS1.Size = New System.Drawing.Size(104, 20)
        Me.lblS1.TabIndex = 18
        Me.lblS1.Text = "Subbase:"
        '
        'txtA1
        '
        Me.txtA1.Location = New System.Drawing.Point(108, 113)
        Me.txtA1.MaxLength = 32767
        Me.txtA1.Name = "txtA1"
        Me.txtA1.Precision = 2
        Me.txtA1.Size = New System.Drawing.Size(48, 20)
        Me.txtA1.TabIndex = 16
        Me.txtA1.TextStr = "0.00"
        Me.txtA1.Value = 0
        '
        'lblA1
        '
        Me.lblA1.Location = New System.Drawing.Point(8, 112)
        Me.lblA1.Name = "lblA1"
        Me.lblA1.Size = New System.Drawing.Size(104, 20)
        Me.lblA1.TabIndex = 15
        Me.lblA1.Text = "ABC:"
        '
        'txtT1
        '
        Me.txtT1.Location = New System.Drawing.Point(108, 89)
        Me.txtT1.MaxLength = 32767
        Me.txtT1.Name = "txtT1"
        Me.txtT1.Precision = 2
        Me.txtT1.Size = New System.Drawing.Size(48, 20)
        Me.txtT1.TabIndex = 13
        Me.txtT1.TextStr = "0.00"
        Me.txtT1.Value = 0
        '
        'lblT1
        '
        Me.lblT1.Location = New System.Drawing.Point(8, 88)
        Me.lblT1.Name = "lblT1"
        Me.lblT1.Size = New System.Drawing.Size(104, 20)
        Me.lblT1.TabIndex = 12
        Me.lblT1.Text = "Bottom Lift:"
        '
        'txtT2
        '
        Me.txtT2.Location = New System.Drawing.Point(108, 65)
        Me.txtT2.MaxLength = 32767
        Me.txtT2.Name = "txtT2"
        Me.txtT2.Precision = 2
        Me.txtT2.Size = New System.Drawing.Size(48, 20)
        Me.txtT2.TabIndex = 10
        Me.txtT2.TextStr = "0.00"
        Me.txtT2.Value = 0
        '
        'lblT2
        '
        Me.lblT2.Location = New System.Drawing.Point(8, 64)
        Me.lblT2.Name = "lblT2"
        Me.lblT2.Size = New System.Drawing.Size(104, 20)
        Me.lblT2.TabIndex = 9
        Me.lblT2.Text = "Lift 2:"
        '
        'txtT3
        '
        Me.txtT3.Location = New System.Drawing.Point(108, 41)
        Me.txtT3.MaxLength = 32767
        Me.txtT3.Name = "txtT3"
        Me.txtT3.Precision = 2
        Me.txtT3.Size = New System.Drawing.Size(48, 20)
        Me.txtT3.TabIndex = 7
        Me.txtT3.TextStr = "0.00"
        Me.txtT3.Value = 0
        '
        'lblT3
        '
        Me.lblT3.Location = New System.Drawing.Point(8, 40)
        Me.lblT3.Name = "lblT3"
        Me.lblT3.Size = New System.Drawing.Size(104, 20)
        Me.lblT3.TabIndex = 6
        Me.lblT3.Text = "Lift 3:"
        '
        'lblT4Units
        '
        Me.lblT4Units.Location = New System.Drawing.Point(168, 16)
        Me.lblT4Units.Name = "lblT4Units"
        Me.lblT4Units.Size = New System.Drawing.Size(16, 20)
        Me.lblT4Units.TabIndex = 2
        Me.lblT4Units.Text = "in"
        '
        'txtT4
        '
        Me.txtT4.Location = New System.Drawing.Point(108, 17)
        Me.txtT4.MaxLength = 32767
        Me.txtT4.Name = "txtT4"
        Me.txtT4.Precision = 2
        Me.txtT4.Size = New System.Drawing.Size(48, 20)
        Me.txtT4.TabIndex = 1
        Me.txtT4.TextStr = "0.00"
        Me.txtT4.Value = 0
        '
        'lblT4
        '
        Me.lblT4.ForeColor = System.Drawing.Color.Red
        Me.lblT4.Location = New System.Drawing.Point(8, 16)
        Me.lblT4.Name = "lblT4"
        Me.lblT4.Size = New System.Drawing.Size(104, 20)
        Me.lblT4.TabIndex = 0
        Me.lblT4.Text = "Top Lift:"
        '
        'lblT2Units
        '
        Me.lblT2Units.Location = New System.Drawing.Point(168, 64)
        Me.lblT2Units.Name = "lblT2Units"
        Me.lblT2Units.Size = New System.Drawing.Size(16, 20)
        Me.lblT2Units.TabIndex = 11
        Me.lblT2Units.Text = "in"
        '
        'lblT3Units
        '
        Me.lblT3Units.Location = New System.Drawing.Point(168, 40)
        Me.lblT3Units.Name = "lblT3Units"
        Me.lblT3Units.Size = New System.Drawing.Size(16, 20)
        Me.lblT3Units.TabIndex = 8
        Me.lblT3Units.Text = "in"
        '
        'gbxZSlopes
        '
        Me.gbxZSlopes.Controls.Add(Me.lblZMedian)
        Me.gbxZSlopes.Controls.Add(Me.lblZSLabelM)
        Me.gbxZSlopes.Controls.Add(Me.txtZSMedian)
        Me.gbxZSlopes.Controls.Add(Me.lblZUnitsM)
        Me.gbxZSlopes.Controls.Add(Me.txtZMedian)
        Me.gbxZSlopes.Controls.Add(Me.lblZOutside)
        Me.gbxZSlopes.Controls.Add(Me.lblZSLabelO)
        Me.gbxZSlopes.Controls.Add(Me.txtZSOutside)
        Me.gbxZSlopes.Controls.Add(Me.lblZS)
        Me.gbxZSlopes.Controls.Add(Me.lblZUnitsO)
        Me.gbxZSlopes.Controls.Add(Me.txtZOutside)
        Me.gbxZSlopes.Controls.Add(Me.lblZ)
        Me.gbxZSlopes.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.gbxZSlopes.Location = New System.Drawing.Point(512, 120)
        Me.gbxZSlopes.Name = "gbxZSlopes"
        Me.gbxZSlopes.Size = New System.Drawing.Size(216, 80)
        Me.gbxZSlopes.TabIndex = 5
        Me.gbxZSlopes.TabStop = False
        Me.gbxZSlopes.Text = "Z-Slopes"
        '
        'lblZMedian
        '
        Me.lblZMedian.AutoSize = True
        Me.lblZMedian.Location = New System.Drawing.Point(128, 14)
        Me.lblZMedian.Name = "lblZMedian"
        Me.lblZMedian.Size = New System.Drawing.Size(42, 13)
        Me.lblZMedian.TabIndex = 11
        Me.lblZMedian.Text = "Median"
        '
        'lblZSLabelM
        '
        Me.lblZSLabelM.Location = New System.Drawing.Point(186, 55)
        Me.lblZSLabelM.Name = "lblZSLabelM"
        Me.lblZSLabelM.Size = New System.Drawing.Size(24, 20)
        Me.lblZSLabelM.TabIndex = 10
        Me.lblZSLabelM.Text = ": 1"
        Me.lblZSLabelM.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtZSMedian
        '
        Me.txtZSMedian.Location = New System.Drawing.Point(128, 55)
        Me.txtZSMedian.MaxLength = 32767
        Me.txtZSMedian.Name = "txtZSMedian"
        Me.txtZSMedian.Precision = 2
        Me.txtZSMedian.Size = New System.Drawing.Size(56, 20)
        Me.txtZSMedian.TabIndex = 9
        Me.txtZSMedian.TextStr = "0.00"
        Me.txtZSMedian.Value = 0
        '
        'lblZUnitsM
        '
        Me.lblZUnitsM.Location = New System.Drawing.Point(186, 31)
        Me.lblZUnitsM.Name = "lblZUnitsM"
        Me.lblZUnitsM.Size = New System.Drawing.Size(24, 20)
        Me.lblZUnitsM.TabIndex = 7
        Me.lblZUnitsM.Text = "ft"
        Me.lblZUnitsM.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtZMedian
        '
        Me.txtZMedian.Location = New System.Drawing.Point(128, 31)
        Me.txtZMedian.MaxLength = 32767
        Me.txtZMedian.Name = "txtZMedian"
        Me.txtZMedian.Precision = 2
        Me.txtZMedian.Size = New System.Drawing.Size(56, 20)
        Me.txtZMedian.TabIndex = 8
        Me.txtZMedian.TextStr = "0.00"
        Me.txtZMedian.Value = 0
        '
        'lblZOutside
        '
        Me.lblZOutside.AutoSize = True
        Me.lblZOutside.Location = New System.Drawing.Point(46, 14)
        Me.lblZOutside.Name = "lblZOutside"
        Me.lblZOutside.Size = New System.Drawing.Size(43, 13)
        Me.lblZOutside.TabIndex = 6
        Me.lblZOutside.Text = "Outside"
        '
        'lblZSLabelO
        '
        Me.lblZSLabelO.Location = New System.Drawing.Point(104, 58)
        Me.lblZSLabelO.Name = "lblZSLabelO"
        Me.lblZSLabelO.Size = New System.Drawing.Size(32, 20)
        Me.lblZSLabelO.TabIndex = 5
        Me.lblZSLabelO.Text = ": 1"
        Me.lblZSLabelO.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtZSOutside
        '
        Me.txtZSOutside.Location = New System.Drawing.Point(46, 55)
        Me.txtZSOutside.MaxLength = 32767
        Me.txtZSOutside.Name = "txtZSOutside"
        Me.txtZSOutside.Precision = 2
        Me.txtZSOutside.Size = New System.Drawing.Size(56, 20)
        Me.txtZSOutside.TabIndex = 4
        Me.txtZSOutside.TextStr = "0.00"
        Me.txtZSOutside.Value = 0
        '
        'lblZS
        '
        Me.lblZS.Location = New System.Drawing.Point(8, 55)
        Me.lblZS.Name = "lblZS"
        Me.lblZS.Size = New System.Drawing.Size(45, 20)
        Me.lblZS.TabIndex = 3
        Me.lblZS.Text = "Slope:"
        '
        'lblZUnitsO
        '
        Me.lblZUnitsO.Location = New System.Drawing.Point(104, 34)
        Me.lblZUnitsO.Name = "lblZUnitsO"
        Me.lblZUnitsO.Size = New System.Drawing.Size(24, 20)
        Me.lblZUnitsO.TabIndex = 2
        Me.lblZUnitsO.Text = "ft"
        Me.lblZUnitsO.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtZOutside
        '
        Me.txtZOutside.Location = New System.Drawing.Point(46, 31)
        Me.txtZOutside.MaxLength = 32767
        Me.txtZOutside.Name = "txtZOutside"
        Me.txtZOutside.Precision = 2
        Me.txtZOutside.Size = New System.Drawing.Size(56, 20)
        Me.txtZOutside.TabIndex = 2
        Me.txtZOutside.TextStr = "0.00"
        Me.txtZOutside.Value = 0
        '
        'lblZ
        '
        Me.lblZ.Location = New System.Drawing.Point(8, 31)
        Me.lblZ.Name = "lblZ"
        Me.lblZ.Size = New System.Drawing.Size(45, 20)
        Me.lblZ.TabIndex = 0
        Me.lblZ.Text = "Dist:"
        '
        'gbxLeftSide
        '
        Me.gbxLeftSide.Controls.Add(Me.lblLIUnits)
        Me.gbxLeftSide.Controls.Add(Me.txtLI)
        Me.gbxLeftSide.Controls.Add(Me.lblLI)
        Me.gbxLeftSide.Controls.Add(Me.lblLOUnits)
        Me.gbxLeftSide.Controls.Add(Me.txtLO)
        Me.gbxLeftSide.Controls.Add(Me.lblLO)
        Me.gbxLeftSide.Controls.Add(Me.lblLSUnits)
        Me.gbxLeftSide.Controls.Add(Me.txtLS)
        Me.gbxLeftSide.Controls.Add(Me.lblLS)
        Me.gbxLeftSide.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.gbxLeftSide.Location = New System.Drawing.Point(8, 208)
        Me.gbxLeftSide.Name = "gbxLeftSide"
        Me.gbxLeftSide.Size = New System.Drawing.Size(216, 80)
        Me.gbxLeftSide.TabIndex = 6
        Me.gbxLeftSide.TabStop = False
        Me.gbxLeftSide.Text = "Left Side"
        '
        'lblLIUnits
        '
        Me.lblLIUnits.Location = New System.Drawing.Point(184, 48)
        Me.lblLIUnits.Name = "lblLIUnits"
        Me.lblLIUnits.Size = New System.Drawing.Size(16, 20)
        Me.lblLIUnits.TabIndex = 8
        Me.lblLIUnits.Text = "ft"
        Me.lblLIUnits.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtLI
        '
        Me.txtLI.Location = New System.Drawing.Point(144, 48)
        Me.txtLI.MaxLength = 32767
        Me.txtLI.Name = "txtLI"
        Me.txtLI.Precision = 2
        Me.txtLI.Size = New System.Drawing.Size(36, 20)
        Me.txtLI.TabIndex = 7
        Me.txtLI.TextStr = "0.00"
        Me.txtLI.Value = 0
        '
        'lblLI
        '
        Me.lblLI.ForeColor = System.Drawing.Color.Red
        Me.lblLI.Location = New System.Drawing.Point(144, 16)
        Me.lblLI.Name = "lblLI"
        Me.lblLI.Size = New System.Drawing.Size(64, 32)
        Me.lblLI.TabIndex = 6
        Me.lblLI.Text = "Inside Travel Lane"
        '
        'lblLOUnits
        '
        Me.lblLOUnits.Location = New System.Drawing.Point(112, 48)
        Me.lblLOUnits.Name = "lblLOUnits"
        Me.lblLOUnits.Size = New System.Drawing.Size(16, 20)
        Me.lblLOUnits.TabIndex = 5
        Me.lblLOUnits.Text = "ft"
        Me.lblLOUnits.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtLO
        '
        Me.txtLO.Location = New System.Drawing.Point(72, 48)
        Me.txtLO.MaxLength = 32767
        Me.txtLO.Name = "txtLO"
        Me.txtLO.Precision = 2
        Me.txtLO.Size = New System.Drawing.Size(36, 20)
        Me.txtLO.TabIndex = 4
        Me.txtLO.TextStr = "0.00"
        Me.txtLO.Value = 0
        '
        'lblLO
        '
        Me.lblLO.Location = New System.Drawing.Point(72, 16)
        Me.lblLO.Name = "lblLO"
        Me.lblLO.Size = New System.Drawing.Size(66, 32)
        Me.lblLO.TabIndex = 3
        Me.lblLO.Text = "Outside Travel Lane"
        '
        'lblLSUnits
        '
        Me.lblLSUnits.Location = New System.Drawing.Point(48, 48)
        Me.lblLSUnits.Name = "lblLSUnits"
        Me.lblLSUnits.Size = New System.Drawing.Size(16, 20)
        Me.lblLSUnits.TabIndex = 2
        Me.lblLSUnits.Text = "ft"
        Me.lblLSUnits.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtLS
        '
        Me.txtLS.Location = New System.Drawing.Point(8, 48)
        Me.txtLS.MaxLength = 32767
        Me.txtLS.Name = "txtLS"
        Me.txtLS.Precision = 2
        Me.txtLS.Size = New System.Drawing.Size(36, 20)
        Me.txtLS.TabIndex = 1
        Me.txtLS.TextStr = "0.00"
        Me.txtLS.Value = 0
        '
        'lblLS
        '
        Me.lblLS.Location = New System.Drawing.Point(8, 16)
        Me.lblLS.Name = "lblLS"
        Me.lblLS.Size = New System.Drawing.Size(56, 32)
        Me.lblLS.TabIndex = 0
        Me.lblLS.Text = "                 Shoulder"
        '
        'gbxRightSide
        '
        Me.gbxRightSide.Controls.Add(Me.lblRSUnits)
        Me.gbxRightSide.Controls.Add(Me.txtRS)
        Me.gbxRightSide.Controls.Add(Me.lblRS)
        Me.gbxRightSide.Controls.Add(Me.lblROUnits)
        Me.gbxRightSide.Controls.Add(Me.txtRO)
        Me.gbxRightSide.Controls.Add(Me.lblRO)
        Me.gbxRightSide.Controls.Add(Me.lblRIUnits)
        Me.gbxRightSide.Controls.Add(Me.txtRI)
        Me.gbxRightSide.Controls.Add(Me.lblRI)
        Me.gbxRightSide.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.gbxRightSide.Location = New System.Drawing.Point(512, 208)
        Me.gbxRightSide.Name = "gbxRightSide"
        Me.gbxRightSide.Size = New System.Drawing.Size(216, 80)
        Me.gbxRightSide.TabIndex = 8
        Me.gbxRightSide.TabStop = False
        Me.gbxRightSide.Text = "Right Side"
        '
        'lblRSUnits
        '
        Me.lblRSUnits.Location = New System.Drawing.Point(192, 48)
        Me.lblRSUnits.Name = "lblRSUnits"
        Me.lblRSUnits.Size = New System.Drawing.Size(16, 20)
        Me.lblRSUnits.TabIndex = 8
        Me.lblRSUnits.Text = "ft"
        Me.lblRSUnits.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtRS
        '
        Me.txtRS.Location = New System.Drawing.Point(152, 48)
        Me.txtRS.MaxLength = 32767
        Me.txtRS.Name = "txtRS"
        Me.txtRS.Precision = 2
        Me.txtRS.Size = New System.Drawing.Size(36, 20)
        Me.txtRS.TabIndex = 7
        Me.txtRS.TextStr = "0.00"
        Me.txtRS.Value = 0
        '
        'lblRS
        '
        Me.lblRS.Location = New System.Drawing.Point(152, 16)
        Me.lblRS.Name = "lblRS"
        Me.lblRS.Size = New System.Drawing.Size(56, 32)
        Me.lblRS.TabIndex = 6
        Me.lblRS.Text = "          Shoulder"
        '
        'lblROUnits
        '
        Me.lblROUnits.Location = New System.Drawing.Point(120, 48)
        Me.lblROUnits.Name = "lblROUnits"
        Me.lblROUnits.Size = New System.Drawing.Size(16, 20)
        Me.lblROUnits.TabIndex = 5
        Me.lblROUnits.Text = "ft"
        Me.lblROUnits.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtRO
        '
        Me.txtRO.Location = New System.Drawing.Point(80, 48)
        Me.txtRO.MaxLength = 32767
        Me.txtRO.Name = "txtRO"
        Me.txtRO.Precision = 2
        Me.txtRO.Size = New System.Drawing.Size(36, 20)
        Me.txtRO.TabIndex = 4
        Me.txtRO.TextStr = "0.00"
        Me.txtRO.Value = 0
        '
        'lblRO
        '
        Me.lblRO.Location = New System.Drawing.Point(80, 16)
        Me.lblRO.Name = "lblRO"
        Me.lblRO.Size = New System.Drawing.Size(64, 32)
        Me.lblRO.TabIndex = 3
        Me.lblRO.Text = "Outside Travel Lane"
        '
        'lblRIUnits
        '
        Me.lblRIUnits.Location = New System.Drawing.Point(48, 48)
        Me.lblRIUnits.Name = "lblRIUnits"
        Me.lblRIUnits.Size = New System.Drawing.Size(16, 20)
        Me.lblRIUnits.TabIndex = 2
        Me.lblRIUnits.Text = "ft"
        Me.lblRIUnits.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtRI
        '
        Me.txtRI.Location = New System.Drawing.Point(8, 48)
        Me.txtRI.MaxLength = 32767
        Me.txtRI.Name = "txtRI"
        Me.txtRI.Precision = 2
        Me.txtRI.Size = New System.Drawing.Size(36, 20)
        Me.txtRI.TabIndex = 1
        Me.txtRI.TextStr = "0.00"
        Me.txtRI.Value = 0
        '
        'lblRI
        '
        Me.lblRI.ForeColor = System.Drawing.Color.Red
        Me.lblRI.Location = New System.Drawing.Point(8, 16)
        Me.lblRI.Name = "lblRI"
        Me.lblRI.Size = New System.Drawing.Size(64, 32)
        Me.lblRI.TabIndex = 0
        Me.lblRI.Text = "Inside Travel Lane"
        '
        'gbxMedian
        '
        Me.gbxMedian.Controls.Add(Me.lblRISUnits)
        Me.gbxMedian.Controls.Add(Me.txtRIS)
        Me.gbxMedian.Controls.Add(Me.lblRIS)
        Me.gbxMedian.Controls.Add(Me.lblRMUnits)
        Me.gbxMedian.Controls.Add(Me.txtRM)
        Me.gbxMedian.Controls.Add(Me.lblRM)
        Me.gbxMedian.Controls.Add(Me.lblLMUnits)
        Me.gbxMedian.Controls.Add(Me.txtLM)
        Me.gbxMedian.Controls.Add(Me.lblLM)
        Me.gbxMedian.Controls.Add(Me.lblLISUnits)
        Me.gbxMedian.Controls.Add(Me.txtLIS)
        Me.gbxMedian.Controls.Add(Me.lblLIS)
        Me.gbxMedian.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.gbxMedian.Location = New System.Drawing.Point(232, 208)
        Me.gbxMedian.Name = "gbxMedian"
        Me.gbxMedian.Size = New System.Drawing.Size(272, 80)
        Me.gbxMedian.TabIndex = 7
        Me.gbxMedian.TabStop = False
        Me.gbxMedian.Text = "Median"
        '
        'lblRISUnits
        '
        Me.lblRISUnits.Location = New System.Drawing.Point(250, 48)
        Me.lblRISUnits.Name = "lblRISUnits"
        Me.lblRISUnits.Size = New System.Drawing.Size(16, 20)
        Me.lblRISUnits.TabIndex = 11
        Me.lblRISUnits.Text = "ft"
        Me.lblRISUnits.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtRIS
        '
        Me.txtRIS.Location = New System.Drawing.Point(210, 48)
        Me.txtRIS.MaxLength = 32767
        Me.txtRIS.Name = "txtRIS"
        Me.txtRIS.Precision = 2
        Me.txtRIS.Size = New System.Drawing.Size(36, 20)
        Me.txtRIS.TabIndex = 10
        Me.txtRIS.TextStr = "0.00"
        Me.txtRIS.Value = 0
        '
        'lblRIS
        '
        Me.lblRIS.Location = New System.Drawing.Point(210, 16)
        Me.lblRIS.Name = "lblRIS"
        Me.lblRIS.Size = New System.Drawing.Size(56, 32)
        Me.lblRIS.TabIndex = 9
        Me.lblRIS.Text = "          Shoulder"
        '
        'lblRMUnits
        '
        Me.lblRMUnits.Location = New System.Drawing.Point(184, 48)
        Me.lblRMUnits.Name = "lblRMUnits"
        Me.lblRMUnits.Size = New System.Drawing.Size(16, 20)
        Me.lblRMUnits.TabIndex = 8
        Me.lblRMUnits.Text = "ft"
        Me.lblRMUnits.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtRM
        '
        Me.txtRM.Location = New System.Drawing.Point(144, 48)
        Me.txtRM.MaxLength = 32767
        Me.txtRM.Name = "txtRM"
        Me.txtRM.Precision = 2
        Me.txtRM.Size = New System.Drawing.Size(36, 20)
        Me.txtRM.TabIndex = 7
        Me.txtRM.TextStr = "0.00"
        Me.txtRM.Value = 0
        '
        'lblRM
        '
        Me.lblRM.Location = New System.Drawing.Point(144, 16)
        Me.lblRM.Name = "lblRM"
        Me.lblRM.Size = New System.Drawing.Size(64, 32)
        Me.lblRM.TabIndex = 6
        Me.lblRM.Text = "Right    Median"
        '
        'lblLMUnits
        '
        Me.lblLMUnits.Location = New System.Drawing.Point(112, 48)
        Me.lblLMUnits.Name = "lblLMUnits"
        Me.lblLMUnits.Size = New System.Drawing.Size(16, 20)
        Me.lblLMUnits.TabIndex = 5
        Me.lblLMUnits.Text = "ft"
        Me.lblLMUnits.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtLM
        '
        Me.txtLM.Location = New System.Drawing.Point(72, 48)
        Me.txtLM.MaxLength = 32767
        Me.txtLM.Name = "txtLM"
        Me.txtLM.Precision = 2
        Me.txtLM.Size = New System.Drawing.Size(36, 20)
        Me.txtLM.TabIndex = 4
        Me.txtLM.TextStr = "0.00"
        Me.txtLM.Value = 0
        '
        'lblLM
        '
        Me.lblLM.Location = New System.Drawing.Point(72, 16)
        Me.lblLM.Name = "lblLM"
        Me.lblLM.Size = New System.Drawing.Size(66, 32)
        Me.lblLM.TabIndex = 3
        Me.lblLM.Text = "Left      Median"
        '
        'lblLISUnits
        '
        Me.lblLISUnits.Location = New System.Drawing.Point(48, 48)
        Me.lblLISUnits.Name = "lblLISUnits"
        Me.lblLISUnits.Size = New System.Drawing.Size(16, 20)
        Me.lblLISUnits.TabIndex = 2
        Me.lblLISUnits.Text = "ft"
        Me.lblLISUnits.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtLIS
        '
        Me.txtLIS.Location = New System.Drawing.Point(8, 48)
        Me.txtLIS.MaxLength = 32767
        Me.txtLIS.Name = "txtLIS"
        Me.txtLIS.Precision = 2
        Me.txtLIS.Size = New System.Drawing.Size(36, 20)
        Me.txtLIS.TabIndex = 1
        Me.txtLIS.TextStr = "0.00"
        Me.txtLIS.Value = 0
        '
        'lblLIS
        '
        Me.lblLIS.Location = New System.Drawing.Point(8, 16)
        Me.lblLIS.Name = "lblLIS"
        Me.lblLIS.Size = New System.Drawing.Size(56, 32)
        Me.lblLIS.TabIndex = 0
        Me.lblLIS.Text = "          Shoulder"
        '
        'gbxExistingPavement
        '
        Me.gbxExistingPavement.Controls.Add(Me.lblREUnits)
        Me.gbxExistingPavement.Controls.Add(Me.txtRE)
        Me.gbxExistingPavement.Controls.Add(Me.lblRE)
        Me.gbxExistingPavement.Controls.Add(Me.lblLEUnits)
        Me.gbxExistingPavement.Controls.Add(Me.txtLE)
        Me.gbxExistingPavement.Controls.Add(Me.lblLE)
        Me.gbxExistingPavement.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.gbxExistingPavement.Location = New System.Drawing.Point(264, 296)
        Me.gbxExistingPavement.Name = "gbxExistingPavement"
        Me.gbxExistingPavement.Size = New System.Drawing.Size(208, 64)
        Me.gbxExistingPavement.TabIndex = 10
        Me.gbxExistingPavement.TabStop = False
        Me.gbxExistingPavement.Text = "Existing Pavement"
        '
        'lblREUnits
        '
        Me.lblREUnits.Location = New System.Drawing.Point(176, 32)
        Me.lblREUnits.Name = "lblREUnits"
        Me.lblREUnits.Size = New System.Drawing.Size(16, 20)
        Me.lblREUnits.TabIndex = 5
        Me.lblREUnits.Text = "ft"
        Me.lblREUnits.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtRE
        '
        Me.txtRE.Location = New System.Drawing.Point(112, 32)
        Me.txtRE.MaxLength = 32767
        Me.txtRE.Name = "txtRE"
        Me.txtRE.Precision = 2
        Me.txtRE.Size = New System.Drawing.Size(56, 20)
        Me.txtRE.TabIndex = 4
        Me.txtRE.TextStr = "0.00"
        Me.txtRE.Value = 0
        '
        'lblRE
        '
        Me.lblRE.ForeColor = System.Drawing.Color.Red
        Me.lblRE.Location = New System.Drawing.Point(112, 16)
        Me.lblRE.Name = "lblRE"
        Me.lblRE.Size = New System.Drawing.Size(56, 16)
        Me.lblRE.TabIndex = 3
        Me.lblRE.Text = "Right Side"
        '
        'lblLEUnits
        '
        Me.lblLEUnits.Location = New System.Drawing.Point(72, 32)
        Me.lblLEUnits.Name = "lblLEUnits"
        Me.lblLEUnits.Size = New System.Drawing.Size(16, 20)
        Me.lblLEUnits.TabIndex = 2
        Me.lblLEUnits.Text = "ft"
        Me.lblLEUnits.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtLE
        '
        Me.txtLE.Location = New System.Drawing.Point(8, 32)
        Me.txtLE.MaxLength = 32767
        Me.txtLE.Name = "txtLE"
        Me.txtLE.Precision = 2
        Me.txtLE.Size = New System.Drawing.Size(56, 20)
        Me.txtLE.TabIndex = 1
        Me.txtLE.TextStr = "0.00"
        Me.txtLE.Value = 0
        '
        'lblLE
        '
        Me.lblLE.ForeColor = System.Drawing.Color.Red
        Me.lblLE.Location = New System.Drawing.Point(8, 16)
        Me.lblLE.Name = "lblLE"
        Me.lblLE.Size = New System.Drawing.Size(56, 16)
        Me.lblLE.TabIndex = 0
        Me.lblLE.Text = "Left Side"
        '
        'btnApply
        '
        Me.btnApply.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnApply.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnApply.Location = New System.Drawing.Point(573, 436)
        Me.btnApply.Name = "btnApply"
        Me.btnApply.Size = New System.Drawing.Size(75, 23)
        Me.btnApply.TabIndex = 13
        Me.btnApply.Text = "Apply"
        '
        'btnClose
        '
        Me.btnClose.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnClose.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnClose.Location = New System.Drawing.Point(654, 436)
        Me.btnClose.Name = "btnClose"
        Me.btnClose.Size = New System.Drawing.Size(75, 23)
        Me.btnClose.TabIndex = 14
        Me.btnClose.Text = "Close"
        '
        'gbxVertical
        '
        Me.gbxVertical.Controls.Add(Me.lblVF2)
        Me.gbxVertical.Controls.Add(Me.txtVF)
        Me.gbxVertical.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.gbxVertical.ForeColor = System.Drawing.SystemColors.ControlText
        Me.gbxVertical.Location = New System.Drawing.Point(512, 8)
        Me.gbxVertical.Name = "gbxVertical"
        Me.gbxVertical.Size = New System.Drawing.Size(190, 50)
        Me.gbxVertical.TabIndex = 3
        Me.gbxVertical.TabStop = False
        Me.gbxVertical.Text = "Vertical Factor"
        '
        'lblVF2
        '
        Me.lblVF2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblVF2.Location = New System.Drawing.Point(58, 16)
        Me.lblVF2.Name = "lblVF2"
        Me.lblVF2.Size = New System.Drawing.Size(131, 20)
        Me.lblVF2.TabIndex = 1
        Me.lblVF2.Text = "x  Actual Vertical Distance"
        Me.lblVF2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtVF
        '
        Me.txtVF.BackColor = System.Drawing.SystemColors.Control
        Me.txtVF.ForeColor = System.Drawing.SystemColors.ControlText
        Me.txtVF.Location = New System.Drawing.Point(8, 16)
        Me.txtVF.MaxLength = 32767
        Me.txtVF.Name = "txtVF"
        Me.txtVF.Precision = 2
        Me.txtVF.Size = New System.Drawing.Size(48, 20)
        Me.txtVF.TabIndex = 0
        Me.txtVF.TextStr = "0.00"
        Me.txtVF.Value = 0
        '
        'gbxCrossSlope
        '
        Me.gbxCrossSlope.Controls.Add(Me.txtCS)
        Me.gbxCrossSlope.Controls.Add(Me.lblCSUnits)
        Me.gbxCrossSlope.Controls.Add(Me.lblCS)
        Me.gbxCrossSlope.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.gbxCrossSlope.Location = New System.Drawing.Point(512, 64)
        Me.gbxCrossSlope.Name = "gbxCrossSlope"
        Me.gbxCrossSlope.Size = New System.Drawing.Size(216, 48)
        Me.gbxCrossSlope.TabIndex = 4
        Me.gbxCrossSlope.TabStop = False
        Me.gbxCrossSlope.Text = "Roadway Cross Slope"
        '
        'txtCS
        '
        Me.txtCS.Location = New System.Drawing.Point(72, 16)
        Me.txtCS.MaxLength = 32767
        Me.txtCS.Name = "txtCS"
        Me.txtCS.Precision = 2
        Me.txtCS.Size = New System.Drawing.Size(48, 20)
        Me.txtCS.TabIndex = 1
        Me.txtCS.TextStr = "0.00"
        Me.txtCS.Value = 0
        '
        'lblCSUnits
        '
        Me.lblCSUnits.Location = New System.Drawing.Point(128, 16)
        Me.lblCSUnits.Name = "lblCSUnits"
        Me.lblCSUnits.Size = New System.Drawing.Size(24, 20)
        Me.lblCSUnits.TabIndex = 2
        Me.lblCSUnits.Text = "%"
        Me.lblCSUnits.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblCS
        '
        Me.lblCS.Location = New System.Drawing.Point(8, 16)
        Me.lblCS.Name = "lblCS"
        Me.lblCS.Size = New System.Drawing.Size(72, 20)
        Me.lblCS.TabIndex = 0
        Me.lblCS.Text = "Cross Slope:"
        '
        'gbxPavement
        '
        Me.gbxPavement.Controls.Add(Me.chkSafetyEdge)
        Me.gbxPavement.Controls.Add(Me.rbnConcrete)
        Me.gbxPavement.Controls.Add(Me.rbnWidening)
        Me.gbxPavement.Controls.Add(Me.rbnOverlay)
        Me.gbxPavement.Controls.Add(Me.rbnAsphalt)
        Me.gbxPavement.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.gbxPavement.Location = New System.Drawing.Point(8, 8)
        Me.gbxPavement.Name = "gbxPavement"
        Me.gbxPavement.Size = New System.Drawing.Size(128, 192)
        Me.gbxPavement.TabIndex = 0
        Me.gbxPavement.TabStop = False
        Me.gbxPavement.Text = "Pavement Type"
        '
        'chkSafetyEdge
        '
        Me.chkSafetyEdge.AutoSize = True
        Me.chkSafetyEdge.Location = New System.Drawing.Point(6, 137)
        Me.chkSafetyEdge.Name = "chkSafetyEdge"
        Me.chkSafetyEdge.Size = New System.Drawing.Size(106, 17)
        Me.chkSafetyEdge.TabIndex = 4
        Me.chkSafetyEdge.Text = "Use Safety Edge"
        Me.chkSafetyEdge.UseVisualStyleBackColor = True
        '
        'rbnConcrete
        '
        Me.rbnConcrete.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.rbnConcrete.Location = New System.Drawing.Point(8, 40)
        Me.rbnConcrete.Name = "rbnConcrete"
        Me.rbnConcrete.Size = New System.Drawing.Size(80, 20)
        Me.rbnConcrete.TabIndex = 3
        Me.rbnConcrete.Text = "Concrete"
        '
        'rbnWidening
        '
        Me.rbnWidening.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.rbnWidening.Location = New System.Drawing.Point(8, 88)
        Me.rbnWidening.Name = "rbnWidening"
        Me.rbnWidening.Size = New System.Drawing.Size(80, 20)
        Me.rbnWidening.TabIndex = 2
        Me.rbnWidening.Text = "Widening"
        '
        'rbnOverlay
        '
        Me.rbnOverlay.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.rbnOverlay.Location = New System.Drawing.Point(8, 64)
        Me.rbnOverlay.Name = "rbnOverlay"
        Me.rbnOverlay.Size = New System.Drawing.Size(80, 20)
        Me.rbnOverlay.TabIndex = 1
        Me.rbnOverlay.Text = "Overlay"
        '
        'rbnAsphalt
        '
        Me.rbnAsphalt.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.rbnAsphalt.Location = New System.Drawing.Point(8, 16)
        Me.rbnAsphalt.Name = "rbnAsphalt"
        Me.rbnAsphalt.Size = New System.Drawing.Size(80, 20)
        Me.rbnAsphalt.TabIndex = 0
        Me.rbnAsphalt.Text = "Asphalt"
        '
        'gbxMedianType
        '
        Me.gbxMedianType.Controls.Add(Me.rbnMedRamp)
        Me.gbxMedianType.Controls.Add(Me.rbnMedMountable)
        Me.gbxMedianType.Controls.Add(Me.rbnMedBarrier)
        Me.gbxMedianType.Controls.Add(Me.rbnMedDepressed)
        Me.gbxMedianType.Controls.Add(Me.rbnMedPaved)
        Me.gbxMedianType.Controls.Add(Me.rbnMedNone)
        Me.gbxMedianType.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.gbxMedianType.Location = New System.Drawing.Point(352, 8)
        Me.gbxMedianType.Name = "gbxMedianType"
        Me.gbxMedianType.Size = New System.Drawing.Size(152, 192)
        Me.gbxMedianType.TabIndex = 2
        Me.gbxMedianType.TabStop = False
        Me.gbxMedianType.Text = "Median Type"
        '
        'rbnMedRamp
        '
        Me.rbnMedRamp.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.rbnMedRamp.Location = New System.Drawing.Point(8, 136)
        Me.rbnMedRamp.Name = "rbnMedRamp"
        Me.rbnMedRamp.Size = New System.Drawing.Size(128, 20)
        Me.rbnMedRamp.TabIndex = 5
        Me.rbnMedRamp.Text = "Single Lane / Ramp"
        '
        'rbnMedMountable
        '
        Me.rbnMedMountable.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.rbnMedMountable.Location = New System.Drawing.Point(8, 88)
        Me.rbnMedMountable.Name = "rbnMedMountable"
        Me.rbnMedMountable.Size = New System.Drawing.Size(104, 20)
        Me.rbnMedMountable.TabIndex = 4
        Me.rbnMedMountable.Text = "Mountable Curb"
        '
        'rbnMedBarrier
        '
        Me.rbnMedBarrier.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.rbnMedBarrier.Location = New System.Drawing.Point(8, 40)
        Me.rbnMedBarrier.Name = "rbnMedBarrier"
        Me.rbnMedBarrier.Size = New System.Drawing.Size(104, 20)
        Me.rbnMedBarrier.TabIndex = 3
        Me.rbnMedBarrier.Text = "Barrier Curb"
        '
        'rbnMedDepressed
        '
        Me.rbnMedDepressed.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.rbnMedDepressed.Location = New System.Drawing.Point(8, 64)
        Me.rbnMedDepressed.Name = "rbnMedDepressed"
        Me.rbnMedDepressed.Size = New System.Drawing.Size(104, 20)
        Me.rbnMedDepressed.TabIndex = 2
        Me.rbnMedDepressed.Text = "Depressed"
        '
        'rbnMedPaved
        '
        Me.rbnMedPaved.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.rbnMedPaved.Location = New System.Drawing.Point(8, 112)
        Me.rbnMedPaved.Name = "rbnMedPaved"
        Me.rbnMedPaved.Size = New System.Drawing.Size(104, 20)
        Me.rbnMedPaved.TabIndex = 1
        Me.rbnMedPaved.Text = "Paved"
        '
        'rbnMedNone
        '
        Me.rbnMedNone.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.rbnMedNone.Location = New System.Drawing.Point(8, 16)
        Me.rbnMedNone.Name = "rbnMedNone"
        Me.rbnMedNone.Size = New System.Drawing.Size(104, 20)
        Me.rbnMedNone.TabIndex = 0
        Me.rbnMedNone.Text = "None"
        '
        'gbxLeftCurb
        '
        Me.gbxLeftCurb.Controls.Add(Me.lblWSLUnits)
        Me.gbxLeftCurb.Controls.Add(Me.txtWSL)
        Me.gbxLeftCurb.Controls.Add(Me.lblWSL)
        Me.gbxLeftCurb.Controls.Add(Me.rbnLtCMountable)
        Me.gbxLeftCurb.Controls.Add(Me.rbnLtCBarrier)
        Me.gbxLeftCurb.Controls.Add(Me.rbnLtCNone)
        Me.gbxLeftCurb.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.gbxLeftCurb.Location = New System.Drawing.Point(8, 296)
        Me.gbxLeftCurb.Name = "gbxLeftCurb"
        Me.gbxLeftCurb.Size = New System.Drawing.Size(216, 120)
        Me.gbxLeftCurb.TabIndex = 9
        Me.gbxLeftCurb.TabStop = False
        Me.gbxLeftCurb.Text = "Left Curb"
        '
        'lblWSLUnits
        '
        Me.lblWSLUnits.Location = New System.Drawing.Point(128, 88)
        Me.lblWSLUnits.Name = "lblWSLUnits"
        Me.lblWSLUnits.Size = New System.Drawing.Size(16, 20)
        Me.lblWSLUnits.TabIndex = 5
        Me.lblWSLUnits.Text = "ft"
        Me.lblWSLUnits.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtWSL
        '
        Me.txtWSL.Location = New System.Drawing.Point(72, 88)
        Me.txtWSL.MaxLength = 32767
        Me.txtWSL.Name = "txtWSL"
        Me.txtWSL.Precision = 2
        Me.txtWSL.Size = New System.Drawing.Size(48, 20)
        Me.txtWSL.TabIndex = 4
        Me.txtWSL.TextStr = "0.00"
        Me.txtWSL.Value = 0
        '
        'lblWSL
        '
        Me.lblWSL.Location = New System.Drawing.Point(16, 88)
        Me.lblWSL.Name = "lblWSL"
        Me.lblWSL.Size = New System.Drawing.Size(64, 20)
        Me.lblWSL.TabIndex = 3
        Me.lblWSL.Text = "Sidewalk:"
        '
        'rbnLtCMountable
        '
        Me.rbnLtCMountable.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.rbnLtCMountable.Location = New System.Drawing.Point(8, 64)
        Me.rbnLtCMountable.Name = "rbnLtCMountable"
        Me.rbnLtCMountable.Size = New System.Drawing.Size(80, 20)
        Me.rbnLtCMountable.TabIndex = 2
        Me.rbnLtCMountable.Text = "Mountable"
        '
        'rbnLtCBarrier
        '
        Me.rbnLtCBarrier.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.rbnLtCBarrier.Location = New System.Drawing.Point(8, 40)
        Me.rbnLtCBarrier.Name = "rbnLtCBarrier"
        Me.rbnLtCBarrier.Size = New System.Drawing.Size(80, 20)
        Me.rbnLtCBarrier.TabIndex = 1
        Me.rbnLtCBarrier.Text = "Barrier"
        '
        'rbnLtCNone
        '
        Me.rbnLtCNone.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.rbnLtCNone.Location = New System.Drawing.Point(8, 16)
        Me.rbnLtCNone.Name = "rbnLtCNone"
        Me.rbnLtCNone.Size = New System.Drawing.Size(80, 20)
        Me.rbnLtCNone.TabIndex = 0
        Me.rbnLtCNone.Text = "None"
        '
        'gbxRightCurb
        '
        Me.gbxRightCurb.Controls.Add(Me.lblWSRUnits)
        Me.gbxRightCurb.Controls.Add(Me.txtWSR)
        Me.gbxRightCurb.Controls.Add(Me.lblWSR)
        Me.gbxRightCurb.Controls.Add(Me.rbnRtCMountable)
        Me.gbxRightCurb.Controls.Add(Me.rbnRtCBarrier)
        Me.gbxRightCurb.Controls.Add(Me.rbnRtCNone)
        Me.gbxRightCurb.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.gbxRightCurb.Location = New System.Drawing.Point(512, 296)
        Me.gbxRightCurb.Name = "gbxRightCurb"
        Me.gbxRightCurb.Size = New System.Drawing.Size(216, 120)
        Me.gbxRightCurb.TabIndex = 11
        Me.gbxRightCurb.TabStop = False
        Me.gbxRightCurb.Text = "Right Curb"
        '
        'lblWSRUnits
        '
        Me.lblWSRUnits.Location = New System.Drawing.Point(128, 88)
        Me.lblWSRUnits.Name = "lblWSRUnits"
        Me.lblWSRUnits.Size = New System.Drawing.Size(16, 20)
        Me.lblWSRUnits.TabIndex = 5
        Me.lblWSRUnits.Text = "ft"
        Me.lblWSRUnits.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtWSR
        '
        Me.txtWSR.Location = New System.Drawing.Point(72, 88)
        Me.txtWSR.MaxLength = 32767
        Me.txtWSR.Name = "txtWSR"
        Me.txtWSR.Precision = 2
        Me.txtWSR.Size = New System.Drawing.Size(48, 20)
        Me.txtWSR.TabIndex = 4
        Me.txtWSR.TextStr = "0.00"
        Me.txtWSR.Value = 0
        '
        'lblWSR
        '
        Me.lblWSR.Location = New System.Drawing.Point(16, 88)
        Me.lblWSR.Name = "lblWSR"
        Me.lblWSR.Size = New System.Drawing.Size(64, 20)
        Me.lblWSR.TabIndex = 3
        Me.lblWSR.Text = "Sidewalk:"
        '
        'rbnRtCMountable
        '
        Me.rbnRtCMountable.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.rbnRtCMountable.Location = New System.Drawing.Point(8, 64)
        Me.rbnRtCMountable.Name = "rbnRtCMountable"
        Me.rbnRtCMountable.Size = New System.Drawing.Size(80, 20)
        Me.rbnRtCMountable.TabIndex = 2
        Me.rbnRtCMountable.Text = "Mountable"
        '
        'rbnRtCBarrier
        '
        Me.rbnRtCBarrier.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.rbnRtCBarrier.Location = New System.Drawing.Point(8, 40)
        Me.rbnRtCBarrier.Name = "rbnRtCBarrier"
        Me.rbnRtCBarrier.Size = New System.Drawing.Size(80, 20)
        Me.rbnRtCBarrier.TabIndex = 1
        Me.rbnRtCBarrier.Text = "Barrier"
        '
        'rbnRtCNone
        '
        Me.rbnRtCNone.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.rbnRtCNone.Location = New System.Drawing.Point(8, 16)
        Me.rbnRtCNone.Name = "rbnRtCNone"
        Me.rbnRtCNone.Size = New System.Drawing.Size(80, 20)
        Me.rbnRtCNone.TabIndex = 0
        Me.rbnRtCNone.Text = "None"
        '
        'lblRequired
        '
        Me.lblRequired.ForeColor = System.Drawing.Color.Red
        Me.lblRequired.Location = New System.Drawing.Point(8, 424)
        Me.lblRequired.Name = "lblRequired"
        Me.lblRequired.Size = New System.Drawing.Size(224, 20)
        Me.lblRequired.TabIndex = 15
        Me.lblRequired.Text = "Required Fields (Must be Greater than 0.0)"
        Me.lblRequired.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'gbxBench
        '
        Me.gbxBench.Controls.Add(Me.chkRightOpposite)
        Me.gbxBench.Controls.Add(Me.chkLeftOpposite)
        Me.gbxBench.Controls.Add(Me.lblRBUnits)
        Me.gbxBench.Controls.Add(Me.txtRB)
        Me.gbxBench.Controls.Add(Me.lblRB)
        Me.gbxBench.Controls.Add(Me.lblLBUnits)
        Me.gbxBench.Controls.Add(Me.txtLB)
        Me.gbxBench.Controls.Add(Me.lblLB)
        Me.gbxBench.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.gbxBench.Location = New System.Drawing.Point(264, 368)
        Me.gbxBench.Name = "gbxBench"
        Me.gbxBench.Size = New System.Drawing.Size(208, 96)
        Me.gbxBench.TabIndex = 16
        Me.gbxBench.TabStop = False
        Me.gbxBench.Text = "Bench"
        '
        'chkRightOpposite
        '
        Me.chkRightOpposite.CheckAlign = System.Drawing.ContentAlignment.TopLeft
        Me.chkRightOpposite.Location = New System.Drawing.Point(112, 56)
        Me.chkRightOpposite.Name = "chkRightOpposite"
        Me.chkRightOpposite.Size = New System.Drawing.Size(88, 32)
        Me.chkRightOpposite.TabIndex = 7
        Me.chkRightOpposite.Text = "Slope Away    from Road"
        Me.chkRightOpposite.TextAlign = System.Drawing.ContentAlignment.TopLeft
        '
        'chkLeftOpposite
        '
        Me.chkLeftOpposite.CheckAlign = System.Drawing.ContentAlignment.TopLeft
        Me.chkLeftOpposite.Location = New System.Drawing.Point(8, 56)
        Me.chkLeftOpposite.Name = "chkLeftOpposite"
        Me.chkLeftOpposite.Size = New System.Drawing.Size(88, 32)
        Me.chkLeftOpposite.TabIndex = 6
        Me.chkLeftOpposite.Text = "Slope Away    from Road"
        Me.chkLeftOpposite.TextAlign = System.Drawing.ContentAlignment.TopLeft
        '
        'lblRBUnits
        '
        Me.lblRBUnits.Location = New System.Drawing.Point(176, 32)
        Me.lblRBUnits.Name = "lblRBUnits"
        Me.lblRBUnits.Size = New System.Drawing.Size(16, 16)
        Me.lblRBUnits.TabIndex = 5
        Me.lblRBUnits.Text = "ft"
        Me.lblRBUnits.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtRB
        '
        Me.txtRB.Location = New System.Drawing.Point(112, 32)
        Me.txtRB.MaxLength = 32767
        Me.txtRB.Name = "txtRB"
        Me.txtRB.Precision = 2
        Me.txtRB.Size = New System.Drawing.Size(56, 20)
        Me.txtRB.TabIndex = 4
        Me.txtRB.TextStr = "0.00"
        Me.txtRB.Value = 0
        '
        'lblRB
        '
        Me.lblRB.Location = New System.Drawing.Point(112, 16)
        Me.lblRB.Name = "lblRB"
        Me.lblRB.Size = New System.Drawing.Size(56, 16)
        Me.lblRB.TabIndex = 3
        Me.lblRB.Text = "Right Side"
        '
        'lblLBUnits
        '
        Me.lblLBUnits.Location = New System.Drawing.Point(72, 32)
        Me.lblLBUnits.Name = "lblLBUnits"
        Me.lblLBUnits.Size = New System.Drawing.Size(16, 20)
        Me.lblLBUnits.TabIndex = 2
        Me.lblLBUnits.Text = "ft"
        Me.lblLBUnits.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtLB
        '
        Me.txtLB.Location = New System.Drawing.Point(8, 32)
        Me.txtLB.MaxLength = 32767
        Me.txtLB.Name = "txtLB"
        Me.txtLB.Precision = 2
        Me.txtLB.Size = New System.Drawing.Size(56, 20)
        Me.txtLB.TabIndex = 1
        Me.txtLB.TextStr = "0.00"
        Me.txtLB.Value = 0
        '
        'lblLB
        '
        Me.lblLB.Location = New System.Drawing.Point(8, 16)
        Me.lblLB.Name = "lblLB"
        Me.lblLB.Size = New System.Drawing.Size(56, 16)
        Me.lblLB.TabIndex = 0
        Me.lblLB.Text = "Left Side"
        '
        'mainMenu
        '
        Me.mainMenu.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.mnuFile, Me.mnuOptions, Me.mnuHelp})
        '
        'mnuFile
        '
        Me.mnuFile.Index = 0
        Me.mnuFile.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.mnuFileOpen, Me.mnuFileSave, Me.mnuFileSep1, Me.mnuFileExit})
        Me.mnuFile.Text = "File"
        '
        'mnuFileOpen
        '
        Me.mnuFileOpen.Index = 0
        Me.mnuFileOpen.Text = "Open..."
        '
        'mnuFileSave
        '
        Me.mnuFileSave.Index = 1
        Me.mnuFileSave.Text = "Save..."
        '
        'mnuFileSep1
        '
        Me.mnuFileSep1.Index = 2
        Me.mnuFileSep1.Text = "-"
        '
        'mnuFileExit
        '
        Me.mnuFileExit.Index = 3
        Me.mnuFileExit.Text = "Exit"
        '
        'mnuOptions
        '
        Me.mnuOptions.Index = 1
        Me.mnuOptions.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.mnuOptionsOnTop, Me.mnuOptionsWritelock, Me.mnuOptionsDimensions})
        Me.mnuOptions.Text = "Options"
        '
        'mnuOptionsOnTop
        '
        Me.mnuOptionsOnTop.Checked = True
        Me.mnuOptionsOnTop.Index = 0
        Me.mnuOptionsOnTop.Text = "Always On Top"
        '
        'mnuOptionsWritelock
        '
        Me.mnuOptionsWritelock.Checked = True
        Me.mnuOptionsWritelock.Index = 1
        Me.mnuOptionsWritelock.Text = "Writelock"
        '
        'mnuOptionsDimensions
        '
        Me.mnuOptionsDimensions.Checked = True
        Me.mnuOptionsDimensions.Enabled = False
        Me.mnuOptionsDimensions.Index = 2
        Me.mnuOptionsDimensions.Text = "Use Dimensions"
        Me.mnuOptionsDimensions.Visible = False
        '
        'mnuHelp
        '
        Me.mnuHelp.Index = 2
        Me.mnuHelp.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.mnuHelpCAD, Me.mnuHelpManual, Me.mnuHelpRequest, Me.mnuHelpWorkflow, Me.MenuItem1, Me.mnuHelpAbout})
        Me.mnuHelp.Text = "Help"
        '
        'mnuHelpCAD
        '
        Me.mnuHelpCAD.Index = 0
        Me.mnuHelpCAD.Text = "CADD Home Page"
        '
        'mnuHelpManual
        '
        Me.mnuHelpManual.Index = 1
        Me.mnuHelpManual.Text = "CADD Manual"
        '
        'mnuHelpRequest
        '
        Me.mnuHelpRequest.Index = 2
        Me.mnuHelpRequest.Text = "Request && Support"
        '
        'mnuHelpWorkflow
        '
        Me.mnuHelpWorkflow.Index = 3
        Me.mnuHelpWorkflow.Text = "Workflows"
        '
        'MenuItem1
        '
        Me.MenuItem1.Index = 4
        Me.MenuItem1.Text = "-"
        '
        'mnuHelpAbout
        '
        Me.mnuHelpAbout.Index = 5
        Me.mnuHelpAbout.Text = "About Typical Sections..."
        '
        'pbxHelp
        '
        Me.pbxHelp.Image = CType(resources.GetObject("pbxHelp.Image"), System.Drawing.Image)
        Me.pbxHelp.Location = New System.Drawing.Point(708, 12)
        Me.pbxHelp.Name = "pbxHelp"
        Me.pbxHelp.Size = New System.Drawing.Size(22, 22)
        Me.pbxHelp.TabIndex = 21
        Me.pbxHelp.TabStop = False
        '
        'frmMain
        '
        Me.ClientSize = New System.Drawing.Size(742, 471)
        Me.Controls.Add(Me.pbxHelp)
        Me.Controls.Add(Me.gbxBench)
        Me.Controls.Add(Me.lblRequired)
        Me.Controls.Add(Me.gbxRightCurb)
        Me.Controls.Add(Me.gbxLeftCurb)
        Me.Controls.Add(Me.gbxMedianType)
        Me.Controls.Add(Me.gbxPavement)
        Me.Controls.Add(Me.gbxCrossSlope)
        Me.Controls.Add(Me.gbxVertical)
        Me.Controls.Add(Me.btnClose)
        Me.Controls.Add(Me.btnApply)
        Me.Controls.Add(Me.gbxExistingPavement)
        Me.Controls.Add(Me.gbxMedian)
        Me.Controls.Add(Me.gbxRightSide)
        Me.Controls.Add(Me.gbxLeftSide)
        Me.Controls.Add(Me.gbxZSlopes)
        Me.Controls.Add(Me.gbxPaveThick)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Menu = Me.mainMenu
        Me.Name = "frmMain"
        Me.Text = "BRINODEX Create Typical Sections"
        Me.gbxPaveThick.ResumeLayout(False)
        Me.gbxZSlopes.ResumeLayout(False)
        Me.gbxZSlopes.PerformLayout()
        Me.gbxLeftSide.ResumeLayout(False)
        Me.gbxRightSide.ResumeLayout(False)
        Me.gbxMedian.ResumeLayout(False)
        Me.gbxExistingPavement.ResumeLayout(False)
        Me.gbxVertical.ResumeLayout(False)
        Me.gbxCrossSlope.ResumeLayout(False)
        Me.gbxPavement.ResumeLayout(False)
        Me.gbxPavement.PerformLayout()
        Me.gbxMedianType.ResumeLayout(False)
        Me.gbxLeftCurb.ResumeLayout(False)
        Me.gbxRightCurb.ResumeLayout(False)
        Me.gbxBench.ResumeLayout(False)
        CType(Me.pbxHelp, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

#End Region

End Class
