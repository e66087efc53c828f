' Saves and restores the form's section settings as a plain text file with one value per line, and
' handles the File, Options and Help menus plus the safety-edge checkbox. The file has no field
' names, so each line is matched to a control only by its position, and loadFile and saveFile must
' walk the controls in the same order. The Options handlers update the shared AlwaysOnTop flag and
' the writelock flag. Error messages go through WindowPos.MsgBoxOnTop so they honour the
' always-on-top setting.
Option Strict Off
Option Explicit On

Imports System.Windows

Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Reads a settings file line by line into the form's controls: a radio group gets a word that
    ''' picks one button, and each numeric control gets one number per line. Any exception, such as
    ''' a missing line or a value CDbl cannot parse, stops the read and shows a message, and
    ''' controls already filled keep their new values.
    ''' </summary>
    Private Sub loadFile(ByVal fileName As String)
        Dim sInput As String
        Dim inStream As IO.StreamReader = Nothing
        Dim aryParm() As String
        ' A file written without a version line is treated as version 1, which lacks the two
        ' median lines.
        Dim Version As Double = 1

        ' An empty name, as from a cancelled dialog, does nothing.
        If Len(fileName) = 0 Then Return

        Try ' Read the file

            inStream = IO.File.OpenText(fileName)

            sInput = Trim(inStream.ReadLine())

            ' Check for the version line
            If sInput.StartsWith("Version") Then
                ' For a first line of "Version 2.0", splitting on the space puts "2.0" at index 1,
                ' so Version becomes 2.0 and the pavement word is read from the next line; without
                ' a version line, the first line already holds the pavement word.
                aryParm = sInput.Split(" "c)
                Version = CDbl(aryParm(1))
                sInput = Trim(inStream.ReadLine())
            End If

            ' A word that matches none of these leaves the current selection unchanged; the same
            ' holds for the median and curb groups below.
            If sInput = "Asphalt" Then
                rbnAsphalt.Checked = True
            ElseIf sInput = "Concrete" Then
                rbnConcrete.Checked = True
            ElseIf sInput = "Overlay" Then
                rbnOverlay.Checked = True
            ElseIf sInput = "Widening" Then
                rbnWidening.Checked = True
            End If

            txtT4.Value = CDbl(inStream.ReadLine())
            txtT3.Value = CDbl(inStream.ReadLine())
            txtT2.Value = CDbl(inStream.ReadLine())
            txtT1.Value = CDbl(inStream.ReadLine())
            txtA1.Value = CDbl(inStream.ReadLine())
            txtS1.Value = CDbl(inStream.ReadLine())

            sInput = Trim(inStream.ReadLine())

            If sInput = "None" Then
                rbnMedNone.Checked = True
            ElseIf sInput = "Paved" Then
                rbnMedPaved.Checked = True
            ElseIf sInput = "Depressed" Then
                rbnMedDepressed.Checked = True
            ElseIf sInput = "Barrier" Then
                rbnMedBarrier.Checked = True
            ElseIf sInput = "Mountable" Then
                rbnMedMountable.Checked = True
            ElseIf sInput = "Ramp" Then
                rbnMedRamp.Checked = True
            End If

            txtVF.Value = CDbl(inStream.ReadLine())
            txtCS.Value = CDbl(inStream.ReadLine())
            txtZOutside.Value = CDbl(inStream.ReadLine())
            txtZSOutside.Value = CDbl(inStream.ReadLine())

            ' Only files above version 1 carry the median slope values; for older files those
            ' controls keep their current values and the remaining lines stay aligned.
            If Version > 1 Then
                ' Read the median cross slope and linestyle scale
                txtZMedian.Value = CDbl(inStream.ReadLine())
                txtZSMedian.Value = CDbl(inStream.ReadLine())
            End If

            txtLS.Value = CDbl(inStream.ReadLine())
            txtLO.Value = CDbl(inStream.ReadLine())
            txtLI.Value = CDbl(inStream.ReadLine())
            txtLIS.Value = CDbl(inStream.ReadLine())
            txtLM.Value = CDbl(inStream.ReadLine())
            txtRM.Value = CDbl(inStream.ReadLine())
            txtRIS.Value = CDbl(inStream.ReadLine())
            txtRI.Value = CDbl(inStream.ReadLine())
            txtRO.Value = CDbl(inStream.ReadLine())
            txtRS.Value = CDbl(inStream.ReadLine())

            sInput = Trim(inStream.ReadLine())

            If sInput = "None" Then
                rbnLtCNone.Checked = True
            ElseIf sInput = "Barrier" Then
                rbnLtCBarrier.Checked = True
            ElseIf sInput = "Mountable" Then
                rbnLtCMountable.Checked = True
            End If

            txtWSL.Value = CDbl(inStream.ReadLine())
            txtLE.Value = CDbl(inStream.ReadLine())
            txtRE.Value = CDbl(inStream.ReadLine())
            txtLB.Value = CDbl(inStream.ReadLine())
            txtRB.Value = CDbl(inStream.ReadLine())

            sInput = Trim(inStream.ReadLine())

            If sInput = "None" Then
                rbnRtCNone.Checked = True
            ElseIf sInput = "Barrier" Then
                rbnRtCBarrier.Checked = True
            ElseIf sInput = "Mountable" Then
                rbnRtCMountable.Checked = True
            End If

            txtWSR.Value = CDbl(inStream.ReadLine())
            inStream.Close()

        Catch
            WindowPos.MsgBoxOnTop("Error reading file", , , MessageBoxIcon.Information)
        Finally
            ' Closes the reader whether or not the read failed, so the file is not left open after
            ' an error.
            If inStream IsNot Nothing Then inStream.Close()
        End Try

    End Sub

    ''' <summary>
    ''' Writes the controls in exactly the order loadFile reads them, under a Version 2.0 header, so
    ''' a saved file always includes the median lines that loadFile reads only for versions above 1.
    ''' CreateText replaces an existing file of the same name.
    ''' </summary>
    Private Sub saveFile(ByVal fileName As String)
        Dim outStream As IO.StreamWriter

        If Len(fileName) = 0 Then Return

        Try ' Write the file

            outStream = IO.File.CreateText(fileName)

            ' Write the version of this file
            outStream.WriteLine("Version 2.0")

            If rbnAsphalt.Checked = True Then
                outStream.WriteLine("Asphalt")
            ElseIf rbnConcrete.Checked = True Then
                outStream.WriteLine("Concrete")
            ElseIf rbnOverlay.Checked = True Then
                outStream.WriteLine("Overlay")
            ElseIf rbnWidening.Checked = True Then
                outStream.WriteLine("Widening")
            End If

            outStream.WriteLine(txtT4.Value)
            outStream.WriteLine(txtT3.Value)
            outStream.WriteLine(txtT2.Value)
            outStream.WriteLine(txtT1.Value)
            outStream.WriteLine(txtA1.Value)
            outStream.WriteLine(txtS1.Value)

            If rbnMedNone.Checked = True Then
                outStream.WriteLine("None")
            ElseIf rbnMedPaved.Checked = True Then
                outStream.WriteLine("Paved")
            ElseIf rbnMedDepressed.Checked = True Then
                outStream.WriteLine("Depressed")
            ElseIf rbnMedBarrier.Checked = True Then
                outStream.WriteLine("Barrier")
            ElseIf rbnMedMountable.Checked = True Then
                outStream.WriteLine("Mountable")
            ElseIf rbnMedRamp.Checked = True Then
                outStream.WriteLine("Ramp")
            End If

            outStream.WriteLine(txtVF.Value)
            outStream.WriteLine(txtCS.Value)
            outStream.WriteLine(txtZOutside.Value)
            outStream.WriteLine(txtZSOutside.Value)
            outStream.WriteLine(txtZMedian.Value)
            outStream.WriteLine(txtZSMedian.Value)

            outStream.WriteLine(txtLS.Value)
            outStream.WriteLine(txtLO.Value)
            outStream.WriteLine(txtLI.Value)
            outStream.WriteLine(txtLIS.Value)
            outStream.WriteLine(txtLM.Value)
            outStream.WriteLine(txtRM.Value)
            outStream.WriteLine(txtRIS.Value)
            outStream.WriteLine(txtRI.Value)
            outStream.WriteLine(txtRO.Value)
            outStream.WriteLine(txtRS.Value)

            If rbnLtCNone.Checked = True Then
                outStream.WriteLine("None")
            ElseIf rbnLtCBarrier.Checked = True Then
                outStream.WriteLine("Barrier")
            ElseIf rbnLtCMountable.Checked = True Then
                outStream.WriteLine("Mountable")
            End If

            outStream.WriteLine(txtWSL.Value)
            outStream.WriteLine(txtLE.Value)
            outStream.WriteLine(txtRE.Value)
            outStream.WriteLine(txtLB.Value)
            outStream.WriteLine(txtRB.Value)

            If rbnRtCNone.Checked = True Then
                outStream.WriteLine("None")
            ElseIf rbnRtCBarrier.Checked = True Then
                outStream.WriteLine("Barrier")
            ElseIf rbnRtCMountable.Checked = True Then
                outStream.WriteLine("Mountable")
            End If

            outStream.WriteLine(txtWSR.Value)

            outStream.Close()

        Catch
            ' Any failure, including being unable to create the file, is reported in a message box
            ' rather than thrown to the menu handler.
            WindowPos.MsgBoxOnTop("Error writing file", , , MessageBoxIcon.Information)
        End Try

    End Sub

    ''' <summary>
    ''' Any dialog result other than Cancel passes the chosen name to loadFile, which ignores an
    ''' empty name.
    ''' </summary>
    Private Sub mnuFileOpen_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuFileOpen.Click
        Dim dlgResult As Integer = Windows.Forms.DialogResult.Cancel
        Dim retVal As String

        With openFileDlg
            .Title = "Load Settings"
            .Filter = "Text Files (*.txt)|*.txt|All Files (*.*)|*.*"
            ' Starts browsing in the application's own folder.
            .InitialDirectory = System.AppDomain.CurrentDomain.BaseDirectory
            dlgResult = .ShowDialog()
            retVal = .FileName
        End With

        If dlgResult <> Windows.Forms.DialogResult.Cancel Then
            Call loadFile(retVal)
        End If
    End Sub

    Private Sub mnuFileSave_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuFileSave.Click
        Dim dlgResult As Integer = Windows.Forms.DialogResult.Cancel
        Dim retVal As String

        With saveFileDlg
            .Title = "Save Settings"
            .Filter = "Text Files (*.txt)|*.txt|All Files (*.*)|*.*"
            .InitialDirectory = "C:\Projects\"
            dlgResult = .ShowDialog()
            retVal = .FileName
        End With

        If dlgResult <> Windows.Forms.DialogResult.Cancel Then
            Call saveFile(retVal)
        End If
    End Sub

    Private Sub mnuFileExit_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuFileExit.Click
        Me.Close()
        End
    End Sub

    ''' <summary>
    ''' Toggles the check mark, applies the matching Z-order change to this form at once, and then
    ''' copies the new state into the shared AlwaysOnTop flag that the message-box helper reads.
    ''' </summary>
    Private Sub mnuOptionsOnTop_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuOptionsOnTop.Click
        If mnuOptionsOnTop.Checked = True Then
            mnuOptionsOnTop.Checked = False
            ClearWindowOnTop(Me.Handle.ToInt32)
        Else
            mnuOptionsOnTop.Checked = True
            SetWindowOnTop(Me.Handle.ToInt32)
        End If
        AlwaysOnTop = mnuOptionsOnTop.Checked
    End Sub

    ''' <summary>
    ''' Keeps the writelock flag equal to the menu check mark after each click.
    ''' </summary>
    Private Sub mnuOptionsWritelock_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuOptionsWritelock.Click
        If mnuOptionsWritelock.Checked = True Then
            mnuOptionsWritelock.Checked = False
            writelock = False
        Else
            mnuOptionsWritelock.Checked = True
            writelock = True
        End If

    End Sub

    Private Sub mnuOptionsDimensions_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuOptionsDimensions.Click
    End Sub

    ''' <summary>
    ''' Each Help item opens its page by passing the quoted address to explorer.exe through Shell,
    ''' started minimized with focus.
    ''' </summary>
    Private Sub mnuHelpCAD_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuHelpCAD.Click
        Shell("explorer.exe ""http://www.telvanix.info/business/designsupport/cadd""", AppWinStyle.MinimizedFocus)
    End Sub

    Private Sub mnuHelpManual_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuHelpManual.Click
        Shell("explorer.exe ""http://www.telvanix.info/content/business/designsupport/CADDmanual/BRINODEX_CADD_Manual.htm""", AppWinStyle.MinimizedFocus)
    End Sub

    Private Sub mnuHelpRequest_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuHelpRequest.Click
        Shell("explorer.exe ""http://intranet.example/cadd/Support/Support.cfm""", AppWinStyle.MinimizedFocus)
    End Sub

    Private Sub mnuHelpWorkflow_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuHelpWorkflow.Click
        Shell("explorer.exe ""http://www.telvanix.info/business/designsupport/cadd/cadd-workflows""", AppWinStyle.MinimizedFocus)
    End Sub

    ''' <summary>
    ''' TopMost is turned off while the About box is modal so this form does not cover it.
    ''' Afterwards, TopForm points back at this form, and TopMost is restored only when
    ''' always-on-top is chosen.
    ''' </summary>
    Private Sub mnuHelpAbout_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuHelpAbout.Click
        Dim MyAbout As frmAbout
        Me.TopMost = False
        MyAbout = New frmAbout
        ' Passes a position 20 pixels below and to the right of this form's top-left corner.
        MyAbout.topPos = Me.Top + 20
        MyAbout.leftPos = Me.Left + 20
        MyAbout.ShowDialog()
        MyAbout.Dispose()
        MyAbout = Nothing

        TopForm = Me
        If AlwaysOnTop Then Me.TopMost = True

    End Sub


    Private Sub pbxHelp_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles pbxHelp.Click
        Dim retVal As String

        ' Replace applies only to the quoted relative path, before it is joined to the base
        ' directory, and turns its backslashes into the platform separator.
        retVal = System.AppDomain.CurrentDomain.BaseDirectory + "TypicalSections_Help\BRINODEX Typical Section Program Help.pdf".Replace("\"c, IO.Path.DirectorySeparatorChar)
        ' The path is wrapped in quotes so that a path containing spaces reaches explorer.exe as
        ' one argument.
        Shell("explorer.exe """ + retVal + """", AppWinStyle.MinimizedFocus)
    End Sub


    ''' <summary>
    ''' Acts only when the box becomes checked, raising txtT4 and its paired value so that their
    ''' total reaches at least 5; unchecking changes nothing, and Overlay has no branch.
    ''' </summary>
    Private Sub chkSafetyEdge_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles chkSafetyEdge.CheckedChanged
        If chkSafetyEdge.Checked = True Then
            If rbnConcrete.Checked = True Then
                If txtT4.Value < 5 Then txtT4.Value = 5
            ElseIf rbnAsphalt.Checked = True Then
                ' For example, Asphalt with T4 = 2 and T3 = 1 sums to 3, which is below 5, so they
                ' become 3 and 2, a sum of 5. Concrete only raises T4 to 5, and Widening pairs T4
                ' with T2 instead of T3.
                If txtT4.Value + txtT3.Value < 5 Then
                    txtT4.Value = 3
                    txtT3.Value = 2
                End If
            ElseIf rbnWidening.Checked = True Then
                If txtT4.Value + txtT2.Value < 5 Then
                    txtT4.Value = 3
                    txtT2.Value = 2
                End If
            End If
        End If


    End Sub


End Class
