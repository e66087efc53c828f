<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmMain
#Region "Windows Form Designer generated code "
	<System.Diagnostics.DebuggerNonUserCode()> Public Sub New()
		MyBase.New()
		'This call is required by the Windows Form Designer.
		InitializeComponent()
		System.Windows.Forms.Application.EnableVisualStyles()
		System.Windows.Forms.Application.DoEvents()
	End Sub
	'Form overrides dispose to clean up the component list.
	<System.Diagnostics.DebuggerNonUserCode()> Protected Overloads Overrides Sub Dispose(ByVal Disposing As Boolean)
		If Disposing Then
			If Not components Is Nothing Then
				components.Dispose()
			End If
		End If
		MyBase.Dispose(Disposing)
	End Sub
	'Required by the Windows Form Designer
	Private components As System.ComponentModel.IContainer
	Public ToolTip1 As System.Windows.Forms.ToolTip
	'NOTE: The following procedure is required by the Windows Form Designer
	'It can be modified using the Windows Form Designer.
	'Do not modify it using the code editor.
	Public WithEvents btnCancel As System.Windows.Forms.Button
	Public WithEvents btnOK As System.Windows.Forms.Button
	Public WithEvents lbxGroup As System.Windows.Forms.ListBox
	Public WithEvents btnAbout As System.Windows.Forms.Button
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
		Me.components = New System.ComponentModel.Container
		Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmMain))
		Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
		Me.btnCancel = New System.Windows.Forms.Button
		Me.btnOK = New System.Windows.Forms.Button
		Me.lbxGroup = New System.Windows.Forms.ListBox
		Me.btnAbout = New System.Windows.Forms.Button
		Me.SuspendLayout()
		Me.btnCancel.BackColor = System.Drawing.SystemColors.Control
		Me.btnCancel.Cursor = System.Windows.Forms.Cursors.Default
		Me.btnCancel.FlatStyle = System.Windows.Forms.FlatStyle.System
		Me.btnCancel.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.btnCancel.ForeColor = System.Drawing.SystemColors.ControlText
		Me.btnCancel.Location = New System.Drawing.Point(256, 40)
		Me.btnCancel.Name = "btnCancel"
		Me.btnCancel.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.btnCancel.Size = New System.Drawing.Size(81, 25)
		Me.btnCancel.TabIndex = 2
		Me.btnCancel.Text = "Cancel"
		Me.btnCancel.UseVisualStyleBackColor = False
		Me.btnOK.BackColor = System.Drawing.SystemColors.Control
		Me.btnOK.Cursor = System.Windows.Forms.Cursors.Default
		Me.btnOK.FlatStyle = System.Windows.Forms.FlatStyle.System
		Me.btnOK.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.btnOK.ForeColor = System.Drawing.SystemColors.ControlText
		Me.btnOK.Location = New System.Drawing.Point(256, 8)
		Me.btnOK.Name = "btnOK"
		Me.btnOK.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.btnOK.Size = New System.Drawing.Size(81, 25)
		Me.btnOK.TabIndex = 1
		Me.btnOK.Text = "OK"
		Me.btnOK.UseVisualStyleBackColor = False
		Me.lbxGroup.BackColor = System.Drawing.SystemColors.Window
		Me.lbxGroup.Cursor = System.Windows.Forms.Cursors.Default
		Me.lbxGroup.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.lbxGroup.ForeColor = System.Drawing.SystemColors.WindowText
		Me.lbxGroup.ItemHeight = 14
		Me.lbxGroup.Items.AddRange(New Object(){"Bridge", "xxMulti-Discipline"})
		Me.lbxGroup.Location = New System.Drawing.Point(8, 8)
		Me.lbxGroup.Name = "lbxGroup"
		Me.lbxGroup.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.lbxGroup.Size = New System.Drawing.Size(241, 46)
		Me.lbxGroup.TabIndex = 0
		Me.btnAbout.BackColor = System.Drawing.SystemColors.Control
		Me.btnAbout.Cursor = System.Windows.Forms.Cursors.Default
		Me.btnAbout.FlatStyle = System.Windows.Forms.FlatStyle.System
		Me.btnAbout.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.btnAbout.ForeColor = System.Drawing.SystemColors.ControlText
		Me.btnAbout.Location = New System.Drawing.Point(256, 72)
		Me.btnAbout.Name = "btnAbout"
		Me.btnAbout.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.btnAbout.Size = New System.Drawing.Size(81, 25)
		Me.btnAbout.TabIndex = 3
		Me.btnAbout.Text = "About..."
		Me.btnAbout.UseVisualStyleBackColor = False
		Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
		Me.BackColor = System.Drawing.SystemColors.Control
		Me.ClientSize = New System.Drawing.Size(344, 110)
		Me.Controls.Add(btnAbout)
		Me.Controls.Add(btnCancel)
		Me.Controls.Add(btnOK)
		Me.Controls.Add(lbxGroup)
		Me.Cursor = System.Windows.Forms.Cursors.Default
		Me.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
		Me.Location = New System.Drawing.Point(4, 30)
		Me.Name = "frmMain"
		Me.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Text = "BRINODEX Select Group Environment"
		Me.ResumeLayout(False)
	End Sub
#End Region 
End Class
