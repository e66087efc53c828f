Imports TypicalSection

''' <summary>One test per job of the form, driven through its own controls and menus.</summary>
Public Class FormTests
    Implements IClassFixture(Of Host)

    Private Shared Function Started(ByRef output As String) As frmMain
        Dim f As New frmMain()
        ' The output of the start-up is handed back so the keyins sent when the form loads can be
        ' checked.
        output = Host.Run(Sub() f.Show())
        Return f
    End Function

    <Fact>
    Public Sub StartSendsTheKeyinsAndShowsTheDefaults()
        Dim output As String = Nothing
        Using f As frmMain = Started(output)
            ' The expected path is built from Application.StartupPath, so the loaded file is
            ' looked for beside the program.
            Assert.Contains("ustn command: MDL LOAD """ & Path.Combine(Application.StartupPath, "CDOTMDL_V8i.ma") & """ NOMENU", output)
            Assert.Contains("ustn command: lock useannotationscale on", output)
            Assert.Contains("ustn command: lock association on", output)
            Assert.Contains("ustn command: model set annotationscale 10", output)
            Assert.Contains("ustn keyin: textstyle active ""07_ENG-100""", output)
            Assert.True(f.rbnAsphalt.Checked)
            Assert.True(f.rbnMedNone.Checked)
            ' These are the start values of the thickness, width, cross-slope and vertical-factor
            ' boxes, checked in one array.
            Assert.Equal({1.5, 1.5, 1.5, 1.5, 12, 12, -2, 2, 10, 12, 12, 10}, {f.txtT4.Value, f.txtT3.Value, f.txtT2.Value, f.txtT1.Value, f.txtA1.Value, f.txtS1.Value, f.txtCS.Value, f.txtVF.Value, f.txtLS.Value, f.txtLI.Value, f.txtRI.Value, f.txtRS.Value})
            ' With no median at start, the left median box is disabled.
            Assert.False(f.txtLM.Enabled)
        End Using
    End Sub

    <Fact>
    Public Sub OptionButtonsEnableDisableAndSetTheFields()
        ' Nothing is passed for the ByRef output, so the start-up output is dropped.
        Using f As frmMain = Started(Nothing), m As New MsgCatcher()
            f.rbnConcrete.Checked = True
            ' Concrete relabels T4 as the single thickness, disables T3 and zeroes T1.
            Assert.Equal("Thickness:", f.lblT4.Text)
            Assert.False(f.txtT3.Enabled)
            Assert.Equal(0, f.txtT1.Value)
            f.chkSafetyEdge.Checked = True
            ' Ticking the safety edge with concrete raises T4 to 5 inches, the minimum the Apply
            ' checks require.
            Assert.Equal(5, f.txtT4.Value)
            f.rbnMedBarrier.Checked = True
            f.rbnWidening.Checked = True
            ' Widening puts the median back to None even though barrier was just chosen, and it
            ' disables the barrier median.
            Assert.True(f.rbnMedNone.Checked)
            Assert.False(f.rbnMedBarrier.Enabled)
            Assert.True(f.txtLE.Enabled)
            f.rbnMedRamp.Checked = True
            ' Ramp disables the whole left side and retitles the median group.
            Assert.False(f.gbxLeftSide.Enabled)
            Assert.Equal("Single Lane / Ramp", f.gbxMedian.Text)
            f.rbnRtCBarrier.Checked = True
            ' A right barrier enables its width, the RB box and the opposite check box together.
            Assert.True(f.txtWSR.Enabled And f.txtRB.Enabled And f.chkRightOpposite.Enabled)
            f.txtWSR.TextStr = "5.5"
            ' Setting TextStr updates Value with the parsed number.
            Assert.Equal(5.5, f.txtWSR.Value)
            ' None of the changes above showed a message.
            Assert.Empty(m.Texts)
        End Using
    End Sub

    <Fact>
    Public Sub ApplyAsksForThePointAndDrawsTheSection()
        Using f As frmMain = Started(Nothing), m As New MsgCatcher()
            ' The input "100 50" answers the point prompt with the point (100,50).
            Dim output As String = Host.Run(Sub() f.btnApply.PerformClick(), "100 50" & vbLf)
            Assert.Contains("ustn message: Locate the Profile Grade point for the section", output)
            ' The first right segment runs 22 feet (RI 12 + RS 10) and drops 0.88 (22 × 2% cross
            ' slope × vertical factor 2).
            Assert.Contains("ustn add line level=DES_Finished-Grade points=(100,50) (122,49.12) (134,45.12)", output)
            ' The left side mirrors the right about x = 100, so the points are 78 and 66.
            Assert.Contains("ustn add line level=DES_Finished-Grade points=(100,50) (78,49.12) (66,45.12)", output)
            Assert.Contains("text=""1.5 Inches Top Lift""", output)
            Assert.Contains("text=""12' LANE""", output)
            ' The cell is placed exactly at the picked point.
            Assert.Contains("ustn add cell level=DRAFT_MISC_3 cell=PGL at=(100,50)", output)
            ' one leader line to the profile grade note
            Assert.Single(output.Split(CChar(vbLf)), Function(l) l.StartsWith("ustn add line level=DRAFT_Text-1 points=(100,50) (103,53)"))
            Assert.Empty(m.Texts)
            ' After the point is picked, the form is left in its normal window state.
            Assert.Equal(FormWindowState.Normal, f.WindowState)
        End Using
    End Sub

    <Fact>
    Public Sub SaveWritesTheVersion2FileAndOpenReadsItBack()
        Dim file As String = Path.GetTempFileName()
        Using f As frmMain = Started(Nothing), m As New MsgCatcher()
            f.rbnOverlay.Checked = True
            f.rbnMedDepressed.Checked = True
            f.txtLM.Value = 14
            f.rbnLtCMountable.Checked = True
            f.txtWSL.Value = 6
            ' saveFile is private, so it is called through reflection.
            Host.CallPrivate(f, GetType(frmMain), "saveFile", file)
            Dim lines() As String = IO.File.ReadAllLines(file)
            ' A version 2 file has 33 lines, with the version header first and the pavement type
            ' second.
            Assert.Equal(33, lines.Length)
            Assert.Equal({"Version 2.0", "Overlay"}, lines.Take(2).ToArray())
            ' These indexes fix where the median type, the median width and the left curb type
            ' with its width sit in the file.
            Assert.Equal("Depressed", lines(8))
            Assert.Equal("14", lines(19))
            Assert.Equal({"Mountable", "6"}, {lines(25), lines(26)})

            ' Other buttons are chosen before loading, so loadFile must set the saved choices back
            ' itself.
            f.rbnAsphalt.Checked = True
            f.rbnMedNone.Checked = True
            f.rbnLtCNone.Checked = True
            Host.CallPrivate(f, GetType(frmMain), "loadFile", file)
            Assert.True(f.rbnOverlay.Checked And f.rbnMedDepressed.Checked And f.rbnLtCMountable.Checked)
            Assert.Equal({14.0, 6.0}, {f.txtLM.Value, f.txtWSL.Value})
            Assert.Empty(m.Texts)
        End Using
        IO.File.Delete(file)
    End Sub

    <Fact>
    Public Sub WritelockOffOnlyRedrawsAndOnTopSwitches()
        Using f As frmMain = Started(Nothing), m As New MsgCatcher()
            Dim wasOnTop As Boolean = f.mnuOptionsOnTop.Checked
            f.mnuOptionsOnTop.PerformClick()
            Assert.NotEqual(wasOnTop, f.mnuOptionsOnTop.Checked)
            ' WindowPos.AlwaysOnTop follows the menu's check mark after each click.
            Assert.Equal(f.mnuOptionsOnTop.Checked, WindowPos.AlwaysOnTop)

            f.mnuOptionsWritelock.PerformClick()
            Assert.False(f.mnuOptionsWritelock.Checked)
            Dim output As String = Host.Run(Sub() f.btnApply.PerformClick(), "0 0" & vbLf)
            Assert.DoesNotContain("ustn add ", output)
            ' With writelock off, the same section is only shown, never added. At point (0,0) the
            ' right segment again runs 22 feet and drops 0.88.
            Assert.Contains("ustn show line level=DES_Finished-Grade points=(0,0) (22,-0.88) (34,-4.88)", output)
            ' A second click turns writelock back on, so the form is left as it was found.
            f.mnuOptionsWritelock.PerformClick()
        End Using
    End Sub

    <Fact>
    Public Sub HelpItemsRunExplorerAndAboutOpensBesideTheForm()
        Dim dir As String = Path.Combine(Path.GetTempPath(), "explorer-" & Guid.NewGuid().ToString("N"))
        Directory.CreateDirectory(dir)
        ' The script stands in for explorer.exe and appends its arguments to a file, so the help
        ' item's call can be read back.
        IO.File.WriteAllText(Path.Combine(dir, "explorer.exe"), "#!/bin/sh" & vbLf & "echo ""$*"" >> """ & dir & "/args""" & vbLf)
        Process.Start("chmod", "+x " & Path.Combine(dir, "explorer.exe")).WaitForExit()
        Dim oldPath As String = Environment.GetEnvironmentVariable("PATH")
        ' The fake folder is put first on PATH, so the program finds the script before any other
        ' explorer.exe.
        Environment.SetEnvironmentVariable("PATH", dir & ":" & oldPath)
        Dim aboutAt As Drawing.Point
        Try
            Using f As frmMain = Started(Nothing), m As New MsgCatcher()
                f.mnuHelpCAD.PerformClick()
                ' The expected About position (120,170) is this location moved 20 right and 20
                ' down.
                f.Location = New Drawing.Point(100, 150)
                ' The tick polls for the About form, records its location and closes it, so the
                ' menu click can return.
                Dim t As New Timer With {.Interval = 100}
                AddHandler t.Tick, Sub()
                                       For Each o As Form In Application.OpenForms
                                           If TypeOf o Is frmAbout Then
                                               aboutAt = o.Location
                                               t.Stop()
                                               o.Close()
                                               Exit For
                                           End If
                                       Next
                                   End Sub
                t.Start()
                f.mnuHelpAbout.PerformClick()
                t.Dispose()
            End Using
            ' The script runs in another process, so this waits up to 50 × 100 ms for the args
            ' file to appear.
            For i As Integer = 1 To 50
                If IO.File.Exists(Path.Combine(dir, "args")) Then Exit For
                Threading.Thread.Sleep(100)
            Next
            Assert.Equal("http://www.telvanix.info/business/designsupport/cadd", IO.File.ReadAllText(Path.Combine(dir, "args")).Trim())
            Assert.Equal(New Drawing.Point(120, 170), aboutAt)
        Finally
            ' PATH is restored and the fake folder deleted in Finally, so a failed assert does not
            ' leave the script on PATH.
            Environment.SetEnvironmentVariable("PATH", oldPath)
            Directory.Delete(dir, True)
        End Try
    End Sub

End Class
