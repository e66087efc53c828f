' Part of the OleDb stand-in (stands in for building the Access .mdb file): the build compiles and
' runs it to load a database's SQL text into a new SQLite file.
' Usage: mono MakeDatabase.exe <script.sql> <database file>
Imports System
Imports System.IO
Imports Mono.Data.Sqlite

Module MakeDatabase
    Function Main(ByVal args() As String) As Integer
        If File.Exists(args(1)) Then File.Delete(args(1))
        Using conn As New SqliteConnection("Data Source=" & args(1))
            conn.Open()
            Using cmd As New SqliteCommand(File.ReadAllText(args(0)), conn)
                cmd.ExecuteNonQuery()
            End Using
        End Using
        Return 0
    End Function
End Module
