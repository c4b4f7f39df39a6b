Imports ADODB

' The rules of the ADO and JRO stand-in that the program's jobs rest on.
Public Class StubTests
    ''' <summary>
    ''' xUnit makes a new instance for each test, so each test works on its own folder and database.
    ''' </summary>
    Private ReadOnly Base As String = Path.Combine(NouveauDossier(), "Lunatlas.mdb")
    Private ReadOnly Cnx As New Connection()

    Public Sub New()
        Cnx.Open("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & Base)
    End Sub

    Private Function Ouvre(Source As String) As Recordset
        Dim R As New Recordset()
        ' Static cursor with optimistic locking, the same mode every test here opens with.
        R.Open(Source, Cnx, CursorTypeEnum.adOpenStatic, LockTypeEnum.adLockOptimistic)
        Return R
    End Function

    <Fact>
    Public Sub FindSearchesForwardFromTheCurrentRowAndLeavesEOF()
        Dim R As Recordset = Ouvre("Parametres")
        ' Searches forward from the first row, where a freshly opened recordset stands.
        R.Find("Num = 15", , SearchDirectionEnum.adSearchForward)
        Assert.Equal("Francais", R.Fields("Parametre").Value)
        ' Row 5 comes before row 15, so searching forward from 15 finds nothing and leaves EOF.
        ' Reading a field there throws.
        R.Find("Num = 5", , SearchDirectionEnum.adSearchForward)
        Assert.True(R.EOF)
        Assert.Throws(Of InvalidOperationException)(Function() R.Fields("Parametre").Value)
        ' Back at the first row, Find with no direction also searches forward and reaches row 5.
        R.MoveFirst()
        R.Find("Num = 5")
        Assert.Equal("0", R.Fields("Parametre").Value)
    End Sub

    <Fact>
    Public Sub AddNewUpdateAndDeleteWriteTheTable()
        Dim R As Recordset = Ouvre("Auteurs")
        ' Counted before the add, so the delete at the end must bring the table back to this
        ' number.
        Dim Avant As Integer = R.RecordCount
        R.AddNew()
        R.Fields("Num").Value = 7
        R.Fields("Nom").Value = "Nouveau"
        R.Update()
        R.Close()
        R = Ouvre("Select * From Auteurs Where Num = 7")
        Assert.Equal("Nouveau", R.Fields("Nom").Value)
        ' Prenom was never set, so it reads as DBNull.
        Assert.True(IsDBNull(R.Fields("Prenom").Value))
        R.Fields("Nom").Value = "Change"
        R.Update()
        R.Close()
        Assert.Equal("Change", Sqlite(Base, "Select Nom From Auteurs Where Num = 7;"))
        R = Ouvre("Select * From Auteurs Where Num = 7")
        ' Deletes only the row the recordset stands on.
        R.Delete(AffectEnum.adAffectCurrent)
        R.Close()
        R = Ouvre("Auteurs")
        Assert.Equal(Avant, R.RecordCount)
        ' The field list stays readable after Close, in the table's column order.
        R.Close()
        Assert.Equal("Num", R.Fields(0).Name)
        Assert.Equal(3, R.Fields.Count)
    End Sub

    <Fact>
    Public Sub BooleansAreWrittenAsJetTrueAndReadBack()
        Dim R As Recordset = Ouvre("Select * From Icones Where Icone = 'BtnAide'")
        R.Fields("Visible").Value = False
        R.Update()
        R.Close()
        Assert.Equal("0", Sqlite(Base, "Select Visible From Icones Where Icone = 'BtnAide';"))
        R = Ouvre("Parametres")
        R.Find("Num = 30")
        ' Writing a Boolean into a text column stores Jet's -1, as row 30 shows.
        R.Fields("Parametre").Value = True
        R.Update()
        R.Close()
        Assert.Equal("-1", Sqlite(Base, "Select Parametre From Parametres Where Num = 30;"))
        R = Ouvre("Select * From Icones Where Icone = 'BtnAide'")
        ' A Yes/No column reads back as a Boolean, not as the stored 0.
        Assert.Equal(False, R.Fields("Visible").Value)
    End Sub

    <Fact>
    Public Sub TextTrueOrFalseIsWrittenAsJetTrueOnlyInAYesNoColumn()
        Dim R As Recordset = Ouvre("Select * From Icones Where Icone = 'BtnAide'")
        R.Fields("Visible").Value = "False"
        R.Update()
        Assert.Equal("0", Sqlite(Base, "Select Visible From Icones Where Icone = 'BtnAide';"))
        ' Text "True" becomes -1 in a Yes/No column; in the text column Nom below it stays "True".
        R.Fields("Visible").Value = "True"
        R.Update()
        Assert.Equal("-1", Sqlite(Base, "Select Visible From Icones Where Icone = 'BtnAide';"))
        R = Ouvre("Select * From Auteurs Where Num = 0")
        R.Fields("Nom").Value = "True"
        R.Update()
        Assert.Equal("True", Sqlite(Base, "Select Nom From Auteurs Where Num = 0;"))
    End Sub

    <Fact>
    Public Sub ExecuteTakesJetDeleteAndAlter()
        ' "Delete *" and Text(255) are Jet forms of SQL, accepted here as the program writes them.
        Cnx.Execute("Delete * From TextesPhases")
        Cnx.Execute("ALTER TABLE Messages ADD [Deutsch] Text(255);")
        Cnx.Execute("UPDATE Messages SET [Deutsch] = English;")
        Assert.Equal("0", Sqlite(Base, "Select Count(*) From TextesPhases;"))
        ' Field names are read by position, so the added column comes last, after English.
        Assert.Equal("Num|Francais|English|Deutsch", String.Join("|", Enumerable.Range(0, 4).Select(Function(I) Ouvre("Messages").Fields(I).Name)))
        Cnx.Execute("Alter Table Messages Drop Column Deutsch")
        Assert.Equal(3, Ouvre("Messages").Fields.Count)
    End Sub

    <Fact>
    Public Sub CompactDatabaseWritesACopyAndAMissingFileIsRefused()
        ' Closed first so that the file is not in use while it is compacted.
        Cnx.Close()
        Dim Copie As String = Path.Combine(Path.GetDirectoryName(Base), "Temp.mdb")
        Dim Moteur As New JRO.JetEngine()
        Moteur.CompactDatabase("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & Base, "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & Copie)
        Assert.Equal(Sqlite(Base, "Select Count(*) From Messages;"), Sqlite(Copie, "Select Count(*) From Messages;"))
        ' A missing file throws, and the connection is then reopened on the copy.
        Assert.ThrowsAny(Of Exception)(Sub() Cnx.Open("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & Base & ".absent"))
        Cnx.Open("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & Copie)
    End Sub
End Class
