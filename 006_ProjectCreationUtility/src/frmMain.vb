Imports System.IO.Path
Imports System.IO

Partial Friend Class frmMain
	Inherits System.Windows.Forms.Form

    Private rfTemplates As cRecentFiles
    Private rfDestination As cRecentFiles

    <STAThread()>
    Public Shared Sub Main()
        Application.Run(My.Forms.frmMain)
    End Sub
	
	
	Private Sub frmMain_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load

        Dim XmlNodeSettings As Xml.XmlNode
        Dim oXmlFile As New Xml.XmlDocument()
        ' Resolver is cleared so loading the settings file never fetches external DTDs or
        ' entities.
        oXmlFile.XmlResolver = Nothing

        'Get settings file for configurable settings
        oXmlFile.Load("BRINODEXApplications.config.xml")

        'Get the Default Root Path from the settings file
        XmlNodeSettings = oXmlFile.SelectSingleNode("//AppConfig/add[@key='RootPath']")

        'global root path variable
        If Not XmlNodeSettings Is Nothing Then
            gRootPath = XmlNodeSettings.Attributes("value").Value
        Else
            gRootPath = "C:\Workspace\Workspace-BRINODEX_V8i"
        End If
        ' Trailing backslashes are stripped so appending "\Project Template" gives one separator,
        ' e.g. "C:\Root\" becomes "C:\Root\Project Template".
        gRootPath = gRootPath.TrimEnd("\"c)

        'Templates Read Most Recent Files
        rfTemplates = New cRecentFiles
        rfTemplates.Init("BRINODEXCreatePrjDir\Templates")
        ' The default template path is seeded only when no recent entries exist, so the popup
        ' always has at least one entry.
        If rfTemplates.numRF() = 0 Then
            rfTemplates.AddRF(gRootPath & "\Project Template")
        End If
        ' The text box starts at the default template path even when the recent list holds other
        ' entries.
        txtProjectTree.Text = gRootPath & "\Project Template"
        txtProjectTree.SelectionStart = Len(txtProjectTree.Text)

        'Destination Read MRU Files
        rfDestination = New cRecentFiles
        rfDestination.Init("BRINODEXCreatePrjDir\Destination")
        If rfDestination.numRF() = 0 Then
            rfDestination.AddRF("C:\Projects")
        End If
        ' The destination always starts at "C:\Projects", whatever the recent list holds.
        txtDestination.Text = "C:\Projects"
        txtDestination.SelectionStart = Len(txtDestination.Text)

        gAppIcon = Me.Icon
        gStsBar = Me.stsBar

        AlwaysOnTop = False

    End Sub
	
    Private Sub cmdBrowseDest_Click(ByVal eventSender As Object, ByVal eventArgs As EventArgs) Handles cmdBrowseDest.Click
        '   This routine displays a popup menu that provides a list of
        '   recently opened files that can be selected for processing or
        '   more files can be searched for and added to the MRU list.

        Dim iSelection, iIndex As Short
        Dim lnItemCount As Integer
        Dim strMenuLabel() As String
        ' * these 2 are initially fixed
        lnItemCount = 2 + rfDestination.numRF()
        Dim oPopupMenu As cPopupMenu = New cPopupMenu
        ' Two fixed items precede the recent entries, e.g. 3 recent entries give 5 labels at
        ' indices 0 to 4.
        ReDim strMenuLabel(lnItemCount - 1)
        '    the 1st two items on the popup menu are fixed
        strMenuLabel(0) = "Open..."
        strMenuLabel(1) = "-"
        '    the 3rd item to n-item are the recently used files
        For iIndex = 1 To rfDestination.numRF
            ' Recent entries are 1-based, so entry i sits at menu index i + 1.
            strMenuLabel(iIndex + 1) = rfDestination.getRF(iIndex)
        Next iIndex
        '    iSelection holds the index of the menu that was selected by the mouse
        iSelection = CShort(oPopupMenu.Popup(strMenuLabel))
        ' Index 0 opens the folder browser and index 1 is the separator; index n from 2 to numRF +
        ' 1 maps back to getRF(n - 1), and any other value leaves the path unchanged.
        If iSelection = 0 Then
            '        selected a fixed menu item, '0' start of fixed menu items
            BrowseForDestination()
        ElseIf (iSelection >= 2 And iSelection <= rfDestination.numRF + 1) Then
            '        selected an item from the recent file
            '       ** don't allow a selection that is out of range
            txtDestination.Text = rfDestination.getRF(iSelection - 1)
            txtDestination.SelectionStart = Len(txtDestination.Text)
            rfDestination.AddRF(txtDestination.Text)
        End If
        strMenuLabel = Nothing
    End Sub
	
	
    Private Sub BrowseForDestination()
        Dim selectReturn As DialogResult

        '       Default to existing project path if not browsing for the first time
        Try
            Me.folderBrowseDlg.SelectedPath = txtDestination.Text
        Catch ex As Exception

        End Try

        '       Don't allow the user to create a new folder, but only pick existing ones
        Me.folderBrowseDlg.ShowNewFolderButton = False
        Me.folderBrowseDlg.Description = vbCrLf & "Select Destination Path:"
        selectReturn = Me.folderBrowseDlg.ShowDialog

        If selectReturn = Windows.Forms.DialogResult.OK Then
            txtDestination.Text = Me.folderBrowseDlg.SelectedPath
            txtDestination.SelectionStart = Len(txtDestination.Text)
            rfDestination.AddRF(txtDestination.Text)
        End If
    End Sub

    Private Sub cmdBrowseTree_Click(ByVal eventSender As Object, ByVal eventArgs As EventArgs) Handles cmdBrowseTree.Click
        '   This routine displays a popup menu that provides a list of
        '   recently opened files that can be selected for processing or
        '   more files can be searched for and added to the MRU list.

        Dim iSelection As Integer, iIndex As Short
        Dim lnItemCount As Integer
        Dim strMenuLabel() As String
        ' * these 2 are initially fixed
        lnItemCount = 2 + rfTemplates.numRF()
        Dim oPopupMenu As cPopupMenu = New cPopupMenu
        ReDim strMenuLabel(lnItemCount - 1)
        '    the 1st two items on the popup menu are fixed
        strMenuLabel(0) = "Open..."
        strMenuLabel(1) = "-"
        '    the 3rd item to n-item are the recently used files
        For iIndex = 1 To rfTemplates.numRF
            ' Same layout as the destination menu: recent entry i sits at menu index i + 1.
            strMenuLabel(iIndex + 1) = rfTemplates.getRF(iIndex)
        Next iIndex
        '    iSelection holds the index of the menu that was selected by the mouse
        iSelection = oPopupMenu.Popup(strMenuLabel)
        If iSelection = 0 Then
            '        selected a fixed menu item, '0' start of fixed menu items
            BrowseForTemplateDir()
        ElseIf (iSelection >= 2 And iSelection <= rfTemplates.numRF + 1) Then
            '        selected an item from the recent file
            '       ** don't allow a selection that is out of range
            txtProjectTree.Text = rfTemplates.getRF(iSelection - 1)
            txtProjectTree.SelectionStart = Len(txtProjectTree.Text)
            rfTemplates.AddRF(txtProjectTree.Text)
        End If
        strMenuLabel = Nothing
        oPopupMenu = Nothing
    End Sub

    Private Sub cmdClose_Click(ByVal eventSender As Object, ByVal eventArgs As EventArgs) Handles cmdClose.Click
        ' End terminates the whole process right after the form closes.
        Me.Close()
        End
    End Sub

    Private Sub cmdApply_Click(ByVal eventSender As Object, ByVal eventArgs As EventArgs) Handles cmdApply.Click

        If txtJobNumber.Text = "" Then
            MsgBox("You must specify a Job Number.", MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "Missing JPC")
            Exit Sub
        End If

        ' MaxLength is 5, so this rejects only codes shorter than five characters.
        If Len(txtJobNumber.Text) <> 5 Then
            MsgBox("Job Number must contain exactly 5 characters.", MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "Invalid JPC")
            Exit Sub
        End If
        'Complete all necessary steps in form
        Call CreateProjectDirectory(txtProjectTree.Text, txtDestination.Text, txtJobNumber.Text, chkPCFFile.Checked)

    End Sub

    Private Sub BrowseForTemplateDir()
        Dim selectReturn As DialogResult

        '       Default to existing project path if not browsing for the first time
        Try
            Me.folderBrowseDlg.SelectedPath = txtProjectTree.Text
        Catch ex As Exception

        End Try

        '       Don't allow the user to create a new folder, but only pick existing ones
        Me.folderBrowseDlg.ShowNewFolderButton = False
        Me.folderBrowseDlg.Description = vbCrLf & "Select Project Directory Tree:"
        selectReturn = Me.folderBrowseDlg.ShowDialog

        If selectReturn = Windows.Forms.DialogResult.OK Then
            txtProjectTree.Text = Me.folderBrowseDlg.SelectedPath
            txtProjectTree.SelectionStart = Len(txtProjectTree.Text)
            rfTemplates.AddRF(txtProjectTree.Text)
        End If

    End Sub


    Private Sub txtJobNumber_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles txtJobNumber.KeyPress
        Dim KeyAscii, pos1, pos2 As Short

        ' Control codes below 32, such as backspace, and the digits 48 to 57 skip the filter below
        ' and are accepted unchanged.
        KeyAscii = CShort(Asc(eventArgs.KeyChar))

        Dim bValid As Boolean
        bValid = False
		
        '   Edit characters; code same as normal Access text boxes
        If (KeyAscii > 31 And KeyAscii < 48) Or (KeyAscii > 57) Then
            ' 77 is 'M' and 109 is 'm'; these are the only printable non-digit keys not rejected
            ' outright.
            If KeyAscii = 77 Or KeyAscii = 109 Then
                '       Only allow a single 'M' as the first character
                If KeyAscii = 109 Then
                    '            m to M is allowed
                    KeyAscii = 77
                End If
                '           this control is left adjusted; if start is > 0 must not be at the left edge
                If txtJobNumber.SelectionStart > 0 Then
                    '               don't allow the 'm', or 'M' there is no edit
                    KeyAscii = 0
                    Beep()
                Else
                    '                   ok for 'm' being entered but was already m
                    pos1 = CShort(InStr(1, UCase(txtJobNumber.Text), "M"))
                    pos2 = CShort(InStr(1, UCase(txtJobNumber.SelectedText), "M"))
                    If pos1 > 0 And pos2 = 0 Then
                        KeyAscii = 0
                        Beep()
                    End If
                End If
            Else
            '           don't allow the character to be entered
                KeyAscii = 0
                Beep()
            End If
        End If
        ' KeyAscii 0 marks a rejected key, and Handled keeps it out of the text box.
        If KeyAscii = 0 Then
            eventArgs.Handled = True
        Else
            eventArgs.KeyChar = Chr(KeyAscii)
        End If
    End Sub

    Private Sub txtJobNumber_Enter(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtJobNumber.Enter
        '   Display contents of txtJobNumber as selected so user can overtype text
        txtJobNumber.SelectionStart = 0
        ' Selecting everything on entry lets a typed leading M replace an existing one, because
        ' the old M then lies inside the selection.
        txtJobNumber.SelectionLength = Len(txtJobNumber.Text)
    End Sub

    Private Sub btnAbout_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnAbout.Click
        Dim about As New frmAbout
        ' The About form opens 20 pixels below and right of this form's top-left corner.
        about.topPos = Me.Top + 20
        about.leftPos = Me.Left + 20
        about.ShowDialog()
        about.Dispose()
        about = Nothing
    End Sub
End Class
