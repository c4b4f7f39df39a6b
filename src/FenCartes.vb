' A map viewer window that shows the current map in PictCarte, moves to neighbouring maps and
' measures distances by dragging across the map. On mouse down the start pixel and its lat/long
' are stored; on each move with a button held, the end point, the distance and the drawn line are
' updated. The lat/long values are read back from status bar items 0 and 1 after
' CalculCoordCurseur writes them, so that call must come first. Keys, compass labels and context
' menu items all lead to the same four move methods, while size, mirror and colour items are
' passed on to FenPrincipal or ChangeCouleur.
Partial Class FenCartes
    Inherits System.Windows.Forms.Form

#Region "Déclarations"

    'Affichage Traits de mesure
    Dim YFin, XFin, XDep, YDep As Integer
    ''' <summary>
    ''' Lat/long text taken from the status bar: the start pair is set on mouse down and the end
    ''' pair on every mouse move.
    ''' </summary>
    Dim LatDep, LongDep, LatFin, LongFin As String

#End Region

#Region "Evènementiel de la fenêtre"

    ''' <summary>
    ''' Sets up the toolbar on FenPrincipal for this window: text size buttons are turned off, while
    ''' move and size buttons are turned on with tooltips for the map moves.
    ''' </summary>
    Private Sub FenCartes_Activated(ByVal eventSender As Object, ByVal eventArgs As EventArgs) Handles Me.Activated
        FenActive = 5 'pour permettre le contrôle des mouvements sur la fenêtre active

        'Affichage aide
        With FenPrincipal
            .ToolTip.SetToolTip(.BtnHaut, Msg(399))
            .ToolTip.SetToolTip(.BtnBas, Msg(400))
            .ToolTip.SetToolTip(.BtnGauche, Msg(401))
            .ToolTip.SetToolTip(.BtnDroite, Msg(402))

            'Boutons
            .BtnTextesPlus.Enabled = False
            .BtnTextesMoins.Enabled = False
            .BtnHaut.Enabled = True
            .BtnBas.Enabled = True
            .BtnGauche.Enabled = True
            .BtnDroite.Enabled = True
            .BtnTaille100.Enabled = True
            .BtnTaille50.Enabled = True
            .BtnTailleMax.Enabled = True
            .BtnTailleMoins.Enabled = True
            .BtnTaillePlus.Enabled = True
        End With
    End Sub

    Private Sub FenCartes_KeyDown(ByVal eventSender As Object, ByVal eventArgs As KeyEventArgs) Handles Me.KeyDown
        ' ActionTouche handles the keys common to all windows first; arrows then move the map only
        ' when Shift is not held.
        ActionTouche(eventArgs, Name)

        'Déplacement Fenêtre/souris
        If Not eventArgs.Shift Then
            Select Case eventArgs.KeyCode
                Case Keys.Up : CarteHaut()
                Case Keys.Down : CarteBas()
                Case Keys.Left : CarteGauche()
                Case Keys.Right : CarteDroite()
                Case Keys.Escape : FenPrincipal.MasquageFenCartes()
            End Select
        End If
    End Sub

    Private Sub FenCartes_Move(ByVal sender As Object, ByVal e As EventArgs) Handles Me.Move
        ' Called after every move so ControlePosFen can check the window position.
        ControlePosFen(Me)
    End Sub

    Private Sub PictCarte_MouseDown(eventSender As Object, eventArgs As MouseEventArgs) Handles PictCarte.MouseDown
        'Trace la ligne de mesure de distance
        XDep = eventArgs.X : YDep = eventArgs.Y
        ' Start and end are the same point, so a click with no drag gives a line of zero length.
        XFin = XDep : YFin = YDep

        'Affiche la posotion du curseur sur la carte
        CalculCoordCurseur(XDep, YDep, CarteAct, PictCarte, BarrEtatCartes)

        'Relève les coordonnées de la mesure
        LatDep = BarrEtatCartes.Items(0).Text
        ' Read only after CalculCoordCurseur, because the status bar text is the only source of
        ' these coordinates.
        LongDep = BarrEtatCartes.Items(1).Text

        'Rafraichissement affichage
        PictCarte.Refresh() : BarrEtatCartes.Items(2).Text = "" 'On relance un nouvelle saisie
    End Sub

    ''' <summary>
    ''' Refresh repaints the picture first, which wipes out the last line, and then the new line is
    ''' drawn on GraphCartes in the colour Couleurs(CouleurTraits), converted from an OLE value.
    ''' Nothing happens while the window is hidden.
    ''' </summary>
    Public Sub AfficheTraitCarte()
        If Visible Then
            PictCarte.Refresh()
            ' Using disposes of the pen once the line is drawn.
            Using StlTrait As New Pen(ColorTranslator.FromOle(Couleurs(CouleurTraits)))
                GraphCartes.DrawLine(StlTrait, XDep, YDep, XFin, YFin)
            End Using
        End If
    End Sub

    ''' <summary>
    ''' The cursor position and end coordinates are updated on every move, button or not, but the
    ''' distance and line only while dragging.
    ''' </summary>
    Private Sub PictCarte_MouseMove(eventSender As Object, eventArgs As MouseEventArgs) Handles PictCarte.MouseMove
        'Affiche la posotion du curseur sur la carte
        CalculCoordCurseur(eventArgs.X, eventArgs.Y, CarteAct, PictCarte, BarrEtatCartes)

        'Relève les coordonnées de la mesure
        LatFin = BarrEtatCartes.Items(0).Text
        LongFin = BarrEtatCartes.Items(1).Text

        'Calcul de la distance, si un bouton muse est enfoncé
        If eventArgs.Button Then
            XFin = eventArgs.X : YFin = eventArgs.Y
            ' The distance is worked out from the status bar text pairs, not from pixels, so it
            ' uses LatFin and LongFin as just read above.
            BarrEtatCartes.Items(2).Text = CalculDistance(LatDep, LongDep, LatFin, LongFin)
            AfficheTraitCarte()
        End If
    End Sub

    Sub PictCarte_Inversion()
        ' Flips the picture loaded from RepCartes & CarteAct.Nom & ExtImages, then RoseDesVents
        ' places the compass labels again for the new orientation.
        PictInversion(PictCarte, RepCartes & CarteAct.Nom & ExtImages)
        RoseDesVents(Me, LibH, LibB, LibD, LibG)
    End Sub

    Private Sub DimAuto(ByVal sender As Object, ByVal eventArgs As System.EventArgs) Handles Me.Resize
        ' Resizes that happen during initialisation are ignored, so the map size is not changed
        ' before setup is done.
        If Not InitEnCours Then ChangeTailleCarte(Height)
    End Sub

#End Region

#Region "Evènementiel déplacement sur une carte"

    Private Sub LibH_Click(ByVal sender As Object, ByVal e As EventArgs) Handles LibH.Click
        CarteHaut()
    End Sub

    Public Sub CarteHaut()
        ' A neighbour number of 0 means there is no map in that direction, and the call does
        ' nothing. The other three move methods follow the same rule.
        If CarteAct.CarteHaute <> 0 Then
            ' AffichageCarte reloads the display from the new CarteAct.Num.
            CarteAct.Num = CarteAct.CarteHaute
            AffichageCarte()
        End If
    End Sub

    Private Sub LibB_Click(ByVal sender As Object, ByVal e As EventArgs) Handles LibB.Click
        CarteBas()
    End Sub

    Public Sub CarteBas()
        If CarteAct.CarteBasse <> 0 Then
            CarteAct.Num = CarteAct.CarteBasse
            AffichageCarte()
        End If
    End Sub

    Private Sub LibD_Click(ByVal sender As Object, ByVal e As EventArgs) Handles LibD.Click
        CarteDroite()
    End Sub

    Public Sub CarteDroite()
        If CarteAct.CarteDroite <> 0 Then
            CarteAct.Num = CarteAct.CarteDroite
            AffichageCarte()
        End If
    End Sub

    Private Sub LibG_Click(ByVal sender As Object, ByVal e As EventArgs) Handles LibG.Click
        CarteGauche()
    End Sub

    Public Sub CarteGauche()
        If CarteAct.CarteGauche <> 0 Then
            CarteAct.Num = CarteAct.CarteGauche
            AffichageCarte()
        End If
    End Sub

#End Region

#Region "Evènementiel du balayage inter-fenêtre sur le menu contextuel"

    ''' <summary>
    ''' Size menu items call the same FenPrincipal methods as the toolbar, so both paths act alike.
    ''' </summary>
    Private Sub MenuTailleMax_Click(sender As Object, e As EventArgs) Handles MenuTailleMax.Click
        FenPrincipal.ChangeTailleMax()
    End Sub

    Private Sub MenuTaille100_Click(sender As Object, e As EventArgs) Handles MenuTaille100.Click
        FenPrincipal.ChangeTaille100()
    End Sub

    Private Sub MenuTaille50_Click(sender As Object, e As EventArgs) Handles MenuTaille50.Click
        FenPrincipal.ChangeTaille50()
    End Sub

    Private Sub MenuTaillePlus_Click(sender As Object, e As EventArgs) Handles MenuTaillePlus.Click
        FenPrincipal.ChangeTaillePlus()
    End Sub

    Private Sub MenuTailleMoins_Click(sender As Object, e As EventArgs) Handles MenuTailleMoins.Click
        FenPrincipal.ChangeTailleMoins()
    End Sub

    Private Sub MenuCarteHaut_Click(sender As Object, e As EventArgs) Handles MenuCarteHaut.Click
        CarteHaut()
    End Sub

    Private Sub MenuCarteGauche_Click(sender As Object, e As EventArgs) Handles MenuCarteGauche.Click
        CarteGauche()
    End Sub

    Private Sub MenuCarteDroite_Click(sender As Object, e As EventArgs) Handles MenuCarteDroite.Click
        CarteDroite()
    End Sub

    Private Sub MenuCarteBas_Click(sender As Object, e As EventArgs) Handles MenuCarteBas.Click
        CarteBas()
    End Sub

    Private Sub MenuEphemerides_Click(sender As Object, e As EventArgs) Handles MenuEphemerides.Click
        ' Opened as a modal dialog, so this window waits until it closes.
        FenEphemerides.ShowDialog()
    End Sub

    Private Sub MenuMasquage_Click(sender As Object, e As EventArgs) Handles MenuMasquage.Click
        FenPrincipal.MasquageFenCartes()
    End Sub

    Private Sub MenuCouleursTextesImages_Click(sender As Object, e As EventArgs) Handles MenuCouleursTextesImages.Click
        ' Each colour item passes its own colour slot to ChangeCouleur.
        ChangeCouleur(CouleurTextesImages)
    End Sub

    Private Sub MenuCouleursTextesPhases_Click(sender As Object, e As EventArgs) Handles MenuCouleursTextesPhases.Click
        ChangeCouleur(CouleurTextesPhases)
    End Sub

    Private Sub MenuCouleursCadreCartes_Click(sender As Object, e As EventArgs) Handles MenuCouleursCadreCartes.Click
        ChangeCouleur(CouleurCadreCartes)
    End Sub

    Private Sub MenuCouleursCadreImages_Click(sender As Object, e As EventArgs) Handles MenuCouleursCadreImages.Click
        ChangeCouleur(CouleurCadreImages)
    End Sub

    Private Sub MenuCouleursTraits_Click(sender As Object, e As EventArgs) Handles MenuCouleursTraits.Click
        ChangeCouleur(CouleurTraits)
    End Sub

    Private Sub MenuCouleursSite_Click(sender As Object, e As EventArgs) Handles MenuCouleursSite.Click
        ChangeCouleur(CouleurSite)
    End Sub

    Private Sub MenuCouleursTourLune_Click(sender As Object, e As EventArgs) Handles MenuCouleursTourLune.Click
        ChangeCouleur(CouleurTourLune)
    End Sub

    Private Sub MenuMiroirHorizontal_Click(sender As Object, e As EventArgs) Handles MenuMiroirHorizontal.Click
        ' Mirroring is handled by FenPrincipal, which can reach PictCarte_Inversion.
        FenPrincipal.InversionHorizontale()
    End Sub

    Private Sub MenuMiroirVertical_Click(sender As Object, e As EventArgs) Handles MenuMiroirVertical.Click
        FenPrincipal.InversionVerticale()
    End Sub

    Private Sub MenuAide_Click(sender As System.Object, e As System.EventArgs) Handles MenuAide.Click
        ' The help topic is chosen by the form name, the same key passed to ActionTouche.
        AffichageAide(Name)
    End Sub

    Private Sub MenuTouches_Click(sender As System.Object, e As System.EventArgs) Handles MenuTouches.Click
        AffichageAide("Touches")
    End Sub

    Private Sub MenuInfoBulles_Click(sender As Object, e As EventArgs) Handles MenuInfoBulles.Click
        ' Turns the tooltips on or off for the whole program.
        InvInfoBulles()
    End Sub

#End Region

End Class
