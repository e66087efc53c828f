''' <summary>
''' Places the about form where its caller chose, and keeps it on top when AlwaysOnTop is set.
''' </summary>
Public Class frmAbout

    ''' <summary>
    ''' Read only during Load, so set these before showing the form.
    ''' </summary>
    Public topPos, leftPos As Integer

    Private Sub frmAbout_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        If AlwaysOnTop = True Then
            Me.TopMost = True
        End If
        ' Left unset, both are 0.
        Me.Top = topPos
        Me.Left = leftPos
    End Sub
End Class
