Imports System.Drawing
Imports System.Drawing.Imaging
Imports System.Reflection
Imports System.Windows.Forms
Imports Lunatlas.My.MyProject

' Jobs 5 to 11: the phase window, the phase choice, the sites list, the image and map windows,
' the toolbar's display controls and the ephemerides, through the program's own code; then the
' rules they rest on.
Public Class VueTests

    ' The starting data, with texts for the direction letters and the unit, three more primary
    ' sites, a second image of Copernicus with a larger zone (its picture black in its top left
    ' quarter) and a second map, right of map 1.
    Private Shared Function Dossier() As String
        Dim D As String = NouveauDossier()
        Sqlite(Path.Combine(D, "Lunatlas.mdb"), "
UPDATE Messages SET Francais = 'M' || Num;
UPDATE Messages SET Francais = CASE Num WHEN 58 THEN 'N' WHEN 59 THEN 'S' WHEN 60 THEN 'E' WHEN 61 THEN 'W' ELSE 'km' END WHERE Num BETWEEN 58 AND 62;
INSERT INTO Auteurs VALUES (1, 'Dupont', 'Jean');
INSERT INTO Sites VALUES (7, 'Sud1', 0, 28, -9.5, -20, 10, 0, 0), (8, 'Sud2', 0, 28, 3, -30, 10, 0, 0), (9, 'Sud3', 0, 28, 10, -10, 10, 0, 0);
INSERT INTO Images VALUES (2, 'Image2', -20.1, 9.6, -30.1, 19.6, -41, 1, '', 40, 240, 350, 100);
INSERT INTO TextesImages VALUES (2, 1, 150, 100), (2, 6, 350, 210);
INSERT INTO Cartes VALUES (2, 'Carte2', 5, 30, -15, 5, 1, 0, 0, 0);
UPDATE Cartes SET Droite = 2 WHERE Num = 1;")
        Using B As New Bitmap(600, 400)
            Using G As Graphics = Graphics.FromImage(B)
                G.Clear(Color.White)
                G.FillRectangle(Brushes.Black, 0, 0, 300, 200)
            End Using
            B.Save(Path.Combine(D, "Images", "Image2.jpg"), ImageFormat.Jpeg)
        End Using
        File.Copy(Path.Combine(D, "Cartes", "Carte1.jpg"), Path.Combine(D, "Cartes", "Carte2.jpg"))
        Return D
    End Function

    ' Raises a control's event as Windows Forms does (OnKeyDown, OnMouseMove, ...).
    Private Shared Sub Leve(C As Control, Methode As String, E As EventArgs)
        C.GetType().GetMethod(Methode, BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(C, {E})
    End Sub

    Private Shared Function Souris(Bouton As MouseButtons, X As Double, Y As Double, Optional Clics As Integer = 1, Optional Delta As Integer = 0) As MouseEventArgs
        Return New MouseEventArgs(Bouton, Clics, CInt(X), CInt(Y), Delta)
    End Function

    ' The point of the moon picture (in its own pixels) where TransCoord puts a site.
    Private Shared Function PointLune(Lon As Double, Lat As Double) As PointF
        Lunatlas.TransCoord(Lon + Lunatlas.PhaseAct.LibraX, Lat + Lunatlas.PhaseAct.LibraY)
        Return New PointF(CSng(Lunatlas.TmpX - Lunatlas.ImgLuneLeft), CSng(Lunatlas.TmpY - Lunatlas.ImgLuneTop))
    End Function

    ' The same point on the image or map picture Pict showing zone Z.
    Private Shared Function PointZone(Lon As Double, Lat As Double, Z As Lunatlas.RecZone, Pict As PictureBox) As PointF
        Lunatlas.TransCoord(Lon + Lunatlas.PhaseAct.LibraX, Lat + Lunatlas.PhaseAct.LibraY)
        Return New PointF(CSng((Lunatlas.TmpX - Z.CsgX) * Pict.Width / (Z.CidX - Z.CsgX)), CSng((Lunatlas.TmpY - Z.CsgY) * Pict.Height / (Z.CidY - Z.CsgY)))
    End Function

    ' A coordinate of the status bar ("20.10° W") within half a degree of V, with its letter.
    Private Shared Sub Proche(V As Double, Texte As String)
        Assert.InRange(Double.Parse(Texte.Substring(0, 5)), Math.Abs(V) - 0.5, Math.Abs(V) + 0.5)
    End Sub

    ' ---- Job 5 ----
    <Fact>
    Public Sub PhaseWindow_StepsWrapTodaysPhaseAndThePointerShowsTheSite()
        Demarre(Dossier())
        SurUI(Sub()
                  Dim F = Forms.FenPhases
                  Lunatlas.PhaseAct.Jour = 29
                  Leve(F, "OnKeyDown", New KeyEventArgs(Keys.Right))
                  Assert.Equal("M34 0 M35 0 %", F.Text)
                  Leve(F, "OnMouseWheel", Souris(MouseButtons.None, 0, 0, 0, -120))
                  Assert.Equal(29, Lunatlas.PhaseAct.Jour)
                  F.MenuPhasesSuivante.PerformClick()
                  Assert.Equal(0, Lunatlas.PhaseAct.Jour)
                  Lunatlas.FenActive = 1
                  Forms.FenPrincipal.BtnGauche.PerformClick()
                  Assert.Equal(29, Lunatlas.PhaseAct.Jour)
                  Leve(F, "OnKeyDown", New KeyEventArgs(Keys.Left))
                  Leve(F, "OnKeyDown", New KeyEventArgs(Keys.Left))
                  Leve(F, "OnKeyDown", New KeyEventArgs(Keys.Left))
                  Leve(F, "OnKeyDown", New KeyEventArgs(Keys.Left))
                  Assert.Equal("M34 25 M35 21 %", F.Text)
              End Sub)
        ' Today's phase is the moon's age of the ephemerides, rounded.
        Dim Age As String = Nothing
        Pendant(Of Lunatlas.FenEphemerides)(Sub(E)
                                                 Age = E.AgeLune.Text
                                                 E.BtnOk.PerformClick()
                                             End Sub)
        SurUI(Sub() Forms.FenPrincipal.BtnEphemerides.PerformClick())
        Dim Heure() As String = Age.Split(" "c).Last().Split(":"c)
        Dim Jour As Integer = CInt(CInt(Age.Split(" "c)(0)) + (CInt(Heure(0)) + CInt(Heure(1)) / 60) / 24) Mod 30
        SurUI(Sub()
                  Dim F = Forms.FenPhases
                  Leve(F, "OnKeyDown", New KeyEventArgs(Keys.Down))
                  Assert.Equal(Jour, Lunatlas.PhaseAct.Jour)
                  Lunatlas.PhaseAct.Jour = 3
                  F.MenuPhasesDuJour.PerformClick()
                  Assert.Equal(Jour, Lunatlas.PhaseAct.Jour)
                  Lunatlas.PhaseAct.Jour = 3
                  Forms.FenPrincipal.BtnBas.PerformClick()
                  Assert.Equal(Jour, Lunatlas.PhaseAct.Jour)
                  ' The pointer on Copernicus (the first row of the list).
                  Dim P As PointF = PointLune(-20.1, 9.6)
                  Leve(F.ImgLune, "OnMouseMove", Souris(MouseButtons.None, P.X, P.Y))
                  Proche(20.1, F.BarrEtatPhases.Items(0).Text)
                  Assert.EndsWith("W", F.BarrEtatPhases.Items(0).Text)
                  Proche(9.6, F.BarrEtatPhases.Items(1).Text)
                  Assert.EndsWith("N", F.BarrEtatPhases.Items(1).Text)
                  Assert.Equal("M28 Copernicus", F.BarrEtatPhases.Items(2).Text)
                  Leve(F.ImgLune, "OnMouseDoubleClick", Souris(MouseButtons.Left, P.X, P.Y, 2))
                  Assert.Equal(1, Lunatlas.SiteAct.NumSite)
                  Assert.Equal("Copernicus", Forms.FenSites.ListeSites.SelectedItems(0).Text)
                  ' Right double-click: 5 pixels above the maps' zones, then inside map 2's only.
                  Dim Zone As Lunatlas.RecZone = Lunatlas.CarteAct
                  Zone.X = -15 : Zone.Y = 5 : Zone.XC = 5 : Zone.YC = 30
                  Lunatlas.CalculCoordZone(Zone)
                  P = PointLune(5, 30)
                  Leve(F.ImgLune, "OnMouseDoubleClick", Souris(MouseButtons.Right, P.X, Zone.CsgY - Lunatlas.ImgLuneTop - 5, 2))
                  Assert.False(Forms.FenCartes.Visible)
                  Assert.Equal(1, Lunatlas.CarteAct.Num)
                  P = PointLune(20, 30)
                  Leve(F.ImgLune, "OnMouseDoubleClick", Souris(MouseButtons.Right, P.X, P.Y, 2))
                  Assert.True(Forms.FenCartes.Visible)
                  Assert.Equal(2, Lunatlas.CarteAct.Num)
              End Sub)
    End Sub

    ' Job 1 restores the image window as saved: open at start, it shows the current site's image.
    <Fact>
    Public Sub StartWithTheImageWindowSavedOpenShowsItsImage()
        Arrete()
        Dim D As String = Dossier()
        Sqlite(Path.Combine(D, "Lunatlas.mdb"), "UPDATE Parametres SET Parametre = '-1' WHERE Num = 420;")
        Dim P As Diagnostics.Process = Lance(D)
        Try
            Fenetre(".* : Image2")
            Assert.False(P.HasExited)
        Finally
            P.Kill()
        End Try
    End Sub

    ' ---- Job 6 ----
    <Fact>
    Public Sub ChoosePhase_ListsThe30DaysAndEnterShowsTheChosenOne()
        Demarre(Dossier())
        Dim Jours As Integer, Pct As String = Nothing
        Pendant(Of Lunatlas.FenChoixPhase)(Sub(F)
                                                Jours = F.ListePhases.Items.Count
                                                Pct = F.ListePhases.Items(15).SubItems(2).Text
                                                F.ListePhases.Items(12).Selected = True
                                                Leve(F, "OnKeyDown", New KeyEventArgs(Keys.Enter))
                                                F.BtnOk.PerformClick()
                                            End Sub)
        SurUI(Sub() Forms.FenPrincipal.BtnChoixPhase.PerformClick())
        Assert.Equal(30, Jours)
        Assert.Equal("100", Pct)
        Assert.Equal("M34 12 M35 92 %", SurUI(Function() Forms.FenPhases.Text))
    End Sub

    ' ---- Job 7 ----
    <Fact>
    Public Sub SitesList_SortsByValueFiltersPrimarySitesAndStepsThroughImages()
        Demarre(Dossier())
        SurUI(Sub()
                  Dim L As ListView = Forms.FenSites.ListeSites
                  Dim Ordre = Function(Col As Integer) Enumerable.Range(0, L.Items.Count).Select(Function(I) CDbl(L.Items(I).SubItems(Col).Text) - 90).ToList()
                  Dim Trie = Function(Col As Integer) Ordre(Col).SequenceEqual(Ordre(Col).OrderBy(Function(V) V))
                  Leve(L, "OnColumnClick", New ColumnClickEventArgs(1))
                  Dim Premier As Boolean = Trie(2)
                  Leve(L, "OnColumnClick", New ColumnClickEventArgs(1))
                  Assert.NotEqual(Premier, Trie(2))
                  If Not Trie(2) Then Leve(L, "OnColumnClick", New ColumnClickEventArgs(1))
                  Dim X As List(Of Double) = Ordre(2)
                  Assert.True(X.IndexOf(-9.5) < X.IndexOf(3) And X.IndexOf(3) < X.IndexOf(10))
                  Leve(L, "OnColumnClick", New ColumnClickEventArgs(3))
                  Leve(L, "OnColumnClick", New ColumnClickEventArgs(3))
                  Assert.True(Trie(4) Or Ordre(4).SequenceEqual(Ordre(4).OrderByDescending(Function(V) V)))
                  Forms.FenSites.OptSitesPri.Checked = True
                  Assert.Equal(8, L.Items.Count)
                  Assert.DoesNotContain(L.Items.Cast(Of ListViewItem), Function(I) I.SubItems(10).Text <> "0")
                  Forms.FenSites.OptTousSites.Checked = True
                  Dim Copernic As Integer = L.Items.Cast(Of ListViewItem).First(Function(I) I.Text = "Copernicus").Index
                  Forms.FenSites.SelectionSite(Copernic)
                  Assert.Equal(2, Lunatlas.ImageAct.Num)
                  Forms.FenImages.ChangeImage(MouseButtons.Right)
                  Assert.Equal(1, Lunatlas.ImageAct.Num)
                  Forms.FenImages.ChangeImage(MouseButtons.Right)
                  Assert.Equal(2, Lunatlas.ImageAct.Num)
                  Forms.FenImages.ChangeImage(MouseButtons.Left)
                  Assert.Equal(1, Lunatlas.ImageAct.Num)
              End Sub)
    End Sub

    ' ---- Job 8 ----
    <Fact>
    Public Sub ImageWindow_MeasuresDistancesAndMirrorsPictureLabelsAndLetters()
        Demarre(Dossier())
        SurUI(Sub()
                  Dim F = Forms.FenImages
                  Forms.FenSites.SelectionSite(Forms.FenSites.ListeSites.Items.Cast(Of ListViewItem).First(Function(I) I.Text = "Copernicus").Index)
                  Dim A As PointF = PointZone(-25, 10, Lunatlas.ImageAct, F.PictImage)
                  Dim B As PointF = PointZone(-15, 10, Lunatlas.ImageAct, F.PictImage)
                  Leve(F.PictImage, "OnMouseDown", Souris(MouseButtons.Left, A.X, A.Y))
                  Leve(F.PictImage, "OnMouseMove", Souris(MouseButtons.Left, B.X, B.Y))
                  Assert.InRange(CInt(F.BarrEtatImages.Items(2).Text.Split(" "c)(0)), 300, 306)
                  Assert.EndsWith("km", F.BarrEtatImages.Items(2).Text)
                  ' Black where the picture's top left quarter is shown.
                  Dim Noir = Function(X As Double, Y As Double) CType(F.PictImage.Image, Bitmap).GetPixel(CInt(X * 599), CInt(Y * 399)).GetBrightness() < 0.5
                  Dim Texte As Integer = Lunatlas.TableTextesImages(1).PX
                  Dim W As Integer = F.PictImage.Width
                  Assert.True(Noir(0.25, 0.25))
                  Forms.FenPrincipal.BtnHoriz.PerformClick()
                  Assert.True(Noir(0.75, 0.25) And Not Noir(0.25, 0.25))
                  Assert.Equal(W - Texte, Lunatlas.TableTextesImages(1).PX)
                  Assert.Equal({"E", "W"}, {F.LibG.Text, F.LibD.Text})
                  Forms.FenPrincipal.BtnHoriz.PerformClick()
                  Assert.True(Noir(0.25, 0.25))
                  Assert.Equal(Texte, Lunatlas.TableTextesImages(1).PX)
                  Assert.Equal({"W", "E"}, {F.LibG.Text, F.LibD.Text})
                  Forms.FenPrincipal.BtnVerti.PerformClick()
                  Assert.True(Noir(0.25, 0.75) And Not Noir(0.25, 0.25))
                  Assert.Equal({"S", "N"}, {F.LibH.Text, F.LibB.Text})
                  Forms.FenPrincipal.BtnVerti.PerformClick()
                  Assert.True(Noir(0.25, 0.25))
                  Assert.Equal({"N", "S"}, {F.LibH.Text, F.LibB.Text})
              End Sub)
    End Sub

    ' ---- Job 9 ----
    <Fact>
    Public Sub MapWindow_OpensItsNeighboursAndNothingAtAnEdge()
        Demarre(Dossier())
        SurUI(Sub()
                  Dim F = Forms.FenCartes
                  Lunatlas.FenActive = 5
                  Forms.FenPrincipal.BtnCartes.PerformClick()
                  Assert.True(F.Visible)
                  Assert.Equal(1, Lunatlas.CarteAct.Num)
                  Leve(F.LibD, "OnClick", EventArgs.Empty)
                  Assert.Equal(2, Lunatlas.CarteAct.Num)
                  Leve(F, "OnKeyDown", New KeyEventArgs(Keys.Right))
                  F.MenuCarteHaut.PerformClick()
                  Assert.Equal(2, Lunatlas.CarteAct.Num)
                  Forms.FenPrincipal.BtnGauche.PerformClick()
                  Assert.Equal(1, Lunatlas.CarteAct.Num)
                  Dim A As PointF = PointZone(-20, 30, Lunatlas.CarteAct, F.PictCarte)
                  Dim B As PointF = PointZone(-20, 40, Lunatlas.CarteAct, F.PictCarte)
                  Leve(F.PictCarte, "OnMouseDown", Souris(MouseButtons.Left, A.X, A.Y))
                  Leve(F.PictCarte, "OnMouseMove", Souris(MouseButtons.Left, B.X, B.Y))
                  Assert.InRange(CInt(F.BarrEtatCartes.Items(2).Text.Split(" "c)(0)), 300, 306)
                  F.MenuMiroirHorizontal.PerformClick()
                  Assert.Equal({"E", "W"}, {F.LibG.Text, F.LibD.Text})
              End Sub)
    End Sub

    ' ---- Job 10 ----
    <Fact>
    Public Sub Toolbar_TogglesSizesColoursAuthorFilterAndMoves()
        Demarre(Dossier())
        SurUI(Sub()
                  Dim P = Forms.FenPrincipal
                  For Each Bouton As Button In {P.BtnTextesPhases, P.BtnTextesImages, P.BtnSiteClignote, P.BtnCercleLune, P.BtnInfoBulles}
                      Dim Icone As Image = Bouton.Image, Bulle As String = P.ToolTip.GetToolTip(Bouton)
                      Bouton.PerformClick()
                      Assert.NotSame(Icone, Bouton.Image)
                      Assert.NotEqual(Bulle, P.ToolTip.GetToolTip(Bouton))
                  Next
                  Assert.Equal({False, False, True, True, False}, {Lunatlas.AfficheTextesPhase, Lunatlas.AfficheTextesImage, Lunatlas.SiteAct.Clignote, Lunatlas.CercleLune, Lunatlas.InfoBulles})
                  Lunatlas.FenActive = 1
                  P.BtnTaille100.PerformClick()
                  Assert.Equal(400, Forms.FenPhases.ImgLune.Height)
                  Dim H As Integer = Forms.FenPhases.Height
                  P.BtnTaillePlus.PerformClick()
                  Assert.Equal(H + 20, Forms.FenPhases.Height)
                  Dim Couleur As Integer = Lunatlas.CouleurSite
                  P.BtnCouleurSite.PerformClick()
                  Assert.Equal(Couleur + 1, Lunatlas.CouleurSite)
                  Dim G As Integer = Forms.FenPhases.Left
                  Leve(Forms.FenPhases, "OnKeyDown", New KeyEventArgs(Keys.Right Or Keys.Shift))
                  Assert.Equal(G + 20, Forms.FenPhases.Left)
                  Dim L As ListView = Forms.FenSites.ListeSites
                  Dim Copernic = Function() L.Items.Cast(Of ListViewItem).First(Function(I) I.Text = "Copernicus")
                  Assert.Equal("02", Copernic().SubItems(8).Text)
                  P.BtnAuteurs.PerformClick()
                  Assert.Equal("01", Copernic().SubItems(8).Text)
                  Forms.FenSites.SelectionSite(Copernic().Index)
                  Assert.Equal(1, Lunatlas.ImageAct.Num)
                  P.BtnAuteurs.PerformClick()
                  Forms.FenSites.SelectionSite(Copernic().Index)
                  Lunatlas.FenActive = 2
                  P.BtnTaille100.PerformClick()
                  Assert.Equal(400, Forms.FenImages.PictImage.Height)
              End Sub)
    End Sub

    ' The moon circle is drawn around the disc, its left end at the left margin and mid-height,
    ' and it stays drawn once the day has changed.
    <Fact>
    Public Sub TheMoonCircleFollowsTheMarginsAndStaysAfterADayStep()
        Dim D As String = Dossier()
        Sqlite(Path.Combine(D, "Lunatlas.mdb"), "UPDATE Phases SET MargeGauche = 30, MargeHaute = 10;")
        Demarre(D)
        SurUI(Sub()
                  Lunatlas.AfficheTextesPhase = False
                  Forms.FenPrincipal.BtnCercleLune.PerformClick()
                  Lunatlas.FenActive = 1
                  Forms.FenPrincipal.BtnDroite.PerformClick()
              End Sub)
        Threading.Thread.Sleep(1000)
        Dim Gris As Integer = SurUI(Function()
                                        Dim I As PictureBox = Forms.FenPhases.ImgLune
                                        Dim C As Double = I.Height / Lunatlas.PhaseAct.TailleImg
                                        Using B As New Bitmap(9, 9)
                                            Using G As Graphics = Graphics.FromImage(B)
                                                G.CopyFromScreen(I.PointToScreen(New Point(CInt(30 * C) - 4, CInt((10 + 180) * C) - 4)), Point.Empty, B.Size)
                                            End Using
                                            Return Enumerable.Range(0, 81).Count(Function(K) B.GetPixel(K Mod 9, K \ 9).R > 64)
                                        End Using
                                    End Function)
        Assert.InRange(Gris, 2, 40)
    End Sub

    ' ---- Job 11 ----
    <Fact>
    Public Sub Ephemerides_GiveThePhaseDatesAndCheckTheLatitude()
        Demarre(Dossier())
        Dim Dates As New List(Of Date), Maintenant As Date, Latitudes As New List(Of String)
        Pendant(Of Lunatlas.FenEphemerides)(Sub(F)
                                                 F.InfZone.SelectedItem = "0"
                                                 F.ChkHeureEte.Checked = False
                                                 F.ListeNS.SelectedIndex = 0
                                                 F.InfLatitude.Text = "45"
                                                 F.ListeOE.SelectedIndex = 0
                                                 F.InfLongitude.Text = "0"
                                                 F.InfDate.Value = New Date(2024, 4, 10)
                                                 F.InfHeure.Value = New Date(2024, 4, 10, 12, 0, 0)
                                                 For Each L As Label In {F.DatePh0, F.DatePh1, F.DatePh2, F.DatePh3}
                                                     Dates.Add(Date.Parse(L.Text.Replace(vbLf, " ")))
                                                 Next
                                                 F.BtnSysteme.PerformClick()
                                                 Maintenant = Date.Parse(F.DatePh0.Text.Replace(vbLf, " "))
                                                 F.InfLatitude.Text = ""
                                                 Latitudes.Add(F.InfLatitude.Text)
                                                 F.InfLatitude.Text = "95"
                                                 Latitudes.Add(F.InfLatitude.Text)
                                                 F.BtnOk.PerformClick()
                                             End Sub)
        SurUI(Sub() Forms.FenPrincipal.BtnEphemerides.PerformClick())
        Dim Attendues() As Date = {#4/8/2024 18:21#, #4/15/2024 19:13#, #4/23/2024 23:49#, #5/1/2024 11:27#}
        For I As Integer = 0 To 3
            Assert.InRange((Dates(I) - Attendues(I)).TotalMinutes, -15, 15)
        Next
        Assert.InRange(Maintenant, Now.AddDays(-30), Now.AddHours(14))
        Assert.Equal({"0", "90"}, Latitudes)
    End Sub

    ' ---- The rules these jobs rest on ----

    ' LocalisationSite reads back what TransCoord placed (less the margins, as CalculCoordCurseur
    ' gives it), in the four quarters of the disc; a point off the disc changes nothing.
    <Fact>
    Public Sub LocalisationSiteReadsBackTransCoordAndProximFindsTheNearestSite()
        Demarre(Dossier())
        SurUI(Sub()
                  Dim Barre As StatusStrip = Forms.FenPhases.BarrEtatPhases
                  Dim C As Double = Forms.FenPhases.ImgLune.Height / Lunatlas.PhaseAct.TailleImg
                  For Each P As Double() In {New Double() {-20.1, 9.6}, New Double() {30, -40}, New Double() {-55, -12.5}, New Double() {45, 35}}
                      Lunatlas.TransCoord(P(0), P(1))
                      Lunatlas.LocalisationSite(Lunatlas.TmpX - 20 * C, Lunatlas.TmpY - 20 * C)
                      Proche(P(0), Barre.Items(0).Text)
                      Assert.EndsWith(If(P(0) < 0, "W", "E"), Barre.Items(0).Text)
                      Proche(P(1), Barre.Items(1).Text)
                      Assert.EndsWith(If(P(1) < 0, "S", "N"), Barre.Items(1).Text)
                  Next
                  Lunatlas.LocalisationSite(12, 12)
                  Assert.Equal("45", Barre.Items(0).Text.Substring(0, 2))
                  ' Proxim: the nearest site's whole-degree cell, the first row included.
                  Lunatlas.CPX = -20.4 : Lunatlas.CPY = 9.2
                  Lunatlas.Proxim()
                  Assert.Equal({-20.0, 10.0}, {Lunatlas.CPX, Lunatlas.CPY})
                  Lunatlas.CPX = -18.6 : Lunatlas.CPY = 9.7
                  Lunatlas.Proxim()
                  Assert.Equal({-19.0, 10.0}, {Lunatlas.CPX, Lunatlas.CPY})
                  ' With the primary sites alone, Copernicus A's cell is empty again.
                  Forms.FenSites.OptSitesPri.Checked = True
                  Lunatlas.CPX = -18.6 : Lunatlas.CPY = 9.7
                  Lunatlas.Proxim()
                  Assert.Equal({-20.0, 10.0}, {Lunatlas.CPX, Lunatlas.CPY})
              End Sub)
    End Sub

    ' Today's phase at the end of a long lunation (age 29.6 days) is day 0, not a missing day 30.
    <Fact>
    Public Sub TodaysPhaseAtTheEndOfALongLunationIsDayZero()
        Demarre(Dossier())
        SurUI(Sub()
                  Forms.FenEphemerides.InfDate.Value = New Date(2024, 12, 1)
                  Forms.FenEphemerides.InfHeure.Value = New Date(2024, 12, 1, 3, 0, 0)
                  Lunatlas.TimeZone = 0
                  Lunatlas.HeureEte = False
                  Forms.FenPhases.PhaseDuJour()
              End Sub)
        Assert.Equal(0, SurUI(Function() Lunatlas.PhaseAct.Jour))
    End Sub

    <Fact>
    Public Sub NbrJoursAndCalcPhaseCountFromTheReferenceDate()
        Assert.Equal(0.0, Lunatlas.NbrJours(1979, 12, 31))
        Assert.Equal(7306.0, Lunatlas.NbrJours(2000, 1, 1))
        Assert.Equal(2.0, Lunatlas.NbrJours(2024, 3, 1) - Lunatlas.NbrJours(2024, 2, 28))
        ' The new moon at or before the date: 2024-04-08 18:21 UT from the 10th, and the
        ' previous one (2024-03-10 09:00 UT) from the 8th at noon.
        Dim Jd = Function(A As Integer, M As Integer, J As Integer, H As Double) Lunatlas.NbrJours(A, M, J) + H / 24 + Lunatlas.DateInit
        Dim NouvelleLune As Double = Lunatlas.CalcPhase(Jd(2024, 4, 10, 12), 0)
        Assert.InRange(NouvelleLune - Jd(2024, 4, 8, 18.35), -0.01, 0.01)
        Assert.InRange(Lunatlas.CalcPhase(NouvelleLune, 2) - Jd(2024, 4, 23, 23.82), -0.01, 0.01)
        Assert.InRange(Lunatlas.CalcPhase(Jd(2024, 4, 8, 12), 0) - Jd(2024, 3, 10, 9.0), -0.01, 0.01)
    End Sub

    <Fact>
    Public Sub TheSortComparerOrdersAColumnBothWaysAndNoneKeepsTheOrder()
        Dim Ligne = Function(T As String) New ListViewItem({"", T})
        Dim Lignes As ListViewItem() = {Ligne("100.0"), Ligne("080.5"), Ligne("093.0")}
        Array.Sort(Lignes, New Lunatlas.ListViewItemComparer(1, SortOrder.Ascending))
        Assert.Equal({"080.5", "093.0", "100.0"}, Lignes.Select(Function(L) L.SubItems(1).Text))
        Array.Sort(Lignes, New Lunatlas.ListViewItemComparer(1, SortOrder.Descending))
        Assert.Equal({"100.0", "093.0", "080.5"}, Lignes.Select(Function(L) L.SubItems(1).Text))
        Assert.Equal(0, New Lunatlas.ListViewItemComparer(1, SortOrder.None).Compare(Lignes(0), Lignes(2)))
        Assert.Equal(0, New Lunatlas.ListViewItemComparer(5, SortOrder.Ascending).Compare(Lignes(0), Lignes(2)))
    End Sub

    ' About 30.3 km a degree; west and south count negative, so a distance across the central
    ' meridian adds up.
    <Fact>
    Public Sub CalculDistanceCountsDegreesWithTheirDirection()
        Demarre(Dossier())
        Dim Texte = Function(V As Double, Lettre As String) Format(V, "00.00° ") & Lettre
        SurUI(Sub()
                  Assert.Equal("303 km", Lunatlas.CalculDistance(Texte(20, "W"), Texte(10, "N"), Texte(10, "W"), Texte(10, "N")))
                  Assert.Equal("303 km", Lunatlas.CalculDistance(Texte(5, "W"), Texte(3, "S"), Texte(5, "E"), Texte(3, "S")))
                  Assert.Equal("429 km", Lunatlas.CalculDistance(Texte(5, "E"), Texte(5, "S"), Texte(5, "W"), Texte(5, "N")))
              End Sub)
    End Sub
End Class
