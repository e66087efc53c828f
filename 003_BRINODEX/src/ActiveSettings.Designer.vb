<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ActiveSettings
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents txtModelScale As System.Windows.Forms.TextBox
    Friend WithEvents txtLSScale As System.Windows.Forms.TextBox
    Friend WithEvents lblModelScale As System.Windows.Forms.Label
    Friend WithEvents lblLSScale As System.Windows.Forms.Label
    Friend WithEvents txtActAngle As System.Windows.Forms.TextBox
    Friend WithEvents txtActScale As System.Windows.Forms.TextBox
    Friend WithEvents lblActAngle As System.Windows.Forms.Label
    Friend WithEvents lblActScale As System.Windows.Forms.Label
    Friend WithEvents btnApply As System.Windows.Forms.Button
    Friend WithEvents btnClose As System.Windows.Forms.Button

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ActiveSettings))
        Me.txtModelScale = New System.Windows.Forms.TextBox
        Me.txtLSScale = New System.Windows.Forms.TextBox
        Me.lblModelScale = New System.Windows.Forms.Label
        Me.lblLSScale = New System.Windows.Forms.Label
        Me.txtActAngle = New System.Windows.Forms.TextBox
        Me.txtActScale = New System.Windows.Forms.TextBox
        Me.lblActAngle = New System.Windows.Forms.Label
        Me.lblActScale = New System.Windows.Forms.Label
        Me.btnApply = New System.Windows.Forms.Button
        Me.btnClose = New System.Windows.Forms.Button
        Me.SuspendLayout()
        '
        'txtModelScale
        '
        Me.txtModelScale.Enabled = False
        Me.txtModelScale.Location = New System.Drawing.Point(96, 80)
        Me.txtModelScale.Name = "txtModelScale"
        Me.txtModelScale.Size = New System.Drawing.Size(48, 20)
        Me.txtModelScale.TabIndex = 21
        '
        'txtLSScale
        '
        Me.txtLSScale.Enabled = False
        Me.txtLSScale.Location = New System.Drawing.Point(96, 56)
        Me.txtLSScale.Name = "txtLSScale"
        Me.txtLSScale.Size = New System.Drawing.Size(48, 20)
        Me.txtLSScale.TabIndex = 20
        '
        'lblModelScale
        '
        Me.lblModelScale.Enabled = False
        Me.lblModelScale.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.lblModelScale.Location = New System.Drawing.Point(8, 80)
        Me.lblModelScale.Name = "lblModelScale"
        Me.lblModelScale.Size = New System.Drawing.Size(72, 23)
        Me.lblModelScale.TabIndex = 19
        Me.lblModelScale.Text = "Model Scale:"
        '
        'lblLSScale
        '
        Me.lblLSScale.Enabled = False
        Me.lblLSScale.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.lblLSScale.Location = New System.Drawing.Point(8, 56)
        Me.lblLSScale.Name = "lblLSScale"
        Me.lblLSScale.Size = New System.Drawing.Size(88, 23)
        Me.lblLSScale.TabIndex = 18
        Me.lblLSScale.Text = "Linestyle Scale:"
        '
        'txtActAngle
        '
        Me.txtActAngle.Location = New System.Drawing.Point(96, 32)
        Me.txtActAngle.Name = "txtActAngle"
        Me.txtActAngle.Size = New System.Drawing.Size(48, 20)
        Me.txtActAngle.TabIndex = 17
        '
        'txtActScale
        '
        Me.txtActScale.Location = New System.Drawing.Point(96, 8)
        Me.txtActScale.Name = "txtActScale"
        Me.txtActScale.Size = New System.Drawing.Size(48, 20)
        Me.txtActScale.TabIndex = 15
        '
        'lblActAngle
        '
        Me.lblActAngle.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.lblActAngle.Location = New System.Drawing.Point(8, 32)
        Me.lblActAngle.Name = "lblActAngle"
        Me.lblActAngle.Size = New System.Drawing.Size(72, 20)
        Me.lblActAngle.TabIndex = 16
        Me.lblActAngle.Text = "Active Angle:"
        '
        'lblActScale
        '
        Me.lblActScale.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.lblActScale.Location = New System.Drawing.Point(8, 8)
        Me.lblActScale.Name = "lblActScale"
        Me.lblActScale.Size = New System.Drawing.Size(72, 20)
        Me.lblActScale.TabIndex = 14
        Me.lblActScale.Text = "Active Scale:"
        '
        'btnApply
        '
        Me.btnApply.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnApply.Location = New System.Drawing.Point(160, 8)
        Me.btnApply.Name = "btnApply"
        Me.btnApply.Size = New System.Drawing.Size(75, 23)
        Me.btnApply.TabIndex = 22
        Me.btnApply.Text = "Apply"
        '
        'btnClose
        '
        Me.btnClose.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnClose.Location = New System.Drawing.Point(160, 40)
        Me.btnClose.Name = "btnClose"
        Me.btnClose.Size = New System.Drawing.Size(75, 23)
        Me.btnClose.TabIndex = 23
        Me.btnClose.Text = "Close"
        '
        'ActiveSettings
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(240, 104)
        Me.Controls.Add(Me.btnClose)
        Me.Controls.Add(Me.btnApply)
        Me.Controls.Add(Me.txtModelScale)
        Me.Controls.Add(Me.txtLSScale)
        Me.Controls.Add(Me.lblModelScale)
        Me.Controls.Add(Me.lblLSScale)
        Me.Controls.Add(Me.txtActAngle)
        Me.Controls.Add(Me.txtActScale)
        Me.Controls.Add(Me.lblActAngle)
        Me.Controls.Add(Me.lblActScale)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "ActiveSettings"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Active Settings"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
