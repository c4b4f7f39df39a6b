' Export to ImpExp\name and import back, from the configuration window.
Public Class ExportImportTests

    ' Data added as the management windows add it: an author, a primary and a secondary site,
    ' an image with a label, a map, a phase label, a phase with other margins and author, a
    ' parameter, the icon layout and a language.
    Private Const Ajouts As String =
        "Insert Into Auteurs Values (1, 'Dupont', 'Jean');" &
        "Insert Into Sites Values (7, 'Clavius', 0, 28, -14.1, -58.4, 225, -1, 0);" &
        "Insert Into Sites Values (8, 'B', 7, 28, -13.5, -57.2, 30, 0, 0);" &
        "Insert Into Images Values (2, 'Image2', -16, -60, -12, -56, 80, 1, 'Note', 10, 90, 500, 50);" &
        "Insert Into TextesImages Values (2, 8, 120, 140);" &
        "Insert Into Cartes Values (2, 'Carte2', -15, -55, -25, -65, 0, 0, 1, 0);" &
        "Insert Into TextesPhases Values (7);" &
        "Update Phases Set MargeHaute = 11, MargeGauche = 22, DiamLune = 350, Auteur = 1 Where Jour = 3;" &
        "Update Parametres Set Parametre = '35' Where Num = 140;" &
        "Update Icones Set Visible = 0 Where Icone = 'BtnAide';" &
        "Update Icones Set [Index] = 9 Where Icone = 'BtnVersion';" &
        "ALTER TABLE Messages ADD [Deutsch] Text(255); Update Messages Set Deutsch = 'D' || Num;"

    ''' <summary>
    ''' Builds a folder of starting data with Ajouts applied. It then copies Image1.jpg and
    ''' Carte1.jpg under the names of the Images and Cartes rows that Ajouts adds (Image2, Carte2),
    ''' so every added row has its picture.
    ''' </summary>
    Private Shared Function Dossier() As String
        Dim D As String = NouveauDossier()
        Sqlite(Path.Combine(D, "Lunatlas.mdb"), Ajouts)
        File.Copy(Path.Combine(D, "Images", "Image1.jpg"), Path.Combine(D, "Images", "Image2.jpg"))
        File.Copy(Path.Combine(D, "Cartes", "Carte1.jpg"), Path.Combine(D, "Cartes", "Carte2.jpg"))
        Return D
    End Function

    Private Shared Sub Clique(Bouton As Func(Of FenConfig, Button))
        ' The form is shown and its button clicked in the one call given to SurUI.
        SurUI(Sub()
                  Lunatlas.My.MyProject.Forms.FenConfig.Show()
                  Bouton(Lunatlas.My.MyProject.Forms.FenConfig).PerformClick()
              End Sub)
    End Sub

    ' Opens the dialog from FenConfig's button, sets it up, clicks its button Action, then OK;
    ' returns the report shown.
    Private Shared Function Dialogue(Of D As Form)(Bouton As Func(Of FenConfig, Button), Choix As Action(Of D), Action As String) As String
        ' Texte stays Nothing when no FenRapport opens.
        Dim Texte As String = Nothing
        Pendant(Of D)(Sub(F)
                          Choix(F)
                          ' The report's action is given before the buttons below are clicked; it
                          ' copies the report text and closes the report.
                          Pendant(Of FenRapport)(Sub(R)
                                                     Texte = R.Rapport.Text
                                                     R.Close()
                                                 End Sub)
                          ' Action is clicked first, then BtnOk, so the dialog closes only after
                          ' its export or import ran with the choices Choix made.
                          For Each Nom As String In {Action, "BtnOk"}
                              CType(F.Controls.Find(Nom, True)(0), Button).PerformClick()
                          Next
                      End Sub)
        ' Clique comes last, once the actions for the dialog and its report have been given to
        ' Pendant.
        Clique(Bouton)
        Return Texte
    End Function

    Private Shared Function Exporte(Nom As String, Choix As Action(Of FenExports)) As String
        Return Dialogue(Of FenExports)(Function(C) C.BtnExport, Sub(F)
                                                                    ' The name is written before Choix runs, so a Choix
                                                                    ' may still change it.
                                                                    F.NomExport.Text = Nom
                                                                    Choix(F)
                                                                End Sub, "BtnExport")
    End Function

    Private Shared Function Importe(Nom As String, Choix As Action(Of FenImports)) As String
        Return Dialogue(Of FenImports)(Function(C) C.BtnImport, Sub(F)
                                                                    ' The export is picked by its text in LstExports,
                                                                    ' before Choix changes the offered sections.
                                                                    F.LstExports.Text = Nom
                                                                    Choix(F)
                                                                End Sub, "BtnImport")
    End Function

    ' Starts the program in a new folder of starting data that holds A's exports, and imports
    ' export Nom there with its sections as offered; returns the folder.
    Private Shared Function ImporteAilleurs(A As String, Nom As String) As String
        Dim B As String = NouveauDossier()
        ' The exports are copied before Demarre, so the import list of the new start holds them.
        My.Computer.FileSystem.CopyDirectory(Path.Combine(A, "ImpExp"), Path.Combine(B, "ImpExp"))
        Demarre(B)
        ' An empty Choix keeps every section as the dialog offers it.
        Importe(Nom, Sub(F) Exit Sub)
        Return B
    End Function

    Private Shared Sub Choisit(Liste As ListBox, ParamArray Debuts() As String)
        ' Each item is selected when its text starts with one of the prefixes (case-sensitive),
        ' and every other item is deselected. With "03", only the day 3 row of ListePhases is
        ' chosen.
        For I As Integer = 0 To Liste.Items.Count - 1
            Liste.SetSelected(I, Debuts.Any(Function(D) Liste.Items(I).ToString.StartsWith(D)))
        Next
    End Sub

    ' Chosen in the lists: a language, a phase, a map, an author's images with their labels and
    ' sites, two sites; all phase labels with their sites.
    Private Shared Sub Choix1(F As FenExports)
        F.OptMessagesSel.Checked = True
        Choisit(F.ListeLangues, "Deutsch")
        F.OptPhasesSel.Checked = True
        Choisit(F.ListePhases, "03")
        F.OptCartesSel.Checked = True
        Choisit(F.ListeCartes, "02")
        F.OptImagesAuteur.Checked = True
        Choisit(F.ListeAuteurs, "Dupont")
        F.OptTxtImagesImg.Checked = True
        F.ChkSitesImages.Checked = True
        F.OptTxtPhasesTous.Checked = True
        F.ChkSitesPhases.Checked = True
        ' Tycho and Imbrium are the sites chosen here; Clavius and B come in through the image and
        ' phase labels.
        F.OptSitesSel.Checked = True
        Choisit(F.ListeSites, "Tycho", "Imbrium")
    End Sub

    ' One language, the images chosen in the list with their labels, the primary sites.
    Private Shared Sub Choix2(F As FenExports)
        F.OptMessagesSel.Checked = True
        Choisit(F.ListeLangues, "Deutsch")
        F.OptImagesSel.Checked = True
        Choisit(F.ListeImages, "Image1")
        F.OptTxtImagesImg.Checked = True
        F.OptSitesPri.Checked = True
    End Sub

    Private Shared Function Lignes(D As String, Fichier As String) As String()
        ' Blank lines are dropped, so an empty .exp file gives an empty array. The tests then
        ' split a line's fields on "²".
        Return File.ReadAllText(Path.Combine(D, "ImpExp", Fichier)).Split({vbCrLf}, StringSplitOptions.RemoveEmptyEntries)
    End Function

    <Fact>
    Public Sub AnExportImportedIntoTheStartingDatabaseGivesBackItsRowsAndPictures()
        Dim A As String = Demarre(Dossier())
        Dim Rapport As String = Exporte("Tout", Sub(F) F.BtnTous.PerformClick())
        ' The expected report lines are built with Msg, so they match in whatever language the
        ' program shows.
        Assert.Contains(SurUI(Function() Msg(160) & vbTab & vbTab & "2" & vbCrLf), Rapport)
        Assert.Contains(SurUI(Function() Msg(189) & " " & Msg(248) & vbTab & "6" & vbCrLf), Rapport)
        Dim B As String = ImporteAilleurs(A, "Tout")
        ' Ajouts hid BtnAide in Icones, so a hidden button here shows that the icon layout was
        ' imported.
        Assert.False(SurUI(Function() Lunatlas.My.MyProject.Forms.FenPrincipal.BtnAide.Visible))
        Arrete()
        ' Comparing the two dumps checks every table at once. B, started from the starting data,
        ' must end with the same rows as A after the import.
        Assert.Equal(Sqlite(Path.Combine(A, "Lunatlas.mdb"), ".dump"), Sqlite(Path.Combine(B, "Lunatlas.mdb"), ".dump"))
        ' Image2.jpg travels with the export, byte for byte.
        Assert.Equal(File.ReadAllBytes(Path.Combine(A, "Images", "Image2.jpg")), File.ReadAllBytes(Path.Combine(B, "Images", "Image2.jpg")))
        Assert.True(File.Exists(Path.Combine(B, "Cartes", "Carte2.jpg")))
    End Sub

    ' The secondary sites, and the primary sites that the phase labels name (Imbrium, Clavius).
    <Fact>
    Public Sub SecondarySitesExportWithThePrimarySitesOfThePhaseLabels()
        Dim A As String = Demarre(Dossier())
        ' Erreur() is checked for Nothing below, meaning no message box was answered during the
        ' export.
        Dim Erreur As Func(Of String) = RepondMsg("OK")
        Dim Rapport As String = Exporte("Sec", Sub(F)
                                                   F.OptTxtPhasesTous.Checked = True
                                                   F.ChkSitesPhases.Checked = True
                                                   F.OptSitesSec.Checked = True
                                               End Sub)
        Assert.Null(Erreur())
        Assert.Contains(SurUI(Function() Msg(189) & " " & Msg(248) & vbTab & "2" & vbCrLf), Rapport)
        Dim B As String = ImporteAilleurs(A, "Sec")
        Arrete()
        ' The first statement lists the sites named by phase labels (Clavius, Imbrium) and the
        ' second the secondary sites (A, B). Newlines become spaces, which gives "Clavius Imbrium
        ' A B".
        Assert.Equal("Clavius Imbrium A B", Sqlite(Path.Combine(B, "Lunatlas.mdb"), "Select Nom From Sites Join TextesPhases On Num = NumSite Order By Nom; Select Nom From Sites Where SitePri <> 0 Order By Nom;").Replace(vbLf, " "))
    End Sub

    <Fact>
    Public Sub SelectionsExportJustTheirRows_ARepeatedOrBadNameIsRefused()
        Dim A As String = Demarre(Dossier())
        Exporte("Sel", AddressOf Choix1)
        Assert.Equal({"Deutsch"}, Lignes(A, "Sel\Messages.exp"))
        ' Only the chosen language is written: no file is made for Francais.
        Assert.False(File.Exists(Path.Combine(A, "ImpExp", "Sel", "Messages_Francais.exp")))
        ' 350, 11 and 22 are the DiamLune, MargeHaute and MargeGauche that Ajouts set for day 3.
        ' Author 1 is written by name, Dupont Jean, not by number.
        Assert.Equal({"3²Phase03²350²11²22²10²0²0²Dupont²Jean"}, Lignes(A, "Sel\Phases.exp"))
        ' Only the picture of the chosen phase is copied.
        Assert.Equal(1, Directory.GetFiles(Path.Combine(A, "ImpExp", "Sel", "Phases")).Length)
        Assert.StartsWith("2²Carte2²", Lignes(A, "Sel\Cartes.exp").Single())
        Assert.StartsWith("Image2²", Lignes(A, "Sel\Images.exp").Single())
        ' The label of Image2 names site B together with its primary site Clavius, and ends with
        ' the position 120, 140 that Ajouts gave it.
        Assert.Equal({"Image2²B²Clavius²28²28²120²140"}, Lignes(A, "Sel\TextesImages.exp"))
        ' The sites chosen (in the list's order), then those the labels name, each once.
        Assert.Equal({"Imbrium", "Tycho", "Clavius", "B"}, Lignes(A, "Sel\SitesPrimaires.exp").Concat(Lignes(A, "Sel\SitesSecondaires.exp")).Select(Function(L) L.Split("²"c)(0)))
        Exporte("Sel2", AddressOf Choix2)
        Assert.StartsWith("Image1²", Lignes(A, "Sel2\Images.exp").Single())
        Assert.Equal({"Image1²Copernicus²0²0²28²300²300"}, Lignes(A, "Sel2\TextesImages.exp"))
        ' With no image and no map yet, the window still opens and exports the rest.
        Sqlite(Path.Combine(A, "Lunatlas.mdb"), "Delete From TextesImages; Delete From Images; Delete From Cartes;")
        Exporte("Vide", Sub(F) F.BtnTous.PerformClick())
        ' Both files exist but hold no line.
        Assert.Empty(Lignes(A, "Vide\Images.exp").Concat(Lignes(A, "Vide\Cartes.exp")))
        Dim Refuses As String = ""
        Dim Message As Func(Of String) = RepondMsg("OK")
        Pendant(Of FenExports)(Sub(F)
                                   ' Each of a, space and slash is sent to the name box's key
                                   ' handler. Those it marks Handled are refused, so Refuses ends
                                   ' as " /".
                                   For Each C As Char In "a /"
                                       Dim E As New KeyPressEventArgs(C)
                                       F.NomExport_KeyPress(F.NomExport, E)
                                       If E.Handled Then Refuses &= C
                                   Next
                                   ' Sel already exists from the first export, so this export is
                                   ' refused with a message.
                                   F.NomExport.Text = "Sel"
                                   F.BtnExport.PerformClick()
                                   F.BtnOk.PerformClick()
                               End Sub)
        Clique(Function(C) C.BtnExport)
        Assert.Equal(" /", Refuses)
        Assert.Equal(SurUI(Function() Msg(251) & " " & Msg(253)), Message())
        Arrete()
    End Sub

    <Fact>
    Public Sub ImportOffersTheSectionsOfAnExport_DeletesAfterACompactedBackup_RefusesAnotherVersion()
        Dim A As String = Demarre(Dossier())
        Exporte("Sel2", AddressOf Choix2)
        Dim Offre As String = Nothing
        Dim Rapport As String = Importe("Sel2", Sub(F)
                ' Offre joins the exports offered, the export date, and one digit per section box:
                ' 1 when the box is enabled.
                Offre = String.Join(" ", F.LstExports.Items.Cast(Of String)) & " " & F.TxtDate.Text & " " &
                    String.Join("", {F.ChkMessages, F.ChkParam, F.ChkPhases, F.ChkTxtPhases, F.ChkCartes, F.ChkImages, F.ChkTxtImages, F.ChkSites}.Select(Function(C) If(C.Enabled, 1, 0)))
                F.ChkMessages.Checked = False
                F.ChkDelImages.Checked = True
                ' The message box shown during the import is answered with Yes.
                RepondMsg("Yes")
            End Sub)
        Dim Export As String() = Lignes(A, "Sel2\Export.exp")
        ' Export(2) holds the date shown. 10000111 means only Messages, Images, TxtImages and
        ' Sites can be imported, which are the sections Choix2 exported.
        Assert.Equal("Sel2 " & Export(2) & " 10000111", Offre)
        Assert.Contains(SurUI(Function() Msg(160) & vbCrLf & "      2" & vbTab & Msg(271)), Rapport)
        ' ChkDelImages emptied Images before the import, so Image2 is gone and only Image1 comes
        ' back, as row 1.
        Assert.Equal("1|Image1", Sqlite(Path.Combine(A, "Lunatlas.mdb"), "Select Num, NomImg From Images;"))
        ' The backup in Recup was taken before the delete and still holds both images.
        Assert.Equal("2", Sqlite(Path.Combine(A, "Recup", "Lunatlas.mdb"), "Select Count(*) From Images;"))
        Assert.True(File.Exists(Path.Combine(A, "Recup", "Images", "Image2.jpg")))
        ' Image2.jpg was removed from Images, and no Temp.mdb is left after the compaction.
        Assert.False(File.Exists(Path.Combine(A, "Images", "Image2.jpg")) Or File.Exists(Path.Combine(A, "Temp.mdb")))
        ' Without the language shown, the first one imported is shown.
        Importe("Sel2", Sub(F)
                F.ChkImages.Checked = False
                F.ChkTxtImages.Checked = False
                F.ChkSites.Checked = False
                F.ChkDelMessages.Checked = True
                RepondMsg("Yes")
            End Sub)
        ' Ajouts set each Deutsch message to D followed by its Num, so message 5 reads D5 once
        ' Deutsch is shown.
        Assert.Equal("Deutsch D5", SurUI(Function() Langue & " " & Msg(5)))
        ' Export(1) holds the version; a different one must make the import refused.
        Export(1) = "V.2.0"
        File.WriteAllLines(Path.Combine(A, "ImpExp", "Sel2", "Export.exp"), Export)
        Dim Message As Func(Of String) = RepondMsg("OK")
        Dim Importable As Boolean = True
        ' The message shows while the dialog loads: it is closed once shown.
        SurUI(Sub() AddHandler Lunatlas.My.MyProject.Forms.FenImports.Shown, Sub(F As FenImports, E As EventArgs)
                Importable = F.BtnImport.Enabled
                F.BeginInvoke(New Action(AddressOf F.BtnOk.PerformClick))
            End Sub)
        Clique(Function(C) C.BtnImport)
        Assert.Equal(SurUI(Function() Msg(337)), Message())
        Assert.False(Importable)
        Arrete()
    End Sub
End Class
