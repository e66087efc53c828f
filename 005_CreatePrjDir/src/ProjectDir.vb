' Builds a new project folder under a destination root, named by the JPC string, from a template
' folder tree. It then adds sheet border and preferences files, and can write a .pcf configuration
' file that points at the new folder. CreateProjectDirectory first checks every input folder, then
' creates or confirms the project folder, then calls copyFiles, copySheetFiles and copyIniFiles in
' that order. The last two copy into subfolders that only exist if the template supplied them. All
' three write progress to the shared gStsBar, so it must be set before any call, and none of them
' overwrites an existing file or reports a failed single-file copy.
Option Explicit On

Module ProjectDir

    ''' <summary>
    ''' sourceDir and destDir are ByRef and are replaced with their full paths, so the caller's
    ''' variables change too. Each failed check shows a critical message and returns before anything
    ''' is copied or written.
    ''' </summary>
    Public Sub CreateProjectDirectory(ByRef sourceDir As String, _
            ByRef destDir As String, ByRef JPC As String, ByRef makePCFFile As Boolean)

        Dim pcfDir As String = IO.Path.GetFullPath("C:\Program Files\Workspace-BRINODEX\Standards-Local\Projects")
        Dim msDefDir As String
        Dim projDir As String
        Dim sheetDir As String = IO.Path.GetFullPath("C:\Program Files\Workspace-BRINODEX\Standards-Global\MicroStation\Sheet Borders")
        Dim iniDir As String = IO.Path.GetFullPath("C:\Program Files\Workspace-BRINODEX\Standards-Global\InRoads\Preferences")
        Dim myPCFStream As System.IO.StreamWriter

        sourceDir = IO.Path.GetFullPath(sourceDir)
        destDir = IO.Path.GetFullPath(destDir)

        If Not IO.Directory.Exists(sourceDir) Then
            MsgBox("Unable to find Project Directory Template:  " & sourceDir, MsgBoxStyle.OkOnly Or MsgBoxStyle.Critical)
            Exit Sub
        End If

        If Not IO.Directory.Exists(destDir) Then
            Try
                IO.Directory.CreateDirectory(destDir)
            Catch ex As Exception
                MsgBox("Unable to create Destination Root:  " & destDir, MsgBoxStyle.OkOnly Or MsgBoxStyle.Critical)
                Exit Sub
            End Try
        End If

        ' The .pcf folder only has to exist when a .pcf file will be written.
        If makePCFFile Then
            If Not IO.Directory.Exists(pcfDir) Then
                MsgBox("Unable to find Project Configuration File Folder:  " & pcfDir, MsgBoxStyle.OkOnly Or MsgBoxStyle.Critical)
                Exit Sub
            End If
        End If

        If Not IO.Directory.Exists(sheetDir) Then
            MsgBox("Unable to find Sheet Border Folder:  " & sheetDir, MsgBoxStyle.OkOnly Or MsgBoxStyle.Critical)
            Exit Sub
        End If

        If Not IO.Directory.Exists(iniDir) Then
            MsgBox("Unable to find InRoads .ini Folder:  " & iniDir, MsgBoxStyle.OkOnly Or MsgBoxStyle.Critical)
            Exit Sub
        End If

        ' Both forms of the root give the same result: "C:\Jobs" or "C:\Jobs\" with JPC "1234"
        ' each yield "C:\Jobs\1234".
        If Right(destDir, 1) <> "\" Then
            projDir = destDir & "\" & JPC
        Else
            projDir = destDir & JPC
        End If

        If Not IO.Directory.Exists(projDir) Then
            Try
                IO.Directory.CreateDirectory(projDir)
            Catch ex As Exception
                MsgBox("Unable to create root of destianation files:  " & projDir, MsgBoxStyle.OkOnly Or MsgBoxStyle.Critical)
                Exit Sub
            End Try
        Else
            ' Answering No leaves the existing folder untouched; answering Yes merges new files
            ' in, because every copy below passes False for overwrite.
            If MsgBox(projDir & " already exists." & vbCrLf & vbCrLf & "Existing files will NOT be replaced, new files will be copied." & vbCrLf & "Do you want to continue?  ", _
             MsgBoxStyle.YesNo) = MsgBoxResult.No Then
                gStsBar.Text = "Files not copied."
                Exit Sub
            End If
        End If

        ' The order matters: copyFiles builds the Design, ROW_SURVEY, Hydraulics and Preferences
        ' subfolders from the template, and the next two calls copy into them without creating
        ' folders.
        Call copyFiles(sourceDir, projDir, JPC)         'Standard project files
        Call copySheetFiles(sheetDir, projDir, JPC)     'standard sheet files
        Call copyIniFiles(iniDir, projDir)              'standard preferences files

        If makePCFFile Then
            Try
                ' Passing False truncates any existing .pcf with the same name. If opening fails,
                ' the exception is dropped and the Nothing check below reports it.
                myPCFStream = New System.IO.StreamWriter(pcfDir & "\" & JPC & ".pcf", False)
            Catch
            End Try

            If myPCFStream Is Nothing Then
                MsgBox("Unable to create Project Configuration File:  " & pcfDir & "\" & JPC & ".pcf", MsgBoxStyle.OkOnly Or MsgBoxStyle.Critical)
                Exit Sub
            End If

            'create .pcf file
            msDefDir = Replace(projDir, "\", "/") & "/"

            ' msDefDir uses forward slashes and ends in "/" so entries can append subfolders
            ' directly, e.g. "C:\Jobs\1234" becomes "C:/Jobs/1234/".
            myPCFStream.WriteLine("#----- Project Directory ----")
            ' Every later entry refers to $(MS_DEF), so all paths resolve under the project folder
            ' written on this line.
            myPCFStream.WriteLine("MS_DEF=" & msDefDir)
            myPCFStream.WriteLine("#----- Reference Files -----")
            myPCFStream.WriteLine("MS_RFDIR=$(MS_DEF)")
            myPCFStream.WriteLine("MS_RFDIR>$(MS_DEF)Bridge/Drawings/")
            myPCFStream.WriteLine("MS_RFDIR>$(MS_DEF)Bridge/Drawings/Reference_Files/")
            myPCFStream.WriteLine("MS_RFDIR>$(MS_DEF)Construction/Drawings/")
            myPCFStream.WriteLine("MS_RFDIR>$(MS_DEF)Construction/Drawings/Reference_Files/")
            myPCFStream.WriteLine("MS_RFDIR>$(MS_DEF)Landscape_Environmental/Drawings/")
            myPCFStream.WriteLine("MS_RFDIR>$(MS_DEF)Landscape_Environmental/Drawings/Reference_Files/")
            myPCFStream.WriteLine("MS_RFDIR>$(MS_DEF)Hydraulics/Drawings/")
            myPCFStream.WriteLine("MS_RFDIR>$(MS_DEF)Hydraulics/Drawings/Reference_Files/")
            myPCFStream.WriteLine("MS_RFDIR>$(MS_DEF)Materials_Geotechnical/Drawings/")
            myPCFStream.WriteLine("MS_RFDIR>$(MS_DEF)Materials_Geotechnical/Drawings/Reference_Files/")
            myPCFStream.WriteLine("MS_RFDIR>$(MS_DEF)Design/Drawings/")
            myPCFStream.WriteLine("MS_RFDIR>$(MS_DEF)Design/Drawings/Reference_Files/")
            myPCFStream.WriteLine("MS_RFDIR>$(MS_DEF)ROW_SURVEY/Drawings/")
            myPCFStream.WriteLine("MS_RFDIR>$(MS_DEF)ROW_SURVEY/Drawings/Reference_Files/")
            myPCFStream.WriteLine("MS_RFDIR>$(MS_DEF)Traffic_ITS/Drawings/")
            myPCFStream.WriteLine("MS_RFDIR>$(MS_DEF)Traffic_ITS/Drawings/Reference_Files/")
            myPCFStream.WriteLine("MS_RFDIR>$(MS_DEF)Utilities/Drawings/")
            myPCFStream.WriteLine("MS_RFDIR>$(MS_DEF)Utilities/Drawings/Reference_Files/")
            myPCFStream.WriteLine("MS_PLTFILES=$(MS_DEF)Plot_Sets/")
            myPCFStream.WriteLine("MS_DGNOUT=$(MS_DEF)")
            myPCFStream.WriteLine("MS_IMAGEOUT=$(MS_DEF)")
            myPCFStream.WriteLine("#")
            myPCFStream.WriteLine("BRINODEX_WKSP=C:/Program Files/Workspace-BRINODEX/")
            myPCFStream.WriteLine("BRINODEX_PREF=$(BRINODEX_WKSP)/Standards-Global/InRoads/Preferences/")
            myPCFStream.Close()
        End If
    End Sub

    ''' <summary>
    ''' Recursively mirrors the template, replacing "JPC#" in file and folder names; for example
    ''' "JPC#_plan.dgn" with JPC "1234" becomes "1234_plan.dgn". Files that already exist or fail to
    ''' copy are skipped by the empty Catch. Subfolders are created when missing, and the recursion
    ''' goes as deep as the template does.
    ''' </summary>
    Private Sub copyFiles(ByRef sourcePath As String, ByRef destPath As String, ByRef JPC As String)

        Dim fle As System.IO.FileInfo
        Dim dir As System.IO.DirectoryInfo

        Dim newFileName As String
        Dim newDirName As String

        'copy standards files
        gStsBar.Text = "Copying " & sourcePath
        gStsBar.Refresh()
        Dim sourceDir As New System.IO.DirectoryInfo(sourcePath)
        For Each fle In sourceDir.GetFiles
            newFileName = Replace(fle.Name, "JPC#", JPC)

            Try
                fle.CopyTo(destPath & "\" & newFileName, False)
            Catch
            End Try
        Next fle

        For Each dir In sourceDir.GetDirectories()
            newDirName = destPath & "\" & Replace(dir.Name, "JPC#", JPC)
            If Not System.IO.Directory.Exists(newDirName) Then
                System.IO.Directory.CreateDirectory(newDirName)
            End If
            copyFiles(dir.FullName, newDirName, JPC)
        Next dir

    End Sub

    ''' <summary>
    ''' Copies only the top level of the border folder and routes each file by the first substring
    ''' its lowercase name contains. More specific tests come before general ones: "survtab" before
    ''' "surv", "rwpl_p&amp;p" before "rwpl", and the two excluded border kinds before plain
    ''' "border". For example, "SurvTab_Earth.dgn" goes to Design\Drawings, and "Title Border.dgn"
    ''' is not copied.
    ''' </summary>
    Private Sub copySheetFiles(ByRef sourcePath As String, ByRef destPath As String, ByRef JPC As String)

        Dim fle As System.IO.FileInfo
        Dim newFileName As String

        gStsBar.Text = "Copying " & sourcePath
        gStsBar.Refresh()
        Dim sourceDir As New System.IO.DirectoryInfo(sourcePath)
        For Each fle In sourceDir.GetFiles
            newFileName = Replace(fle.Name, "JPC#", JPC)

            ' Any failed CopyTo, such as an existing target or a missing subfolder, skips just
            ' that file. On Error GoTo 0 at the end of each pass restores normal error raising.
            On Error Resume Next
            ' InStr returns a position, or 0 when the text is absent, so any match counts as True.
            If InStr(LCase(fle.Name), "row") Then
                fle.CopyTo(destPath & "\ROW_SURVEY\Drawings\" & newFileName, False)
            ElseIf InStr(LCase(fle.Name), "survtab") Then
                fle.CopyTo(destPath & "\Design\Drawings\" & newFileName, False)
            ElseIf InStr(LCase(fle.Name), "surv") Then
                fle.CopyTo(destPath & "\ROW_SURVEY\Drawings\" & newFileName, False)
            ElseIf InStr(LCase(fle.Name), "structure") Then
                fle.CopyTo(destPath & "\Hydraulics\Drawings\" & newFileName, False)
            ElseIf InStr(LCase(fle.Name), "rwpl_p&p") Then
                fle.CopyTo(destPath & "\ROW_SURVEY\Drawings\Reference_files\" & newFileName, False)
            ElseIf InStr(LCase(fle.Name), "rwpl") Then
                fle.CopyTo(destPath & "\ROW_SURVEY\Drawings\ROW_Plans\" & newFileName, False)
            ElseIf InStr(LCase(fle.Name), "earthwork summary") Then
                fle.CopyTo(destPath & "\Design\Drawings\Tabs\" & newFileName, False)
            ElseIf InStr(LCase(fle.Name), "sheet border") Then
                'do not place in sheet border dir
            ElseIf InStr(LCase(fle.Name), "title border") Then
                'do not place in sheet border dir
            ElseIf InStr(LCase(fle.Name), "border") Then
                fle.CopyTo(destPath & "\Design\Drawings\Reference_files\" & newFileName, False)
            Else
                fle.CopyTo(destPath & "\Design\Drawings\" & newFileName, False)
            End If
            On Error GoTo 0

        Next fle

    End Sub

    ''' <summary>
    ''' Copies only top-level files whose name ends in ".ini", compared case-insensitively, so
    ''' "Default.INI" qualifies. Names are kept unchanged and copied into the Preferences subfolder
    ''' of the project, which must already exist from the template.
    ''' </summary>
    Private Sub copyIniFiles(ByRef sourcePath As String, ByRef destPath As String)

        Dim fle As System.IO.FileInfo

        'copy standards files
        gStsBar.Text = "Copying " & sourcePath
        gStsBar.Refresh()
        Dim sourceDir As New System.IO.DirectoryInfo(sourcePath)
        For Each fle In sourceDir.GetFiles
            If LCase(Right(fle.Name, 4)) = ".ini" Then
                ' Errors are ignored only around the copy, so an existing or uncopyable file is
                ' skipped quietly.
                On Error Resume Next
                fle.CopyTo(destPath & "\Preferences\" & fle.Name, False)
                On Error GoTo 0
            End If
        Next fle

    End Sub
End Module
