' Opens the workflow document that belongs to a menu entry. It reads the entry's row from the
' Workflows table over the shared menuConn connection, builds a path under the application's base
' directory and hands it to Windows Explorer, or tells the user no document exists yet.
Imports System.Data.OleDb

Module Workflows
    Public Sub DisplayWorkflowDocument(ByVal workflowName As String)
        Dim commandStr As String
        Dim table As String
        table = "Workflows"

        Dim getWorkflowSQL As String
        getWorkflowSQL = "SELECT * from " & table & " WHERE [Menu Name] = ?"

        Dim dataAdpt As OleDbDataAdapter
        dataAdpt = New OleDbDataAdapter(getWorkflowSQL, menuConn)
        ' OleDb binds the ? placeholder by position, so the name is only a label; a Nothing name
        ' is sent as an empty string.
        dataAdpt.SelectCommand.Parameters.AddWithValue("@MenuName", If(workflowName, ""))
        Dim dataSt As DataSet
        dataSt = New DataSet

        'try to populate the data set with metadata from document
        Dim filePath As String

        ' Fill sits outside the Try, so a failing query reaches the caller.
        dataAdpt.Fill(dataSt, table)
        ' When no row matches, Rows(0) throws and the path becomes empty, which leads to the
        ' message below.
        Try
            filePath = System.AppDomain.CurrentDomain.BaseDirectory & _
                    dataSt.Tables(table).Rows(0).Item("Workflow File").ToString
            ' Collapses a doubled separator: "C:\App\" & "\Docs\flow.pdf" gives
            ' "C:\App\\Docs\flow.pdf", which becomes "C:\App\Docs\flow.pdf".
            filePath = filePath.Replace("\\", "\")
        Catch
            filePath = ""
        End Try

        ' Both objects are released before the empty check, so neither exit path leaves them open.
        dataSt.Dispose()
        dataAdpt.Dispose()

        If filePath = "" Then
            MsgBoxOnTop("Workflow documentation coming soon!", , "Workflow")
            Exit Sub
        End If

        ' The quotes keep a path with spaces as one argument; Shell returns without waiting for
        ' Explorer.
        commandStr = "explorer.exe " & Chr(34) & filePath & Chr(34)
        Shell(commandStr, AppWinStyle.MinimizedFocus, False)
    End Sub
End Module
