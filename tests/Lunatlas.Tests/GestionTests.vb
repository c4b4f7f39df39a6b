Imports System.Threading.Tasks

' The management windows opened by FenConfig's buttons and used as a
' user does, then the refusals they rest on. A row seeded after a gap checks the first free number.
Public Class GestionTests
    Implements IDisposable
    Private ReadOnly Dossier As String = NouveauDossier()
    Private Erreur As Exception

    Public Sub New()
        ' Msg(n) reads "Mn"; the direction labels are one letter, as the windows expect.
        Sqlite(Base, "Update Messages Set Francais = 'M' || Num; Update Messages Set Francais = Substr('NSEW', Num - 57, 1) Where Num Between 58 And 61;")
        Using B As New Bitmap(600, 400)
            B.Save(Path.Combine(Dossier, "Images", "Test2.jpg"), Imaging.ImageFormat.Jpeg)
            B.Save(Path.Combine(Dossier, "Cartes", "Carte2.jpg"), Imaging.ImageFormat.Jpeg)
        End Using
    End Sub

    ' Leaves no window of the program's code on the display for the tests that look for its own.
    Public Sub Dispose() Implements IDisposable.Dispose
        Arrete()
    End Sub

    Private ReadOnly Property Base As String
        Get
            Return Path.Combine(Dossier, "Lunatlas.mdb")
        End Get
    End Property

    Private Shared ReadOnly Property Fen As Lunatlas.My.MyProject.MyForms
        Get
            Return Lunatlas.My.MyProject.Forms
        End Get
    End Property

    ' Presses the configuration button that opens dialog D, and runs A on it once shown.
    Private Sub Ouvre(Of D As Form)(Bouton As Func(Of FenConfig, Button), A As Action(Of D))
        Dim Vu As Boolean
        Dim Appel As Task = Task.Run(
            Sub() SurUI(
                Sub()
                    Pendant(Of D)(Sub(F)
                                      Vu = True
                                      A(F)
                                  End Sub)
                    If Not Fen.FenConfig.Visible Then Fen.FenPrincipal.BtnConfig.PerformClick()
                    Bouton(Fen.FenConfig).PerformClick()
                End Sub))
        ' A dialog whose Load fails never shows (its fault goes to the program's crash handler).
        If Not Appel.Wait(30000) Then Throw New TimeoutException(GetType(D).Name)
        If Erreur IsNot Nothing Then Throw Erreur
        Assert.True(Vu, GetType(D).Name)
    End Sub

    ' Runs A on dialog D once shown, then closes it if A left it open.
    Private Sub Pendant(Of D As Form)(A As Action(Of D))
        Programme.Pendant(Of D)(
            Sub(F)
                Try
                    A(F)
                Catch E As Exception
                    Erreur = New Exception(GetType(D).Name, E)
                End Try
                If Not F.IsDisposed AndAlso F.Visible Then F.Close()
            End Sub)
    End Sub

    ' A user's click on row I of a list.
    Private Shared Sub Clique(L As ListView, I As Integer)
        L.SelectedItems.Clear()
        L.Items(I).Selected = True
        L.FocusedItem = L.Items(I)
        Leve(L, "OnClick", EventArgs.Empty)
    End Sub

    Private Shared Sub Clique(L As ListView, Col As Integer, Texte As String)
        Clique(L, L.Items.Cast(Of ListViewItem).First(Function(I) I.SubItems(Col).Text = Texte).Index)
    End Sub

    ' Fills the named fields: "Nom=Kepler|LstEO=W|...".
    Private Shared Sub Saisit(F As Form, Valeurs As String)
        For Each V As String() In From C In Valeurs.Split("|"c) Select C.Split("="c)
            F.Controls.Find(V(0), True)(0).Text = V(1)
        Next
    End Sub

    ' Presses B and answers its message box with Bouton; returns the message.
    Private Shared Function Presse(B As Button, Bouton As String) As String
        Dim Texte As Func(Of String) = RepondMsg(Bouton)
        B.PerformClick()
        Return Texte()
    End Function

    Private Function Lit(Sql As String) As String
        Return Sqlite(Base, Sql).Replace(vbLf, " ")
    End Function

    <Fact>
    Public Sub AuthorsTakeTheFirstFreeNumbersResortAndAreDeletedWhenUnused()
        Sqlite(Base, "Insert Into Auteurs Values (2, 'Dupont', 'Jean'); Update Images Set Auteur = 2;")
        Demarre(Dossier)
        Ouvre(Of FenGestAuteurs)(Function(C) C.BtnAuteurs,
            Sub(F)
                For Each Nom As String In {"Zola", "Martin"}
                    F.Nom.Text = Nom
                    F.BtnAjouter.PerformClick()
                Next
                Clique(F.Auteurs, 2, "Zola")
                F.Nom.Text = "Albert"
                F.BtnModifier.PerformClick()
                Assert.Equal("Albert", F.Auteurs.Items(0).SubItems(2).Text)
                Clique(F.Auteurs, 2, "Dupont")
                Assert.Contains("Image1.jpg", Presse(F.BtnSupprimer, "OK"))
                Clique(F.Auteurs, 2, "Martin")
                F.BtnSupprimer.PerformClick()
                ' No author is chosen after a delete: Modify renames none.
                F.BtnModifier.PerformClick()
                F.BtnOk.PerformClick()
            End Sub)
        Assert.Equal("0|Anonyme 1|Albert 2|Dupont", Lit("Select Num, Nom From Auteurs;"))
    End Sub

    <Fact>
    Public Sub SitesAreAddedUnderTheirPrimaryMovedNudgedAndDeleted()
        Sqlite(Base, "Insert Into Sites (Num, Nom, Type) Values (9, 'Z', 28);")
        Demarre(Dossier)
        Ouvre(Of FenGestSites)(Function(C) C.BtnSites,
            Sub(F)
                For Each S As String In {"Nom=Kepler|LstSitesPri=-", "Nom=B|LstSitesPri=Kepler"}
                    Saisit(F, S & "|Latit=38.0|LstEO=W|Longit=8.1|LstNS=N|Taille=31|LstTypes=M28|LstOuiNon=M200|LstArticles=-")
                    Presse(F.BtnAjouter, "Yes")
                Next
                With F.ListeSites.Items.Cast(Of ListViewItem).First(Function(I) I.SubItems(10).Text = "8")
                    Assert.Equal({"Kepler B", "38.0° W", "8.1° N", "31 M62 ", "M28"}, {.Text, .SubItems(1).Text, .SubItems(3).Text, .SubItems(5).Text, .SubItems(7).Text})
                End With
                Clique(F.ListeSites, 10, "7")
                F.Latit.Text = "30"
                Dim Marque As New List(Of String)
                For Each B As Button In {F.BtnModifier, F.BtnHaut, F.BtnGauche, F.BtnBas, F.BtnDroite}
                    B.PerformClick()
                    Marque.Add(Format(Lunatlas.CPX, "0.0") & " " & Format(Lunatlas.CPY, "0.0"))
                Next
                ' Left is west, on the left of the phase picture.
                Assert.Equal({"-30.0 8.1", "-30.0 8.2", "-30.1 8.2", "-30.1 8.1", "-30.0 8.1"}, Marque)
                Assert.Equal("M194", Presse(F.BtnSupprimer, "OK"))
                ' Sorted by longitude, Kepler B comes first: shown after Z's delete, it keeps its primary.
                For I As Integer = 1 To 2
                    Leve(F.ListeSites, "OnColumnClick", New ColumnClickEventArgs(1))
                Next
                Clique(F.ListeSites, 10, "9")
                Presse(F.BtnSupprimer, "Yes")
                Assert.Equal("Kepler B Kepler", F.ListeSites.SelectedItems(0).Text & " " & F.LstSitesPri.Text)
                ' A click beside the rows leaves none chosen: Modify and Delete do nothing.
                F.ListeSites.SelectedItems.Clear()
                For Each B As Button In {F.BtnModifier, F.BtnSupprimer}
                    B.PerformClick()
                Next
                Clique(F.ListeSites, 10, "8")
                Presse(F.BtnSupprimer, "Yes")
                F.BtnOk.PerformClick()
            End Sub)
        Assert.Equal("7|Kepler|0|-30.0|8.1", Lit("Select Num, Nom, SitePri, CoordX, round(CoordY, 1) From Sites Where Num In (7, 8);"))
    End Sub

    <Fact>
    Public Sub ImagesAreAddedFramedModifiedRotatedAndDeleted()
        Sqlite(Base, "Insert Into Images (Num, NomImg) Values (3, 'Image1');")
        Demarre(Dossier)
        Ouvre(Of FenGestImages)(Function(C) C.BtnImages,
            Sub(F)
                Saisit(F, "LstImg=Test2.jpg|XC=9.4|LstXC=W|YC=51.6|LstYC=N|X=12.4|LstX=W|Y=54.6|LstY=N|EXA=30|EXB=230|EY=350|ELong=50")
                Presse(F.BtnAjouter, "Yes")
                Assert.Equal({2, 600}, {ImageAct.Num, ImageAct.LargeurOriZone})
                Dim Cadre As Integer = ImageAct.CidX - ImageAct.CsgX
                Assert.True(Cadre > 0 And Fen.FenImages.Visible)
                ' The new row is the chosen one: the title names it and Modify writes it.
                Assert.EndsWith("- 077.6 2", F.Text)
                F.BtnModifier.PerformClick()
                ' The zone alone, then the scale.
                Clique(F.ListeImages, 1, "Test2.jpg")
                F.X.Text = "14.4"
                F.BtnModifier.PerformClick()
                Assert.True(ImageAct.CidX - ImageAct.CsgX > Cadre)
                Assert.Equal("50 M62", F.ListeImages.SelectedItems(0).SubItems(17).Text)
                F.ELong.Text = "100"
                F.BtnModifier.PerformClick()
                Assert.Equal("100 M62", TableTextesImages(0).Texte)
                Dim Tailles As New List(Of Size)
                Pendant(Of FenRotation)(
                    Sub(R)
                        ' A step of 0.5° under a comma-decimal locale.
                        R.LstPas.SelectedIndex = 1
                        R.BtnPlus.PerformClick()
                        Assert.Equal("1,5°", R.Angle.Text)
                        R.Angle.Text = "90°"
                        R.BtnDroite.PerformClick()
                        Tailles.Add(R.PictImage.Image.Size)
                        R.BtnReset.PerformClick()
                        Tailles.Add(R.PictImage.Image.Size)
                        R.BtnGauche.PerformClick()
                        Presse(R.BtnSauver, "OK")
                        R.BtnDroite.PerformClick()
                        Presse(R.BtnOk, "No")
                        Assert.True(R.Visible)
                        ' A picture gone from the disk: its message, and nothing rotated.
                        Dim Img As String = Path.Combine(Dossier, "Images", "Test2.jpg")
                        File.Move(Img, Img & ".x")
                        Presse(R.BtnDroite, "OK")
                        File.Move(Img & ".x", Img)
                        Presse(R.BtnOk, "Yes")
                        Assert.False(R.Visible)
                    End Sub)
                Dim Culture As Globalization.CultureInfo = Threading.Thread.CurrentThread.CurrentCulture
                Threading.Thread.CurrentThread.CurrentCulture = New Globalization.CultureInfo("fr-FR")
                F.BtnRotation.PerformClick()
                Threading.Thread.CurrentThread.CurrentCulture = Culture
                Assert.Equal({New Size(400, 600), New Size(600, 400)}, Tailles)
                Sqlite(Base, "Insert Into TextesImages Values (2, 3, 10, 10);")
                Clique(F.ListeImages, 1, "Test2.jpg")
                Presse(F.BtnSupprimer, "Yes")
                ' A nudge with no row chosen after the delete changes nothing.
                F.BtnHautCentre.PerformClick()
                ' Another picture for image 3.
                Clique(F.ListeImages, 0, "3")
                F.LstImg.Text = "Test2.jpg"
                F.BtnModifier.PerformClick()
                F.BtnOk.PerformClick()
            End Sub)
        Assert.Equal("1|Image1 3|Test2 1", Lit("Select Num, NomImg From Images; Select NumImg From TextesImages;"))
        For Each T As String() In {({"Images", "400x600"}), ({"Recup/Images", "600x400"})}
            Using I As Image = Image.FromFile(Path.Combine(Dossier, T(0), "Test2.jpg"))
                Assert.Equal(T(1), I.Width & "x" & I.Height)
            End Using
        Next
    End Sub

    <Fact>
    Public Sub MapsAreAddedSortedModifiedDeletedAndTheirNeighboursFollowed()
        Sqlite(Base, "Insert Into Cartes (Num, NomImg) Values (3, 'Carte1');")
        Demarre(Dossier)
        Dim Suivies As New List(Of Integer)
        Ouvre(Of FenGestCartes)(Function(C) C.BtnCartes,
            Sub(F)
                Saisit(F, "LstCartes=Carte2.jpg|XC=45|LstXC=W|YC=30|LstYC=N|X=35|LstX=W|Y=5|LstY=N|Gauche=1|Droite=0|Haut=0|Bas=0")
                Presse(F.BtnAjouter, "Yes")
                Assert.Equal(2, CarteAct.Num)
                ' Left is west: the centre 45.0° W goes to 45.1° W, the corner 35.0° W to 34.9° W.
                F.BtnGaucheCentre.PerformClick()
                F.BtnDroiteCoin.PerformClick()
                Assert.Equal("45.1 W 34.9 W", F.XC.Text & " " & F.LstXC.Text & " " & F.X.Text & " " & F.LstX.Text)
                ' A click on the centre's longitude sorts by it: 45° W first.
                Leve(F.ListeCartes, "OnColumnClick", New ColumnClickEventArgs(3))
                Assert.Equal("Carte2", F.ListeCartes.Items(0).SubItems(2).Text)
                ' A click beside the rows leaves none chosen: Modify does nothing.
                F.ListeCartes.SelectedItems.Clear()
                F.BtnModifier.PerformClick()
                Clique(F.ListeCartes, 1, "1")
                F.Droite.Text = "2"
                F.BtnModifier.PerformClick()
                Fen.FenCartes.CarteDroite()
                Suivies.Add(CarteAct.Num)
                Fen.FenCartes.CarteGauche()
                Suivies.Add(CarteAct.Num)
                Clique(F.ListeCartes, 1, "2")
                Presse(F.BtnSupprimer, "Yes")
                F.BtnOk.PerformClick()
            End Sub)
        Assert.Equal({2, 1}, Suivies)
        ' The nudges after the add moved the new map, not map 1.
        Assert.Equal("1|Carte1|2 3|Carte1|0", Lit("Select Num, NomImg, Droite From Cartes;"))
    End Sub

    <Fact>
    Public Sub ImageLabelsAreAddedMovedByTheBarsRemovedAndCountedPerSite()
        Demarre(Dossier)
        ' No image shown when the window opens, none after its OK.
        SurUI(Sub() Fen.FenPrincipal.MasquageFenImages())
        Ouvre(Of FenTxtImages)(Function(C) C.BtnTxtImages,
            Sub(F)
                F.LstSites.Text = "Copernicus A"
                F.BtnAjouter.PerformClick()
                Clique(F.LstTextes, 0, "Copernicus A")
                Assert.Equal({400, 300}, {F.BarreHoriz.Value, F.BarreVerti.Value})
                F.BarreHoriz.Value = 420
                F.BarreVerti.Value = 280
                Dim T As RecTexte = TableTextesImages.First(Function(X) X.Texte = "A")
                Assert.Equal({420, 280}, {T.CoordX, T.CoordY})
                ' The moved label keeps its place when its row is chosen again.
                For Each Site As String In {"Copernicus", "Copernicus A", "Copernicus"}
                    Clique(F.LstTextes, 0, Site)
                Next
                Presse(F.BtnSupprimer, "Yes")
                ' The bars follow the label left in its place.
                Assert.Equal({420, 280}, {F.BarreHoriz.Value, F.BarreVerti.Value})
                F.BtnOk.PerformClick()
            End Sub)
        Assert.Equal("1|6|420|280", Lit("Select * From TextesImages;"))
        Assert.False(SurUI(Function() Fen.FenImages.Visible))
        Assert.Equal("00 01", SurUI(Function() String.Join(" ", From I In Fen.FenSites.ListeSites.Items.Cast(Of ListViewItem)
                                                               Where I.SubItems(9).Text = "1" Or I.SubItems(9).Text = "6" Select I.SubItems(8).Text)))
        ' An image with a smaller zone: the bars shrink to it and no label is written on the way.
        Using B As New Bitmap(300, 200)
            B.Save(Path.Combine(Dossier, "Images", "Test3.jpg"), Imaging.ImageFormat.Jpeg)
        End Using
        Sqlite(Base, "Insert Into Images Select 2, 'Test3', XC, YC, X, Y, Phase, Auteur, Remarque, EchXA, EchXB, EchY, EchLong From Images; Insert Into TextesImages Values (2, 6, 50, 50);")
        Ouvre(Of FenTxtImages)(Function(C) C.BtnTxtImages, Sub(F) F.LstImages.Text = "Test3")
        Assert.Equal("1|6|420|280 2|6|50|50", Lit("Select * From TextesImages;"))
    End Sub

    <Fact>
    Public Sub PhaseLabelsOfPrimarySitesAreAddedAndRemoved()
        Demarre(Dossier)
        Ouvre(Of FenTxtPhases)(Function(C) C.BtnTxtPhases,
            Sub(F)
                F.LstSites.Text = "Tycho"
                F.BtnAjouter.PerformClick()
                Assert.Equal({"Tycho", "M30" & vbCrLf & "Imbrium"}, From T In TableTextesPhases Select T.Texte)
                Clique(F.LstTextes, 0, "Imbrium")
                ' Another site in the combo: the focused row is the one named and removed.
                F.LstSites.Text = "Tycho"
                Assert.Equal("M56 ""Imbrium"" ?", Presse(F.BtnSupprimer, "Yes"))
                Assert.Equal({"Tycho"}, From T In TableTextesPhases Select T.Texte)
                F.BtnOk.PerformClick()
            End Sub)
        Assert.Equal("2", Lit("Select * From TextesPhases;"))
    End Sub

    ' Presses the delete button of dialog D after Prepare, and keeps the refusal.
    Private Sub Refuse(Of D As Form)(Refus As List(Of String), Bouton As Func(Of FenConfig, Button), Prepare As Action(Of D), Supprimer As Func(Of D, Button))
        Ouvre(Of D)(Bouton, Sub(F)
                                Prepare(F)
                                Refus.Add(Presse(Supprimer(F), "OK"))
                            End Sub)
    End Sub

    <Fact>
    Public Sub DeletionsThatWouldEmptyAListOrLeaveRowsWithoutTheirOwnerAreRefused()
        ' Image 1's only label is Plato's; author 1 took phase 3's picture.
        Sqlite(Base, "Update TextesImages Set Site = 3; Insert Into Auteurs Values (1, 'Dupont', ''); Update Phases Set Auteur = 1 Where Jour = 3;")
        Demarre(Dossier)
        Dim Refus As New List(Of String)
        Refuse(Of FenGestAuteurs)(Refus, Function(C) C.BtnAuteurs, Sub(F) Clique(F.Auteurs, 0), Function(F) F.BtnSupprimer)
        Refuse(Of FenGestSites)(Refus, Function(C) C.BtnSites, Sub(F) Clique(F.ListeSites, 10, "3"), Function(F) F.BtnSupprimer)
        Refuse(Of FenGestImages)(Refus, Function(C) C.BtnImages, Sub(F) Clique(F.ListeImages, 0), Function(F) F.BtnSupprimer)
        Refuse(Of FenGestCartes)(Refus, Function(C) C.BtnCartes, Sub(F) Clique(F.ListeCartes, 0), Function(F) F.BtnSupprimer)
        Refuse(Of FenTxtPhases)(Refus, Function(C) C.BtnTxtPhases, Sub(F) Clique(F.LstTextes, 0), Function(F) F.BtnSupprimer)
        Refuse(Of FenTxtImages)(Refus, Function(C) C.BtnTxtImages,
            Sub(F)
                F.LstSites.Text = "Copernicus A"
                F.BtnAjouter.PerformClick()
                Refus.Add(Presse(F.BtnAjouter, "OK"))
                Clique(F.LstTextes, 0, "Plato")
                Presse(F.BtnSupprimer, "Yes")
            End Sub, Function(F) F.BtnSupprimer)
        Assert.Equal({"M171" & vbCrLf & "M151 M40 Phase03.jpg", "M194", "M171", "M171", "M171", "M159", "M171"}, Refus)
        Assert.Equal("1 3 1 1 4 1", Lit("Select Num From Auteurs Where Num = 1; Select Num From Sites Where Num = 3; Select Num From Images; " &
                                        "Select Num From Cartes; Select * From TextesPhases; Select NumImg From TextesImages;"))
    End Sub

    <Fact>
    Public Sub DeletingTheShownImageOrALabelledSiteLeavesTheOtherWindowsWorking()
        Sqlite(Base, "Insert Into Images Select 2, 'Test2', XC, YC, X, Y, Phase, Auteur, Remarque, EchXA, EchXB, EchY, EchLong From Images;")
        Demarre(Dossier)
        SurUI(Sub() AffichageNumImage(2, False))
        Ouvre(Of FenGestImages)(Function(C) C.BtnImages,
            Sub(F)
                Clique(F.ListeImages, 1, "Test2.jpg")
                Presse(F.BtnSupprimer, "Yes")
                F.BtnOk.PerformClick()
            End Sub)
        Ouvre(Of FenGestSites)(Function(C) C.BtnSites,
            Sub(F)
                Clique(F.ListeSites, 10, "4")
                Presse(F.BtnSupprimer, "Yes")
            End Sub)
        Dim Textes As Integer = -1
        Ouvre(Of FenTxtPhases)(Function(C) C.BtnTxtPhases, Sub(F) Textes = F.LstTextes.Items.Count)
        Assert.Equal(0, Textes)
        Assert.Equal("1", Lit("Select Num From Images; Select * From TextesPhases;"))
    End Sub
End Class
