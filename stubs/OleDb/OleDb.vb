' Stands in for the Access database engine behind System.Data.OleDb, which Mono does not implement.
' Only the members 003_BRINODEX calls: the SQL is handed on to SQLite through Mono.Data.Sqlite, with
' the words True and False read as Access reads them (-1 and 0). Compiled into the program's own
' project, so these names are found before the ones in System.Data.
Imports System.Text.RegularExpressions
Imports Mono.Data.Sqlite

Namespace Global.System.Data.OleDb

    Friend Class OleDbConnection
        Implements IDisposable

        Public ConnectionString As String
        Friend Sqlite As SqliteConnection

        ''' <summary>
        ''' Takes the DATA SOURCE out of "PROVIDER=...;DATA SOURCE=...;"; a missing file fails as it
        ''' does in Access.
        ''' </summary>
        Public Sub Open()
            Dim source As String = Regex.Match(ConnectionString, "DATA SOURCE=([^;]*)", RegexOptions.IgnoreCase).Groups(1).Value
            Sqlite = New SqliteConnection("Data Source=" & source & ";FailIfMissing=True")
            Sqlite.Open()
        End Sub

        Public Sub Close()
            If Sqlite IsNot Nothing Then Sqlite.Close()
        End Sub

        Public Sub Dispose() Implements IDisposable.Dispose
            Close()
        End Sub
    End Class

    Friend Class OleDbParameterCollection
        Friend Values As New ArrayList

        ''' <summary>
        ''' OLE DB parameters are positional (?), so only the order counts, not the name.
        ''' </summary>
        Public Function AddWithValue(ByVal parameterName As String, ByVal value As Object) As Object
            Values.Add(value)
            Return value
        End Function
    End Class

    Friend Class OleDbCommand
        Public CommandText As String
        Public Connection As OleDbConnection
        Public ReadOnly Parameters As New OleDbParameterCollection

        Public Sub New()
        End Sub

        Public Sub New(ByVal cmdText As String, ByVal conn As OleDbConnection)
            CommandText = cmdText
            Connection = conn
        End Sub

        Friend Function ToSqlite() As SqliteCommand
            ' True and False outside quoted text become Access's -1 and 0.
            Dim sql As String = Regex.Replace(CommandText, "'[^']*'|\bTrue\b|\bFalse\b", _
                Function(m As Match) If(m.Value.StartsWith("'"), m.Value, If(m.Value.ToLower = "true", "-1", "0")), _
                RegexOptions.IgnoreCase)
            Dim cmd As New SqliteCommand(sql, Connection.Sqlite)
            For Each value As Object In Parameters.Values
                cmd.Parameters.Add(New SqliteParameter With {.Value = value})
            Next
            Return cmd
        End Function
    End Class

    Friend Class OleDbDataAdapter
        Implements IDisposable

        Public SelectCommand As OleDbCommand

        Public Sub New(ByVal selectCommandText As String, ByVal selectConnection As OleDbConnection)
            SelectCommand = New OleDbCommand(selectCommandText, selectConnection)
        End Sub

        Public Function Fill(ByVal dataSet As DataSet, ByVal srcTable As String) As Integer
            Using cmd As SqliteCommand = SelectCommand.ToSqlite(), da As New SqliteDataAdapter(cmd)
                Return da.Fill(dataSet, srcTable)
            End Using
        End Function

        Public Sub Dispose() Implements IDisposable.Dispose
        End Sub
    End Class

End Namespace
