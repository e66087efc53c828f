<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ctlDistance
    Inherits System.Windows.Forms.UserControl

    'UserControl overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents txtDistance As System.Windows.Forms.TextBox
    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.txtDistance = New System.Windows.Forms.TextBox()
        Me.SuspendLayout()
        '
        'txtDistance
        '
        Me.txtDistance.AutoSize = False
        Me.txtDistance.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtDistance.Name = "txtDistance"
        Me.txtDistance.TabIndex = 0
        Me.txtDistance.Text = "0.00"
        '
        'ctlDistance
        '
        Me.Controls.AddRange(New System.Windows.Forms.Control() {Me.txtDistance})
        Me.Name = "ctlDistance"
        Me.Size = New System.Drawing.Size(100, 20)
        Me.ResumeLayout(False)

    End Sub

End Class
