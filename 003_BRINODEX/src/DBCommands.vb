Module DBCommands
    ''' <summary>
    ''' Sends the key-ins of one menu row to MicroStation. menuID is the row's MenuID, or a
    ''' "CELLLIST,&lt;MenuID&gt;,&lt;cell name&gt;" tag from a cell list. The Existing or Proposed
    ''' symbology goes first, then the Command with argument, the user text (BUILD STRING) or the
    ''' cell name added after a space. caption returns the cell name for the preview.
    ''' </summary>
    Public Sub SendCommands(ByVal menuID As String, ByVal argument As String, ByVal isExisting As Boolean, _
                            ByVal tableName As String, ByVal userText As String, ByRef caption As String)
        Dim sqlStr As String
        Dim datDB As OleDb.OleDbDataAdapter
        Dim myDS As DataSet
        Dim menuRow As DataRow
        Dim cellName As String = ""
        Dim symbology As String
        Dim cmdString As String

        caption = ""
        If Not ustnInterface.isCADStillRunning(True) Then Exit Sub

        ' A cell list tag carries the MenuID of its CELL LIST row and the full cell name.
        If menuID.StartsWith("CELLLIST,") Then
            cellName = menuID.Substring(menuID.IndexOf(",", 9) + 1)
            menuID = menuID.Substring(9, menuID.IndexOf(",", 9) - 9)
        End If

        sqlStr = "SELECT * from [" & tableName & "] WHERE MenuID = ?"
        datDB = New OleDb.OleDbDataAdapter(sqlStr, menuConn)
        datDB.SelectCommand.Parameters.AddWithValue("@MenuID", CInt(menuID))
        myDS = New DataSet()
        datDB.Fill(myDS, tableName)
        If myDS.Tables(tableName).Rows.Count = 0 Then
            myDS.Dispose()
            datDB.Dispose()
            Exit Sub
        End If
        menuRow = myDS.Tables(tableName).Rows(0)

        If isExisting Then
            symbology = menuRow("Existing").ToString.Trim
        Else
            symbology = menuRow("Proposed").ToString.Trim
        End If
        If symbology <> "" Then
            ustnInterface.uStnApp.CadInputQueue.SendKeyin(symbology)
        End If

        ' The command gets the given argument, else the user's string, else the listed cell or the
        ' row's own.
        If cellName = "" Then cellName = menuRow("Cell").ToString.Trim
        If argument = "" Then argument = userText
        If argument = "" Then argument = cellName
        cmdString = menuRow("Command").ToString.Trim
        If cmdString <> "" Then
            If argument <> "" Then cmdString = cmdString & " " & argument
            ustnInterface.uStnApp.CadInputQueue.SendKeyin(cmdString)
        End If

        caption = cellName
        myDS.Dispose()
        datDB.Dispose()
    End Sub
End Module
