' An about form that moves itself to the position in topPos and leftPos when it loads, and stays
' above other windows while WindowPos.AlwaysOnTop is True.
Option Strict On
Option Explicit On 
Public Class frmAbout
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Set these before showing the form, because Load copies them into Top and Left.
    ''' </summary>
    Public topPos As Integer
    Public leftPos As Integer

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

    End Sub

#Region "Event Procedures"
    Private Sub frmAbout_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        If WindowPos.AlwaysOnTop = True Then
            TopMost = True
        End If
        Me.Top = topPos
        Me.Left = leftPos
    End Sub

    Private Sub frmAbout_Closed(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Closed
        ' This clears TopMost under the same condition that set it in Load.
        If WindowPos.AlwaysOnTop = True Then
            TopMost = False
        End If
    End Sub
#End Region
End Class
