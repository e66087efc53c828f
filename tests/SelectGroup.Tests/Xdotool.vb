Imports System.Diagnostics

''' <summary>Runs xdotool under the test's display and returns what it printed.</summary>
Public Module Xdotool

    Public Function Xdo(ByVal args As String) As String
        Dim psi As New ProcessStartInfo("xdotool", args) With {.UseShellExecute = False, .RedirectStandardOutput = True}
        ' The forms other tests closed leave the display only when this process next talks to it.
        System.Windows.Forms.Application.DoEvents()
        Using p = Process.Start(psi)
            Dim output = p.StandardOutput.ReadToEnd()
            p.WaitForExit()
            Return output.Trim()
        End Using
    End Function

End Module
