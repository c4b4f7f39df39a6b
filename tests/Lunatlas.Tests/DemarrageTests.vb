Imports System.Threading

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

' Start, quit and save, crash recovery, single instance; the program run as its users run it.
Public Class DemarrageTests
    Private Const Toolbar As String = "LunAtlas"
    Private Const FenetrePhase As String = ".* 0 .* %"

    ' The windows of an in-process test would be found by their titles.
    Public Sub New()
        Arrete()
    End Sub

    Private Shared Function Parametre(Dossier As String, Num As Integer) As String
        Return Sqlite(Path.Combine(Dossier, "Lunatlas.mdb"), "Select Parametre From Parametres Where Num = " & Num & ";")
    End Function

    ' Escape on the toolbar, until the confirmation shows (the start may still be going on).
    Private Shared Sub Quitte(P As Process)
        Try
            Dim Id As String = Fenetre(Toolbar)
            Dim Essais As Integer = 0
            Do
                Touche(Id, "Escape")
                Essais += 1
            Loop Until Attend(TitreMsg, 3) Or Essais = 5
            Repond("Return")
            AttendFin(P)
        Finally
            If Not P.HasExited Then P.Kill()
        End Try
    End Sub

    <Fact>
    Public Sub StartShowsTheToolbarAndThePhaseWindow_QuitSavesAndCompacts()
        Dim D As String = NouveauDossier()
        Dim P As Process = Lance(D)
        Dim Phase As String = Fenetre(FenetrePhase)
        Fenetre(Toolbar)
        Deplace(Phase, 40, 250)
        Quitte(P)
        Assert.Equal("250", Parametre(D, 360))
        Assert.Equal("40", Parametre(D, 361))
        Assert.True(File.Exists(Path.Combine(D, "Recup", "Lunatlas.mdb")))
        Assert.False(File.Exists(Path.Combine(D, "Temp.mdb")))
        ' The next start comes back with the window at its new place.
        P = Lance(D)
        Fenetre(FenetrePhase)
        Thread.Sleep(1000)
        Quitte(P)
        Assert.Equal("250", Parametre(D, 360))
    End Sub

    <Fact>
    Public Sub WithoutTheDatabaseTheStartShowsItsErrorAndEnds()
        Dim P As Process = Lance(NouveauDossier(AvecBase:=False))
        Repond("Return")
        AttendFin(P)
        Assert.False(Existe(Toolbar))
    End Sub

    <Fact>
    Public Sub ACrashIsWrittenDownAndTheNextStartResetsTheParameters()
        Dim D As String = NouveauDossier()
        ' Day 30 has no Phases row: the start fails.
        Sqlite(Path.Combine(D, "Lunatlas.mdb"), "Update Parametres Set Parametre = '30' Where Num = 50; Update Parametres Set Parametre = '99' Where Num = 140;")
        Dim P As Process = Lance(D)
        Repond("Return", "LunAtlas - .*")
        AttendFin(P)
        Assert.True(File.Exists(Path.Combine(D, "LunAtlas.Err")))
        P = Lance(D)
        Repond("Return")          ' correct the problem: yes
        Repond("Return")          ' reset the parameters: yes
        Fenetre(FenetrePhase)
        Assert.Equal("20", Parametre(D, 140))
        Assert.False(File.Exists(Path.Combine(D, "LunAtlas.Err")))
        Quitte(P)
    End Sub

    <Fact>
    Public Sub ASecondStartIsRefusedAndTheFirstGoesOn()
        Dim D As String = NouveauDossier()
        Dim P As Process = Lance(D)
        Fenetre(FenetrePhase)
        Try
            Dim Second As Process = Lance(D)
            AttendFin(Second)
            Repond("Return")          ' Msg(430), shown by the running program
            Assert.False(Attend(TitreMsg, 2))
            Assert.False(P.HasExited)
        Finally
            P.Kill()
        End Try
    End Sub
End Class
