' Writes a group configuration file based on the entry picked in a list box, then ends the
' application. The OK handler opens file number 1 for output at a fixed path. It writes a comment
' header and a single variable line that matches lbxGroup's selected text, then closes the file
' and ends the program. Cancel ends the program without writing anything. About shows a modal box
' placed relative to this form.
Option Strict Off
Option Explicit On

Friend Class frmMain
	Inherits System.Windows.Forms.Form
	
	Private Sub btnOK_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles btnOK.Click
        Try
            ' OpenMode.Output creates or truncates the file, so each OK replaces any earlier
            ' choice; any error raised while opening or writing jumps to the Catch.
            FileOpen(1, "C:\Program Files\Bentley\MicroStation\config\system\zzBRINODEX_1_WhichGroup.cfg", OpenMode.Output)
            PrintLine(1, "############################################################################################")
            PrintLine(1, "#")
            PrintLine(1, "#  BRINODEX_1_WhichGroup.cfg was generated for Example Highway Agency             ")
            PrintLine(1, "#     by Cyvinix Brinetro Inc.'s GroupSelector program.     ")
            PrintLine(1, "#    Contact Cyvinix Brinetro’s CAD Center for questions or ")
            PrintLine(1, "#      concerns About this file at (555) – 555 – 0100 M-F 8am to 5 pm MST.")
            PrintLine(1, "#")
            PrintLine(1, "#  This file is used to streamline the interface to BRINODEX Group-Specific Business Functions and is ")
            PrintLine(1, "#  not required for consultants.  Absence of this file defaults to full configuration.")
            PrintLine(1, "#")
            PrintLine(1, "############################################################################################")
            PrintLine(1, "")
            ' The selection must match a case exactly; an empty or unmatched selection leaves a
            ' file holding only the header. The xxMulti-Discipline entry maps to the All variable.
            Select Case lbxGroup.Text
                Case "Bridge"
                    PrintLine(1, "BRINODEX_Group_Bridge=1")
                Case "Construction"
                    PrintLine(1, "BRINODEX_Group_Construction=1")
                Case "Hydraulics"
                    PrintLine(1, "BRINODEX_Group_Hydraulics=1")
                Case "Landscape and Environmental"
                    PrintLine(1, "BRINODEX_Group_Landscape_and_Environmental=1")
                Case "Materials and Geotechnical"
                    PrintLine(1, "BRINODEX_Group_Materials_and_Geotechnical = 1")
                Case "Roadway Design"
                    PrintLine(1, "BRINODEX_Group_Roadway = 1")
                Case "ROW"
                    PrintLine(1, "BRINODEX_Group_ROW = 1")
                Case "Survey"
                    PrintLine(1, "BRINODEX_Group_Survey = 1")
                Case "Topo"
                    PrintLine(1, "BRINODEX_Group_Topo = 1")
                Case "Traffic"
                    PrintLine(1, "BRINODEX_Group_Traffic = 1")
                Case "Utilities"
                    PrintLine(1, "BRINODEX_Group_Utilities = 1")
                Case "xxMulti-Discipline"
                    PrintLine(1, "BRINODEX_Group_All = 1")
            End Select
            ' Closing the file before End flushes the output; End stops the process at once, so
            ' the End after the Try block is reached only from the Catch.
            FileClose(1)
            End
        Catch
            ' The End after the Try block still runs after this message, so a failed write also
            ' closes the application.
            MsgBox("Unable to open the group variables configuration file.")
        End Try
        End
	End Sub
	
	''' <summary>
	''' This ends the program without touching the file, so any existing file stays as it was.
	''' </summary>
	Private Sub btnCancel_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles btnCancel.Click
		End 
	End Sub
	
    Private Sub frmMain_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

    End Sub

    Private Sub btnAbout_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAbout.Click
        Dim frmAbout As New frmAbout()
        ' This passes this form's position plus 20 on each axis.
        frmAbout.topPos = (Me.Top + 20)
        frmAbout.leftPos = (Me.Left + 20)
        frmAbout.ShowDialog()
        ' The form is disposed explicitly here because a form shown with ShowDialog is not
        ' disposed when it closes.
        frmAbout.Dispose()
        frmAbout = Nothing

    End Sub
End Class
