Option Strict Off
Option Explicit On

Imports VB = Microsoft.VisualBasic

Module Globals_Renamed
    Public gStsBar As System.Windows.Forms.StatusBar    'Define the Status Bar variable
    Public gAppIcon As System.Drawing.Icon              'Define the application ICON variable

    Public AlwaysOnTop As Boolean
    ''' <summary>
    ''' Root for the Projects and Standards folders; it must be set before CreateProjectDirectory
    ''' runs.
    ''' </summary>
    Public gRootPath As String

    Sub SetWindowOnTop(ByRef dummy As Short)
    End Sub

    Sub ClearWindowOnTop(ByRef dummy As Short)
    End Sub


End Module
