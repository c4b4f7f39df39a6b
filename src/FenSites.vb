' Manages the floating list of lunar sites and links the chosen row to the rest of the program.
' SelectionSite copies a row's index, identifier and image count into SiteAct and loads or hides
' that site's images. AfficheSiteSelectionne reads the selected row's hidden coordinate columns to
' redraw the phase graph, its status bar and this form's title. Activating the form sets FenActive
' to 3 and disables the main window's move and size buttons, and hiding it sets FenActive back to
' 1. Handlers for selection, site-type and resize changes do nothing while InitEnCours is set, and
' the remaining menus pass size, colour, ephemeris and help requests to shared routines.
Option Strict Off
Option Explicit On

''' <summary>
''' Floating list of lunar sites. Hidden zero-width columns 2, 4 and 6 sit next to the visible
''' longitude, latitude and size columns; sub-item 8 holds the image count and sub-item 9 the site
''' identifier.
''' </summary>
Friend Class FenSites
    Inherits System.Windows.Forms.Form

    Private Sub FenSites_Activated(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Me.Activated
        ' FenActive 3 marks this list as the active window until MasquageFenSites sets it back to
        ' 1; nothing in this form re-enables the buttons disabled below.
        FenActive = 3

        With FenPrincipal
            .BtnHaut.Enabled = False
            .BtnBas.Enabled = False
            .BtnGauche.Enabled = False
            .BtnDroite.Enabled = False
            .BtnTextesPlus.Enabled = False
            .BtnTextesMoins.Enabled = False
            .BtnTaille100.Enabled = False
            .BtnTaille50.Enabled = False
            .BtnTailleMax.Enabled = False
            .BtnTailleMoins.Enabled = False
            .BtnTaillePlus.Enabled = False
        End With
    End Sub

    Private Sub FenSites_Move(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Move
        ' ControlePosFen runs on every move of this form.
        ControlePosFen(Me)
    End Sub

    ''' <summary>
    ''' NumLigneSite must be a valid row index, or reading Items raises an exception before anything
    ''' is changed.
    ''' </summary>
    Public Sub SelectionSite(ByVal NumLigneSite As Integer)
        'Sélection d'un site dans la liste, l'index de départ étant à 0
        Dim Ligne As Windows.Forms.ListViewItem

        Ligne = ListeSites.Items(NumLigneSite) ' lecture ligne sélectionnée
        Ligne.Selected = True ' the list shows and titles the chosen site, with or without images
        ' SiteAct gets its row, identifier and image count before any of the image routines below
        ' are called.
        SiteAct.NumLigne = NumLigneSite ' numéro ligne dans liste
        SiteAct.NumSite = Ligne.SubItems(9).Text ' numéro du site sélectionné
        SiteAct.NbrImg = CInt(Ligne.SubItems(8).Text) ' nbre d'images site sélectionné

        ' lecture liste des images du site sélectionné s'il y a des images
        If Val(Ligne.SubItems(8).Text) > 0 Then
            ' A site with a count above zero loads its image list, and NumImgLst goes back to the
            ' first image except during initialisation, before AffichageImage shows it.
            LectureListeImages()
            If Not InitEnCours Then NumImgLst = 1
            AffichageImage()
        Else
            ' A site with no images hides the image window and greys out the main window's images
            ' button with the IcoImages_1 icon.
            FenImages.Hide()
            FenPrincipal.BtnImages.Enabled = False
            FenPrincipal.BtnImages.Image = My.Resources.IcoImages_1
        End If

        Ligne = Nothing
    End Sub

    Private Sub ListeSites_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ListeSites.SelectedIndexChanged
        ' SelectedIndexChanged also fires while a selection is being cleared, with no item
        ' selected; the count test keeps AfficheSiteSelectionne from reading SelectedItems(0) from
        ' an empty collection.
        If Not InitEnCours And ListeSites.SelectedItems.Count > 0 Then
            AfficheSiteSelectionne()
        End If
    End Sub

    Private Sub ListeSites_DoubleClick(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles ListeSites.DoubleClick
        ' Double-click both selects the site (SiteAct and images) and redraws it, whereas a plain
        ' selection change only redraws.
        SelectionSite(ListeSites.SelectedItems.Item(0).Index)
        AfficheSiteSelectionne()
    End Sub

    Private Sub AfficheSiteSelectionne()
        'afficher le site sur la carte
        Dim Ligne As Windows.Forms.ListViewItem

        ' récupérer position du site sélectionné
        Ligne = ListeSites.SelectedItems.Item(0)
        ' The hidden columns are read as numbers and reduced by 90. For example, 135 in column 2
        ' gives CPX 45. Both values are set before AfficheGraphPhases is called.
        CPX = CDbl(Ligne.SubItems(2).Text) - 90
        CPY = CDbl(Ligne.SubItems(4).Text) - 90
        AfficheGraphPhases()

        With FenPhases
            .BarrEtatPhases.Items(0).Text = Ligne.SubItems(1).Text ' nom site
            .BarrEtatPhases.Items(1).Text = Ligne.SubItems(3).Text ' taille site
            ' The type shown is columns 7 and 11 joined by a space.
            .BarrEtatPhases.Items(2).Text = Ligne.SubItems(7).Text & " " & Ligne.SubItems(11).Text ' type site
        End With

        ' Str puts a leading space before positive numbers, so the third of 40 rows gives "-  3 /
        ' 40 -" in the title.
        Text = Msg(16) & " - " & Str(Ligne.Index + 1) & " / " & Str(ListeSites.Items.Count) & " - " & Ligne.SubItems(7).Text & " " & Ligne.SubItems(11).Text

        Ligne = Nothing
    End Sub

    Private Sub FenSites_KeyDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        Select Case eventArgs.KeyCode
            Case System.Windows.Forms.Keys.Enter ' sélectionner le site dans la liste
                ' Enter acts on the focused row, which can differ from the selected one; every key
                ' other than Enter and Escape goes to ActionTouche with this form's name.
                SelectionSite(ListeSites.FocusedItem.Index)
            Case System.Windows.Forms.Keys.Escape ' masquer la fiche site
                MasquageFenSites()
            Case Else
                ActionTouche(eventArgs, Name)
        End Select
    End Sub

    Private Sub MasquageFenSites()
        ' masquage fiche site
        Visible = False
        ' After hiding, the main window's sites button goes back to the IcoSites_1 icon with
        ' tooltip Msg(12).
        Hide()

        FenPrincipal.BtnSites.Image = My.Resources.IcoSites_1
        FenPrincipal.ToolTip.SetToolTip(FenPrincipal.BtnSites, Msg(12))

        FenActive = 1
    End Sub

    Private Sub OptSites_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles OptSitesPri.CheckedChanged
        'changer le type de site à afficher
        If Not InitEnCours Then
            ' The list is reloaded for the newly chosen site type, and focus returns to it so that
            ' the keys keep acting on the list.
            LectureSites()
            ListeSites.Focus()
        End If
    End Sub

    ' gestion taille automatique
    Private Sub DimAuto(ByVal sender As Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Resize
        If Not InitEnCours Then
            ' Width is forced back to 448 on every resize, so only the height reaches
            ' ChangeTailleSites.
            Width = 448
            ChangeTailleSites(Height)
        End If
    End Sub

    ' GESTION TRI LISTE DES SITES
    ' -----------------------------------------------------------
    Private Sub ListeSites_ColumnClick(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.ColumnClickEventArgs) Handles ListeSites.ColumnClick
        '---------------------------------------------------------------
        'Remarque : le tri s'effectue sur les éléments de l'autre colonne
        'pour avoir des valeurs numériques et non sous forme de texte.
        '---------------------------------------------------------------
        ColTriSites = eventArgs.Column
        ' changer le numéro de colonne si besoin
        Select Case ColTriSites
            ' Clicking visible column 1, 3 or 5 sorts on its hidden neighbour 2, 4 or 6. For
            ' example, clicking column 3 sorts on column 4, and any other column sorts on itself.
            Case 1
                ColTriSites = 2
            Case 3
                ColTriSites = 4
            Case 5
                ColTriSites = 6
        End Select
        ' The order flips on every click, even when a different column is clicked: Ascending
        ' becomes Descending, and any other state becomes Ascending.
        If ListeSites.Sorting = SortOrder.Ascending Then
            ListeSites.Sorting = SortOrder.Descending
        Else
            ListeSites.Sorting = SortOrder.Ascending
        End If
        ' A new comparer is built from the chosen column and the new order before
        ' LectureTableSites is called.
        ListeSites.ListViewItemSorter = New ListViewItemComparer(ColTriSites, ListeSites.Sorting)
        LectureTableSites()
    End Sub

    Private Sub MenuTaille100_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MenuTaille100.Click
        ' The size menu items hand the work to the main window's size routines.
        FenPrincipal.ChangeTaille100()
    End Sub

    Private Sub MenuTaille50_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MenuTaille50.Click
        FenPrincipal.ChangeTaille50()
    End Sub

    Private Sub MenuTaillePlus_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MenuTaillePlus.Click
        FenPrincipal.ChangeTaillePlus()
    End Sub

    Private Sub MenuTailleMoins_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MenuTailleMoins.Click
        FenPrincipal.ChangeTailleMoins()
    End Sub

    Private Sub MenuEphemerides_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MenuEphemerides.Click
        ' ShowDialog is modal, so this form waits until the ephemeris window is closed.
        FenEphemerides.ShowDialog()
    End Sub

    Private Sub MenuCouleursImages_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MenuCouleursTextesImages.Click
        ' Each colour menu item passes its matching colour setting to ChangeCouleur.
        ChangeCouleur(CouleurTextesImages)
    End Sub

    Private Sub MenuCouleursTextes_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MenuCouleursTextesPhases.Click
        ChangeCouleur(CouleurTextesPhases)
    End Sub

    Private Sub MenuCouleursCadreCartes_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MenuCouleursCadreCartes.Click
        ChangeCouleur(CouleurCadreCartes)
    End Sub

    Private Sub MenuCouleursCadreImages_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MenuCouleursCadreImages.Click
        ChangeCouleur(CouleurCadreImages)
    End Sub

    Private Sub MenuCouleursTraits_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MenuCouleursTraits.Click
        ChangeCouleur(CouleurTraits)
    End Sub

    Private Sub MenuCouleursSite_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MenuCouleursSite.Click
        ChangeCouleur(CouleurSite)
    End Sub

    Private Sub MenuCouleursTourLune_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MenuCouleursTourLune.Click
        ChangeCouleur(CouleurTourLune)
    End Sub

    Private Sub MenuMasquage_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MenuMasquage.Click
        MasquageFenSites()
    End Sub

    Private Sub MenuSelection_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MenuSelection.Click
        ' Like the Enter key, this menu item acts on the focused row.
        SelectionSite(ListeSites.FocusedItem.Index)
    End Sub

    Private Sub MenuAide_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MenuAide.Click
        ' Help opens on this form's Name, and the keys menu item uses the topic "Touches".
        AffichageAide(Name)
    End Sub

    Private Sub MenuTouches_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MenuTouches.Click
        AffichageAide("Touches")
    End Sub

    Private Sub MenuInfoBulles_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MenuInfoBulles.Click
        InvInfoBulles()
    End Sub
End Class
