Partial Class ctlStandard
    Inherits System.Windows.Forms.UserControl

    'UserControl overrides dispose to clean up the component list.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

  Friend WithEvents gbxStatus As System.Windows.Forms.GroupBox
  Friend WithEvents imlIcons As System.Windows.Forms.ImageList
  Friend WithEvents rbn2 As System.Windows.Forms.RadioButton
  Friend WithEvents rbn1 As System.Windows.Forms.RadioButton
  Friend WithEvents rbn3 As System.Windows.Forms.RadioButton
  Friend WithEvents rbn4 As System.Windows.Forms.RadioButton
  Friend WithEvents rbn5 As System.Windows.Forms.RadioButton
  Friend WithEvents rbn6 As System.Windows.Forms.RadioButton
  Friend WithEvents rbn7 As System.Windows.Forms.RadioButton
  Friend WithEvents rbn8 As System.Windows.Forms.RadioButton
  Friend WithEvents rbn9 As System.Windows.Forms.RadioButton
  Friend WithEvents rbn11 As System.Windows.Forms.RadioButton
  Friend WithEvents rbn10 As System.Windows.Forms.RadioButton
  Friend WithEvents cbxType As System.Windows.Forms.ComboBox
  Friend WithEvents lblType As System.Windows.Forms.Label
  Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
  Friend WithEvents pnlFilter As System.Windows.Forms.Panel
  Friend WithEvents pnlUserFilter As System.Windows.Forms.Panel
  Friend WithEvents rbnProposed As System.Windows.Forms.RadioButton
  Friend WithEvents rbnExisting As System.Windows.Forms.RadioButton
  Friend WithEvents chkShowLines As System.Windows.Forms.RadioButton
  Friend WithEvents chkShowText As System.Windows.Forms.RadioButton
  Friend WithEvents chkShowCells As System.Windows.Forms.RadioButton
  Friend WithEvents chkShowPatterns As System.Windows.Forms.RadioButton
  Friend WithEvents chkShowAll As System.Windows.Forms.RadioButton
  Friend WithEvents chkUserFilter1 As System.Windows.Forms.RadioButton
  Friend WithEvents chkUserFilter2 As System.Windows.Forms.RadioButton
  Friend WithEvents chkuserFilter3 As System.Windows.Forms.RadioButton
  Friend WithEvents chkUserFilter4 As System.Windows.Forms.RadioButton
  Friend WithEvents chkUserFilterAll As System.Windows.Forms.RadioButton
  Friend WithEvents pbxHelp As System.Windows.Forms.PictureBox
  Friend WithEvents mnuText As System.Windows.Forms.ContextMenu
  Friend WithEvents mnuTextEdit As System.Windows.Forms.MenuItem
  Friend WithEvents mnuTextDelete As System.Windows.Forms.MenuItem
  Friend WithEvents cbxPickList As System.Windows.Forms.ComboBox
  Friend WithEvents lblPickList As System.Windows.Forms.Label
    Friend WithEvents ColumnHeader1 As System.Windows.Forms.ColumnHeader
  Public WithEvents pbxStandard As System.Windows.Forms.PictureBox
  Public WithEvents gbxMain As System.Windows.Forms.GroupBox
  Public WithEvents lvwCommands As System.Windows.Forms.ListView
  Friend WithEvents rbn12 As System.Windows.Forms.RadioButton
  Friend WithEvents rbn13 As System.Windows.Forms.RadioButton
  Friend WithEvents chkUserFilter5 As System.Windows.Forms.RadioButton

  'NOTE: The following procedure is required by the Windows Form Designer
  'It can be modified using the Windows Form Designer.
  'Do not modify it using the code editor.
  <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
    Me.components = New System.ComponentModel.Container
    Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ctlStandard))
    Me.gbxStatus = New System.Windows.Forms.GroupBox
    Me.rbnProposed = New System.Windows.Forms.RadioButton
    Me.rbnExisting = New System.Windows.Forms.RadioButton
    Me.imlIcons = New System.Windows.Forms.ImageList(Me.components)
    Me.gbxMain = New System.Windows.Forms.GroupBox
    Me.rbn13 = New System.Windows.Forms.RadioButton
    Me.rbn12 = New System.Windows.Forms.RadioButton
    Me.pbxStandard = New System.Windows.Forms.PictureBox
    Me.lblPickList = New System.Windows.Forms.Label
    Me.cbxPickList = New System.Windows.Forms.ComboBox
    Me.lblType = New System.Windows.Forms.Label
    Me.lvwCommands = New System.Windows.Forms.ListView
    Me.ColumnHeader1 = New System.Windows.Forms.ColumnHeader
    Me.pnlFilter = New System.Windows.Forms.Panel
    Me.chkShowAll = New System.Windows.Forms.RadioButton
    Me.chkShowPatterns = New System.Windows.Forms.RadioButton
    Me.chkShowCells = New System.Windows.Forms.RadioButton
    Me.chkShowText = New System.Windows.Forms.RadioButton
    Me.chkShowLines = New System.Windows.Forms.RadioButton
    Me.pnlUserFilter = New System.Windows.Forms.Panel
    Me.chkUserFilter5 = New System.Windows.Forms.RadioButton
    Me.chkUserFilter1 = New System.Windows.Forms.RadioButton
    Me.chkUserFilter2 = New System.Windows.Forms.RadioButton
    Me.chkuserFilter3 = New System.Windows.Forms.RadioButton
    Me.chkUserFilter4 = New System.Windows.Forms.RadioButton
    Me.chkUserFilterAll = New System.Windows.Forms.RadioButton
    Me.rbn4 = New System.Windows.Forms.RadioButton
    Me.rbn10 = New System.Windows.Forms.RadioButton
    Me.rbn9 = New System.Windows.Forms.RadioButton
    Me.rbn8 = New System.Windows.Forms.RadioButton
    Me.rbn5 = New System.Windows.Forms.RadioButton
    Me.rbn6 = New System.Windows.Forms.RadioButton
    Me.rbn7 = New System.Windows.Forms.RadioButton
    Me.rbn2 = New System.Windows.Forms.RadioButton
    Me.rbn1 = New System.Windows.Forms.RadioButton
    Me.rbn3 = New System.Windows.Forms.RadioButton
    Me.rbn11 = New System.Windows.Forms.RadioButton
    Me.cbxType = New System.Windows.Forms.ComboBox
    Me.mnuText = New System.Windows.Forms.ContextMenu
    Me.mnuTextEdit = New System.Windows.Forms.MenuItem
    Me.mnuTextDelete = New System.Windows.Forms.MenuItem
    Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
    Me.pbxHelp = New System.Windows.Forms.PictureBox
    Me.gbxStatus.SuspendLayout()
    Me.gbxMain.SuspendLayout()
    CType(Me.pbxStandard, System.ComponentModel.ISupportInitialize).BeginInit()
    Me.pnlFilter.SuspendLayout()
    Me.pnlUserFilter.SuspendLayout()
    CType(Me.pbxHelp, System.ComponentModel.ISupportInitialize).BeginInit()
    Me.SuspendLayout()
    '
    'gbxStatus
    '
    Me.gbxStatus.Controls.Add(Me.rbnProposed)
    Me.gbxStatus.Controls.Add(Me.rbnExisting)
    Me.gbxStatus.FlatStyle = System.Windows.Forms.FlatStyle.System
    Me.gbxStatus.Location = New System.Drawing.Point(8, 8)
    Me.gbxStatus.Name = "gbxStatus"
    Me.gbxStatus.Size = New System.Drawing.Size(208, 48)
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
    Me.rbnExisting.Location = New System.Drawing.Point(24, 16)
    Me.rbnExisting.Name = "rbnExisting"
    Me.rbnExisting.Size = New System.Drawing.Size(64, 24)
    Me.rbnExisting.TabIndex = 0
    Me.rbnExisting.Text = "Existing"
    '
    'imlIcons
    '
    Me.imlIcons.ImageStream = CType(resources.GetObject("imlIcons.ImageStream"), System.Windows.Forms.ImageListStreamer)
    Me.imlIcons.TransparentColor = System.Drawing.Color.Fuchsia
    Me.imlIcons.Images.SetKeyName(0, "")
    Me.imlIcons.Images.SetKeyName(1, "")
    Me.imlIcons.Images.SetKeyName(2, "")
    Me.imlIcons.Images.SetKeyName(3, "")
    Me.imlIcons.Images.SetKeyName(4, "")
    Me.imlIcons.Images.SetKeyName(5, "")
    Me.imlIcons.Images.SetKeyName(6, "")
    Me.imlIcons.Images.SetKeyName(7, "")
    Me.imlIcons.Images.SetKeyName(8, "")
    Me.imlIcons.Images.SetKeyName(9, "")
    Me.imlIcons.Images.SetKeyName(10, "")
    Me.imlIcons.Images.SetKeyName(11, "")
    Me.imlIcons.Images.SetKeyName(12, "")
    Me.imlIcons.Images.SetKeyName(13, "")
    Me.imlIcons.Images.SetKeyName(14, "")
    Me.imlIcons.Images.SetKeyName(15, "")
    Me.imlIcons.Images.SetKeyName(16, "")
    Me.imlIcons.Images.SetKeyName(17, "")
    Me.imlIcons.Images.SetKeyName(18, "")
    Me.imlIcons.Images.SetKeyName(19, "")
    Me.imlIcons.Images.SetKeyName(20, "")
    Me.imlIcons.Images.SetKeyName(21, "")
    Me.imlIcons.Images.SetKeyName(22, "")
    Me.imlIcons.Images.SetKeyName(23, "block.bmp")
    '
    'gbxMain
    '
    Me.gbxMain.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                Or System.Windows.Forms.AnchorStyles.Left) _
                Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
    Me.gbxMain.Controls.Add(Me.rbn13)
    Me.gbxMain.Controls.Add(Me.rbn12)
    Me.gbxMain.Controls.Add(Me.pbxStandard)
    Me.gbxMain.Controls.Add(Me.lblPickList)
    Me.gbxMain.Controls.Add(Me.cbxPickList)
    Me.gbxMain.Controls.Add(Me.lblType)
    Me.gbxMain.Controls.Add(Me.lvwCommands)
    Me.gbxMain.Controls.Add(Me.pnlFilter)
    Me.gbxMain.Controls.Add(Me.pnlUserFilter)
    Me.gbxMain.Controls.Add(Me.rbn4)
    Me.gbxMain.Controls.Add(Me.rbn10)
    Me.gbxMain.Controls.Add(Me.rbn9)
    Me.gbxMain.Controls.Add(Me.rbn8)
    Me.gbxMain.Controls.Add(Me.rbn5)
    Me.gbxMain.Controls.Add(Me.rbn6)
    Me.gbxMain.Controls.Add(Me.rbn7)
    Me.gbxMain.Controls.Add(Me.rbn2)
    Me.gbxMain.Controls.Add(Me.rbn1)
    Me.gbxMain.Controls.Add(Me.rbn3)
    Me.gbxMain.Controls.Add(Me.rbn11)
    Me.gbxMain.Controls.Add(Me.cbxType)
    Me.gbxMain.FlatStyle = System.Windows.Forms.FlatStyle.System
    Me.gbxMain.Location = New System.Drawing.Point(8, 64)
    Me.gbxMain.Name = "gbxMain"
    Me.gbxMain.Size = New System.Drawing.Size(296, 608)
    Me.gbxMain.TabIndex = 0
    Me.gbxMain.TabStop = False
    Me.gbxMain.Text = "Standard"
    '
    'rbn13
    '
    Me.rbn13.Appearance = System.Windows.Forms.Appearance.Button
    Me.rbn13.FlatStyle = System.Windows.Forms.FlatStyle.System
    Me.rbn13.Location = New System.Drawing.Point(8, 464)
    Me.rbn13.Name = "rbn13"
    Me.rbn13.Size = New System.Drawing.Size(88, 30)
    Me.rbn13.TabIndex = 17
    Me.rbn13.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
    '
    'rbn12
    '
    Me.rbn12.Appearance = System.Windows.Forms.Appearance.Button
    Me.rbn12.FlatStyle = System.Windows.Forms.FlatStyle.System
    Me.rbn12.Location = New System.Drawing.Point(8, 432)
    Me.rbn12.Name = "rbn12"
    Me.rbn12.Size = New System.Drawing.Size(88, 30)
    Me.rbn12.TabIndex = 16
    Me.rbn12.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
    '
    'pbxStandard
    '
    Me.pbxStandard.Cursor = System.Windows.Forms.Cursors.Default
    Me.pbxStandard.Location = New System.Drawing.Point(8, 512)
    Me.pbxStandard.Name = "pbxStandard"
    Me.pbxStandard.Size = New System.Drawing.Size(88, 88)
    Me.pbxStandard.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
    Me.pbxStandard.TabIndex = 21
    Me.pbxStandard.TabStop = False
    '
    'lblPickList
    '
    Me.lblPickList.Location = New System.Drawing.Point(104, 48)
    Me.lblPickList.Name = "lblPickList"
    Me.lblPickList.Size = New System.Drawing.Size(96, 21)
    Me.lblPickList.TabIndex = 1
    Me.lblPickList.Text = "Pick List:"
    Me.lblPickList.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
    '
    'cbxPickList
    '
    Me.cbxPickList.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
    Me.cbxPickList.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
    Me.cbxPickList.Location = New System.Drawing.Point(104, 72)
    Me.cbxPickList.Name = "cbxPickList"
    Me.cbxPickList.Size = New System.Drawing.Size(184, 21)
    Me.cbxPickList.TabIndex = 3
    '
    'lblType
    '
    Me.lblType.Location = New System.Drawing.Point(24, 48)
    Me.lblType.Name = "lblType"
    Me.lblType.Size = New System.Drawing.Size(72, 21)
    Me.lblType.TabIndex = 0
    Me.lblType.Text = "Material:"
    Me.lblType.TextAlign = System.Drawing.ContentAlignment.MiddleRight
    '
    'lvwCommands
    '
    Me.lvwCommands.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                Or System.Windows.Forms.AnchorStyles.Left) _
                Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
    Me.lvwCommands.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader1})
    Me.lvwCommands.FullRowSelect = True
    Me.lvwCommands.HeaderStyle = System.Windows.Forms.ColumnHeaderStyle.None
    Me.lvwCommands.HideSelection = False
    Me.lvwCommands.LabelEdit = True
    Me.lvwCommands.Location = New System.Drawing.Point(104, 80)
    Me.lvwCommands.MultiSelect = False
    Me.lvwCommands.Name = "lvwCommands"
    Me.lvwCommands.Size = New System.Drawing.Size(184, 520)
    Me.lvwCommands.SmallImageList = Me.imlIcons
    Me.lvwCommands.TabIndex = 18
    Me.lvwCommands.UseCompatibleStateImageBehavior = False
    Me.lvwCommands.View = System.Windows.Forms.View.Details
    '
    'pnlFilter
    '
    Me.pnlFilter.Controls.Add(Me.chkShowAll)
    Me.pnlFilter.Controls.Add(Me.chkShowPatterns)
    Me.pnlFilter.Controls.Add(Me.chkShowCells)
    Me.pnlFilter.Controls.Add(Me.chkShowText)
    Me.pnlFilter.Controls.Add(Me.chkShowLines)
    Me.pnlFilter.Location = New System.Drawing.Point(104, 16)
    Me.pnlFilter.Name = "pnlFilter"
    Me.pnlFilter.Size = New System.Drawing.Size(128, 24)
    Me.pnlFilter.TabIndex = 20
    '
    'chkShowAll
    '
    Me.chkShowAll.Appearance = System.Windows.Forms.Appearance.Button
    Me.chkShowAll.Location = New System.Drawing.Point(96, 0)
    Me.chkShowAll.Name = "chkShowAll"
    Me.chkShowAll.Size = New System.Drawing.Size(32, 24)
    Me.chkShowAll.TabIndex = 4
    Me.chkShowAll.Text = "All"
    Me.chkShowAll.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
    '
    'chkShowPatterns
    '
    Me.chkShowPatterns.Appearance = System.Windows.Forms.Appearance.Button
    Me.chkShowPatterns.ImageIndex = 8
    Me.chkShowPatterns.ImageList = Me.imlIcons
    Me.chkShowPatterns.Location = New System.Drawing.Point(72, 0)
    Me.chkShowPatterns.Name = "chkShowPatterns"
    Me.chkShowPatterns.Size = New System.Drawing.Size(24, 24)
    Me.chkShowPatterns.TabIndex = 3
    '
    'chkShowCells
    '
    Me.chkShowCells.Appearance = System.Windows.Forms.Appearance.Button
    Me.chkShowCells.ImageIndex = 2
    Me.chkShowCells.ImageList = Me.imlIcons
    Me.chkShowCells.Location = New System.Drawing.Point(48, 0)
    Me.chkShowCells.Name = "chkShowCells"
    Me.chkShowCells.Size = New System.Drawing.Size(24, 24)
    Me.chkShowCells.TabIndex = 2
    '
    'chkShowText
    '
    Me.chkShowText.Appearance = System.Windows.Forms.Appearance.Button
    Me.chkShowText.ImageIndex = 1
    Me.chkShowText.ImageList = Me.imlIcons
    Me.chkShowText.Location = New System.Drawing.Point(24, 0)
    Me.chkShowText.Name = "chkShowText"
    Me.chkShowText.Size = New System.Drawing.Size(24, 24)
    Me.chkShowText.TabIndex = 1
    '
    'chkShowLines
    '
    Me.chkShowLines.Appearance = System.Windows.Forms.Appearance.Button
    Me.chkShowLines.ImageIndex = 0
    Me.chkShowLines.ImageList = Me.imlIcons
    Me.chkShowLines.Location = New System.Drawing.Point(0, 0)
    Me.chkShowLines.Name = "chkShowLines"
    Me.chkShowLines.Size = New System.Drawing.Size(24, 24)
    Me.chkShowLines.TabIndex = 0
    '
    'pnlUserFilter
    '
    Me.pnlUserFilter.Controls.Add(Me.chkUserFilter5)
    Me.pnlUserFilter.Controls.Add(Me.chkUserFilter1)
    Me.pnlUserFilter.Controls.Add(Me.chkUserFilter2)
    Me.pnlUserFilter.Controls.Add(Me.chkuserFilter3)
    Me.pnlUserFilter.Controls.Add(Me.chkUserFilter4)
    Me.pnlUserFilter.Controls.Add(Me.chkUserFilterAll)
    Me.pnlUserFilter.Location = New System.Drawing.Point(160, 40)
    Me.pnlUserFilter.Name = "pnlUserFilter"
    Me.pnlUserFilter.Size = New System.Drawing.Size(128, 24)
    Me.pnlUserFilter.TabIndex = 20
    '
    'chkUserFilter5
    '
    Me.chkUserFilter5.Appearance = System.Windows.Forms.Appearance.Button
    Me.chkUserFilter5.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.chkUserFilter5.ForeColor = System.Drawing.Color.Maroon
    Me.chkUserFilter5.Location = New System.Drawing.Point(96, 0)
    Me.chkUserFilter5.Name = "chkUserFilter5"
    Me.chkUserFilter5.Size = New System.Drawing.Size(24, 24)
    Me.chkUserFilter5.TabIndex = 5
    Me.chkUserFilter5.Text = "5"
    Me.chkUserFilter5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
    '
    'chkUserFilter1
    '
    Me.chkUserFilter1.Appearance = System.Windows.Forms.Appearance.Button
    Me.chkUserFilter1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.chkUserFilter1.ForeColor = System.Drawing.Color.Maroon
    Me.chkUserFilter1.Location = New System.Drawing.Point(0, 0)
    Me.chkUserFilter1.Name = "chkUserFilter1"
    Me.chkUserFilter1.Size = New System.Drawing.Size(24, 24)
    Me.chkUserFilter1.TabIndex = 0
    Me.chkUserFilter1.Text = "1"
    Me.chkUserFilter1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
    '
    'chkUserFilter2
    '
    Me.chkUserFilter2.Appearance = System.Windows.Forms.Appearance.Button
    Me.chkUserFilter2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.chkUserFilter2.ForeColor = System.Drawing.Color.Maroon
    Me.chkUserFilter2.Location = New System.Drawing.Point(24, 0)
    Me.chkUserFilter2.Name = "chkUserFilter2"
    Me.chkUserFilter2.Size = New System.Drawing.Size(24, 24)
    Me.chkUserFilter2.TabIndex = 1
    Me.chkUserFilter2.Text = "2"
    Me.chkUserFilter2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
    '
    'chkuserFilter3
    '
    Me.chkuserFilter3.Appearance = System.Windows.Forms.Appearance.Button
    Me.chkuserFilter3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.chkuserFilter3.ForeColor = System.Drawing.Color.Maroon
    Me.chkuserFilter3.Location = New System.Drawing.Point(48, 0)
    Me.chkuserFilter3.Name = "chkuserFilter3"
    Me.chkuserFilter3.Size = New System.Drawing.Size(24, 24)
    Me.chkuserFilter3.TabIndex = 2
    Me.chkuserFilter3.Text = "3"
    Me.chkuserFilter3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
    '
    'chkUserFilter4
    '
    Me.chkUserFilter4.Appearance = System.Windows.Forms.Appearance.Button
    Me.chkUserFilter4.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.chkUserFilter4.ForeColor = System.Drawing.Color.Maroon
    Me.chkUserFilter4.Location = New System.Drawing.Point(72, 0)
    Me.chkUserFilter4.Name = "chkUserFilter4"
    Me.chkUserFilter4.Size = New System.Drawing.Size(24, 24)
    Me.chkUserFilter4.TabIndex = 3
    Me.chkUserFilter4.Text = "4"
    Me.chkUserFilter4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
    '
    'chkUserFilterAll
    '
    Me.chkUserFilterAll.Appearance = System.Windows.Forms.Appearance.Button
    Me.chkUserFilterAll.Location = New System.Drawing.Point(96, 0)
    Me.chkUserFilterAll.Name = "chkUserFilterAll"
    Me.chkUserFilterAll.Size = New System.Drawing.Size(32, 24)
    Me.chkUserFilterAll.TabIndex = 4
    Me.chkUserFilterAll.Text = "All"
    Me.chkUserFilterAll.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
    '
    'rbn4
    '
    Me.rbn4.Appearance = System.Windows.Forms.Appearance.Button
    Me.rbn4.FlatStyle = System.Windows.Forms.FlatStyle.System
    Me.rbn4.Location = New System.Drawing.Point(8, 176)
    Me.rbn4.Name = "rbn4"
    Me.rbn4.Size = New System.Drawing.Size(88, 30)
    Me.rbn4.TabIndex = 8
    Me.rbn4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
    '
    'rbn10
    '
    Me.rbn10.Appearance = System.Windows.Forms.Appearance.Button
    Me.rbn10.FlatStyle = System.Windows.Forms.FlatStyle.System
    Me.rbn10.Location = New System.Drawing.Point(8, 368)
    Me.rbn10.Name = "rbn10"
    Me.rbn10.Size = New System.Drawing.Size(88, 30)
    Me.rbn10.TabIndex = 14
    Me.rbn10.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
    '
    'rbn9
    '
    Me.rbn9.Appearance = System.Windows.Forms.Appearance.Button
    Me.rbn9.FlatStyle = System.Windows.Forms.FlatStyle.System
    Me.rbn9.Location = New System.Drawing.Point(8, 336)
    Me.rbn9.Name = "rbn9"
    Me.rbn9.Size = New System.Drawing.Size(88, 30)
    Me.rbn9.TabIndex = 13
    Me.rbn9.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
    '
    'rbn8
    '
    Me.rbn8.Appearance = System.Windows.Forms.Appearance.Button
    Me.rbn8.FlatStyle = System.Windows.Forms.FlatStyle.System
    Me.rbn8.Location = New System.Drawing.Point(8, 304)
    Me.rbn8.Name = "rbn8"
    Me.rbn8.Size = New System.Drawing.Size(88, 30)
    Me.rbn8.TabIndex = 12
    Me.rbn8.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
    '
    'rbn5
    '
    Me.rbn5.Appearance = System.Windows.Forms.Appearance.Button
    Me.rbn5.FlatStyle = System.Windows.Forms.FlatStyle.System
    Me.rbn5.Location = New System.Drawing.Point(8, 208)
    Me.rbn5.Name = "rbn5"
    Me.rbn5.Size = New System.Drawing.Size(88, 30)
    Me.rbn5.TabIndex = 9
    Me.rbn5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
    '
    'rbn6
    '
    Me.rbn6.Appearance = System.Windows.Forms.Appearance.Button
    Me.rbn6.FlatStyle = System.Windows.Forms.FlatStyle.System
    Me.rbn6.Location = New System.Drawing.Point(8, 240)
    Me.rbn6.Name = "rbn6"
    Me.rbn6.Size = New System.Drawing.Size(88, 30)
    Me.rbn6.TabIndex = 10
    Me.rbn6.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
    '
    'rbn7
    '
    Me.rbn7.Appearance = System.Windows.Forms.Appearance.Button
    Me.rbn7.FlatStyle = System.Windows.Forms.FlatStyle.System
    Me.rbn7.Location = New System.Drawing.Point(8, 272)
    Me.rbn7.Name = "rbn7"
    Me.rbn7.Size = New System.Drawing.Size(88, 30)
    Me.rbn7.TabIndex = 11
    Me.rbn7.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
    '
    'rbn2
    '
    Me.rbn2.Appearance = System.Windows.Forms.Appearance.Button
    Me.rbn2.FlatStyle = System.Windows.Forms.FlatStyle.System
    Me.rbn2.Location = New System.Drawing.Point(8, 112)
    Me.rbn2.Name = "rbn2"
    Me.rbn2.Size = New System.Drawing.Size(88, 30)
    Me.rbn2.TabIndex = 6
    Me.rbn2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
    '
    'rbn1
    '
    Me.rbn1.Appearance = System.Windows.Forms.Appearance.Button
    Me.rbn1.FlatStyle = System.Windows.Forms.FlatStyle.System
    Me.rbn1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.rbn1.Location = New System.Drawing.Point(8, 80)
    Me.rbn1.Name = "rbn1"
    Me.rbn1.Size = New System.Drawing.Size(88, 30)
    Me.rbn1.TabIndex = 5
    Me.rbn1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
    '
    'rbn3
    '
    Me.rbn3.Appearance = System.Windows.Forms.Appearance.Button
    Me.rbn3.FlatStyle = System.Windows.Forms.FlatStyle.System
    Me.rbn3.Location = New System.Drawing.Point(8, 144)
    Me.rbn3.Name = "rbn3"
    Me.rbn3.Size = New System.Drawing.Size(88, 30)
    Me.rbn3.TabIndex = 7
    Me.rbn3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
    '
    'rbn11
    '
    Me.rbn11.Appearance = System.Windows.Forms.Appearance.Button
    Me.rbn11.FlatStyle = System.Windows.Forms.FlatStyle.System
    Me.rbn11.Location = New System.Drawing.Point(8, 400)
    Me.rbn11.Name = "rbn11"
    Me.rbn11.Size = New System.Drawing.Size(88, 30)
    Me.rbn11.TabIndex = 15
    Me.rbn11.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
    '
    'cbxType
    '
    Me.cbxType.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
    Me.cbxType.Location = New System.Drawing.Point(104, 48)
    Me.cbxType.Name = "cbxType"
    Me.cbxType.Size = New System.Drawing.Size(128, 21)
    Me.cbxType.TabIndex = 2
    '
    'mnuText
    '
    Me.mnuText.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.mnuTextEdit, Me.mnuTextDelete})
    '
    'mnuTextEdit
    '
    Me.mnuTextEdit.Index = 0
    Me.mnuTextEdit.Text = "Edit"
    '
    'mnuTextDelete
    '
    Me.mnuTextDelete.Index = 1
    Me.mnuTextDelete.Text = "Delete"
    '
    'pbxHelp
    '
    Me.pbxHelp.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
    Me.pbxHelp.Image = CType(resources.GetObject("pbxHelp.Image"), System.Drawing.Image)
    Me.pbxHelp.Location = New System.Drawing.Point(280, 16)
    Me.pbxHelp.Name = "pbxHelp"
    Me.pbxHelp.Size = New System.Drawing.Size(22, 22)
    Me.pbxHelp.TabIndex = 20
    Me.pbxHelp.TabStop = False
    '
    'ctlStandard
    '
    Me.Controls.Add(Me.pbxHelp)
    Me.Controls.Add(Me.gbxMain)
    Me.Controls.Add(Me.gbxStatus)
    Me.Name = "ctlStandard"
    Me.Size = New System.Drawing.Size(312, 680)
    Me.gbxStatus.ResumeLayout(False)
    Me.gbxMain.ResumeLayout(False)
    CType(Me.pbxStandard, System.ComponentModel.ISupportInitialize).EndInit()
    Me.pnlFilter.ResumeLayout(False)
    Me.pnlUserFilter.ResumeLayout(False)
    CType(Me.pbxHelp, System.ComponentModel.ISupportInitialize).EndInit()
    Me.ResumeLayout(False)

  End Sub

End Class
