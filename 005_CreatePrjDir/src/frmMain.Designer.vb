Partial Class frmMain
    Inherits System.Windows.Forms.Form

    Protected Overloads Overrides Sub Dispose(ByVal Disposing As Boolean)
        If Disposing AndAlso Not components Is Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(Disposing)
    End Sub

    Public WithEvents txtProjectTree As System.Windows.Forms.TextBox
    Public WithEvents cmdBrowseTree As System.Windows.Forms.Button
    Public WithEvents chkPCFFile As System.Windows.Forms.CheckBox
    Public WithEvents txtJobNumber As System.Windows.Forms.TextBox
    Public WithEvents cmdBrowseDest As System.Windows.Forms.Button
    Public WithEvents txtDestination As System.Windows.Forms.TextBox
    Public WithEvents cmdClose As System.Windows.Forms.Button
    Public WithEvents cmdApply As System.Windows.Forms.Button
    Public WithEvents lblProjectTemplate As System.Windows.Forms.Label
    Public WithEvents lblJPN As System.Windows.Forms.Label
    Public WithEvents lblDestination As System.Windows.Forms.Label
    Public WithEvents btnAbout As System.Windows.Forms.Button
    Friend WithEvents folderBrowseDlg As System.Windows.Forms.FolderBrowserDialog
    Friend WithEvents stsBar As System.Windows.Forms.StatusBar
    Friend WithEvents imlButtons As System.Windows.Forms.ImageList
    Public ToolTip1 As System.Windows.Forms.ToolTip

    Private components As System.ComponentModel.IContainer
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(frmMain))
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.txtProjectTree = New System.Windows.Forms.TextBox
        Me.cmdBrowseTree = New System.Windows.Forms.Button
        Me.imlButtons = New System.Windows.Forms.ImageList(Me.components)
        Me.chkPCFFile = New System.Windows.Forms.CheckBox
        Me.txtJobNumber = New System.Windows.Forms.TextBox
        Me.cmdBrowseDest = New System.Windows.Forms.Button
        Me.txtDestination = New System.Windows.Forms.TextBox
        Me.cmdClose = New System.Windows.Forms.Button
        Me.cmdApply = New System.Windows.Forms.Button
        Me.lblProjectTemplate = New System.Windows.Forms.Label
        Me.lblJPN = New System.Windows.Forms.Label
        Me.lblDestination = New System.Windows.Forms.Label
        Me.btnAbout = New System.Windows.Forms.Button
        Me.folderBrowseDlg = New System.Windows.Forms.FolderBrowserDialog
        Me.stsBar = New System.Windows.Forms.StatusBar
        Me.SuspendLayout()
        '
        'txtProjectTree
        '
        Me.txtProjectTree.AcceptsReturn = True
        Me.txtProjectTree.AutoSize = False
        Me.txtProjectTree.BackColor = System.Drawing.SystemColors.Window
        Me.txtProjectTree.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtProjectTree.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtProjectTree.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtProjectTree.Location = New System.Drawing.Point(136, 8)
        Me.txtProjectTree.MaxLength = 0
        Me.txtProjectTree.Name = "txtProjectTree"
        Me.txtProjectTree.ReadOnly = True
        Me.txtProjectTree.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtProjectTree.Size = New System.Drawing.Size(257, 21)
        Me.txtProjectTree.TabIndex = 10
        Me.txtProjectTree.Text = ""
        '
        'cmdBrowseTree
        '
        Me.cmdBrowseTree.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.cmdBrowseTree.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdBrowseTree.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.cmdBrowseTree.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdBrowseTree.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdBrowseTree.ImageIndex = 0
        Me.cmdBrowseTree.ImageList = Me.imlButtons
        Me.cmdBrowseTree.Location = New System.Drawing.Point(400, 8)
        Me.cmdBrowseTree.Name = "cmdBrowseTree"
        Me.cmdBrowseTree.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdBrowseTree.Size = New System.Drawing.Size(21, 21)
        Me.cmdBrowseTree.TabIndex = 9
        Me.cmdBrowseTree.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'imlButtons
        '
        Me.imlButtons.ImageSize = New System.Drawing.Size(20, 20)
        Me.imlButtons.ImageStream = CType(resources.GetObject("imlButtons.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.imlButtons.TransparentColor = System.Drawing.Color.Fuchsia
        '
        'chkPCFFile
        '
        Me.chkPCFFile.BackColor = System.Drawing.SystemColors.Control
        Me.chkPCFFile.Checked = True
        Me.chkPCFFile.Cursor = System.Windows.Forms.Cursors.Default
        Me.chkPCFFile.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.chkPCFFile.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkPCFFile.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkPCFFile.Location = New System.Drawing.Point(8, 80)
        Me.chkPCFFile.Name = "chkPCFFile"
        Me.chkPCFFile.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.chkPCFFile.Size = New System.Drawing.Size(185, 25)
        Me.chkPCFFile.TabIndex = 5
        Me.chkPCFFile.Text = "Create Project Configuration File"
        '
        'txtJobNumber
        '
        Me.txtJobNumber.AcceptsReturn = True
        Me.txtJobNumber.AutoSize = False
        Me.txtJobNumber.BackColor = System.Drawing.SystemColors.Window
        Me.txtJobNumber.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtJobNumber.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtJobNumber.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtJobNumber.Location = New System.Drawing.Point(136, 56)
        Me.txtJobNumber.MaxLength = 5
        Me.txtJobNumber.Name = "txtJobNumber"
        Me.txtJobNumber.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtJobNumber.Size = New System.Drawing.Size(65, 21)
        Me.txtJobNumber.TabIndex = 4
        Me.txtJobNumber.Text = ""
        '
        'cmdBrowseDest
        '
        Me.cmdBrowseDest.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.cmdBrowseDest.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdBrowseDest.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.cmdBrowseDest.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdBrowseDest.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdBrowseDest.ImageIndex = 0
        Me.cmdBrowseDest.ImageList = Me.imlButtons
        Me.cmdBrowseDest.Location = New System.Drawing.Point(400, 32)
        Me.cmdBrowseDest.Name = "cmdBrowseDest"
        Me.cmdBrowseDest.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdBrowseDest.Size = New System.Drawing.Size(21, 21)
        Me.cmdBrowseDest.TabIndex = 2
        Me.cmdBrowseDest.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'txtDestination
        '
        Me.txtDestination.AcceptsReturn = True
        Me.txtDestination.AutoSize = False
        Me.txtDestination.BackColor = System.Drawing.SystemColors.Window
        Me.txtDestination.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtDestination.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDestination.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtDestination.Location = New System.Drawing.Point(136, 32)
        Me.txtDestination.MaxLength = 0
        Me.txtDestination.Name = "txtDestination"
        Me.txtDestination.ReadOnly = True
        Me.txtDestination.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtDestination.Size = New System.Drawing.Size(257, 21)
        Me.txtDestination.TabIndex = 1
        Me.txtDestination.Text = ""
        '
        'cmdClose
        '
        Me.cmdClose.BackColor = System.Drawing.SystemColors.Control
        Me.cmdClose.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdClose.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.cmdClose.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdClose.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdClose.Location = New System.Drawing.Point(440, 40)
        Me.cmdClose.Name = "cmdClose"
        Me.cmdClose.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdClose.Size = New System.Drawing.Size(81, 25)
        Me.cmdClose.TabIndex = 7
        Me.cmdClose.Text = "Close"
        '
        'cmdApply
        '
        Me.cmdApply.BackColor = System.Drawing.SystemColors.Control
        Me.cmdApply.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdApply.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.cmdApply.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdApply.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdApply.Location = New System.Drawing.Point(440, 8)
        Me.cmdApply.Name = "cmdApply"
        Me.cmdApply.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdApply.Size = New System.Drawing.Size(81, 25)
        Me.cmdApply.TabIndex = 6
        Me.cmdApply.Text = "Apply"
        '
        'lblProjectTemplate
        '
        Me.lblProjectTemplate.BackColor = System.Drawing.SystemColors.Control
        Me.lblProjectTemplate.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblProjectTemplate.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.lblProjectTemplate.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblProjectTemplate.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblProjectTemplate.Location = New System.Drawing.Point(8, 8)
        Me.lblProjectTemplate.Name = "lblProjectTemplate"
        Me.lblProjectTemplate.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblProjectTemplate.Size = New System.Drawing.Size(121, 21)
        Me.lblProjectTemplate.TabIndex = 11
        Me.lblProjectTemplate.Text = "&Project Template:"
        '
        'lblJPN
        '
        Me.lblJPN.BackColor = System.Drawing.SystemColors.Control
        Me.lblJPN.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblJPN.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.lblJPN.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblJPN.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblJPN.Location = New System.Drawing.Point(8, 56)
        Me.lblJPN.Name = "lblJPN"
        Me.lblJPN.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblJPN.Size = New System.Drawing.Size(121, 21)
        Me.lblJPN.TabIndex = 3
        Me.lblJPN.Text = "&Job Project Code (JPC):"
        '
        'lblDestination
        '
        Me.lblDestination.BackColor = System.Drawing.SystemColors.Control
        Me.lblDestination.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblDestination.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.lblDestination.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDestination.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblDestination.Location = New System.Drawing.Point(8, 32)
        Me.lblDestination.Name = "lblDestination"
        Me.lblDestination.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblDestination.Size = New System.Drawing.Size(121, 21)
        Me.lblDestination.TabIndex = 0
        Me.lblDestination.Text = "&Destination:"
        '
        'btnAbout
        '
        Me.btnAbout.BackColor = System.Drawing.SystemColors.Control
        Me.btnAbout.Cursor = System.Windows.Forms.Cursors.Default
        Me.btnAbout.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnAbout.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnAbout.ForeColor = System.Drawing.SystemColors.ControlText
        Me.btnAbout.Location = New System.Drawing.Point(440, 72)
        Me.btnAbout.Name = "btnAbout"
        Me.btnAbout.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.btnAbout.Size = New System.Drawing.Size(81, 25)
        Me.btnAbout.TabIndex = 12
        Me.btnAbout.Text = "About..."
        '
        'stsBar
        '
        Me.stsBar.Location = New System.Drawing.Point(0, 114)
        Me.stsBar.Name = "stsBar"
        Me.stsBar.Size = New System.Drawing.Size(528, 22)
        Me.stsBar.TabIndex = 13
        '
        'frmMain
        '
        Me.AcceptButton = Me.cmdApply
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.ClientSize = New System.Drawing.Size(528, 136)
        Me.Controls.Add(Me.stsBar)
        Me.Controls.Add(Me.btnAbout)
        Me.Controls.Add(Me.txtProjectTree)
        Me.Controls.Add(Me.cmdBrowseTree)
        Me.Controls.Add(Me.chkPCFFile)
        Me.Controls.Add(Me.txtJobNumber)
        Me.Controls.Add(Me.cmdBrowseDest)
        Me.Controls.Add(Me.txtDestination)
        Me.Controls.Add(Me.cmdClose)
        Me.Controls.Add(Me.cmdApply)
        Me.Controls.Add(Me.lblProjectTemplate)
        Me.Controls.Add(Me.lblJPN)
        Me.Controls.Add(Me.lblDestination)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Location = New System.Drawing.Point(10, 40)
        Me.MaximizeBox = False
        Me.Name = "frmMain"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Text = "BRINODEX Create Project Directory"
        Me.ResumeLayout(False)

    End Sub

End Class
