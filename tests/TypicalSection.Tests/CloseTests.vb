Imports System.Diagnostics

''' <summary>
''' Close ends the process with End, so this runs the built program under the same display and clicks it.
''' </summary>
Public Class CloseTests
    Implements IClassFixture(Of Host)

    <Fact>
    Public Sub CloseEndsTheProgram()
        Dim psi As New ProcessStartInfo("mono", """" & Path.Combine(Path.GetDirectoryName(GetType(CloseTests).Assembly.Location), "TypicalSection.exe") & """")
        psi.UseShellExecute = False
        psi.RedirectStandardOutput = True
        Using p = Process.Start(psi)
            Xdo("search --sync --onlyvisible --name ""^Close$"" mousemove --window %1 10 10 click 1")
            Assert.True(p.WaitForExit(20000))
            Assert.Contains("ustn command: lock association on", p.StandardOutput.ReadToEnd())
        End Using
    End Sub

End Class
