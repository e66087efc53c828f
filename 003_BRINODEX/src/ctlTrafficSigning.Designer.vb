<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ctlTrafficSigning
    Inherits System.Windows.Forms.UserControl

    'UserControl overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(ctlTrafficSigning))
        Me.gbxStatus = New System.Windows.Forms.GroupBox()
        Me.rbnProposed = New System.Windows.Forms.RadioButton()
        Me.rbnExisting = New System.Windows.Forms.RadioButton()
        Me.gbxStructures = New System.Windows.Forms.GroupBox()
        Me.btn10 = New System.Windows.Forms.RadioButton()
        Me.imlSignButtons = New System.Windows.Forms.ImageList(Me.components)
        Me.btn9 = New System.Windows.Forms.RadioButton()
        Me.btn8 = New System.Windows.Forms.RadioButton()
        Me.btn7 = New System.Windows.Forms.RadioButton()
        Me.btn6 = New System.Windows.Forms.RadioButton()
        Me.btn5 = New System.Windows.Forms.RadioButton()
        Me.btn4 = New System.Windows.Forms.RadioButton()
        Me.btn3 = New System.Windows.Forms.RadioButton()
        Me.btn2 = New System.Windows.Forms.RadioButton()
        Me.btn1 = New System.Windows.Forms.RadioButton()
        Me.btnApply = New System.Windows.Forms.Button()
        Me.gbxSigns = New System.Windows.Forms.GroupBox()
        Me.rbn6 = New System.Windows.Forms.RadioButton()
        Me.pbxTrafficSmall = New System.Windows.Forms.PictureBox()
        Me.tvwSigns = New System.Windows.Forms.TreeView()
        Me.chkCSUP = New System.Windows.Forms.CheckBox()
        Me.chkFHWA = New System.Windows.Forms.CheckBox()
        Me.rbn7 = New System.Windows.Forms.RadioButton()
        Me.rbn5 = New System.Windows.Forms.RadioButton()
        Me.rbn4 = New System.Windows.Forms.RadioButton()
        Me.rbn3 = New System.Windows.Forms.RadioButton()
        Me.rbn2 = New System.Windows.Forms.RadioButton()
        Me.rbn1 = New System.Windows.Forms.RadioButton()
        Me.mnuSignText = New System.Windows.Forms.ContextMenu()
        Me.mnuSignTextEdit = New System.Windows.Forms.MenuItem()
        Me.mnuSignTextReset = New System.Windows.Forms.MenuItem()
        Me.cbxLineType = New System.Windows.Forms.ComboBox()
        Me.lblPlace = New System.Windows.Forms.Label()
        Me.pbxHelp = New System.Windows.Forms.PictureBox()
        Me.pbxTrafficBig = New System.Windows.Forms.PictureBox()
        Me.gbxStatus.SuspendLayout()
        Me.gbxStructures.SuspendLayout()
        Me.gbxSigns.SuspendLayout()
        Me.SuspendLayout()
        '
        'gbxStatus
        '
        Me.gbxStatus.Controls.Add(Me.rbnProposed)
        Me.gbxStatus.Controls.Add(Me.rbnExisting)
        Me.gbxStatus.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.gbxStatus.Location = New System.Drawing.Point(8, 32)
        Me.gbxStatus.Name = "gbxStatus"
        Me.gbxStatus.Size = New System.Drawing.Size(216, 48)
        Me.gbxStatus.TabIndex = 6
        Me.gbxStatus.TabStop = False
        Me.gbxStatus.Text = "Status"
        '
        'rbnProposed
        '
        Me.rbnProposed.Checked = True
        Me.rbnProposed.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.rbnProposed.Location = New System.Drawing.Point(120, 16)
        Me.rbnProposed.Name = "rbnProposed"
        Me.rbnProposed.Size = New System.Drawing.Size(72, 24)
        Me.rbnProposed.TabIndex = 1
        Me.rbnProposed.TabStop = True
        Me.rbnProposed.Text = "Proposed"
        '
        'rbnExisting
        '
        Me.rbnExisting.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.rbnExisting.Location = New System.Drawing.Point(32, 16)
        Me.rbnExisting.Name = "rbnExisting"
        Me.rbnExisting.Size = New System.Drawing.Size(64, 24)
        Me.rbnExisting.TabIndex = 0
        Me.rbnExisting.Text = "Existing"
        '
        'gbxStructures
        '
        Me.gbxStructures.Controls.Add(Me.btn10)
        Me.gbxStructures.Controls.Add(Me.btn9)
        Me.gbxStructures.Controls.Add(Me.btn8)
        Me.gbxStructures.Controls.Add(Me.btn7)
        Me.gbxStructures.Controls.Add(Me.btn6)
        Me.gbxStructures.Controls.Add(Me.btn5)
        Me.gbxStructures.Controls.Add(Me.btn4)
        Me.gbxStructures.Controls.Add(Me.btn3)
        Me.gbxStructures.Controls.Add(Me.btn2)
        Me.gbxStructures.Controls.Add(Me.btn1)
        Me.gbxStructures.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.gbxStructures.Location = New System.Drawing.Point(8, 80)
        Me.gbxStructures.Name = "gbxStructures"
        Me.gbxStructures.Size = New System.Drawing.Size(216, 104)
        Me.gbxStructures.TabIndex = 7
        Me.gbxStructures.TabStop = False
        Me.gbxStructures.Text = "Structures"
        '
        'btn10
        '
        Me.btn10.Appearance = System.Windows.Forms.Appearance.Button
        Me.btn10.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.btn10.ImageIndex = 9
        Me.btn10.ImageList = Me.imlSignButtons
        Me.btn10.Location = New System.Drawing.Point(160, 56)
        Me.btn10.Name = "btn10"
        Me.btn10.Size = New System.Drawing.Size(32, 32)
        Me.btn10.TabIndex = 19
        Me.btn10.TabStop = True
        Me.btn10.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'imlSignButtons
        '
        Me.imlSignButtons.ImageSize = New System.Drawing.Size(30, 30)
        Me.imlSignButtons.ImageStream = CType(resources.GetObject("imlSignButtons.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.imlSignButtons.TransparentColor = System.Drawing.Color.Fuchsia
        '
        'btn9
        '
        Me.btn9.Appearance = System.Windows.Forms.Appearance.Button
        Me.btn9.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.btn9.ImageIndex = 8
        Me.btn9.ImageList = Me.imlSignButtons
        Me.btn9.Location = New System.Drawing.Point(128, 56)
        Me.btn9.Name = "btn9"
        Me.btn9.Size = New System.Drawing.Size(32, 32)
        Me.btn9.TabIndex = 18
        Me.btn9.TabStop = True
        Me.btn9.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'btn8
        '
        Me.btn8.Appearance = System.Windows.Forms.Appearance.Button
        Me.btn8.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.btn8.ImageIndex = 7
        Me.btn8.ImageList = Me.imlSignButtons
        Me.btn8.Location = New System.Drawing.Point(96, 56)
        Me.btn8.Name = "btn8"
        Me.btn8.Size = New System.Drawing.Size(32, 32)
        Me.btn8.TabIndex = 17
        Me.btn8.TabStop = True
        Me.btn8.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'btn7
        '
        Me.btn7.Appearance = System.Windows.Forms.Appearance.Button
        Me.btn7.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.btn7.ImageIndex = 6
        Me.btn7.ImageList = Me.imlSignButtons
        Me.btn7.Location = New System.Drawing.Point(64, 56)
        Me.btn7.Name = "btn7"
        Me.btn7.Size = New System.Drawing.Size(32, 32)
        Me.btn7.TabIndex = 16
        Me.btn7.TabStop = True
        Me.btn7.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'btn6
        '
        Me.btn6.Appearance = System.Windows.Forms.Appearance.Button
        Me.btn6.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.btn6.ImageIndex = 5
        Me.btn6.ImageList = Me.imlSignButtons
        Me.btn6.Location = New System.Drawing.Point(32, 56)
        Me.btn6.Name = "btn6"
        Me.btn6.Size = New System.Drawing.Size(32, 32)
        Me.btn6.TabIndex = 15
        Me.btn6.TabStop = True
        Me.btn6.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'btn5
        '
        Me.btn5.Appearance = System.Windows.Forms.Appearance.Button
        Me.btn5.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.btn5.ImageIndex = 4
        Me.btn5.ImageList = Me.imlSignButtons
        Me.btn5.Location = New System.Drawing.Point(160, 24)
        Me.btn5.Name = "btn5"
        Me.btn5.Size = New System.Drawing.Size(32, 32)
        Me.btn5.TabIndex = 14
        Me.btn5.TabStop = True
        Me.btn5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'btn4
        '
        Me.btn4.Appearance = System.Windows.Forms.Appearance.Button
        Me.btn4.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.btn4.ImageIndex = 3
        Me.btn4.ImageList = Me.imlSignButtons
        Me.btn4.Location = New System.Drawing.Point(128, 24)
        Me.btn4.Name = "btn4"
        Me.btn4.Size = New System.Drawing.Size(32, 32)
        Me.btn4.TabIndex = 13
        Me.btn4.TabStop = True
        Me.btn4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'btn3
        '
        Me.btn3.Appearance = System.Windows.Forms.Appearance.Button
        Me.btn3.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.btn3.ImageIndex = 2
        Me.btn3.ImageList = Me.imlSignButtons
        Me.btn3.Location = New System.Drawing.Point(96, 24)
        Me.btn3.Name = "btn3"
        Me.btn3.Size = New System.Drawing.Size(32, 32)
        Me.btn3.TabIndex = 12
        Me.btn3.TabStop = True
        Me.btn3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'btn2
        '
        Me.btn2.Appearance = System.Windows.Forms.Appearance.Button
        Me.btn2.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.btn2.ImageIndex = 1
        Me.btn2.ImageList = Me.imlSignButtons
        Me.btn2.Location = New System.Drawing.Point(64, 24)
        Me.btn2.Name = "btn2"
        Me.btn2.Size = New System.Drawing.Size(32, 32)
        Me.btn2.TabIndex = 11
        Me.btn2.TabStop = True
        Me.btn2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'btn1
        '
        Me.btn1.Appearance = System.Windows.Forms.Appearance.Button
        Me.btn1.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.btn1.ImageIndex = 0
        Me.btn1.ImageList = Me.imlSignButtons
        Me.btn1.Location = New System.Drawing.Point(32, 24)
        Me.btn1.Name = "btn1"
        Me.btn1.Size = New System.Drawing.Size(32, 32)
        Me.btn1.TabIndex = 10
        Me.btn1.TabStop = True
        Me.btn1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'btnApply
        '
        Me.btnApply.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnApply.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnApply.Location = New System.Drawing.Point(288, 608)
        Me.btnApply.Name = "btnApply"
        Me.btnApply.TabIndex = 11
        Me.btnApply.Text = "Apply"
        '
        'gbxSigns
        '
        Me.gbxSigns.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.gbxSigns.Controls.Add(Me.rbn6)
        Me.gbxSigns.Controls.Add(Me.pbxTrafficSmall)
        Me.gbxSigns.Controls.Add(Me.tvwSigns)
        Me.gbxSigns.Controls.Add(Me.chkCSUP)
        Me.gbxSigns.Controls.Add(Me.chkFHWA)
        Me.gbxSigns.Controls.Add(Me.rbn7)
        Me.gbxSigns.Controls.Add(Me.rbn5)
        Me.gbxSigns.Controls.Add(Me.rbn4)
        Me.gbxSigns.Controls.Add(Me.rbn3)
        Me.gbxSigns.Controls.Add(Me.rbn2)
        Me.gbxSigns.Controls.Add(Me.rbn1)
        Me.gbxSigns.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.gbxSigns.Location = New System.Drawing.Point(8, 184)
        Me.gbxSigns.Name = "gbxSigns"
        Me.gbxSigns.Size = New System.Drawing.Size(360, 416)
        Me.gbxSigns.TabIndex = 8
        Me.gbxSigns.TabStop = False
        Me.gbxSigns.Text = "Signs"
        '
        'rbn6
        '
        Me.rbn6.Appearance = System.Windows.Forms.Appearance.Button
        Me.rbn6.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.rbn6.Location = New System.Drawing.Point(8, 208)
        Me.rbn6.Name = "rbn6"
        Me.rbn6.Size = New System.Drawing.Size(80, 30)
        Me.rbn6.TabIndex = 7
        Me.rbn6.Text = "Top 20"
        Me.rbn6.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'pbxTrafficSmall
        '
        Me.pbxTrafficSmall.Cursor = System.Windows.Forms.Cursors.Default
        Me.pbxTrafficSmall.Location = New System.Drawing.Point(8, 280)
        Me.pbxTrafficSmall.Name = "pbxTrafficSmall"
        Me.pbxTrafficSmall.Size = New System.Drawing.Size(80, 80)
        Me.pbxTrafficSmall.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.pbxTrafficSmall.TabIndex = 22
        Me.pbxTrafficSmall.TabStop = False
        '
        'tvwSigns
        '
        Me.tvwSigns.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.tvwSigns.HideSelection = False
        Me.tvwSigns.ImageIndex = -1
        Me.tvwSigns.LabelEdit = True
        Me.tvwSigns.Location = New System.Drawing.Point(96, 48)
        Me.tvwSigns.Name = "tvwSigns"
        Me.tvwSigns.SelectedImageIndex = -1
        Me.tvwSigns.ShowPlusMinus = False
        Me.tvwSigns.ShowRootLines = False
        Me.tvwSigns.Size = New System.Drawing.Size(256, 360)
        Me.tvwSigns.TabIndex = 8
        '
        'chkCSUP
        '
        Me.chkCSUP.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.chkCSUP.Location = New System.Drawing.Point(88, 16)
        Me.chkCSUP.Name = "chkCSUP"
        Me.chkCSUP.Size = New System.Drawing.Size(120, 24)
        Me.chkCSUP.TabIndex = 1
        Me.chkCSUP.Text = "BRINODEX Supplemental"
        '
        'chkFHWA
        '
        Me.chkFHWA.Checked = True
        Me.chkFHWA.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkFHWA.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.chkFHWA.Location = New System.Drawing.Point(8, 16)
        Me.chkFHWA.Name = "chkFHWA"
        Me.chkFHWA.Size = New System.Drawing.Size(64, 24)
        Me.chkFHWA.TabIndex = 0
        Me.chkFHWA.Text = "FHWA"
        '
        'rbn7
        '
        Me.rbn7.Appearance = System.Windows.Forms.Appearance.Button
        Me.rbn7.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.rbn7.Location = New System.Drawing.Point(8, 240)
        Me.rbn7.Name = "rbn7"
        Me.rbn7.Size = New System.Drawing.Size(80, 30)
        Me.rbn7.TabIndex = 8
        Me.rbn7.Text = "ALL"
        Me.rbn7.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'rbn5
        '
        Me.rbn5.Appearance = System.Windows.Forms.Appearance.Button
        Me.rbn5.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.rbn5.Location = New System.Drawing.Point(8, 176)
        Me.rbn5.Name = "rbn5"
        Me.rbn5.Size = New System.Drawing.Size(80, 30)
        Me.rbn5.TabIndex = 6
        Me.rbn5.Text = "Other"
        Me.rbn5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'rbn4
        '
        Me.rbn4.Appearance = System.Windows.Forms.Appearance.Button
        Me.rbn4.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.rbn4.Location = New System.Drawing.Point(8, 144)
        Me.rbn4.Name = "rbn4"
        Me.rbn4.Size = New System.Drawing.Size(80, 30)
        Me.rbn4.TabIndex = 5
        Me.rbn4.Text = "D Signs"
        Me.rbn4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'rbn3
        '
        Me.rbn3.Appearance = System.Windows.Forms.Appearance.Button
        Me.rbn3.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.rbn3.Location = New System.Drawing.Point(8, 112)
        Me.rbn3.Name = "rbn3"
        Me.rbn3.Size = New System.Drawing.Size(80, 30)
        Me.rbn3.TabIndex = 4
        Me.rbn3.Text = "M Signs"
        Me.rbn3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'rbn2
        '
        Me.rbn2.Appearance = System.Windows.Forms.Appearance.Button
        Me.rbn2.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.rbn2.Location = New System.Drawing.Point(8, 80)
        Me.rbn2.Name = "rbn2"
        Me.rbn2.Size = New System.Drawing.Size(80, 30)
        Me.rbn2.TabIndex = 3
        Me.rbn2.Text = "Warning"
        Me.rbn2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'rbn1
        '
        Me.rbn1.Appearance = System.Windows.Forms.Appearance.Button
        Me.rbn1.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.rbn1.Location = New System.Drawing.Point(8, 48)
        Me.rbn1.Name = "rbn1"
        Me.rbn1.Size = New System.Drawing.Size(80, 30)
        Me.rbn1.TabIndex = 2
        Me.rbn1.Text = "Regulatory"
        Me.rbn1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'mnuSignText
        '
        Me.mnuSignText.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.mnuSignTextEdit, Me.mnuSignTextReset})
        '
        'mnuSignTextEdit
        '
        Me.mnuSignTextEdit.Index = 0
        Me.mnuSignTextEdit.Text = "Edit"
        '
        'mnuSignTextReset
        '
        Me.mnuSignTextReset.Index = 1
        Me.mnuSignTextReset.Text = "Reset"
        '
        'cbxLineType
        '
        Me.cbxLineType.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbxLineType.Location = New System.Drawing.Point(48, 8)
        Me.cbxLineType.Name = "cbxLineType"
        Me.cbxLineType.Size = New System.Drawing.Size(144, 21)
        Me.cbxLineType.TabIndex = 14
        '
        'lblPlace
        '
        Me.lblPlace.Location = New System.Drawing.Point(8, 8)
        Me.lblPlace.Name = "lblPlace"
        Me.lblPlace.Size = New System.Drawing.Size(40, 23)
        Me.lblPlace.TabIndex = 13
        Me.lblPlace.Text = "Place:"
        '
        'pbxHelp
        '
        Me.pbxHelp.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.pbxHelp.Image = CType(resources.GetObject("pbxHelp.Image"), System.Drawing.Image)
        Me.pbxHelp.Location = New System.Drawing.Point(344, 8)
        Me.pbxHelp.Name = "pbxHelp"
        Me.pbxHelp.Size = New System.Drawing.Size(22, 22)
        Me.pbxHelp.TabIndex = 15
        Me.pbxHelp.TabStop = False
        '
        'pbxTrafficBig
        '
        Me.pbxTrafficBig.Cursor = System.Windows.Forms.Cursors.Default
        Me.pbxTrafficBig.Location = New System.Drawing.Point(232, 40)
        Me.pbxTrafficBig.Name = "pbxTrafficBig"
        Me.pbxTrafficBig.Size = New System.Drawing.Size(136, 136)
        Me.pbxTrafficBig.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.pbxTrafficBig.TabIndex = 22
        Me.pbxTrafficBig.TabStop = False
        '
        'ctlTrafficSigning
        '
        Me.Controls.Add(Me.pbxTrafficBig)
        Me.Controls.Add(Me.pbxHelp)
        Me.Controls.Add(Me.gbxSigns)
        Me.Controls.Add(Me.cbxLineType)
        Me.Controls.Add(Me.lblPlace)
        Me.Controls.Add(Me.gbxStatus)
        Me.Controls.Add(Me.gbxStructures)
        Me.Controls.Add(Me.btnApply)
        Me.Name = "ctlTrafficSigning"
        Me.Size = New System.Drawing.Size(376, 640)
        Me.gbxStatus.ResumeLayout(False)
        Me.gbxStructures.ResumeLayout(False)
        Me.gbxSigns.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents gbxStatus As System.Windows.Forms.GroupBox
    Friend WithEvents rbnProposed As System.Windows.Forms.RadioButton
    Friend WithEvents rbnExisting As System.Windows.Forms.RadioButton
    Friend WithEvents gbxStructures As System.Windows.Forms.GroupBox
    Friend WithEvents btnApply As System.Windows.Forms.Button
    Friend WithEvents mnuSignText As System.Windows.Forms.ContextMenu
    Friend WithEvents mnuSignTextEdit As System.Windows.Forms.MenuItem
    Friend WithEvents mnuSignTextReset As System.Windows.Forms.MenuItem
    Friend WithEvents imlSignButtons As System.Windows.Forms.ImageList
    Friend WithEvents rbn5 As System.Windows.Forms.RadioButton
    Friend WithEvents rbn4 As System.Windows.Forms.RadioButton
    Friend WithEvents rbn3 As System.Windows.Forms.RadioButton
    Friend WithEvents rbn2 As System.Windows.Forms.RadioButton
    Friend WithEvents rbn1 As System.Windows.Forms.RadioButton
    Friend WithEvents btn1 As System.Windows.Forms.RadioButton
    Friend WithEvents btn2 As System.Windows.Forms.RadioButton
    Friend WithEvents btn3 As System.Windows.Forms.RadioButton
    Friend WithEvents btn4 As System.Windows.Forms.RadioButton
    Friend WithEvents btn5 As System.Windows.Forms.RadioButton
    Friend WithEvents btn6 As System.Windows.Forms.RadioButton
    Friend WithEvents btn7 As System.Windows.Forms.RadioButton
    Friend WithEvents btn8 As System.Windows.Forms.RadioButton
    Friend WithEvents btn9 As System.Windows.Forms.RadioButton
    Friend WithEvents btn10 As System.Windows.Forms.RadioButton
    Friend WithEvents cbxLineType As System.Windows.Forms.ComboBox
    Friend WithEvents lblPlace As System.Windows.Forms.Label
    Friend WithEvents pbxHelp As System.Windows.Forms.PictureBox
    Public WithEvents pbxTrafficBig As System.Windows.Forms.PictureBox
    Public WithEvents pbxTrafficSmall As System.Windows.Forms.PictureBox
    Public WithEvents gbxSigns As System.Windows.Forms.GroupBox
    Public WithEvents tvwSigns As System.Windows.Forms.TreeView
    Friend WithEvents rbn7 As System.Windows.Forms.RadioButton
    Friend WithEvents rbn6 As System.Windows.Forms.RadioButton
    Friend WithEvents chkCSUP As System.Windows.Forms.CheckBox
    Friend WithEvents chkFHWA As System.Windows.Forms.CheckBox

End Class
