Option Strict Off
Option Explicit On
Friend Class cPopupMenu
	
	'Class name:         cPopupMenu
	
	'Purpose: This class shows a list of labels as a popup menu at the mouse
	'
	'   Note: Popup returns once the user picks a label or dismisses the menu.
	'           (1) A label of "-" is shown as a separator.
	'           (2) The 0-based index of the chosen label is returned.
	'           (3) A dismissed menu returns -1.
	
	'Index of the chosen label, -1 until one is picked
	Private mnSelection As Integer
	
	Public Function Popup(ByVal labels() As String) As Integer
		Dim i As Integer
		Dim menu As New ContextMenu
		Dim owner As Form = Form.ActiveForm
		If owner Is Nothing Then owner = Application.OpenForms(0)
		
		For i = 0 To UBound(labels)
			menu.MenuItems.Add(labels(i), AddressOf MenuItem_Click)
		Next i
		
		mnSelection = -1
		'Show waits until the menu closes
		menu.Show(owner, owner.PointToClient(Cursor.Position))
		'The pick may still wait in the message queue
		Application.DoEvents()
		menu.Dispose()
		
		Popup = mnSelection
	End Function
	
	Private Sub MenuItem_Click(ByVal sender As Object, ByVal e As EventArgs)
		mnSelection = CType(sender, MenuItem).Index
	End Sub
End Class
