' Stand-in for ADO's Recordset, Fields and Field (COM, not to be had here): a static
' snapshot of a table, a saved query (an SQLite view) or a SELECT, whose rows of a table
' can be added, written back and deleted.
Imports System.Globalization
Imports System.Text.RegularExpressions
Imports Mono.Data.Sqlite

Namespace ADODB

    Public Class Recordset
        Private Const RowId As String = "__rowid__"
        Private Conn As SqliteConnection
        Private Table As String                 ' Nothing when the rows are not a table's.
        Private Lignes As New List(Of Object())
        Private RowIds As New List(Of Long)
        Private Modifiees As New HashSet(Of Integer)
        Private Booleens As New List(Of Boolean)    ' The columns declared BOOLEAN (Jet's Yes/No).
        Private Nouvelle As Boolean
        Private Pos As Integer
        Public ReadOnly Property Fields As New Fields(Me)

        ''' <summary>
        ''' CursorType and LockType are ignored: the rows are always read once here and kept, while
        ''' ADO opens the cursor and lock that were asked for.
        ''' </summary>
        Public Sub Open(Source As String, ActiveConnection As Connection, Optional CursorType As CursorTypeEnum = CursorTypeEnum.adOpenStatic, Optional LockType As LockTypeEnum = LockTypeEnum.adLockOptimistic)
            Conn = ActiveConnection.Sqlite
            Dim Sql As String = Source.Trim()
            If Not Sql.StartsWith("Select", StringComparison.OrdinalIgnoreCase) Then Sql = "Select * From [" & Sql & "]"
            Dim M As Match = Regex.Match(Sql, "\sFrom\s+\[?(\w+)", RegexOptions.IgnoreCase)
            Table = Nothing
            Using Cmd As New SqliteCommand("Select name From sqlite_master Where type = 'table' And name = @Nom Collate NoCase", Conn)
                Cmd.Parameters.AddWithValue("@Nom", M.Groups(1).Value)
                Table = TryCast(Cmd.ExecuteScalar(), String)
            End Using
            If Table IsNot Nothing Then Sql = "Select rowid As " & RowId & ", " & Sql.Substring(7)
            Lignes.Clear()
            RowIds.Clear()
            Using Cmd As New SqliteCommand(Sql, Conn), R As SqliteDataReader = Cmd.ExecuteReader()
                Dim Premier As Integer = If(Table Is Nothing, 0, 1)
                Fields.Noms.Clear()
                Booleens.Clear()
                For I As Integer = Premier To R.FieldCount - 1
                    Fields.Noms.Add(R.GetName(I))
                    Booleens.Add(String.Equals(R.GetDataTypeName(I), "BOOLEAN", StringComparison.OrdinalIgnoreCase))
                Next
                While R.Read()
                    Dim Ligne(R.FieldCount - 1 - Premier) As Object
                    For I As Integer = Premier To R.FieldCount - 1
                        Ligne(I - Premier) = Lit(R.GetValue(I))
                    Next
                    Lignes.Add(Ligne)
                    RowIds.Add(If(Table Is Nothing, -1L, R.GetInt64(0)))
                End While
            End Using
            Pos = 0
            Nouvelle = False
            Modifiees.Clear()
        End Sub

        ' Jet's Long is a 32-bit integer.
        Private Shared Function Lit(V As Object) As Object
            If TypeOf V Is Long AndAlso CLng(V) >= Integer.MinValue AndAlso CLng(V) <= Integer.MaxValue Then Return CInt(V)
            Return V
        End Function

        Public Sub Close()
            Lignes.Clear()
            RowIds.Clear()
            Conn = Nothing
        End Sub

        Public ReadOnly Property EOF As Boolean
            Get
                Return Pos >= Lignes.Count
            End Get
        End Property

        Public ReadOnly Property RecordCount As Integer
            Get
                Return Lignes.Count
            End Get
        End Property

        ''' <summary>
        ''' On no rows, MoveFirst and MoveLast raise no error, and MoveLast leaves Pos at -1. ADO
        ''' raises an error when BOF and EOF are both true.
        ''' </summary>
        Public Sub MoveFirst()
            Pos = 0
        End Sub

        Public Sub MoveLast()
            Pos = Lignes.Count - 1
        End Sub

        Public Sub MoveNext()
            If EOF Then Throw New InvalidOperationException("EOF")
            Pos += 1
        End Sub

        ' Searches forward from the current row for "Field = value"; EOF when nothing matches.
        Public Sub Find(Criteria As String, Optional SkipRecords As Integer = 0, Optional SearchDirection As SearchDirectionEnum = SearchDirectionEnum.adSearchForward)
            ' Only "Field = value" is understood, and SearchDirection is ignored. ADO also accepts
            ' <, >, <=, >=, <> and Like, and can search backward. A criterion without "=" gives an
            ' empty field name, on which Fields.Index throws.
            Dim M As Match = Regex.Match(Criteria, "^\s*\[?(\w+)\]?\s*=\s*(.*?)\s*$")
            Dim Col As Integer = Fields.Index(M.Groups(1).Value)
            Dim Cherche As String = M.Groups(2).Value
            Dim Texte As Boolean = Cherche.StartsWith("'")
            If Texte Then Cherche = Cherche.Trim("'"c).Replace("''", "'")
            Pos = Math.Max(Pos + SkipRecords, 0)
            While Pos < Lignes.Count
                Dim V As Object = Lignes(Pos)(Col)
                If Not IsDBNull(V) Then
                    If Texte Then
                        If String.Equals(CStr(V), Cherche, StringComparison.OrdinalIgnoreCase) Then Exit Sub
                    ElseIf Convert.ToDouble(V, CultureInfo.InvariantCulture) = Double.Parse(Cherche, CultureInfo.InvariantCulture) Then
                        Exit Sub
                    End If
                End If
                Pos += 1
            End While
        End Sub

        Public Sub AddNew()
            Dim Ligne(Fields.Noms.Count - 1) As Object
            For I As Integer = 0 To Ligne.Length - 1
                Ligne(I) = DBNull.Value
            Next
            Lignes.Add(Ligne)
            RowIds.Add(-1)
            Pos = Lignes.Count - 1
            Nouvelle = True
            Modifiees.Clear()
        End Sub

        ' Inserts the row begun by AddNew, or writes the changed fields of the current row.
        Public Sub Update()
            ' Only rows whose From names a table can be written. A saved query, which this stub
            ' reads as an SQLite view, gives read-only rows, even where ADO could update through
            ' it.
            If Table Is Nothing Then Throw New InvalidOperationException("Read-only rows")
            Dim Cols As New List(Of Integer)(Modifiees)
            Using Cmd As New SqliteCommand("", Conn)
                Dim Noms As New List(Of String)
                For I As Integer = 0 To Cols.Count - 1
                    Noms.Add("[" & Fields.Noms(Cols(I)) & "]")
                    Dim V As Object = Lignes(Pos)(Cols(I))
                    ' Jet's True and False; Jet also converts the text "True" or "False" written to a Yes/No column.
                    If Booleens(Cols(I)) AndAlso TypeOf V Is String Then V = CBool(V)
                    If TypeOf V Is Boolean Then V = If(CBool(V), -1, 0)
                    Cmd.Parameters.AddWithValue("@p" & I, V)
                Next
                If Nouvelle Then
                    If Cols.Count = 0 Then
                        Cmd.CommandText = "Insert Into [" & Table & "] Default Values"
                    Else
                        Cmd.CommandText = "Insert Into [" & Table & "] (" & String.Join(", ", Noms) & ") Values (" &
                            String.Join(", ", Enumerable.Range(0, Cols.Count).Select(Function(I) "@p" & I)) & ")"
                    End If
                    Cmd.ExecuteNonQuery()
                    Cmd.CommandText = "Select last_insert_rowid()"
                    RowIds(Pos) = CLng(Cmd.ExecuteScalar())
                    Relit()
                ElseIf Cols.Count > 0 Then
                    Cmd.CommandText = "Update [" & Table & "] Set " &
                        String.Join(", ", Enumerable.Range(0, Cols.Count).Select(Function(I) Noms(I) & " = @p" & I)) & " Where rowid = @Rid"
                    Cmd.Parameters.AddWithValue("@Rid", RowIds(Pos))
                    Cmd.ExecuteNonQuery()
                End If
            End Using
            Nouvelle = False
            Modifiees.Clear()
        End Sub

        ' Reads the inserted row back, with the values SQLite gave to the fields left empty.
        Private Sub Relit()
            Using Cmd As New SqliteCommand("Select * From [" & Table & "] Where rowid = @Rid", Conn)
                Cmd.Parameters.AddWithValue("@Rid", RowIds(Pos))
                Using R As SqliteDataReader = Cmd.ExecuteReader()
                    R.Read()
                    For I As Integer = 0 To Fields.Noms.Count - 1
                        Lignes(Pos)(I) = Lit(R.GetValue(I))
                    Next
                End Using
            End Using
        End Sub

        Public Sub Delete(Optional AffectRecords As AffectEnum = AffectEnum.adAffectCurrent)
            Using Cmd As New SqliteCommand("Delete From [" & Table & "] Where rowid = @Rid", Conn)
                Cmd.Parameters.AddWithValue("@Rid", RowIds(Pos))
                Cmd.ExecuteNonQuery()
            End Using
            Lignes.RemoveAt(Pos)
            RowIds.RemoveAt(Pos)
            ' MoveNext then goes on to the row that followed the deleted one.
            Pos -= 1
        End Sub

        Friend Property Valeur(Col As Integer) As Object
            Get
                If Pos < 0 OrElse EOF Then Throw New InvalidOperationException("BOF or EOF")
                Return Lignes(Pos)(Col)
            End Get
            Set(V As Object)
                If Pos < 0 OrElse EOF Then Throw New InvalidOperationException("BOF or EOF")
                Lignes(Pos)(Col) = If(V, DBNull.Value)
                Modifiees.Add(Col)
            End Set
        End Property
    End Class

    Public Class Fields
        Private ReadOnly Rec As Recordset
        Friend ReadOnly Noms As New List(Of String)

        Friend Sub New(Owner As Recordset)
            Rec = Owner
        End Sub

        ' The column list stays readable after Close.
        Public ReadOnly Property Count As Integer
            Get
                Return Noms.Count
            End Get
        End Property

        Default Public ReadOnly Property Item(Index As Object) As Field
            Get
                Dim I As Integer = If(TypeOf Index Is String, Me.Index(CStr(Index)), CInt(Index))
                Return New Field(Rec, I, Noms(I))
            End Get
        End Property

        Friend Function Index(Nom As String) As Integer
            Dim I As Integer = Noms.FindIndex(Function(N) String.Equals(N, Nom, StringComparison.OrdinalIgnoreCase))
            If I < 0 Then Throw New IndexOutOfRangeException(Nom)
            Return I
        End Function
    End Class

    Public Class Field
        Private ReadOnly Rec As Recordset
        Private ReadOnly Col As Integer
        Public ReadOnly Property Name As String

        Friend Sub New(Owner As Recordset, Index As Integer, Nom As String)
            Rec = Owner
            Col = Index
            Name = Nom
        End Sub

        Public Property Value As Object
            Get
                Return Rec.Valeur(Col)
            End Get
            Set(V As Object)
                Rec.Valeur(Col) = V
            End Set
        End Property
    End Class

End Namespace
