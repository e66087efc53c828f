Partial Class frmCreateText
    Inherits System.Windows.Forms.Form
    Friend WithEvents ComboBox1 As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBox2 As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBox3 As System.Windows.Forms.ComboBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents btnOK As System.Windows.Forms.Button
    Friend WithEvents btnCancel As System.Windows.Forms.Button
    Friend WithEvents lblDirections As System.Windows.Forms.Label
    Friend WithEvents imlEdit As System.Windows.Forms.ImageList
    Friend WithEvents lblEdit1 As System.Windows.Forms.Label
    Friend WithEvents lblEdit2 As System.Windows.Forms.Label
    Friend WithEvents lblEdit3 As System.Windows.Forms.Label
    Friend WithEvents lblEdit As System.Windows.Forms.Label

    'Decalre the components
    Private components As System.ComponentModel.IContainer

    'Form overrides dispose to clean up the component list.
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'This is required by the Windows Form Designer.

    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmCreateText))
        Me.ComboBox1 = New System.Windows.Forms.ComboBox
        Me.ComboBox2 = New System.Windows.Forms.ComboBox
        Me.ComboBox3 = New System.Windows.Forms.ComboBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.btnOK = New System.Windows.Forms.Button
        Me.btnCancel = New System.Windows.Forms.Button
        Me.lblDirections = New System.Windows.Forms.Label
        Me.imlEdit = New System.Windows.Forms.ImageList(Me.components)
        Me.lblEdit1 = New System.Windows.Forms.Label
        Me.lblEdit2 = New System.Windows.Forms.Label
        Me.lblEdit3 = New System.Windows.Forms.Label
        Me.lblEdit = New System.Windows.Forms.Label
        Me.SuspendLayout()
        '
        'ComboBox1
        '
        Me.ComboBox1.Location = New System.Drawing.Point(112, 8)
        Me.ComboBox1.Name = "ComboBox1"
        Me.ComboBox1.Size = New System.Drawing.Size(152, 21)
        Me.ComboBox1.TabIndex = 1
        Me.ComboBox1.Text = "ComboBox1"
        '
        'ComboBox2
        '
        Me.ComboBox2.Location = New System.Drawing.Point(112, 40)
        Me.ComboBox2.Name = "ComboBox2"
        Me.ComboBox2.Size = New System.Drawing.Size(152, 21)
        Me.ComboBox2.TabIndex = 3
        Me.ComboBox2.Text = "ComboBox2"
        '
        'ComboBox3
        '
        Me.ComboBox3.Location = New System.Drawing.Point(112, 72)
        Me.ComboBox3.Name = "ComboBox3"
        Me.ComboBox3.Size = New System.Drawing.Size(152, 21)
        Me.ComboBox3.TabIndex = 5
        Me.ComboBox3.Text = "ComboBox3"
        '
        'Label1
        '
        Me.Label1.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.Label1.Location = New System.Drawing.Point(8, 8)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(100, 23)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Label1"
        '
        'Label2
        '
        Me.Label2.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.Label2.Location = New System.Drawing.Point(8, 40)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(100, 23)
        Me.Label2.TabIndex = 2
        Me.Label2.Text = "Label2"
        '
        'Label3
        '
        Me.Label3.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.Label3.Location = New System.Drawing.Point(8, 72)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(100, 23)
        Me.Label3.TabIndex = 4
        Me.Label3.Text = "Label3"
        '
        'btnOK
        '
        Me.btnOK.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.btnOK.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnOK.Location = New System.Drawing.Point(304, 8)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.Size = New System.Drawing.Size(75, 23)
        Me.btnOK.TabIndex = 6
        Me.btnOK.Text = "OK"
        '
        'btnCancel
        '
        Me.btnCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnCancel.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnCancel.Location = New System.Drawing.Point(304, 40)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(75, 23)
        Me.btnCancel.TabIndex = 7
        Me.btnCancel.Text = "Cancel"
        '
        'lblDirections
        '
        Me.lblDirections.Location = New System.Drawing.Point(32, 112)
        Me.lblDirections.Name = "lblDirections"
        Me.lblDirections.Size = New System.Drawing.Size(296, 23)
        Me.lblDirections.TabIndex = 8
        Me.lblDirections.Text = "Indicates that you can enter your own values in this field"
        '
        'imlEdit
        '
        Me.imlEdit.ImageStream = CType(resources.GetObject("imlEdit.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.imlEdit.TransparentColor = System.Drawing.Color.Fuchsia
        Me.imlEdit.Images.SetKeyName(0, "")
        '
        'lblEdit1
        '
        Me.lblEdit1.ImageIndex = 0
        Me.lblEdit1.ImageList = Me.imlEdit
        Me.lblEdit1.Location = New System.Drawing.Point(264, 8)
        Me.lblEdit1.Name = "lblEdit1"
        Me.lblEdit1.Size = New System.Drawing.Size(24, 23)
        Me.lblEdit1.TabIndex = 9
        '
        'lblEdit2
        '
        Me.lblEdit2.ImageIndex = 0
        Me.lblEdit2.ImageList = Me.imlEdit
        Me.lblEdit2.Location = New System.Drawing.Point(264, 40)
        Me.lblEdit2.Name = "lblEdit2"
        Me.lblEdit2.Size = New System.Drawing.Size(24, 23)
        Me.lblEdit2.TabIndex = 10
        '
        'lblEdit3
        '
        Me.lblEdit3.ImageIndex = 0
        Me.lblEdit3.ImageList = Me.imlEdit
        Me.lblEdit3.Location = New System.Drawing.Point(264, 72)
        Me.lblEdit3.Name = "lblEdit3"
        Me.lblEdit3.Size = New System.Drawing.Size(24, 23)
        Me.lblEdit3.TabIndex = 11
        '
        'lblEdit
        '
        Me.lblEdit.ImageIndex = 0
        Me.lblEdit.ImageList = Me.imlEdit
        Me.lblEdit.Location = New System.Drawing.Point(8, 104)
        Me.lblEdit.Name = "lblEdit"
        Me.lblEdit.Size = New System.Drawing.Size(24, 23)
        Me.lblEdit.TabIndex = 12
        '
        'frmCreateText
        '
        Me.AcceptButton = Me.btnOK
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.CancelButton = Me.btnCancel
        Me.ClientSize = New System.Drawing.Size(384, 134)
        Me.Controls.Add(Me.lblEdit)
        Me.Controls.Add(Me.lblEdit3)
        Me.Controls.Add(Me.lblEdit2)
        Me.Controls.Add(Me.lblEdit1)
        Me.Controls.Add(Me.lblDirections)
        Me.Controls.Add(Me.btnCancel)
        Me.Controls.Add(Me.btnOK)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.ComboBox3)
        Me.Controls.Add(Me.ComboBox2)
        Me.Controls.Add(Me.ComboBox1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frmCreateText"
        Me.Text = "Create Text String"
        Me.ResumeLayout(False)

    End Sub
End Class
