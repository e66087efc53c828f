Imports System.Diagnostics

''' <summary>Runs xdotool under the test's display and returns what it printed; gives up after 30 seconds.</summary>
Public Module Xdotool

    Public Function Xdo(ByVal args As String) As String
        Dim psi As New ProcessStartInfo("xdotool", args) With {.UseShellExecute = False, .RedirectStandardOutput = True}
        ' The forms other tests closed leave the display only when this process next talks to it.
        System.Windows.Forms.Application.DoEvents()
        Using p = Process.Start(psi)
            If Not p.WaitForExit(30000) Then
                p.Kill()
                Throw New TimeoutException("xdotool " & args)
            End If
            Return p.StandardOutput.ReadToEnd().Trim()
        End Using
    End Function

End Module
