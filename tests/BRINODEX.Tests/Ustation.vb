Imports System.Diagnostics

''' <summary>
''' The MicroStation process the programs look for: a process named ustation (a copy of sleep, as
''' stubs/ustation.sh makes it), started unless one runs already and ended again only if started
''' here. It is a child of the test process, so it is reaped when ended; a class fixture (or held by
''' one), so it runs only while its class's tests run.
''' </summary>
Public Class Ustation
    Implements IDisposable

    Private started As Process

    Public Sub New()
        If Process.GetProcessesByName("ustation").Length = 0 Then
            Dim dir As String = Path.Combine(Path.GetTempPath(), "ustn-" & Guid.NewGuid().ToString("N"))
            Directory.CreateDirectory(dir)
            File.Copy("/bin/sleep", Path.Combine(dir, "ustation"))
            started = Process.Start(Path.Combine(dir, "ustation"), "infinity")
            ' Until the copy has exec'd it still goes by the test runner's name.
            Dim waited As Stopwatch = Stopwatch.StartNew()
            Do While Process.GetProcessesByName("ustation").Length = 0 AndAlso waited.Elapsed.TotalSeconds < 20 : Threading.Thread.Sleep(20) : Loop
        End If
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        If started IsNot Nothing Then
            started.Kill()
            started.WaitForExit()
            Directory.Delete(Path.GetDirectoryName(started.StartInfo.FileName), True)
        End If
    End Sub
End Class
