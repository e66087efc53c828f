Imports System.Diagnostics

''' <summary>
''' OK and Cancel end the program, so these run the built program under the same display and click it.
''' </summary>
Public Class GroupFileTests
    Implements IDisposable

    Private Const CfgDir As String = "C:/Program Files/Bentley/MicroStation/config/system"
    Private ReadOnly work As String = Path.Combine(Path.GetTempPath(), "SelectGroup.Tests." & Guid.NewGuid().ToString("N"))
    Private proc As Process

    ''' <summary>
    ''' Starts the program in the work folder, sends the keys to its window (Home chooses the first
    ''' group, Down the next), clicks the button named and returns the process.
    ''' </summary>
    Private Function RunAndClick(ByVal keys As String, ByVal button As String) As Process
        Dim psi As New ProcessStartInfo("mono", """" & Path.Combine(Path.GetDirectoryName(GetType(GroupFileTests).Assembly.Location), "SelectGroup.exe") & """")
        psi.UseShellExecute = False
        psi.WorkingDirectory = work
        psi.EnvironmentVariables("MONO_IOMAP") = "all"
        proc = Process.Start(psi)
        Dim win = Xdo("search --sync --onlyvisible --name ""^BRINODEX Select Group Environment$""").Split(ControlChars.Lf)(0)
        If keys <> "" Then Xdo("mousemove --window " & win & " 2 2 key " & keys)
        Xdo("search --sync --onlyvisible --name ""^" & button & "$"" mousemove --window %1 10 10 click 1")
        Return proc
    End Function

    Private Function CfgFile() As String
        Return Path.Combine(work, CfgDir, "zzBRINODEX_1_WhichGroup.cfg")
    End Function

    Public Sub New()
        Directory.CreateDirectory(Path.Combine(work, CfgDir))
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        ' A program a failed test left open would take the clicks of the next.
        If proc IsNot Nothing AndAlso Not proc.HasExited Then proc.Kill()
        Directory.Delete(work, True)
    End Sub

    <Fact>
    Public Sub OKWritesHeaderAndChosenGroup()
        Dim p = RunAndClick("Home", "OK")
        Assert.True(p.WaitForExit(20000))
        Dim lines = File.ReadAllLines(CfgFile())
        Assert.Equal(13, lines.Length)
        Assert.StartsWith("#  BRINODEX_1_WhichGroup.cfg was generated", lines(2))
        Assert.Equal("BRINODEX_Group_Bridge=1", lines(12))
    End Sub

    <Fact>
    Public Sub OKWithNoGroupWritesHeaderOnly()
        File.WriteAllText(CfgFile(), "BRINODEX_Group_Bridge=1")
        Dim p = RunAndClick("", "OK")
        Assert.True(p.WaitForExit(20000))
        Dim lines = File.ReadAllLines(CfgFile())
        Assert.Equal(12, lines.Length)
        Assert.Equal("", lines(11))
    End Sub

    <Fact>
    Public Sub CancelLeavesTheFile()
        File.WriteAllText(CfgFile(), "earlier")
        Dim p = RunAndClick("Home", "Cancel")
        Assert.True(p.WaitForExit(20000))
        Assert.Equal("earlier", File.ReadAllText(CfgFile()))
    End Sub

    <Fact>
    Public Sub OKWithoutTheFolderShowsAMessageAndEnds()
        Directory.Delete(Path.Combine(work, CfgDir))
        Dim p = RunAndClick("Home", "OK")
        Dim box = Xdo("search --sync --onlyvisible --name ""^SelectGroup$""").Split(ControlChars.Lf)(0)
        Xdo("mousemove --window " & box & " 10 10 key Return")
        Assert.True(p.WaitForExit(20000))
    End Sub

End Class
