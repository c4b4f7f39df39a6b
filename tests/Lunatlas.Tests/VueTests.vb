Imports Lunatlas.My.MyProject

' The phase window, phase choice, sites list, image and map windows, toolbar display controls and
' ephemerides through the program's own code, then the rules they rest on.
Public Class VueTests

    ' The starting data with texts for the letters and the unit, three more primary sites, a
    ' second image of Copernicus with a larger zone (its picture black in its top left quarter)
    ' and a map 2 right of map 1.
    Private Shared Function Dossier() As String
        Dim D As String = NouveauDossier()
        Sqlite(Path.Combine(D, "Lunatlas.mdb"), "UPDATE Messages SET Francais = 'M' || Num;
UPDATE Messages SET Francais = substr('NSEWkm', Num - 57, 1 + (Num = 62)) WHERE Num BETWEEN 58 AND 62;
INSERT INTO Auteurs VALUES (1, 'Dupont', 'Jean');
INSERT INTO Sites VALUES (7, 'Sud1', 0, 28, -9.5, -20, 10, 0, 0), (8, 'Sud2', 0, 28, 3, -30, 10, 0, 0), (9, 'Sud3', 0, 28, 10, -10, 10, 0, 0);
INSERT INTO Images VALUES (2, 'Image2', -20.1, 9.6, -30.1, 19.6, -41, 1, '', 40, 240, 350, 100);
INSERT INTO TextesImages VALUES (2, 1, 150, 100), (2, 6, 350, 210);
INSERT INTO Cartes VALUES (2, 'Carte2', 5, 30, -15, 5, 1, 0, 0, 0);
UPDATE Cartes SET Droite = 2 WHERE Num = 1;")
        Using B As New Bitmap(600, 400), G As Graphics = Graphics.FromImage(B)
            G.Clear(Color.White)
            G.FillRectangle(Brushes.Black, 0, 0, 300, 200)
            B.Save(Path.Combine(D, "Images", "Image2.jpg"), Imaging.ImageFormat.Jpeg)
        End Using
        File.Copy(Path.Combine(D, "Cartes", "Carte1.jpg"), Path.Combine(D, "Cartes", "Carte2.jpg"))
        Return D
    End Function

    ' The arguments of a mouse event at P.
    Private Shared Function Souris(B As MouseButtons, P As PointF, Optional Clics As Integer = 1, Optional Delta As Integer = 0) As MouseEventArgs
        Return New MouseEventArgs(B, Clics, CInt(P.X), CInt(P.Y), Delta)
    End Function

    ' Where TransCoord puts a lunar point: on the moon picture, or on the picture Pict of zone Z.
    Private Shared Function Lune(Lon As Double, Lat As Double) As PointF
        Lunatlas.TransCoord(Lon + Lunatlas.PhaseAct.LibraX, Lat + Lunatlas.PhaseAct.LibraY)
        Return New PointF(CSng(Lunatlas.TmpX - Lunatlas.ImgLuneLeft), CSng(Lunatlas.TmpY - Lunatlas.ImgLuneTop))
    End Function

    Private Shared Function Zone(Lon As Double, Lat As Double, Z As Lunatlas.RecZone, Pict As PictureBox) As PointF
        Lunatlas.TransCoord(Lon + Lunatlas.PhaseAct.LibraX, Lat + Lunatlas.PhaseAct.LibraY)
        Return New PointF(CSng((Lunatlas.TmpX - Z.CsgX) * Pict.Width / (Z.CidX - Z.CsgX)), CSng((Lunatlas.TmpY - Z.CsgY) * Pict.Height / (Z.CidY - Z.CsgY)))
    End Function

    ' A status bar coordinate ("20.10° W") within half a degree of V, with its letter.
    Private Shared Sub Proche(V As Double, Texte As String, Lettres As String)
        Assert.InRange(Double.Parse(Texte.Substring(0, 5)), Math.Abs(V) - 0.5, Math.Abs(V) + 0.5)
        Assert.EndsWith(Lettres.Substring(If(V < 0, 1, 0), 1), Texte)
    End Sub

    Private Shared Function Ligne(Nom As String) As ListViewItem
        Return Forms.FenSites.ListeSites.Items.Cast(Of ListViewItem).First(Function(I) I.Text = Nom)
    End Function

    <Fact>
    Public Sub PhaseWindow_StepsWrapTodaysPhaseAndThePointerShowsTheSite()
        Demarre(Dossier())
        Dim Age As String = Nothing
        Pendant(Of Lunatlas.FenEphemerides)(Sub(E)
            Age = E.AgeLune.Text
            E.BtnOk.PerformClick()
        End Sub)
        SurUI(Sub() Forms.FenPrincipal.BtnEphemerides.PerformClick())
        Dim H() As String = Age.Split(" "c).Last().Split(":"c)
        Dim Jour As Integer = CInt(CInt(Age.Split(" "c)(0)) + (CInt(H(0)) + CInt(H(1)) / 60) / 24) Mod 30
        SurUI(Sub()
            Dim F = Forms.FenPhases, P = Forms.FenPrincipal
            Lunatlas.PhaseAct.Jour = 29
            Leve(F, "OnKeyDown", New KeyEventArgs(Keys.Right))
            Assert.Equal("M34 0 M35 0 %", F.Text)
            Leve(F, "OnMouseWheel", Souris(MouseButtons.None, PointF.Empty, 0, -120))
            Assert.Equal(29, Lunatlas.PhaseAct.Jour)
            F.MenuPhasesSuivante.PerformClick()
            Lunatlas.FenActive = 1
            P.BtnGauche.PerformClick()
            Leve(F, "OnKeyDown", New KeyEventArgs(Keys.Left))
            Assert.Equal("M34 28 M35 3 %", F.Text)
            ' Today's phase: the ephemerides' age, rounded (the toolbar's Down calls the menu's code).
            Leve(F, "OnKeyDown", New KeyEventArgs(Keys.Down))
            Assert.Equal(Jour, Lunatlas.PhaseAct.Jour)
            Lunatlas.PhaseAct.Jour = 3
            F.MenuPhasesDuJour.PerformClick()
            Assert.Equal(Jour, Lunatlas.PhaseAct.Jour)
            ' The pointer on Copernicus, the first row of the list; a left double-click selects it.
            Leve(F.ImgLune, "OnMouseMove", Souris(MouseButtons.None, Lune(-20.1, 9.6)))
            Proche(-20.1, F.BarrEtatPhases.Items(0).Text, "EW")
            Proche(9.6, F.BarrEtatPhases.Items(1).Text, "NS")
            Assert.Equal("M28 Copernicus", F.BarrEtatPhases.Items(2).Text)
            Leve(F.ImgLune, "OnMouseDoubleClick", Souris(MouseButtons.Left, Lune(-20.1, 9.6), 2))
            Assert.Equal("Copernicus", Forms.FenSites.ListeSites.SelectedItems(0).Text)
            ' Sud1 has no image: the list selects and titles it all the same.
            Leve(F.ImgLune, "OnMouseMove", Souris(MouseButtons.None, Lune(-9.5, -20)))
            Leve(F.ImgLune, "OnMouseDoubleClick", Souris(MouseButtons.Left, Lune(-9.5, -20), 2))
            Assert.Equal("Sud1", Forms.FenSites.ListeSites.SelectedItems(0).Text)
            Assert.EndsWith(" Sud1", Forms.FenSites.Text)
            ' A right double-click 5 pixels above the maps' zones opens none, then one inside map 2's.
            Dim Z As Lunatlas.RecZone = Lunatlas.CarteAct
            Z.X = -15 : Z.Y = 5 : Z.XC = 5 : Z.YC = 30
            Lunatlas.CalculCoordZone(Z)
            Leve(F.ImgLune, "OnMouseDoubleClick", Souris(MouseButtons.Right, New PointF(Lune(5, 30).X, Z.CsgY - Lunatlas.ImgLuneTop - 5), 2))
            Assert.False(Forms.FenCartes.Visible)
            Assert.Equal(1, Lunatlas.CarteAct.Num)
            Leve(F.ImgLune, "OnMouseDoubleClick", Souris(MouseButtons.Right, Lune(20, 30), 2))
            Assert.True(Forms.FenCartes.Visible)
            Assert.Equal(2, Lunatlas.CarteAct.Num)
        End Sub)
    End Sub

    ' The moon circle's left end lies at the left margin, at mid-height, still drawn after a day step.
    <Fact>
    Public Sub TheMoonCircleFollowsTheMarginsAndStaysAfterADayStep()
        Dim D As String = Dossier()
        Sqlite(Path.Combine(D, "Lunatlas.mdb"), "UPDATE Phases SET MargeGauche = 30, MargeHaute = 10;")
        Demarre(D)
        SurUI(Sub()
            Lunatlas.AfficheTextesPhase = False
            Lunatlas.FenActive = 1
            Forms.FenPrincipal.BtnCercleLune.PerformClick()
            Forms.FenPrincipal.BtnDroite.PerformClick()
        End Sub)
        Threading.Thread.Sleep(1000)
        Dim Gris As Integer = SurUI(Function()
            Dim I As PictureBox = Forms.FenPhases.ImgLune, C As Double = I.Height / Lunatlas.PhaseAct.TailleImg
            Using B As New Bitmap(9, 9), G As Graphics = Graphics.FromImage(B)
                G.CopyFromScreen(I.PointToScreen(New Point(CInt(30 * C) - 4, CInt(190 * C) - 4)), Point.Empty, B.Size)
                Return Enumerable.Range(0, 81).Count(Function(K) B.GetPixel(K Mod 9, K \ 9).R > 64)
            End Using
        End Function)
        Assert.InRange(Gris, 2, 40)
    End Sub

    ' The start restores the image window as saved: open at start, it shows the site's first image.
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
        ' Enter with no row selected (a Ctrl+click clears it) keeps the day shown.
        Dim Erreur As Exception = Nothing
        Pendant(Of Lunatlas.FenChoixPhase)(Sub(F)
            F.ListePhases.Items(12).Selected = False
            Try : Leve(F, "OnKeyDown", New KeyEventArgs(Keys.Enter)) : Catch E As Exception : Erreur = E : End Try
            F.BtnOk.PerformClick()
        End Sub)
        SurUI(Sub() Forms.FenPrincipal.BtnChoixPhase.PerformClick())
        Assert.Null(Erreur)
        Assert.Equal("M34 12 M35 92 %", SurUI(Function() Forms.FenPhases.Text))
        ' Escape ends the dialog and the other windows take the mouse again.
        Pendant(Of Lunatlas.FenChoixPhase)(Sub(F) Leve(F, "OnKeyDown", New KeyEventArgs(Keys.Escape)))
        Assert.True(Threading.Tasks.Task.Run(Sub() SurUI(Sub() Forms.FenPrincipal.BtnChoixPhase.PerformClick())).Wait(10000))
        Assert.True(SurUI(Function() Forms.FenPhases.Enabled And Not Forms.FenChoixPhase.Visible))
    End Sub

    <Fact>
    Public Sub SitesList_SortsByValueFiltersPrimarySitesAndStepsThroughImages()
        Demarre(Dossier())
        SurUI(Sub()
            Dim L As ListView = Forms.FenSites.ListeSites
            Dim X = Function() L.Items.Cast(Of ListViewItem).Select(Function(I) CDbl(I.SubItems(2).Text) - 90).ToList()
            Leve(L, "OnColumnClick", New ColumnClickEventArgs(1))
            Dim Avant As List(Of Double) = X()
            Leve(L, "OnColumnClick", New ColumnClickEventArgs(1))
            Assert.Equal(Avant.AsEnumerable().Reverse().ToList(), X())
            If X()(0) < 0 Then Avant = X()
            Assert.Equal(Avant.OrderBy(Function(V) V).ToList(), Avant)
            Assert.True(Avant.IndexOf(-9.5) < Avant.IndexOf(3) And Avant.IndexOf(3) < Avant.IndexOf(10))
            Forms.FenSites.OptSitesPri.Checked = True
            Assert.Equal(8, L.Items.Count)
            Assert.DoesNotContain(L.Items.Cast(Of ListViewItem), Function(I) I.SubItems(10).Text <> "0")
            Forms.FenSites.OptTousSites.Checked = True
            Forms.FenSites.SelectionSite(Ligne("Copernicus").Index)
            Dim Images As New List(Of Integer) From {Lunatlas.ImageAct.Num}
            For Each B As MouseButtons In {MouseButtons.Right, MouseButtons.Right, MouseButtons.Left}
                Forms.FenImages.ChangeImage(B)
                Images.Add(Lunatlas.ImageAct.Num)
            Next
            Assert.Equal({2, 1, 2, 1}, Images)
        End Sub)
    End Sub

    ' The site chosen in the list sorted by name is the one selected and titled at the next start.
    <Fact>
    Public Sub TheSiteChosenInTheSortedListComesBackAtTheNextStart()
        Dim D As String = Demarre(Dossier())
        SurUI(Sub()
                  Forms.FenSites.SelectionSite(Ligne("Tycho").Index)
                  Lunatlas.SauvegardeParam()
              End Sub)
        Demarre(D)
        Assert.Equal("Tycho", SurUI(Function() Forms.FenSites.ListeSites.SelectedItems(0).Text))
        Assert.EndsWith(" Tycho", SurUI(Function() Forms.FenSites.Text))
    End Sub

    <Fact>
    Public Sub ImageWindow_MeasuresDistancesAndMirrorsPictureLabelsAndLetters()
        Demarre(Dossier())
        SurUI(Sub()
            Dim F = Forms.FenImages, P = Forms.FenPrincipal
            Forms.FenSites.SelectionSite(Ligne("Copernicus").Index)
            Leve(F.PictImage, "OnMouseDown", Souris(MouseButtons.Left, Zone(-25, 10, Lunatlas.ImageAct, F.PictImage)))
            Leve(F.PictImage, "OnMouseMove", Souris(MouseButtons.Left, Zone(-15, 10, Lunatlas.ImageAct, F.PictImage)))
            Assert.Matches("^30[0-6] km$", F.BarrEtatImages.Items(2).Text)
            ' Black where the picture's top left quarter is shown.
            Dim Noir = Function(X As Double, Y As Double) CType(F.PictImage.Image, Bitmap).GetPixel(CInt(X * 599), CInt(Y * 399)).GetBrightness() < 0.5
            Dim Texte As Integer = Lunatlas.TableTextesImages(1).PX
            P.BtnHoriz.PerformClick()
            Assert.True(Noir(0.75, 0.25) And Not Noir(0.25, 0.25))
            Assert.Equal(F.PictImage.Width - Texte, Lunatlas.TableTextesImages(1).PX)
            Assert.Equal({"E", "W"}, {F.LibG.Text, F.LibD.Text})
            P.BtnHoriz.PerformClick()
            Assert.True(Noir(0.25, 0.25) And Texte = Lunatlas.TableTextesImages(1).PX)
            Assert.Equal({"W", "E"}, {F.LibG.Text, F.LibD.Text})
            P.BtnVerti.PerformClick()
            Assert.True(Noir(0.25, 0.75) And Not Noir(0.25, 0.25))
            Assert.Equal({"S", "N"}, {F.LibH.Text, F.LibB.Text})
            ' The phase window's menu (F3, F4) mirrors the image too.
            Forms.FenPhases.MenuMiroirVerti.PerformClick()
            Forms.FenPhases.MenuMiroirHorizontal.PerformClick()
            Assert.Equal({"E", "W", "N", "S"}, {F.LibG.Text, F.LibD.Text, F.LibH.Text, F.LibB.Text})
        End Sub)
    End Sub

    <Fact>
    Public Sub MapWindow_OpensItsNeighboursAndNothingAtAnEdge()
        Demarre(Dossier())
        SurUI(Sub()
            Dim F = Forms.FenCartes
            Lunatlas.FenActive = 5
            Forms.FenPrincipal.BtnCartes.PerformClick()
            Assert.True(F.Visible And Lunatlas.CarteAct.Num = 1)
            Leve(F.LibD, "OnClick", EventArgs.Empty)
            Assert.Equal(2, Lunatlas.CarteAct.Num)
            Leve(F, "OnKeyDown", New KeyEventArgs(Keys.Right))
            F.MenuCarteHaut.PerformClick()
            Assert.Equal(2, Lunatlas.CarteAct.Num)
            Forms.FenPrincipal.BtnGauche.PerformClick()
            Assert.Equal(1, Lunatlas.CarteAct.Num)
            ' The map's mirror, with no image shown yet.
            F.MenuMiroirHorizontal.PerformClick()
            Assert.Equal({"E", "W"}, {F.LibG.Text, F.LibD.Text})
        End Sub)
    End Sub

    <Fact>
    Public Sub Toolbar_TogglesSizesColoursAuthorFilterAndMoves()
        Dim D As String = Dossier()
        File.Copy(Path.Combine(D, "Images", "Image2.jpg"), Path.Combine(D, "Cartes", "Carte1.jpg"), True)
        Demarre(D)
        SurUI(Sub()
            Dim P = Forms.FenPrincipal
            For Each B As Button In {P.BtnTextesPhases, P.BtnTextesImages, P.BtnSiteClignote, P.BtnCercleLune, P.BtnInfoBulles}
                Dim Icone As Image = B.Image, Bulle As String = P.ToolTip.GetToolTip(B)
                B.PerformClick()
                Assert.False(Icone Is B.Image Or Bulle = P.ToolTip.GetToolTip(B))
            Next
            Assert.Equal({False, False, True, True, False}, {Lunatlas.AfficheTextesPhase, Lunatlas.AfficheTextesImage, Lunatlas.SiteAct.Clignote, Lunatlas.CercleLune, Lunatlas.InfoBulles})
            Lunatlas.FenActive = 1
            P.BtnTaille100.PerformClick()
            Assert.Equal(400, Forms.FenPhases.ImgLune.Height)
            P.BtnTaillePlus.PerformClick()
            Assert.Equal(500, Forms.FenPhases.Height)
            Dim Couleur As Integer = Lunatlas.CouleurSite
            P.BtnCouleurSite.PerformClick()
            Assert.Equal(Couleur + 1, Lunatlas.CouleurSite)
            Dim G As Integer = Forms.FenPhases.Left
            Leve(Forms.FenPhases, "OnKeyDown", New KeyEventArgs(Keys.Right Or Keys.Shift))
            Assert.Equal(G + 20, Forms.FenPhases.Left)
            ' Size max of a 600 x 400 image and map wider than the screen keeps their proportions.
            Forms.FenSites.SelectionSite(Ligne("Copernicus").Index)
            Lunatlas.FenActive = 5
            P.BtnCartes.PerformClick()
            For Each Fen As Integer In {2, 5}
                Lunatlas.FenActive = Fen
                P.BtnTailleMax.PerformClick()
            Next
            For Each Pict As PictureBox In {Forms.FenImages.PictImage, Forms.FenCartes.PictCarte}
                Assert.InRange(Pict.Width - Pict.Height * 1.5, -2, 2)
            Next
            ' The sites list at its max height can still be moved (kept on the screen, not moved back and forth).
            Lunatlas.FenActive = 3
            P.BtnTailleMax.PerformClick()
            Leve(Forms.FenSites, "OnKeyDown", New KeyEventArgs(Keys.Left Or Keys.Shift))
            Assert.Equal(0, Forms.FenSites.Top)
            Assert.Equal("02", Ligne("Copernicus").SubItems(8).Text)
            P.BtnAuteurs.PerformClick()
            Assert.Equal("01", Ligne("Copernicus").SubItems(8).Text)
            Forms.FenSites.SelectionSite(Ligne("Copernicus").Index)
            Assert.Equal(1, Lunatlas.ImageAct.Num)
        End Sub)
    End Sub

    <Fact>
    Public Sub Ephemerides_GiveThePhaseDatesAndCheckTheLatitude()
        Demarre(Dossier())
        Dim Dates As New List(Of Date), Latitudes As New List(Of String), Vus As New List(Of String)
        Pendant(Of Lunatlas.FenEphemerides)(Sub(F)
            F.InfZone.SelectedItem = "0"
            F.ChkHeureEte.Checked = False
            F.ListeNS.SelectedIndex = 0
            F.InfLatitude.Text = "45"
            F.ListeOE.SelectedIndex = 0
            F.InfLongitude.Text = "0"
            F.InfDate.Value = #4/10/2024#
            F.InfHeure.Value = #4/10/2024 12:00#
            For Each L As Label In {F.DatePh0, F.DatePh1, F.DatePh2, F.DatePh3}
                Dates.Add(Date.Parse(L.Text.Replace(vbLf, " ")))
            Next
            ' S and W chosen in the lists give what 45 and 10 typed with them give.
            F.InfLongitude.Text = "10"
            Dim Vu = Function() F.Val_Alt.Text & " " & F.Val_Lever.Text
            Dim Nord As String = Vu()
            F.ListeNS.SelectedIndex = 1
            F.ListeOE.SelectedIndex = 1
            Latitudes.Add(Vu())
            F.InfLatitude.Text = "4" : F.InfLatitude.Text = "45"
            F.InfLongitude.Text = "1" : F.InfLongitude.Text = "10"
            Latitudes.AddRange({Vu(), CStr(Vu() = Nord)})
            Dim Lieu = Sub(J As Date, Lat As String, NS As Integer, Lon As String, OE As Integer, Zone As String)
                           F.ListeNS.SelectedIndex = NS : F.InfLatitude.Text = Lat
                           F.ListeOE.SelectedIndex = OE : F.InfLongitude.Text = Lon
                           F.InfZone.SelectedItem = Zone
                           F.InfDate.Value = J.Date : F.InfHeure.Value = J
                       End Sub
            Lieu(#4/10/2024 12:00#, "45", 0, "0", 0, "0")
            Vus.Add(F.Val_Decli.Text)
            Lieu(#6/15/1975 6:00#, "45", 0, "10", 0, "0")
            Vus.AddRange({F.Val_Alt.Text, F.Val_Az.Text})
            Lieu(#4/21/2024 11:00#, "45", 0, "10", 0, "0")
            Vus.Add(F.Val_Decli.Text)
            Lieu(#4/11/2024#, "45", 0, "10", 0, "0")
            Vus.Add(F.Val_TU.Text)
            Lieu(#4/27/2024#, "70", 0, "0", 0, "0")
            Vus.AddRange({F.Val_Lever.Text, F.Val_Coucher.Text})
            F.BtnSysteme.PerformClick()
            Dates.Add(Date.Parse(F.DatePh0.Text.Replace(vbLf, " ")))
            For Each T As String In {"", "95"}
                F.InfLatitude.Text = T
                Latitudes.Add(F.InfLatitude.Text)
            Next
            F.BtnOk.PerformClick()
        End Sub)
        SurUI(Sub() Forms.FenPrincipal.BtnEphemerides.PerformClick())
        Dim Attendues() As Date = {#4/8/2024 18:21#, #4/15/2024 19:13#, #4/23/2024 23:49#, #5/1/2024 11:27#}
        For I As Integer = 0 To 3
            Assert.InRange((Dates(I) - Attendues(I)).TotalMinutes, -15, 15)
        Next
        Assert.InRange(Dates(4), Now.AddDays(-30), Now.AddHours(14))
        Assert.Equal({Latitudes(0), Latitudes(0), "False", "0", "90"}, Latitudes)
        ' Geocentric places from the full lunar theory: 10/04/2024 12h UT declination 18.851°;
        ' 15/06/1975 6h UT at 45° N 10° E altitude -34.44°, azimuth 34.23°; 21/04/2024 11h UT
        ' declination -0.552°. UT at 0h keeps its day. At 70° N on 27/04/2024 (declination -26.5°)
        ' the moon neither rises nor sets.
        Dim Deg = Function(S As String) If(S.StartsWith("-"), -1, 1) * (Math.Abs(CDbl(S.Split("°"c)(0))) + CDbl(S.Split(" "c)(1).TrimEnd("'"c)) / 60)
        Dim Attendus() As Double = {18.851, -34.44, 34.23, -0.552}
        For I As Integer = 0 To 3
            Assert.InRange(Deg(Vus(I)) - Attendus(I), -0.05, 0.05)
        Next
        Assert.Equal(#4/11/2024#, Date.Parse(Vus(4)))
        Assert.Equal({"M244", "M244"}, Vus.Skip(5))
    End Sub

    ' ---- The rules these jobs rest on ----

    ' LocalisationSite reads back what TransCoord placed (less the margins, as CalculCoordCurseur
    ' gives it) in the four quarters, and ignores a point off the disc; Proxim finds the nearest
    ' site's cell, the first row's included, and no longer a site left out of the list.
    <Fact>
    Public Sub LocalisationSiteReadsBackTransCoordAndProximFindsTheNearestSite()
        Demarre(Dossier())
        SurUI(Sub()
            Dim Barre As StatusStrip = Forms.FenPhases.BarrEtatPhases
            Dim C As Double = Forms.FenPhases.ImgLune.Height / Lunatlas.PhaseAct.TailleImg
            Dim P() As Double = {-20.1, 9.6, 30, -40, -55, -12.5, 45, 35}
            For K As Integer = 0 To 6 Step 2
                Lunatlas.TransCoord(P(K), P(K + 1))
                Lunatlas.LocalisationSite(Lunatlas.TmpX - 20 * C, Lunatlas.TmpY - 20 * C)
                Proche(P(K), Barre.Items(0).Text, "EW")
                Proche(P(K + 1), Barre.Items(1).Text, "NS")
            Next
            Lunatlas.LocalisationSite(12, 12)
            Proche(45, Barre.Items(0).Text, "EW")
            Dim Cherche = Function(X As Double, Y As Double)
                             Lunatlas.CPX = X : Lunatlas.CPY = Y
                             Lunatlas.Proxim()
                             Return {Lunatlas.CPX, Lunatlas.CPY}
                         End Function
            Assert.Equal({-20.0, 10.0}, Cherche(-20.4, 9.2))
            Assert.Equal({-19.0, 10.0}, Cherche(-18.6, 9.7))
            Forms.FenSites.OptSitesPri.Checked = True
            Assert.Equal({-20.0, 10.0}, Cherche(-18.6, 9.7))
        End Sub)
    End Sub

    ' Today's phase at the end of a long lunation (age 29.6 days) is day 0, not a missing day 30.
    <Fact>
    Public Sub TodaysPhaseAtTheEndOfALongLunationIsDayZero()
        Demarre(Dossier())
        Assert.Equal(0, SurUI(Function()
            Forms.FenEphemerides.InfDate.Value = #12/1/2024#
            Forms.FenEphemerides.InfHeure.Value = #12/1/2024 3:00#
            Lunatlas.TimeZone = 0
            Lunatlas.HeureEte = False
            Forms.FenPhases.PhaseDuJour()
            Return Lunatlas.PhaseAct.Jour
        End Function))
    End Sub

    ' NbrJours counts from 1979-12-31 (leap day included); CalcPhase gives the new moon at or
    ' before the date, and the phases of its lunation.
    <Fact>
    Public Sub NbrJoursAndCalcPhaseCountFromTheReferenceDate()
        Assert.Equal({0.0, 7306.0, 2.0}, {Lunatlas.NbrJours(1979, 12, 31), Lunatlas.NbrJours(2000, 1, 1), Lunatlas.NbrJours(2024, 3, 1) - Lunatlas.NbrJours(2024, 2, 28)})
        Dim Jd = Function(A As Integer, M As Integer, J As Integer, H As Double) Lunatlas.NbrJours(A, M, J) + H / 24 + Lunatlas.DateInit
        Dim NouvelleLune As Double = Lunatlas.CalcPhase(Jd(2024, 4, 10, 12), 0)
        Assert.InRange(NouvelleLune - Jd(2024, 4, 8, 18.35), -0.01, 0.01)
        Assert.InRange(Lunatlas.CalcPhase(NouvelleLune, 2) - Jd(2024, 4, 23, 23.82), -0.01, 0.01)
        Assert.InRange(Lunatlas.CalcPhase(Jd(2024, 4, 8, 12), 0) - Jd(2024, 3, 10, 9.0), -0.01, 0.01)
        ' A new moon gives back itself, in a year other than the date's too (30/12/2024 from
        ' 04/01/2025), and is found in the hours after it (23/08/2025 6:06 UT). The date shown:
        ' 23:59:51 rounds to the next day, and 1850 stays 1850.
        Dim Nl As Double = Lunatlas.CalcPhase(Jd(2025, 1, 4, 0), 0)
        Assert.Equal(Nl, Lunatlas.CalcPhase(Nl, 0))
        Assert.InRange(Lunatlas.CalcPhase(Jd(2025, 8, 23, 8), 0) - Jd(2025, 8, 23, 6.1), -0.01, 0.01)
        Dim Vu = Function(J As Double) Date.Parse(Lunatlas.FormatDateCalendaire(J, False))
        Assert.Equal({#2/25/2023#, #3/1/1850 6:00#}, {Vu(2460000.4999), Vu(Jd(1850, 3, 1, 6))})
    End Sub

    <Fact>
    Public Sub TheSortComparerOrdersAColumnBothWaysAndNoneKeepsTheOrder()
        Dim Lignes As ListViewItem() = {New ListViewItem({"", "100.0"}), New ListViewItem({"", "080.5"}), New ListViewItem({"", "093.0"})}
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
        Dim T = Function(V As Double, Lettre As String) Format(V, "00.00° ") & Lettre
        Assert.Equal({"303 km", "303 km", "429 km"}, SurUI(Function() {
            Lunatlas.CalculDistance(T(20, "W"), T(10, "N"), T(10, "W"), T(10, "N")),
            Lunatlas.CalculDistance(T(5, "W"), T(3, "S"), T(5, "E"), T(3, "S")),
            Lunatlas.CalculDistance(T(5, "E"), T(5, "S"), T(5, "W"), T(5, "N"))}))
    End Sub
End Class
