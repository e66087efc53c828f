' Gives the menu application a hidden window that MicroStation can post registered window messages
' to, and acts on them. The constructor creates the native window with the caption OBNEVEXAPP at
' once, so it exists as long as the object lives, and Dispose destroys it. Message IDs are
' obtained lazily: each property registers its name with RegisterWindowMessage on first read and
' caches the result. WndProc compares each incoming message with these IDs to minimize or restore
' the main form gMain, or to shut the application down.
Imports System.Windows.Forms
Imports Bentley.Interop.MicroStationDGN


Public Class ustnCommunication
    Inherits NativeWindow
    Implements IDisposable

    ''' <summary>
    ''' Windows returns the same ID for the same string in every process of the session, which is
    ''' how both sides agree on the message numbers.
    ''' </summary>
    Private Declare Function RegisterWindowMessage Lib "user32" Alias _
                            "RegisterWindowMessageA" (ByVal lpString As String) As IntPtr

    Private Declare Function FindWindow Lib "user32" Alias "FindWindowA" ( _
    ByVal lpClassName As String, _
    ByVal lpWindowName As String) As IntPtr

    Private Declare Function PostMessage Lib "user32" Alias "PostMessageA" ( _
ByVal hwnd As IntPtr, _
ByVal wMsg As IntPtr, _
ByVal wParam As Int32, _
ByVal lParam As Int32) As IntPtr

    'Names of the registered window messages sent by MicroStation to the menu application.
    Const CDOTMINIMIZE As String = "CDOTMINIMIZE"
    Const CDOTRESTORE As String = "CDOTRESTORE"
    Const CDOTMODELPROP As String = "CDOTMODELPROP"
    Const CDOTPROPANNSCL As String = "CDOTPROPANNSCL"

    Const CDOTENDMENU As String = "CDOTENDMENU"

    ''' <summary>
    ''' Each stays zero until its property is first read.
    ''' </summary>
    Dim CDOTMINIMIZE_MessageID As IntPtr    'Minimize OBNEVEX Command
    Dim CDOTRESTORE_MessageID As IntPtr           'Unminimize OBNEVEX  Command
    Dim CDOTMODELPROP_MessageID As IntPtr           'Model properties message
    Dim CDOTPROPANNSCL_MessageID As IntPtr           'Annotation scale message
    Dim CDOTENDMENU_MsgID As IntPtr                 'Close OBNEVEX Command

    Protected Overrides Sub WndProc(ByRef m As System.Windows.Forms.Message)
        'Handle the registered messages sent by MicroStation, then pass
        'every message on to the default handler.

        ' Mono's user32 has no RegisterWindowMessageA: there no id can be registered, so no case
        ' matches and every message goes on to the default handler.
        Try
        ' Each Case reads a property, so the first message that reaches this point also registers
        ' the IDs it compares against.
        Select Case m.Msg
            Case MINIMIZE_MESSAGEID.ToInt32
                'Minimize UI application
                If gMain.WindowState <> FormWindowState.Minimized Then
                    gMain.WindowState = FormWindowState.Minimized
                End If
            Case RESTORE_MESSAGEID.ToInt32
                'Restore UI application
                If gMain.WindowState = FormWindowState.Minimized Then
                    gMain.WindowState = FormWindowState.Normal
                End If

            ' End stops the process right after the form closes, so MyBase.WndProc is never
            ' reached for this message.
            Case CDOTENDMENU_MESSAGEID.ToInt32
                gMain.ExitMenu()
                gMain.Close()
                End
        End Select
        Catch ex As EntryPointNotFoundException
        End Try
        MyBase.WndProc(m)

    End Sub

    Public ReadOnly Property MINIMIZE_MESSAGEID() As IntPtr

        Get
            ' Zero means not yet registered; RegisterWindowMessage also returns zero on failure,
            ' so a failed registration is tried again on the next read.
            If CDOTMINIMIZE_MessageID.Equals(IntPtr.Zero) Then
                CDOTMINIMIZE_MessageID = RegisterWindowMessage(CDOTMINIMIZE)

            End If
            Return CDOTMINIMIZE_MessageID
        End Get

    End Property

    Public ReadOnly Property RESTORE_MESSAGEID() As IntPtr
        Get
            If CDOTRESTORE_MessageID.Equals(IntPtr.Zero) Then
                CDOTRESTORE_MessageID = RegisterWindowMessage(CDOTRESTORE)
            End If
            Return CDOTRESTORE_MessageID
        End Get
    End Property

    Public ReadOnly Property MODELPROP_MESSAGEID() As IntPtr
        Get
            If CDOTMODELPROP_MessageID.Equals(IntPtr.Zero) Then
                CDOTMODELPROP_MessageID = RegisterWindowMessage(CDOTMODELPROP)
            End If
            Return CDOTMODELPROP_MessageID
        End Get
    End Property

    Public ReadOnly Property PROPANNSCL_MESSAGEID() As IntPtr
        Get
            If CDOTPROPANNSCL_MessageID.Equals(IntPtr.Zero) Then
                CDOTPROPANNSCL_MessageID = RegisterWindowMessage(CDOTPROPANNSCL)
            End If
            Return CDOTPROPANNSCL_MessageID
        End Get
    End Property

    Public ReadOnly Property CDOTENDMENU_MESSAGEID() As IntPtr
        Get
            If CDOTENDMENU_MsgID.Equals(IntPtr.Zero) Then
                CDOTENDMENU_MsgID = RegisterWindowMessage(CDOTENDMENU)
            End If
            Return CDOTENDMENU_MsgID
        End Get
    End Property

#Region " IDisposable Support "
    Public Sub Dispose() Implements IDisposable.Dispose
        ' The handle check keeps a second Dispose from destroying a handle that is already gone.
        If Not Me.Handle.Equals(IntPtr.Zero) Then
            Me.DestroyHandle()
        End If
    End Sub
    Public Sub New()
        Dim cp As New CreateParams
        cp.Caption = "OBNEVEXAPP"
        ' No window style is set, so the window is not shown; the caption is the name it carries
        ' for other programs.
        Me.CreateHandle(cp)
    End Sub
#End Region

End Class
