Option Strict Off
Option Explicit On

Imports VB = Microsoft.VisualBasic
Module ProjectDir
    ''' <summary>
    ''' Every check runs before any copying, and each failure shows a message and returns. The
    ''' destination root is created before the configuration and preference folders are checked, so
    ''' a later failure can leave it behind, empty.
    ''' </summary>
    Public Sub CreateProjectDirectory(ByRef sourceDir As String, ByRef destDir As String, ByRef JPC As String, ByRef makePCFFile As Boolean)
        'This creates a new directory structure, by REPLACING the JPC# with the correct number.
        Dim destPath As String                  'Reformatted input path
        Dim temp As String                      'Temp string
        Dim pcfPath As String                   'path to master PCF file
        Dim preferencePath As String            'path to master preference folder
        Dim response As MsgBoxResult
        Dim outputFile As System.IO.StreamWriter

        destDir = IO.Path.GetFullPath(destDir)
        pcfPath = gRootPath & "\Projects"
        preferencePath = gRootPath & "\Standards\Civil-InRoads\Preferences"
        'Input Directory must exist.
        If System.IO.Directory.Exists(sourceDir) = False Then   'Make sure the source directory exists
            temp = "Unable to find Project Directory Template:  " & sourceDir
            MsgBox(temp, MsgBoxStyle.Critical)
            Exit Sub
        End If

        'If the destination directory does not exist, try to creat it.
        If System.IO.Directory.Exists(destDir) = False Then
            Try
                System.IO.Directory.CreateDirectory((destDir))
            Catch e As System.Exception
                temp = "Unable to create Destination Root:  " & destDir
                MsgBox(temp, MsgBoxStyle.Critical)
                Exit Sub
            End Try
        End If

        'If the PCF files is to be created, make sure we can find it
        If makePCFFile = True Then
            If System.IO.Directory.Exists(pcfPath) = False Then
                temp = "Unable to find Project Configuration File Folder:  " & pcfPath
                MsgBox(temp, MsgBoxStyle.Critical)
                Exit Sub
            End If
        End If

        If IO.Directory.Exists(preferencePath) = False Then
            temp = "Unable to find InRoads .ini Folder:  " & preferencePath
            MsgBox(temp, MsgBoxStyle.Critical)
            Exit Sub
        End If

        ' Both "D:\Jobs" and "D:\Jobs\" with JPC "12345" give "D:\Jobs\12345".
        If VB.Right(destDir, 1) <> "\" Then
            destPath = destDir & "\" & JPC
        Else
            destPath = destDir & JPC
        End If

        If System.IO.Directory.Exists(destPath) = False Then
            Try
                System.IO.Directory.CreateDirectory((destPath))
            Catch e As System.Exception
                temp = "Unable to create root of destianation files:  " & destPath
                MsgBox(temp, MsgBoxStyle.Critical)
                Exit Sub
            End Try
        Else
            ' Continuing into an existing folder keeps every existing file, because all the copies
            ' below pass overwrite:=False.
            response = MsgBox(destPath & " already exists." & vbCrLf & vbCrLf & "Existing files will NOT be replaced, new files will be copied." & vbCrLf & "Do you want to continue?  ", MsgBoxStyle.YesNo)
            If response = MsgBoxResult.No Then
                gStsBar.Text = "Files not copied."
                Exit Sub
            End If
        End If

        ' This must run before copyIniFiles, which writes into destPath\Preferences without
        ' creating it. That folder has to come from the template, or every ini copy fails
        ' silently.
        copyFiles(sourceDir, destPath, JPC)

        copyIniFiles(preferencePath, destPath)
        'OK if we made it this far, the source is OK and everything but the root folder exists.  Time
        'to make some files
        If (makePCFFile = True) Then
            Try
                ' Append is False, so an existing .pcf for the same job number is replaced. If it
                ' cannot be opened, the configuration file is skipped without a message.
                outputFile = New System.IO.StreamWriter(pcfPath & "\" & JPC & ".pcf", False)
            Catch
                outputFile = Nothing
            End Try
            If (Not outputFile Is Nothing) Then
                'Ok the new string should be the project path, with forward slashes and an ending "/"
                temp = Replace(destPath, "\", "/") & "/"
                'now write the file
                outputFile.WriteLine("#----- Project Directory ----")
                ' The trailing "/" matters because every later entry puts a subfolder directly
                ' after $(MS_DEF). "D:\Jobs\12345" becomes "D:/Jobs/12345/".
                outputFile.WriteLine("MS_DEF=" + temp)
                outputFile.WriteLine("#----- Reference Files -----")
                outputFile.WriteLine("MS_RFDIR=$(MS_DEF)")
                ' Only the first MS_RFDIR line uses "="; the rest use ">" to add to it. An "="
                ' placed after them would discard the earlier entries.
                outputFile.WriteLine("MS_RFDIR>$(MS_DEF)Bridge/Drawings/")
                outputFile.WriteLine("MS_RFDIR>$(MS_DEF)Bridge/Drawings/Reference_Files/")
                outputFile.WriteLine("MS_RFDIR>$(MS_DEF)Construction/Drawings/")
                outputFile.WriteLine("MS_RFDIR>$(MS_DEF)Construction/Drawings/Reference_Files/")
                outputFile.WriteLine("MS_RFDIR>$(MS_DEF)Landscape_Environmental/Drawings/")
                outputFile.WriteLine("MS_RFDIR>$(MS_DEF)Landscape_Environmental/Drawings/Reference_Files/")
                outputFile.WriteLine("MS_RFDIR>$(MS_DEF)Hydraulics/Drawings/")
                outputFile.WriteLine("MS_RFDIR>$(MS_DEF)Hydraulics/Drawings/Reference_Files/")
                outputFile.WriteLine("MS_RFDIR>$(MS_DEF)Materials_Geotechnical/Drawings/")
                outputFile.WriteLine("MS_RFDIR>$(MS_DEF)Materials_Geotechnical/Drawings/Reference_Files/")
                outputFile.WriteLine("MS_RFDIR>$(MS_DEF)Design/Drawings/")
                outputFile.WriteLine("MS_RFDIR>$(MS_DEF)Design/Drawings/Reference_Files/")
                outputFile.WriteLine("MS_RFDIR>$(MS_DEF)ROW_SURVEY/Drawings/")
                outputFile.WriteLine("MS_RFDIR>$(MS_DEF)ROW_SURVEY/Drawings/Reference_Files/")
                outputFile.WriteLine("MS_RFDIR>$(MS_DEF)Traffic_ITS/Drawings/")
                outputFile.WriteLine("MS_RFDIR>$(MS_DEF)Traffic_ITS/Drawings/Reference_Files/")
                outputFile.WriteLine("MS_RFDIR>$(MS_DEF)Utilities/Drawings/")
                outputFile.WriteLine("MS_RFDIR>$(MS_DEF)Utilities/Drawings/Reference_Files/")
                outputFile.WriteLine("MS_PLTFILES=$(MS_DEF)Plot_Sets/")
                outputFile.WriteLine("MS_DGNOUT=$(MS_DEF)")
                outputFile.WriteLine("MS_IMAGEOUT=$(MS_DEF)")
                outputFile.WriteLine("MS_RASTER_DEF_DIR=$(MS_DEF)ROW_SURVEY/Drawings/Reference_Files/Aerials/")
                outputFile.WriteLine("")
                outputFile.WriteLine("#")

                ' This is converted like MS_DEF so BRINODEX_PREF can follow $(BRINODEX_WKSP) with no
                ' separator.
                temp = Replace(gRootPath, "\", "/") & "/"
                outputFile.WriteLine("BRINODEX_WKSP=" & temp)
                outputFile.WriteLine("BRINODEX_PREF=$(BRINODEX_WKSP)Standards-Global/InRoads/Preferences/")
                outputFile.Close()
            End If
        End If
        gStsBar.Text = "Finished."
    End Sub

    ''' <summary>
    ''' Recursive copy of the template tree. Files are copied first, then each subfolder is created
    ''' and descended into. Folder and file names get the JPC# text replaced by the job number.
    ''' </summary>
    Private Sub copyFiles(ByRef sourcePath As String, ByRef destPath As String, ByRef JPC As String)

        Dim SubdirectoryInfo As System.IO.DirectoryInfo
        Dim sourceDir As System.IO.DirectoryInfo
        Dim FileInformation As System.IO.FileInfo
        Dim newDestPath As String
        Dim temp As String
        'come in here pointing at "destDir/'JPC'/"  a single directory
        'The JPC was already created by the caller.  Only the JPC# needs to be changed here
        gStsBar.Text = "Copying " & sourcePath
        gStsBar.Refresh()
        sourceDir = New System.IO.DirectoryInfo(sourcePath)
        'Lets handle the files at this level
        For Each FileInformation In sourceDir.GetFiles
            ' Replace here is case-sensitive, so only the exact text "JPC#" changes.
            ' "JPC#_Plan.dgn" with JPC "12345" becomes "12345_Plan.dgn".
            temp = (Replace(FileInformation.Name(), "JPC#", JPC))
            Try
                ' Any failure is ignored, whether an existing file or another error, so a partial
                ' copy gives no message.
                FileInformation.CopyTo(destPath + "\" + temp, overwrite:=False)  'don't overwrite
            Catch
            End Try
        Next FileInformation

        'Now deal with the directories at this level sing a recursive call for each
        For Each SubdirectoryInfo In sourceDir.GetDirectories
            newDestPath = destPath + "\" & Replace(SubdirectoryInfo.Name(), "JPC#", JPC) 'Create a directory in the destination folder
            If Not System.IO.Directory.Exists(newDestPath) Then
                ' Nothing catches an error here, so a folder that cannot be created raises out to
                ' the caller.
                System.IO.Directory.CreateDirectory((newDestPath))
            End If
            copyFiles(SubdirectoryInfo.FullName, newDestPath, JPC)  'Call recursively
        Next SubdirectoryInfo

    End Sub
    Private Sub copySheetFiles(ByRef sourcePath As String, ByRef destPath As String, ByRef JPC As String)

        Dim FileInformation As System.IO.FileInfo
        Dim fileName As String
        gStsBar.Text = "Copying " & sourcePath
        gStsBar.Refresh()

        'Lets handle the files at this level
        For Each FileInformation In (New System.IO.DirectoryInfo(sourcePath)).GetFiles
            'Copy all of the files from this sheet directory to the propper building
            'All pretty much goes into \Design\Drawings
            'Let's try copying them and then deal with any errors.
            fileName = (Replace(FileInformation.Name(), "JPC#", JPC))

            On Error Resume Next
            If InStr((LCase(FileInformation.Name())), "row") <> 0 Then
                'This is a ROW trail file	so put it there
                FileInformation.CopyTo((destPath + "\ROW_SURVEY\Drawings\" + fileName), overwrite:=False)
            ElseIf InStr((LCase(FileInformation.Name())), "survtab") <> 0 Then
                'surveytab
                'This can only be put somewhere, design
                FileInformation.CopyTo((destPath + "\Design\Drawings\" + fileName), overwrite:=False)
            ElseIf InStr((LCase(FileInformation.Name())), "surv") <> 0 Then
                FileInformation.CopyTo((destPath + "\ROW_SURVEY\Drawings\" + fileName), overwrite:=False)
            ElseIf InStr((LCase(FileInformation.Name())), "structure") <> 0 Then
                FileInformation.CopyTo((destPath + "\Hydraulics\Drawings\" + fileName), overwrite:=False)
            ElseIf InStr((LCase(FileInformation.Name())), "rwpl_p&p") <> 0 Then
                FileInformation.CopyTo((destPath + "\ROW_SURVEY\Drawings\Reference_files\" + fileName), overwrite:=False)
            ElseIf InStr((LCase(FileInformation.Name())), "rwpl") <> 0 Then
                'other ROW files.
                FileInformation.CopyTo((destPath + "\ROW_SURVEY\Drawings\ROW_Plans\" + fileName), overwrite:=False)
            ElseIf InStr((LCase(FileInformation.Name())), "earthwork summary") <> 0 Then
                FileInformation.CopyTo((destPath + "\Design\Drawings\Tabs\" + fileName), overwrite:=False)
            ElseIf (InStr((LCase(FileInformation.Name())), "sheet border") <> 0) Or (InStr((LCase(FileInformation.Name())), "title border") <> 0) Then
                'looking for the "sheet border" file to be copied only once, so it needs to be ignored in other sheet folder
            ElseIf InStr((LCase(FileInformation.Name())), "border") <> 0 Then
                FileInformation.CopyTo((destPath + "\Design\Drawings\Reference_files\" + fileName), overwrite:=False)
            Else
                'everything else goes there
                FileInformation.CopyTo((destPath + "\Design\Drawings\" + fileName), overwrite:=False)
            End If
            On Error GoTo 0

        Next FileInformation

    End Sub
    ''' <summary>
    ''' Copies only the top-level .ini files, never those in subfolders, into destPath\Preferences.
    ''' It does not create that folder, and all copy errors are ignored.
    ''' </summary>
    Private Sub copyIniFiles(ByRef sourcePath As String, ByRef destPath As String)

        Dim FileInformation As System.IO.FileInfo
        gStsBar.Text = "Copying " & sourcePath
        gStsBar.Refresh()

        'Lets handle the files at this level
        For Each FileInformation In (New System.IO.DirectoryInfo(sourcePath)).GetFiles
            'Copy all of the ".ini" files to the preferences path
            If VB.LCase(VB.Right(FileInformation.Name, 4)) = ".ini" Then
                On Error Resume Next
                'Try to copy the file. 
                FileInformation.CopyTo((destPath & "\Preferences\" & FileInformation.Name), overwrite:=False)
                On Error GoTo 0
            End If
        Next FileInformation

    End Sub


End Module
