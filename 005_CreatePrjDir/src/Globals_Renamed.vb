Option Explicit On

Module Globals_Renamed

    ''' <summary>
    ''' Must be set before CreateProjectDirectory runs, because every copy routine writes to it.
    ''' </summary>
    Public gStsBar As System.Windows.Forms.StatusBar
    Public gAppIcon As System.Drawing.Icon
    Public AlwaysOnTop As Boolean

    Public Sub SetWindowOnTop(ByRef dummy As Short)
        'Not used in VB.Net
    End Sub

    Public Sub ClearWindowOnTop(ByRef dummy As Short)
        'Not used in VB.Net
    End Sub

End Module
