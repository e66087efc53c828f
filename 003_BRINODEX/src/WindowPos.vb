''' <summary>
''' Controls whether application windows sit above all others by calling the Win32 SetWindowPos
''' function to set or clear a window's topmost flag. Two shared fields drive it: AlwaysOnTop gates
''' minimizing and restoring, and TopForm is the owner MsgBoxOnTop gives its message boxes. When
''' AlwaysOnTop is off, MsgBoxOnTop makes TopForm topmost while the box is open and clears the flag
''' afterward, so the box is not hidden behind other programs.
''' </summary>
Module WindowPos

    'Windows declarations
    Private Const conHwndTopmost = -1
    Private Const conHwndNoTopmost = -2

    ''' <summary>
    ''' Win32 SWP flags; combined with Or they give 3, which makes SetWindowPos ignore the position
    ''' and size arguments.
    ''' </summary>
    Private Const conSwpNoMove = 2
    Private Const conSwpNoSize = 1

    ''' <summary>
    ''' Only the Z order changes in the calls below, so X, Y, cx and cy are passed as zero.
    ''' </summary>
    Declare Function SetWindowPos Lib "user32" (ByVal HWND As Integer, _
                                                ByVal hWndInsertAfter As Integer, _
                                                ByVal X As Integer, _
                                                ByVal Y As Integer, _
                                                ByVal cx As Integer, _
                                                ByVal cy As Integer, _
                                                ByVal wFlags As Integer) As Integer

    Public AlwaysOnTop As Boolean           'Are all windows always on top?
    ''' <summary>
    ''' Owner for boxes shown by MsgBoxOnTop; when Nothing, boxes are shown without an owner and no
    ''' topmost change is made.
    ''' </summary>
    Public TopForm As Form

    ''' <summary>
    ''' Minimizes only when AlwaysOnTop is set; otherwise the form is left as it is.
    ''' </summary>
    Public Sub ShrinkForm(ByRef frm As Form)
        If AlwaysOnTop Then
            frm.WindowState = FormWindowState.Minimized
        End If
    End Sub
    ''' <summary>
    ''' Sets the form back to Normal only when AlwaysOnTop is set; otherwise the form keeps its
    ''' current state.
    ''' </summary>
    Public Sub RestoreForm(ByRef frm As Form)
        If AlwaysOnTop Then
            frm.WindowState = FormWindowState.Normal
            If Not AlwaysOnTop Then
                SetWindowOnTop(frm.Handle.ToInt32)
                ClearWindowOnTop(frm.Handle.ToInt32)
            End If
        End If
    End Sub
    Public Function MsgBoxOnTop(ByRef message As String, Optional ByRef boxStyle As MessageBoxButtons = MessageBoxButtons.OK, Optional ByRef title As String = Nothing, Optional ByRef iconType As MessageBoxIcon = MessageBoxIcon.Information, Optional ByRef myHandle As IWin32Window = Nothing) As DialogResult

        ' Raising TopForm first keeps the owned box from opening behind other topmost programs.
        If Not AlwaysOnTop AndAlso Not TopForm Is Nothing Then
            SetWindowOnTop(TopForm.Handle.ToInt32)
        End If

        If TopForm Is Nothing Then
            MsgBoxOnTop = MessageBox.Show(message, title, boxStyle, iconType)
        Else
            ' If showing the box with TopForm as owner throws, the same box is shown again without
            ' an owner, so the caller still gets a result.
            Try
                MsgBoxOnTop = MessageBox.Show(TopForm, message, title, boxStyle, iconType)
            Catch
                MsgBoxOnTop = MessageBox.Show(message, title, boxStyle, iconType)
            End Try
        End If

        ' The flag is cleared once the box has closed, so TopForm goes back to normal stacking.
        If Not AlwaysOnTop AndAlso Not TopForm Is Nothing Then
            ClearWindowOnTop(TopForm.Handle.ToInt32)
        End If

    End Function
    Public Sub SetWindowOnTop(ByRef HWND As Integer)
        Call SetWindowPos(HWND, conHwndTopmost, 0, 0, 0, 0, conSwpNoMove Or conSwpNoSize)
    End Sub
    Public Sub ClearWindowOnTop(ByRef HWND As Integer)
        Call SetWindowPos(HWND, conHwndNoTopmost, 0, 0, 0, 0, conSwpNoMove Or conSwpNoSize)
    End Sub
End Module
