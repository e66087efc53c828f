<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmMain
#Region " Windows Form Designer generated code "

    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    Private components As System.ComponentModel.IContainer

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()

        Me.components = New System.ComponentModel.Container

        '*************************************************************************************************
        'WARNING:  any changes to component names or initial property values could cause errors because 
        'this code is tightly tied to names and values on the form's resource (.RESX) file.
        'Do NOT change anything below unless you are really sure what you are doing
        '*************************************************************************************************

        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmMain))
        Me.imlIcons = New System.Windows.Forms.ImageList(Me.components)
        Me.mainMenu = New System.Windows.Forms.MainMenu(Me.components)
        Me.mnuGroupItems = New System.Windows.Forms.MenuItem
        Me.mnuSep = New System.Windows.Forms.MenuItem
        Me.mnuSelectAll = New System.Windows.Forms.MenuItem
        Me.mnuDeselectAll = New System.Windows.Forms.MenuItem
        Me.mnuAddOns = New System.Windows.Forms.MenuItem
        Me.mnuOptions = New System.Windows.Forms.MenuItem
        Me.mnuOptionsOnTop = New System.Windows.Forms.MenuItem
        Me.mnuHelp = New System.Windows.Forms.MenuItem
        Me.MenuItem2 = New System.Windows.Forms.MenuItem
        Me.mnuHelpAbout = New System.Windows.Forms.MenuItem
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.Panel3 = New System.Windows.Forms.Panel
        Me.pbxMain = New System.Windows.Forms.PictureBox
        Me.btnSettings = New System.Windows.Forms.Button
        Me.Splitter2 = New System.Windows.Forms.Splitter
        Me.TreeViewGroups = New System.Windows.Forms.TreeView
        Me.imlSettings = New System.Windows.Forms.ImageList(Me.components)
        Me.Panel2 = New System.Windows.Forms.Panel
        Me.pnlWFHolder = New System.Windows.Forms.Panel
        Me.Splitter1 = New System.Windows.Forms.Splitter
        Me.movePicBox = New System.Windows.Forms.PictureBox
        Me.Panel1.SuspendLayout()
        Me.Panel3.SuspendLayout()
        CType(Me.pbxMain, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel2.SuspendLayout()
        CType(Me.movePicBox, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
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
        '
        'mainMenu
        '
        Me.mainMenu.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.mnuGroupItems, Me.mnuAddOns, Me.mnuOptions, Me.mnuHelp})
        '
        'mnuGroupItems
        '
        Me.mnuGroupItems.Index = 0
        Me.mnuGroupItems.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.mnuSep, Me.mnuSelectAll, Me.mnuDeselectAll})
        Me.mnuGroupItems.Text = "Group Display"
        '
        'mnuSep
        '
        Me.mnuSep.Index = 0
        Me.mnuSep.Text = "-"
        '
        'mnuSelectAll
        '
        Me.mnuSelectAll.Index = 1
        Me.mnuSelectAll.Text = "Select All"
        '
        'mnuDeselectAll
        '
        Me.mnuDeselectAll.Index = 2
        Me.mnuDeselectAll.Text = "Deselect All"
        '
        'mnuAddOns
        '
        Me.mnuAddOns.Index = 1
        Me.mnuAddOns.Text = "Add On's"
        '
        'mnuOptions
        '
        Me.mnuOptions.Index = 2
        Me.mnuOptions.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.mnuOptionsOnTop})
        Me.mnuOptions.Text = "Options"
        '
        'mnuOptionsOnTop
        '
        Me.mnuOptionsOnTop.Index = 0
        Me.mnuOptionsOnTop.Text = "Always On Top"
        '
        'mnuHelp
        '
        Me.mnuHelp.Index = 3
        Me.mnuHelp.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.MenuItem2, Me.mnuHelpAbout})
        Me.mnuHelp.Text = "Help"
        '
        'MenuItem2
        '
        Me.MenuItem2.Index = 0
        Me.MenuItem2.Text = "-"
        '
        'mnuHelpAbout
        '
        Me.mnuHelpAbout.Index = 1
        Me.mnuHelpAbout.Text = "About BRINODEX Menu..."
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.Panel3)
        Me.Panel1.Controls.Add(Me.Splitter2)
        Me.Panel1.Controls.Add(Me.TreeViewGroups)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Left
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(200, 545)
        Me.Panel1.TabIndex = 0
        '
        'Panel3
        '
        Me.Panel3.Controls.Add(Me.pbxMain)
        Me.Panel3.Controls.Add(Me.btnSettings)
        Me.Panel3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel3.Location = New System.Drawing.Point(0, 373)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(200, 172)
        Me.Panel3.TabIndex = 2
        '
        'pbxMain
        '
        Me.pbxMain.Anchor = (System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left)
        Me.pbxMain.Cursor = System.Windows.Forms.Cursors.Default
        Me.pbxMain.Location = New System.Drawing.Point(40, 8)
        Me.pbxMain.Name = "pbxMain"
        Me.pbxMain.Size = New System.Drawing.Size(120, 120)
        Me.pbxMain.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.pbxMain.TabIndex = 18
        Me.pbxMain.TabStop = False
        '
        'btnSettings
        '
        Me.btnSettings.Anchor = (System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left)
        Me.btnSettings.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnSettings.Location = New System.Drawing.Point(56, 142)
        Me.btnSettings.Name = "btnSettings"
        Me.btnSettings.Size = New System.Drawing.Size(75, 23)
        Me.btnSettings.TabIndex = 0
        Me.btnSettings.Text = "Settings..."
        '
        'Splitter2
        '
        Me.Splitter2.Dock = System.Windows.Forms.DockStyle.Top
        Me.Splitter2.Enabled = False
        Me.Splitter2.Location = New System.Drawing.Point(0, 370)
        Me.Splitter2.Name = "Splitter2"
        Me.Splitter2.Size = New System.Drawing.Size(200, 3)
        Me.Splitter2.TabIndex = 1
        Me.Splitter2.TabStop = False
        '
        'TreeViewGroups
        '
        Me.TreeViewGroups.Dock = System.Windows.Forms.DockStyle.Top
        Me.TreeViewGroups.HideSelection = False
        Me.TreeViewGroups.Location = New System.Drawing.Point(0, 0)
        Me.TreeViewGroups.Name = "TreeViewGroups"
        Me.TreeViewGroups.Size = New System.Drawing.Size(200, 370)
        Me.TreeViewGroups.TabIndex = 0
        '
        'imlSettings
        '
        Me.imlSettings.ImageStream = CType(resources.GetObject("imlSettings.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.imlSettings.TransparentColor = System.Drawing.Color.Fuchsia
        Me.imlSettings.Images.SetKeyName(0, "")
        Me.imlSettings.Images.SetKeyName(1, "")
        Me.imlSettings.Images.SetKeyName(2, "")
        Me.imlSettings.Images.SetKeyName(3, "")
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.pnlWFHolder)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel2.Location = New System.Drawing.Point(203, 0)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(229, 545)
        Me.Panel2.TabIndex = 2
        '
        'pnlWFHolder
        '
        Me.pnlWFHolder.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlWFHolder.Location = New System.Drawing.Point(0, 0)
        Me.pnlWFHolder.Name = "pnlWFHolder"
        Me.pnlWFHolder.Size = New System.Drawing.Size(229, 545)
        Me.pnlWFHolder.TabIndex = 3
        '
        'Splitter1
        '
        Me.Splitter1.Location = New System.Drawing.Point(200, 0)
        Me.Splitter1.Name = "Splitter1"
        Me.Splitter1.Size = New System.Drawing.Size(3, 545)
        Me.Splitter1.TabIndex = 0
        Me.Splitter1.TabStop = False
        '
        'movePicBox
        '
        Me.movePicBox.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.movePicBox.Location = New System.Drawing.Point(210, 0)
        Me.movePicBox.Name = "movePicBox"
        Me.movePicBox.Size = New System.Drawing.Size(120, 120)
        Me.movePicBox.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.movePicBox.TabIndex = 0
        Me.movePicBox.TabStop = False
        '
        'frmMain
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(432, 545)
        Me.Controls.Add(Me.movePicBox)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.Splitter1)
        Me.Controls.Add(Me.Panel1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Menu = Me.mainMenu
        Me.Name = "frmMain"
        Me.Text = "BRINODEX Menu"
        Me.Panel1.ResumeLayout(False)
        Me.Panel3.ResumeLayout(False)
        CType(Me.pbxMain, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel2.ResumeLayout(False)
        CType(Me.movePicBox, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents mainMenu As System.Windows.Forms.MainMenu
    Friend WithEvents mnuGroupItems As System.Windows.Forms.MenuItem
    Friend WithEvents mnuSep As System.Windows.Forms.MenuItem
    Friend WithEvents mnuSelectAll As System.Windows.Forms.MenuItem
    Friend WithEvents mnuDeselectAll As System.Windows.Forms.MenuItem
    Friend WithEvents imlIcons As System.Windows.Forms.ImageList
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents TreeViewGroups As System.Windows.Forms.TreeView
    Friend WithEvents mnuHelp As System.Windows.Forms.MenuItem
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents pnlWFHolder As System.Windows.Forms.Panel
    Friend WithEvents mnuOptions As System.Windows.Forms.MenuItem
    Friend WithEvents mnuOptionsOnTop As System.Windows.Forms.MenuItem
    Friend WithEvents imlSettings As System.Windows.Forms.ImageList
    Friend WithEvents Splitter2 As System.Windows.Forms.Splitter
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents btnSettings As System.Windows.Forms.Button
    Friend WithEvents MenuItem2 As System.Windows.Forms.MenuItem
    Friend WithEvents mnuHelpAbout As System.Windows.Forms.MenuItem
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox2 As System.Windows.Forms.PictureBox
    Friend WithEvents movePicBox As System.Windows.Forms.PictureBox
    Public WithEvents Splitter1 As System.Windows.Forms.Splitter
    Public WithEvents pbxMain As System.Windows.Forms.PictureBox
    Friend WithEvents mnuAddOns As System.Windows.Forms.MenuItem

#End Region

End Class
