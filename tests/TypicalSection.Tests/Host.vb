Imports System.Reflection
Imports Bentley.Interop.MicroStationDGN

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' What the program needs to start inside the test runner: a process named ustation, the levels
''' the section is drawn on, and the MDL file beside the executable (here the runner).
''' </summary>
Public Class Host
    Implements IDisposable

    Public Const Levels As String = "DES_Finished-Grade;DES_Existing-Ground;DES_SURFACE_1;DES_SURFACE_2;DRAFT_Text-1;DRAFT_Text-3;DRAFT_MISC_3"
    Private ReadOnly ustation As New Ustation
    Private maFile As String

    Public Sub New()
        Environment.SetEnvironmentVariable("USTN_LEVELS", Levels)
        maFile = Path.Combine(System.Windows.Forms.Application.StartupPath, "CDOTMDL_V8i.ma")
        If File.Exists(maFile) Then
            maFile = Nothing
        Else
            File.WriteAllText(maFile, "")
        End If
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        ustation.Dispose()
        If maFile IsNot Nothing Then File.Delete(maFile)
    End Sub

    ''' <summary>Runs the action with the given standard input and returns what it printed.</summary>
    Public Shared Function Run(ByVal action As Action, Optional ByVal input As String = "") As String
        Dim oldOut As TextWriter = Console.Out
        Dim oldIn As TextReader = Console.In
        Dim sw As New StringWriter()
        Console.SetOut(sw)
        Console.SetIn(New StringReader(input))
        Try
            action()
        Finally
            Console.SetOut(oldOut)
            Console.SetIn(oldIn)
        End Try
        Return sw.ToString()
    End Function

    ''' <summary>A fresh MicroStation session for the drawing code.</summary>
    Public Shared Sub NewSession()
        Environment.SetEnvironmentVariable("USTN_LEVELS", Levels)
        TypicalSection.ustnInterface.uStnApp = New Application
        TypicalSection.DrawSection.writelock = True
    End Sub

    Public Shared Function CallPrivate(ByVal target As Object, ByVal t As Type, ByVal name As String, ByVal ParamArray args() As Object) As Object
        Return t.GetMethod(name, BindingFlags.NonPublic Or BindingFlags.Public Or BindingFlags.Static Or BindingFlags.Instance).Invoke(target, args)
    End Function

    Public Shared Sub SetField(ByVal t As Type, ByVal name As String, ByVal value As Object)
        t.GetField(name, BindingFlags.NonPublic Or BindingFlags.Static).SetValue(Nothing, value)
    End Sub
End Class

''' <summary>
''' Answers every message box that opens while it runs and keeps its text, so no test waits on one.
''' </summary>
Public Class MsgCatcher
    Implements IDisposable

    Public ReadOnly Texts As New List(Of String)
    Private ReadOnly tmr As New Timer With {.Interval = 100}

    Public Sub New()
        AddHandler tmr.Tick, AddressOf Answer
        tmr.Start()
    End Sub

    Private Sub Answer(ByVal sender As Object, ByVal e As EventArgs)
        For Each f As Form In System.Windows.Forms.Application.OpenForms
            If f.GetType().Name = "MessageBoxForm" Then
                Texts.Add(CStr(f.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(f)))
                f.Close()
                Exit For
            End If
        Next
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        tmr.Dispose()
    End Sub
End Class
