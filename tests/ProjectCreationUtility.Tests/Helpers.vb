Imports System.Reflection

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Each test works in a new temporary current folder holding the configuration file, where the
''' RootPath "." puts the template and the preferences folder. Paths the program makes are checked
''' by the names it gives them ("\" between the parts).
''' </summary>
Module Helpers

    Public Const ConfigFile As String = "BRINODEXApplications.config.xml"
    Public Const Preferences As String = ".\Standards\Civil-InRoads\Preferences"

    ''' <summary>Makes a new current folder with a configuration file (no RootPath key for Nothing) and the preferences folder.</summary>
    Function NewRoot(Optional rootPath As String = ".") As String
        Dim root = Path.Combine(Path.GetTempPath(), "ProjectCreationUtility." & Guid.NewGuid().ToString("N"))
        Directory.CreateDirectory(root)
        Environment.CurrentDirectory = root
        File.WriteAllText(ConfigFile, "<AppConfig>" & If(rootPath Is Nothing, "", $"<add key=""RootPath"" value=""{rootPath}"" />") & "</AppConfig>")
        Directory.CreateDirectory(Path.GetFullPath(Preferences))
        Return root
    End Function

    Function RecentTemplates(f As frmMain) As cRecentFiles
        Return GetType(frmMain).GetField("rfTemplates", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(f)
    End Function

End Module
