Imports System.Diagnostics

''' <summary>
''' Runs xdotool under the test's display and returns what it printed; gives up after 30 seconds.
''' This thread handles its window messages meanwhile and for half a second after, so forms of the
''' test process take the clicks.
''' </summary>
Public Module Xdotool

    Public Function Xdo(ByVal args As String) As String
        Dim psi As New ProcessStartInfo("xdotool", args) With {.UseShellExecute = False, .RedirectStandardOutput = True}
        ' The forms other tests closed leave the display only when this process next talks to it.
        System.Windows.Forms.Application.DoEvents()
        Using p = Process.Start(psi)
            Dim waited As Stopwatch = Stopwatch.StartNew()
            Do Until p.HasExited
                If waited.Elapsed.TotalSeconds > 30 Then
                    p.Kill()
                    Throw New TimeoutException("xdotool " & args)
                End If
                System.Windows.Forms.Application.DoEvents()
                Threading.Thread.Sleep(20)
            Loop
            For i As Integer = 1 To 25
                System.Windows.Forms.Application.DoEvents()
                Threading.Thread.Sleep(20)
            Next
            Return p.StandardOutput.ReadToEnd().Trim()
        End Using
    End Function

End Module
