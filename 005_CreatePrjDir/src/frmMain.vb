' Main window of a tool that builds a project directory from a template tree, taking a template
' folder, a destination folder and a five-character job number. Each folder box has a button that
' pops up a menu with "Open..." followed by that folder's recent-paths list, and a folder browser.
' Both lists are created in the Load handler, so the button handlers depend on Load having run.
' Apply checks the job number, passes all inputs to CreateProjectDirectory and then writes the
' result to the status bar shared through gStsBar.
Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic
Imports System.Drawing
Imports System

Partial Friend Class frmMain

    ''' <summary>
    ''' Recent template folders; created and seeded in frmMain_Load.
    ''' </summary>
    Private rfTemplates As cRecentFiles
    ''' <summary>
    ''' Recent destination folders, kept apart from the template list.
    ''' </summary>
    Private rfDestination As cRecentFiles

    ''' <summary>
    ''' STAThread is required for the modal folder browser and the popup menu to run on a
    ''' single-threaded apartment.
    ''' </summary>
    <System.STAThread()> Public Shared Sub Main()
        System.Windows.Forms.Application.Run(New frmMain)
    End Sub

    Public Sub New()
        MyBase.New()
        ' Visual styles are enabled before InitializeComponent so the controls are created with
        ' them.
        System.Windows.Forms.Application.EnableVisualStyles()
        System.Windows.Forms.Application.DoEvents()
        InitializeComponent()
    End Sub

    Private Sub cmdBrowseDest_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdBrowseDest.Click

        Dim aryName() As String
        Dim Result As Integer
        Dim i As Short
        Dim N2 As Integer

        ' The menu holds two fixed entries plus one per recent path; with 3 recent paths N2 is 5.
        N2 = 2 + rfDestination.numRF

        Dim menu As New cPopupMenu

        ReDim aryName(N2 - 1)
        aryName(0) = "Open..."
        aryName(1) = "-"
        For i = 1 To rfDestination.numRF
            ' Recent entries are read with 1-based indexes and stored at menu slots 2 and up.
            aryName(i + 1) = rfDestination.getRF(i)
        Next i

        Result = menu.Popup(aryName)

        ' Slot 0 opens the browser; slot k from 2 to numRF+1 maps to getRF(k-1), so slot 3 gives
        ' entry 2. Any other result, such as the separator at 1, leaves the field unchanged.
        If Result = 0 Then
            BrowseForDestination()
        ElseIf Result >= 2 And Result <= rfDestination.numRF + 1 Then
            txtDestination.Text = rfDestination.getRF(Result - 1)
            txtDestination.SelectionStart = Len(txtDestination.Text)
            ' A chosen path goes back through AddRF, just as a browsed path does.
            rfDestination.AddRF(txtDestination.Text)
        End If

        Erase aryName

    End Sub

    Private Sub BrowseForDestination()
        Dim ofnResult As System.Windows.Forms.DialogResult

        ' An unusable path in the text box must not stop the dialog, so any exception from the
        ' assignment is ignored.
        Try
            folderBrowseDlg.SelectedPath = txtDestination.Text
        Catch ex As Exception
        End Try

        folderBrowseDlg.ShowNewFolderButton = False

        ' The leading line break moves the prompt down by one line.
        folderBrowseDlg.Description = vbCrLf & "Select Destination Path:"

        ofnResult = folderBrowseDlg.ShowDialog

        If ofnResult = System.Windows.Forms.DialogResult.OK Then
            txtDestination.Text = folderBrowseDlg.SelectedPath
            txtDestination.SelectionStart = Len(txtDestination.Text)
            rfDestination.AddRF(txtDestination.Text)
        End If

    End Sub
    Private Sub cmdBrowseTree_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdBrowseTree.Click

        Dim aryName() As String
        Dim Result As Integer
        Dim i As Short
        Dim N2 As Integer

        N2 = 2 + rfTemplates.numRF

        Dim menu As New cPopupMenu

        ReDim aryName(N2 - 1)
        aryName(0) = "Open..."
        aryName(1) = "-"
        For i = 1 To rfTemplates.numRF
            aryName(i + 1) = rfTemplates.getRF(i)
        Next i

        Result = menu.Popup(aryName)

        If Result = 0 Then
            BrowseForTemplateDir()
        ElseIf Result >= 2 And Result <= rfTemplates.numRF + 1 Then
            txtProjectTree.Text = rfTemplates.getRF(Result - 1)
            txtProjectTree.SelectionStart = Len(txtProjectTree.Text)
            rfTemplates.AddRF(txtProjectTree.Text)
        End If

        Erase aryName
        menu = Nothing

    End Sub

    Private Sub cmdClose_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdClose.Click
        Me.Close()
        End
    End Sub

    Private Sub cmdApply_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdApply.Click

        ' The key filter sets no length limit, so length is checked only here.
        If txtJobNumber.Text = "" Then
            MsgBox("You must specify a Job Number.", MsgBoxStyle.Critical, "Missing JPC")
            Exit Sub
        ElseIf Len(txtJobNumber.Text) <> 5 Then
            MsgBox("Job Number must contain exactly 5 characters.", MsgBoxStyle.Critical, "Invalid JPC")
            Exit Sub
        End If

        ' The template and destination paths go through as typed; this form does not check them.
        Call CreateProjectDirectory(txtProjectTree.Text, txtDestination.Text, txtJobNumber.Text, chkPCFFile.Checked)

        gStsBar.Text = "Finished."

    End Sub
    Private Sub frmMain_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load

        rfTemplates = New cRecentFiles
        rfTemplates.Init("BRINODEXCreatePrjDir\Templates")

        ' An empty list is seeded with a default, so the popup always has at least one recent
        ' entry.
        If rfTemplates.numRF() = 0 Then
            rfTemplates.AddRF("C:\Program Files\Workspace-BRINODEX\Project Template")
        End If

        ' The box shows the default even when the recent list has other entries.
        txtProjectTree.Text = "C:\Program Files\Workspace-BRINODEX\Project Template"
        txtProjectTree.SelectionStart = Len(txtProjectTree.Text)

        rfDestination = New cRecentFiles
        rfDestination.Init("BRINODEXCreatePrjDir\Destination")

        If rfDestination.numRF() = 0 Then
            rfDestination.AddRF("C:\Projects")
        End If

        txtDestination.Text = "C:\Projects"
        txtDestination.SelectionStart = Len(txtDestination.Text)

        gAppIcon = Me.Icon
        ' Other code reaches this form's icon and status bar through these globals.
        gStsBar = Me.stsBar
        AlwaysOnTop = False

    End Sub
    Private Sub BrowseForTemplateDir()
        Dim ofnResult As System.Windows.Forms.DialogResult

        Try
            folderBrowseDlg.SelectedPath = txtProjectTree.Text
        Catch ex As Exception
        End Try

        folderBrowseDlg.ShowNewFolderButton = False

        folderBrowseDlg.Description = vbCrLf & "Select Project Directory Tree:"

        ofnResult = folderBrowseDlg.ShowDialog

        If ofnResult = System.Windows.Forms.DialogResult.OK Then
            txtProjectTree.Text = folderBrowseDlg.SelectedPath
            txtProjectTree.SelectionStart = Len(txtProjectTree.Text)
            rfTemplates.AddRF(txtProjectTree.Text)
        End If

    End Sub

    Private Sub txtJobNumber_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles txtJobNumber.KeyPress

        Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
        Dim bCancel As Boolean = False
        Dim nPos As Short, n As Short

        ' Control characters below 32 and digits 48 to 57 pass unchanged; every other key is
        ' rejected unless it is M or m.
        If ((KeyAscii > 31) AndAlso (KeyAscii < 48)) Or (KeyAscii > 57) Then
            If (KeyAscii = 77) Or (KeyAscii = 109) Then
                ' Lowercase m is turned into uppercase, so the job number only holds M.
                If KeyAscii = 109 Then KeyAscii = 77
                ' M is allowed only at the start of the text.
                If txtJobNumber.SelectionStart > 0 Then
                    KeyAscii = 0
                    Beep()
                Else
                    nPos = InStr(1, UCase(txtJobNumber.Text), "M", CompareMethod.Binary)
                    n = InStr(1, UCase(txtJobNumber.SelectedText), "M", CompareMethod.Binary)
                    ' An M already in the text blocks a second one unless the selection replaces
                    ' it; with "M1234" and nothing selected, nPos is 1 and n is 0, so the key is
                    ' rejected.
                    If (nPos > 0) And (n = 0) Then
                        KeyAscii = 0
                        Beep()
                    End If
                End If
            Else
                KeyAscii = 0
                Beep()
            End If
        End If

        ' Handled drops a rejected key; otherwise KeyChar is rewritten so an accepted m arrives as
        ' M.
        If KeyAscii = 0 Then
            eventArgs.Handled = True
        Else
            eventArgs.KeyChar = Chr(KeyAscii)
        End If

    End Sub

    Private Sub txtJobNumber_Enter(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtJobNumber.Enter
        ' Selecting the whole text on entry means typing replaces it, which lets a leading M pass
        ' the check above.
        txtJobNumber.SelectionStart = 0
        txtJobNumber.SelectionLength = Len(txtJobNumber.Text)
    End Sub

    Private Sub btnAbout_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAbout.Click
        Dim about As New frmAbout
        ' The About box opens 20 units right of and below this form's corner, and it is disposed
        ' once it closes.
        about.topPos = Me.Top + 20
        about.leftPos = Me.Left + 20
        about.ShowDialog()
        about.Dispose()
        about = Nothing
    End Sub

End Class
