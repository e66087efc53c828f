Imports System.Reflection

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Each test works in a new temporary current folder, where the program's fixed folders resolve.
''' Paths the program makes are checked by the names it gives them ("\" between the parts).
''' </summary>
Module Helpers

    Public Const PcfDir As String = "C:\Program Files\Workspace-BRINODEX\Standards-Local\Projects"
    Public Const SheetDir As String = "C:\Program Files\Workspace-BRINODEX\Standards-Global\MicroStation\Sheet Borders"
    Public Const IniDir As String = "C:\Program Files\Workspace-BRINODEX\Standards-Global\InRoads\Preferences"

    ''' <summary>Makes a new current folder holding the three standards folders.</summary>
    Function NewRoot() As String
        Dim root = Path.Combine(Path.GetTempPath(), "CreatePrjDir." & Guid.NewGuid().ToString("N"))
        Directory.CreateDirectory(root)
        Environment.CurrentDirectory = root
        For Each d In {PcfDir, SheetDir, IniDir}
            Directory.CreateDirectory(Path.GetFullPath(d))
        Next
        Return root
    End Function

    Function RecentDestinations(f As frmMain) As cRecentFiles
        Return GetType(frmMain).GetField("rfDestination", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(f)
    End Function

End Module
