Imports System.Reflection

''' <summary>
''' What the tests of 005 and 006 do alike on their forms; 006's tests take this file too.
''' </summary>
Module FormHelpers

    ''' <summary>Writes each file (folders joined by "/") under dir, holding its own name.</summary>
    Sub Put(dir As String, ParamArray names() As String)
        For Each n In names
            Dim p = Path.Combine(Path.GetFullPath(dir), n)
            Directory.CreateDirectory(Path.GetDirectoryName(p))
            File.WriteAllText(p, n)
        Next
    End Sub

    ''' <summary>Runs the action, answering each message box it shows with the button; returns their captions.</summary>
    Function Answering(button As String, action As Action) As List(Of String)
        Dim captions As New List(Of String)
        Dim t As New Timer With {.Interval = 100}
        AddHandler t.Tick, Sub()
                               For Each f In Application.OpenForms.Cast(Of Form)().ToArray()
                                   If f.GetType().Name = "MessageBoxForm" Then
                                       captions.Add(f.Text)
                                       f.Controls.OfType(Of Button)().First(Function(b) b.Text = button).PerformClick()
                                   End If
                               Next
                           End Sub
        t.Start()
        action()
        t.Dispose()
        Return captions
    End Function

    ''' <summary>Runs the action and returns where the About box it opens stands, closing it.</summary>
    Function AboutShownAt(action As Action) As Point
        Dim shownAt As Point
        Dim t As New Timer With {.Interval = 100}
        AddHandler t.Tick, Sub()
                               For Each o In Application.OpenForms.OfType(Of frmAbout)().ToArray()
                                   shownAt = o.Location
                                   t.Stop()
                                   o.Close()
                               Next
                           End Sub
        t.Start()
        action()
        t.Dispose()
        Return shownAt
    End Function

    ''' <summary>Hands one key to the job number box's KeyPress handler; returns the key it lets through, or "".</summary>
    Function Press(f As frmMain, key As Char) As String
        Dim e As New KeyPressEventArgs(key)
        GetType(frmMain).GetMethod("txtJobNumber_KeyPress", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(f, {f.txtJobNumber, e})
        Return If(e.Handled, "", e.KeyChar.ToString())
    End Function

End Module
