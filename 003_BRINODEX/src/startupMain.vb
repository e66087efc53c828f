' Entry point: asks running processes named ObneVex to close, passes the joined command-line
' arguments to the main form as its initial group, and shows that form modally before returning 0.
Imports System.Environment
Module startupMain
    Public gMain As frmMain
    <STAThread()> _
    Function Main(ByVal CmdArgs() As String) As Integer
        Dim cmd As String
        Dim I As Integer

        'Close any other instances.
        Try
            'Find how many instances
            Dim pAppName As String = "ObneVex"
            Dim oProcessList() As Process = Process.GetProcessesByName(pAppName)

            If UBound(oProcessList) >= 0 Then
                'Need to kill all active instances
                For I = 0 To UBound(oProcessList)
                    ' Only processes with a main window are asked to close, and each is given up
                    ' to one second to exit.
                    If Not oProcessList(I).MainWindowHandle.Equals(IntPtr.Zero) Then
                        oProcessList(I).CloseMainWindow()
                        oProcessList(I).WaitForExit(1000)
                    End If
                Next
            End If

        Catch ex As Exception
            MsgBox(ex.ToString)
        End Try

        Try
            gMain = New frmMain
            ' gMain is created first so that, with no arguments, the IndexOutOfRangeException from
            ' CmdArgs(0) is caught and the group is set to empty.
            cmd = CmdArgs(0)
            For I = 1 To UBound(CmdArgs)
                cmd = cmd & " " & CmdArgs(I)
            Next
            If cmd.ToLower.StartsWith("landscape") Then
                gMain.initialGroup = "landscape and environmental"
            Else
                gMain.initialGroup = cmd.ToLower
            End If
        Catch
            gMain.initialGroup = ""
        End Try

        Try
            gMain.ShowDialog()
        Catch ex As Exception
            WindowPos.MsgBoxOnTop(ex.ToString, MessageBoxButtons.OK, Nothing, MessageBoxIcon.Asterisk, Nothing)
        End Try


        Return 0
    End Function
End Module
