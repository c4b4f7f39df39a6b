' Stand-in for ADO's Connection (COM, not to be had here): opens the file named after
' "Data Source=" as an SQLite database and runs the Jet statements the program sends.
Imports System.IO
Imports System.Text.RegularExpressions
Imports Mono.Data.Sqlite

Namespace ADODB

    Public Enum CursorTypeEnum
        adOpenStatic = 3
    End Enum

    Public Enum LockTypeEnum
        adLockOptimistic = 3
    End Enum

    Public Enum SearchDirectionEnum
        adSearchForward = 1
    End Enum

    Public Enum AffectEnum
        adAffectCurrent = 1
    End Enum

    Public Class Connection
        Friend Sqlite As SqliteConnection

        ' The file named after "Data Source=" in a Jet connection string.
        Friend Shared Function Fichier(ConnectionString As String) As String
            Dim M As Match = Regex.Match(ConnectionString, "Data Source=([^;]+)", RegexOptions.IgnoreCase)
            If Not M.Success Then Throw New ArgumentException("Data Source ?", NameOf(ConnectionString))
            Return Path.GetFullPath(M.Groups(1).Value.Trim())
        End Function

        Friend Shared Function Ouvre(Nom As String) As SqliteConnection
            ' Jet refuses a missing file; SQLite would create an empty one.
            If Not File.Exists(Nom) Then Throw New FileNotFoundException(Nom)
            Dim C As New SqliteConnection("Data Source=" & Nom)
            C.Open()
            Return C
        End Function

        Public Sub Open(ConnectionString As String)
            Sqlite = Ouvre(Fichier(ConnectionString))
        End Sub

        Public Sub Close()
            Sqlite.Close()
            Sqlite.Dispose()
            Sqlite = Nothing
        End Sub

        Public Sub Execute(CommandText As String)
            ' Jet's "Delete * From T" is SQLite's "Delete From T".
            Dim Sql As String = Regex.Replace(CommandText, "^\s*Delete\s+\*\s+From", "Delete From", RegexOptions.IgnoreCase)
            Using Cmd As New SqliteCommand(Sql, Sqlite)
                Cmd.ExecuteNonQuery()
            End Using
        End Sub
    End Class

End Namespace

Namespace JRO

    ' Stand-in for JRO's JetEngine: writes a compacted copy of the source database.
    Public Class JetEngine
        Public Sub CompactDatabase(SourceConnection As String, DestConnection As String)
            Using C As SqliteConnection = ADODB.Connection.Ouvre(ADODB.Connection.Fichier(SourceConnection))
                Using Cmd As New SqliteCommand("VACUUM INTO @Dest", C)
                    Cmd.Parameters.AddWithValue("@Dest", ADODB.Connection.Fichier(DestConnection))
                    Cmd.ExecuteNonQuery()
                End Using
            End Using
        End Sub
    End Class

End Namespace
