Imports System.Diagnostics
Imports System.Runtime.InteropServices
Imports System.Text
Imports System.Xml

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Runs the built program from its output folder under the test's display, as the README starts it
''' (MONO_IOMAP=all, stubs/ on PATH), with its own settings folder; clicks its window with xdotool
''' and closes it as a window manager's close button does. Points are relative to the window, at
''' the size the program opens with when it has no settings file.
''' </summary>
Public Class MenuRun
    Implements IDisposable

    Public Shared ReadOnly Root As String = Path.GetFullPath(Path.Combine(Path.GetDirectoryName(GetType(MenuRun).Assembly.Location), "..", "..", "..", "..", ".."))
    Public Shared ReadOnly ProgramDir As String = Path.Combine(Root, "003_BRINODEX", "src", "bin", "Debug", "net48")

    Public ReadOnly Work As String = Path.Combine(Path.GetTempPath(), "BRINODEX.Tests." & Guid.NewGuid().ToString("N"))
    Public ReadOnly SettingsFile As String
    Public Window As String
    Private proc As Process
    Private ReadOnly printed As New StringBuilder

    ' Menu bar and menu items, tree nodes, the Settings button.
    Public Shared ReadOnly GroupDisplay As New Drawing.Point(43, 9)
    Public Shared ReadOnly AddOns As New Drawing.Point(114, 9)
    Public Shared ReadOnly Options As New Drawing.Point(168, 9)
    Public Shared ReadOnly Help As New Drawing.Point(210, 9)

    Public Shared Function Item(ByVal menu As Drawing.Point, ByVal index As Integer) As Drawing.Point
        Return New Drawing.Point(menu.X + 25, 29 + 19 * index)
    End Function

    Public Shared ReadOnly SelectAll As New Drawing.Point(68, 112)
    Public Shared ReadOnly DeselectAll As New Drawing.Point(68, 131)
    Public Shared ReadOnly About As New Drawing.Point(265, 75)

    Public Shared Function Node(ByVal index As Integer) As Drawing.Point
        Return New Drawing.Point(50, 29 + 16 * index)
    End Function

    Public Sub New()
        SettingsFile = Path.Combine(Work, "cfg", Environment.UserName, "ObneVex.config.xml")
        Directory.CreateDirectory(Path.GetDirectoryName(SettingsFile))
    End Sub

    ''' <summary>Starts the program and waits until its main window has loaded.</summary>
    Public Sub Start(ByVal title As String, ByVal ParamArray args() As String)
        Dim psi As New ProcessStartInfo("mono", """" & Path.Combine(ProgramDir, "ObneVex.exe") & """ " & String.Join(" ", args))
        psi.UseShellExecute = False
        psi.RedirectStandardOutput = True
        psi.WorkingDirectory = Work
        psi.EnvironmentVariables("MONO_IOMAP") = "all"
        psi.EnvironmentVariables("PATH") = Path.Combine(Root, "stubs") & ":" & Environment.GetEnvironmentVariable("PATH")
        psi.EnvironmentVariables("_BRINODEX_CFG_USER") = Path.Combine(Work, "cfg")
        psi.EnvironmentVariables("_USTN_USER") = Path.Combine(Work, "cfg") & "/"
        printed.Clear()
        proc = Process.Start(psi)
        AddHandler proc.OutputDataReceived, Sub(s, e)
                                                If e.Data IsNot Nothing Then SyncLock printed : printed.AppendLine(e.Data) : End SyncLock
                                            End Sub
        proc.BeginOutputReadLine()
        Window = Xdo("search --sync --onlyvisible --name ""^" & title & "$""").Split(ControlChars.Lf)(0)
        Threading.Thread.Sleep(1500)
    End Sub

    Public Sub Click(ByVal pt As Drawing.Point)
        Xdo("mousemove --window " & Window & " " & pt.X & " " & pt.Y & " click 1")
        Threading.Thread.Sleep(800)
    End Sub

    Public Sub Drag(ByVal from As Drawing.Point, ByVal [to] As Drawing.Point)
        Xdo("mousemove --window " & Window & " " & from.X & " " & from.Y & " mousedown 1")
        For i As Integer = 1 To 4
            Threading.Thread.Sleep(150)
            Xdo("mousemove --window " & Window & " " & (from.X + ([to].X - from.X) * i \ 4) & " " & (from.Y + ([to].Y - from.Y) * i \ 4))
        Next
        Xdo("mouseup 1")
        Threading.Thread.Sleep(800)
    End Sub

    ''' <summary>What the program and the stand-ins it runs have printed so far.</summary>
    Public ReadOnly Property Output As String
        Get
            SyncLock printed
                Return printed.ToString()
            End SyncLock
        End Get
    End Property

    ''' <summary>The window's position and size as xdotool reports them.</summary>
    Public Function Geometry(ByVal win As String) As String
        Dim lines() As String = Xdo("getwindowgeometry " & win).Split(ControlChars.Lf)
        Return lines(1).Trim().Split(" "c)(1) & " " & lines(2).Trim().Split(" "c)(1)
    End Function

    <StructLayout(LayoutKind.Sequential)>
    Private Structure XClientMessageEvent
        Public type As Integer
        Public serial As IntPtr
        Public send_event As Integer
        Public display As IntPtr
        Public window As IntPtr
        Public message_type As IntPtr
        Public format As Integer
        Public l0, l1, l2, l3, l4 As IntPtr
    End Structure

    <DllImport("libX11.so.6")> Private Shared Function XOpenDisplay(ByVal name As String) As IntPtr
    End Function
    <DllImport("libX11.so.6")> Private Shared Function XInternAtom(ByVal display As IntPtr, ByVal name As String, ByVal onlyIfExists As Boolean) As IntPtr
    End Function
    <DllImport("libX11.so.6")> Private Shared Function XSendEvent(ByVal display As IntPtr, ByVal w As IntPtr, ByVal propagate As Boolean, ByVal mask As IntPtr, ByRef e As XClientMessageEvent) As Integer
    End Function
    <DllImport("libX11.so.6")> Private Shared Function XCloseDisplay(ByVal display As IntPtr) As Integer
    End Function

    ''' <summary>Asks the window to close, as a window manager's close button does.</summary>
    Public Shared Sub CloseWindow(ByVal win As String)
        Dim d As IntPtr = XOpenDisplay(Nothing)
        Dim e As New XClientMessageEvent With {.type = 33, .display = d, .window = New IntPtr(Long.Parse(win)), .format = 32}
        e.message_type = XInternAtom(d, "WM_PROTOCOLS", False)
        e.l0 = XInternAtom(d, "WM_DELETE_WINDOW", False)
        XSendEvent(d, e.window, False, IntPtr.Zero, e)
        XCloseDisplay(d)
    End Sub

    ''' <summary>Closes the main window and waits for the program to end.</summary>
    Public Sub Close()
        CloseWindow(Window)
        Assert.True(proc.WaitForExit(20000), "the program did not end")
        proc.WaitForExit()
    End Sub

    ''' <summary>A value of the settings file the program wrote.</summary>
    Public Function Setting(ByVal key As String) As String
        Dim doc As New XmlDocument
        doc.Load(SettingsFile)
        Return doc.SelectSingleNode("//AppConfig/add[@key='" & key & "']").Attributes("value").Value
    End Function

    Public Function SettingsDocument() As XmlDocument
        Dim doc As New XmlDocument
        doc.Load(SettingsFile)
        Return doc
    End Function

    Public Sub Dispose() Implements IDisposable.Dispose
        If proc IsNot Nothing AndAlso Not proc.HasExited Then
            proc.Kill()
            proc.WaitForExit()
        End If
        Directory.Delete(Work, True)
    End Sub
End Class
