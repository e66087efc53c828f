<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmSplash
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmSplash))
        Me.pbxSplash = New System.Windows.Forms.PictureBox
        CType(Me.pbxSplash, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'pbxSplash
        '
        Me.pbxSplash.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pbxSplash.Image = CType(resources.GetObject("pbxSplash.Image"), System.Drawing.Image)
        Me.pbxSplash.Location = New System.Drawing.Point(0, 0)
        Me.pbxSplash.Name = "pbxSplash"
        Me.pbxSplash.Size = New System.Drawing.Size(676, 485)
        Me.pbxSplash.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.pbxSplash.TabIndex = 0
        Me.pbxSplash.TabStop = False
        '
        'frmSplash
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(676, 485)
        Me.Controls.Add(Me.pbxSplash)
        Me.Name = "frmSplash"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "BRINODEX Menu Start Up"
        Me.TopMost = True
        CType(Me.pbxSplash, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents pbxSplash As System.Windows.Forms.PictureBox
End Class
