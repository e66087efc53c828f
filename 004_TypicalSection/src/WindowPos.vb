' Keeps the application's windows above other windows through the Win32 SetWindowPos call, and
' shows message boxes that can appear above everything. AlwaysOnTop and TopForm are shared state:
' the menu handlers set them and the message routine reads them. SetWindowOnTop and
' ClearWindowOnTop change only the Z-order and leave position and size alone.
Option Strict Off
Option Explicit On

Imports System.Windows

Module WindowPos
    ''' <summary>
    ''' Mirrors the Options menu check mark; while it is False, MsgBoxOnTop raises TopForm only for
    ''' as long as the message box is open.
    ''' </summary>
    Public AlwaysOnTop As Boolean
    ''' <summary>
    ''' Owner for message boxes; while it is Nothing, boxes are shown without an owner and no window
    ''' is raised.
    ''' </summary>
    Public TopForm As Windows.Forms.Form

    Private Const conHwndTopmost As Integer = -1
    Private Const conHwndNoTopmost As Integer = -2
    Private Const conSwpNoMove As Integer = 2
    Private Const conSwpNoSize As Integer = 1

    ''' <summary>
    ''' Handles are passed as 32-bit integers, so callers convert them with Handle.ToInt32.
    ''' </summary>
    Declare Function SetWindowPos Lib "user32" (ByVal HWND As Integer, ByVal hWndInsertAfter As Integer, ByVal X As Integer, ByVal Y As Integer, ByVal cx As Integer, ByVal cy As Integer, ByVal wFlags As Integer) As Integer

    Sub ShrinkForm(ByRef frm As System.Windows.Forms.Form)
        If AlwaysOnTop = True Then
            frm.WindowState = Forms.FormWindowState.Minimized
        End If
    End Sub

    Sub RestoreForm(ByRef frm As System.Windows.Forms.Form)
        If AlwaysOnTop = True Then
            frm.WindowState = Forms.FormWindowState.Normal
            If AlwaysOnTop = False Then
                SetWindowOnTop(frm.Handle.ToInt32)
                ClearWindowOnTop(frm.Handle.ToInt32)
            End If
        End If
    End Sub


    ' a replacement for the MsgBox() command which stays on top 
    Function MsgBoxOnTop(ByRef message As String, _
    Optional ByRef boxStyle As Windows.Forms.MessageBoxButtons = MessageBoxButtons.OK, _
    Optional ByRef title As String = Nothing, _
    Optional ByRef iconType As MessageBoxIcon = MessageBoxIcon.Information, _
    Optional ByRef myHandle As System.Windows.Forms.IWin32Window = Nothing) As Windows.Forms.DialogResult

        Dim ret As System.Windows.Forms.DialogResult

        ' Raises the owner temporarily so the box is not hidden behind other applications; the
        ' matching clear below puts it back after the box closes.
        If AlwaysOnTop = False _
        AndAlso Not TopForm Is Nothing Then

            SetWindowOnTop(TopForm.Handle.ToInt32)
        End If

        If TopForm Is Nothing Then
            ret = MessageBox.Show(message, _
            title, boxStyle, iconType)
        Else
            ' If showing the box with TopForm as owner throws, the box is shown again without an
            ' owner, so the caller still gets a result.
            Try
                ret = MessageBox.Show(TopForm, message, _
                title, boxStyle, iconType)
            Catch
                ret = MessageBox.Show(message, title, boxStyle, iconType)
            End Try
        End If
        If AlwaysOnTop = False _
        AndAlso Not TopForm Is Nothing Then

            ClearWindowOnTop(TopForm.Handle.ToInt32)
        End If

        Return ret
    End Function

    Sub SetWindowOnTop(ByRef HWND As Integer)
        Call WindowPos.SetWindowPos(HWND, conHwndTopmost, 0, 0, 0, 0, _
        conSwpNoMove Or conSwpNoSize)
    End Sub

    Sub ClearWindowOnTop(ByRef HWND As Integer)
        Call WindowPos.SetWindowPos(HWND, conHwndNoTopmost, 0, 0, 0, 0, _
        conSwpNoMove Or conSwpNoSize)

    End Sub

End Module
