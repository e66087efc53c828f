Imports System.Drawing

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

Public Class FormTests

    <Fact>
    Public Sub StartShowsGroupsAndButtons()
        Using f As New SelectGroup.frmMain()
            Assert.Equal("BRINODEX Select Group Environment", f.Text)
            ' The list must hold exactly these two groups, in this order.
            Assert.Equal(New Object() {"Bridge", "xxMulti-Discipline"}, f.lbxGroup.Items.Cast(Of Object)().ToArray())
            Assert.Equal("OK", f.btnOK.Text)
            Assert.Equal("Cancel", f.btnCancel.Text)
            Assert.Equal("About...", f.btnAbout.Text)
            Assert.NotNull(f.Icon)
        End Using
    End Sub

    <Fact>
    Public Sub AboutOpensRightOfAndBelowTheForm()
        Dim shownAt As Point
        Using f As New SelectGroup.frmMain()
            ' A manual start position keeps the Location set here when the form is shown. The
            ' expected (120,170) is 20 right of and 20 below it.
            f.StartPosition = FormStartPosition.Manual
            f.Location = New Point(100, 150)
            f.Show()
            ' The tick polls the open forms every 100 ms, records where the About form appeared
            ' and closes it, so the button click can return.
            Dim t As New Timer With {.Interval = 100}
            AddHandler t.Tick, Sub()
                                   For Each o As Form In Application.OpenForms
                                       If TypeOf o Is SelectGroup.frmAbout Then
                                           shownAt = o.Location
                                           t.Stop()
                                           o.Close()
                                           Exit For
                                       End If
                                   Next
                               End Sub
            t.Start()
            f.btnAbout.PerformClick()
            ' The timer is disposed once the click returns, so it does not keep ticking into later
            ' tests.
            t.Dispose()
        End Using
        Assert.Equal(New Point(120, 170), shownAt)
    End Sub

End Class
