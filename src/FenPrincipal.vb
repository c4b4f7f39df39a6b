''' <summary>
''' Main toolbar form whose buttons drive the program's other windows through shared module state.
''' FenActive selects the window that the size and arrow buttons act on: 1 for FenPhases, 2 for
''' FenImages, 3 for FenSites, 4 for FenConfig and 5 for FenCartes. Hiding a window through its
''' button puts FenActive back to 1. The shared Inversion value is toggled one axis at a time, and
''' FenImages and FenCartes are redrawn to match. OrgaFenPrincipal sizes the form and lays its
''' visible buttons out in a grid, using InitEnCours to keep its own resizing from re-entering it
''' through the Resize handler.
''' </summary>
Friend Class FenPrincipal
    Inherits System.Windows.Forms.Form

  Private Sub FenPrincipal_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load

    Initialisations()
    ' OrgaFenPrincipal puts InitEnCours back to the value it had on entry, so Resize events keep
    ' being ignored until the flag is cleared on the next line.
    OrgaFenPrincipal()
    InitEnCours = False

  End Sub

  Private Sub FenPrincipal_KeyDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown

    ActionTouche(eventArgs, Me.Name)

  End Sub

  Private Sub FenPrincipal_Move(sender As Object, e As System.EventArgs) Handles Me.Move
    ControlePosFen(Me)
  End Sub

  Private Sub DeclencheReaffichage(eventSender As Object, e As System.EventArgs) Handles Me.Click

    ' A click on the toolbar brings the whole application forward. This does not happen in MDI
    ' mode, during initialisation, or while the start screen is shown.
    If ModeMDI <> 0 Or InitEnCours Or EcranDemarrage.Visible Then Exit Sub
    ' Raising every open form can change which window counts as active, so FenActive is saved here
    ' and restored after the loop.
    Dim SaveActif As Integer = FenActive

    Dim F As Form
    For Each F In My.Application.OpenForms
      F.BringToFront()
    Next

    FenActive = SaveActif

    ' The active window is raised after all the others so it sits just under the toolbar.
    ' FenPhases is raised without checking visibility, the others only when shown.
    Select Case FenActive

      Case 1
        FenPhases.BringToFront()
      Case 2
        If FenImages.Visible Then FenImages.BringToFront()
      Case 3
        If FenSites.Visible Then FenSites.BringToFront()
      Case 4
        If FenConfig.Visible Then FenConfig.BringToFront()
      Case 5
        If FenCartes.Visible Then FenCartes.BringToFront()

    End Select


    ' The toolbar is raised last so it stays on top and keeps keyboard focus.
    Me.BringToFront()
    Me.Focus()

  End Sub

  ''' <summary>
  ''' Quitter(True) runs both when the quit button is clicked and when the form is disposed.
  ''' </summary>
  Private Sub BtnQuitte_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles BtnQuitte.Click, MyBase.Disposed
    Quitter(True)
  End Sub

  Private Sub BtnAide_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles BtnAide.Click

    AffichageAide("")

  End Sub

  Private Sub BtnVersion_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles BtnVersion.Click
    FenVersion.ShowDialog()
  End Sub

  Public Sub BtnEphemerides_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles BtnEphemerides.Click
    FenEphemerides.ShowDialog()
  End Sub

  Private Sub BtnConfigOutils_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles BtnConfig.Click

    ' Hiding the config window hands FenActive back to the phases window; showing it leaves
    ' FenActive unchanged.
    If FenConfig.Visible Then
      FenConfig.Hide()
      FenActive = 1
    Else
      FenConfig.Show()
    End If

  End Sub


  Private Sub BtnChoixPhase_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles BtnChoixPhase.Click

    FenChoixPhase.ShowDialog()

  End Sub

  ''' <summary>
  ''' Grows the active window by one TailleIncDec step from its current height. FenActive values
  ''' other than 1, 2, 3 and 5, including the config window, leave every size unchanged.
  ''' </summary>
  Public Sub ChangeTaillePlus()

    '#### CHANGEMENT TAILLE + ####
    Select Case FenActive

      Case 1
        ChangeTaillePhase(FenPhases.Height + TailleIncDec)
      Case 2
        ChangeTailleImage(FenImages.Height + TailleIncDec)
      Case 3
        ChangeTailleSites(FenSites.Height + TailleIncDec)
      Case 5
        ChangeTailleCarte(FenCartes.Height + TailleIncDec)

    End Select


  End Sub

  Private Sub BtnPlus_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles BtnTaillePlus.Click

    ChangeTaillePlus()

  End Sub

  ''' <summary>
  ''' Mirror of ChangeTaillePlus: subtracts one TailleIncDec step from the active window's current
  ''' height, with the same four windows handled.
  ''' </summary>
  Public Sub ChangeTailleMoins()

    '#### CHANGEMENT TAILLE - ####
    Select Case FenActive

      Case 1
        ChangeTaillePhase(FenPhases.Height - TailleIncDec)
      Case 2
        ChangeTailleImage(FenImages.Height - TailleIncDec)
      Case 3
        ChangeTailleSites(FenSites.Height - TailleIncDec)
      Case 5
        ChangeTailleCarte(FenCartes.Height - TailleIncDec)


    End Select

  End Sub

  Private Sub BtnMoins_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles BtnTailleMoins.Click

    ChangeTailleMoins()

  End Sub

  ''' <summary>
  ''' Sets the active window to the native height of its current content plus the SupHauteur margin.
  ''' The sites window has no such size, so 100% and Max give it the same height.
  ''' </summary>
  Public Sub ChangeTaille100()

    '#### CHANGEMENT DE TAILLE A 100% ####
    Select Case FenActive

      Case 1
        ' SupHauteur (80) is added to the picture height for the window around it, e.g. a
        ' 500 px phase image gives a height of 580. The sites window has no native size and uses
        ' the screen height.
        ChangeTaillePhase(PhaseAct.TailleImg + SupHauteur)
      Case 2
        ChangeTailleImage(ImageAct.HauteurOriZone + SupHauteur)
      Case 3
        ChangeTailleSites(Screen.PrimaryScreen.Bounds.Height)
      Case 5
        ChangeTailleCarte(CarteAct.HauteurOriZone + SupHauteur)

    End Select

  End Sub

  Private Sub Btn100_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles BtnTaille100.Click

    ChangeTaille100()

  End Sub

  ''' <summary>
  ''' Halves only the content height and then adds the full SupHauteur margin. A 500 px phase image
  ''' gives 250 + SupHauteur, so the margin is not halved. The sites window gets half the primary
  ''' screen height.
  ''' </summary>
  Public Sub ChangeTaille50()

    '#### CHANGEMENT DE TAILLE A 50% ####
    Select Case FenActive

      Case 1
        ChangeTaillePhase((PhaseAct.TailleImg / 2) + SupHauteur)
      Case 2
        ChangeTailleImage((ImageAct.HauteurOriZone / 2) + SupHauteur)
      Case 3
        ChangeTailleSites((Screen.PrimaryScreen.Bounds.Height / 2))
      Case 5
        ChangeTailleCarte((CarteAct.HauteurOriZone / 2) + SupHauteur)

    End Select

  End Sub

  Private Sub Btn50_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles BtnTaille50.Click

    ChangeTaille50()

  End Sub

  ''' <summary>
  ''' Every handled window gets the full primary screen height, whatever its content.
  ''' </summary>
  Public Sub ChangeTailleMax()

    '#### CHANGEMENT DE TAILLE AU MAX  ####
    Select Case FenActive

      Case 1
        ChangeTaillePhase(Screen.PrimaryScreen.Bounds.Height)
      Case 2
        ChangeTailleImage(Screen.PrimaryScreen.Bounds.Height)
      Case 3
        ChangeTailleSites(Screen.PrimaryScreen.Bounds.Height)
      Case 5
        ChangeTailleCarte(Screen.PrimaryScreen.Bounds.Height)

    End Select


  End Sub

  Private Sub BtnMax_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles BtnTailleMax.Click

    ChangeTailleMax()

  End Sub

  Private Sub BtnCouleursTextesPhases_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles BtnCouleurTextesPhases.Click

    ' Each colour button passes one of the shared colour settings to ChangeCouleur.
    ChangeCouleur(CouleurTextesPhases)

  End Sub

  Private Sub BtnCouleursTextesImages_Click(sender As Object, e As System.EventArgs) Handles BtnCouleurTextesImages.Click
    ChangeCouleur(CouleurTextesImages)
  End Sub

  Private Sub BtnCouleurSite_Click(sender As Object, e As System.EventArgs) Handles BtnCouleurSite.Click
    ChangeCouleur(CouleurSite)
  End Sub

  Private Sub BtnCouleursCadresImages_Click(sender As Object, e As System.EventArgs) Handles BtnCouleurCadreImages.Click
    ChangeCouleur(CouleurCadreImages)
  End Sub

  Private Sub BtnCouleursCadresCartes_Click(sender As Object, e As System.EventArgs) Handles BtnCouleurCadreCartes.Click
    ' The map frame button runs ChangeCouleur on two settings in turn, the frame colour and then
    ' CouleurTraits.
    ChangeCouleur(CouleurCadreCartes)
    ChangeCouleur(CouleurTraits)
  End Sub

  Private Sub BtnCouleursTraits_Click(sender As Object, e As System.EventArgs) Handles BtnCouleurTraits.Click
    ChangeCouleur(CouleurTraits)
  End Sub

  Private Sub BtnCouleursTourLune_Click(sender As Object, e As System.EventArgs) Handles BtnCouleurTourLune.Click
    ChangeCouleur(CouleurTourLune)
  End Sub

  Private Sub BtnInfoBulles_Click(sender As Object, e As System.EventArgs) Handles BtnInfoBulles.Click
    InvInfoBulles()
  End Sub

  Private Sub BtnHoriz_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles BtnHoriz.Click

    InversionHorizontale()

  End Sub

  ''' <summary>
  ''' The four RotateFlipType values act as two independent flags. RotateNoneFlipNone means no
  ''' mirror and RotateNoneFlipX means horizontal only. Rotate180FlipX is the same transform as a
  ''' vertical flip, and Rotate180FlipNone mirrors both axes. This method flips only the horizontal
  ''' flag and keeps the vertical one.
  ''' </summary>
  Public Sub InversionHorizontale()

    Select Case Inversion

      ' Icon _2 marks the horizontal axis as mirrored and _1 as not. The toolbar button and the
      ' menu entries of both windows are kept in step.
      Case Drawing.RotateFlipType.RotateNoneFlipNone
        'normal vers inversion horizontale
        Inversion = Drawing.RotateFlipType.RotateNoneFlipX
        BtnHoriz.Image = My.Resources.IcoMiroirHoriz_2
        FenImages.MenuMiroirHorizontal.Image = My.Resources.IcoMiroirHoriz_2
        FenCartes.MenuMiroirHorizontal.Image = My.Resources.IcoMiroirHoriz_2
      Case Drawing.RotateFlipType.RotateNoneFlipX
        'inversion horizontale vers normal
        Inversion = Drawing.RotateFlipType.RotateNoneFlipNone
        BtnHoriz.Image = My.Resources.IcoMiroirHoriz_1
        FenImages.MenuMiroirHorizontal.Image = My.Resources.IcoMiroirHoriz_1
        FenCartes.MenuMiroirHorizontal.Image = My.Resources.IcoMiroirHoriz_1
      Case Drawing.RotateFlipType.Rotate180FlipX
        'inversion verticale vers inversion verticale et horizontale
        Inversion = Drawing.RotateFlipType.Rotate180FlipNone
        BtnHoriz.Image = My.Resources.IcoMiroirHoriz_2
        FenImages.MenuMiroirHorizontal.Image = My.Resources.IcoMiroirHoriz_2
        FenCartes.MenuMiroirHorizontal.Image = My.Resources.IcoMiroirHoriz_2
      Case Drawing.RotateFlipType.Rotate180FlipNone
        'inversion verticale et horizontale vers inversion verticale
        Inversion = Drawing.RotateFlipType.Rotate180FlipX
        BtnHoriz.Image = My.Resources.IcoMiroirHoriz_1
        FenImages.MenuMiroirHorizontal.Image = My.Resources.IcoMiroirHoriz_1
        FenCartes.MenuMiroirHorizontal.Image = My.Resources.IcoMiroirHoriz_1
    End Select

    ' The image window is mirrored when it shows an image; it takes the mirror when it next shows one.
    If FenImages.Visible Then FenImages.PictImage_Inversion()
    ' The maps window is redrawn even when hidden, so it already shows the right orientation when
    ' next displayed. Any Inversion value outside the four cases is left as is, but both redraws
    ' still run.
    FenCartes.PictCarte_Inversion()

  End Sub

  Private Sub BtnVerti_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles BtnVerti.Click

    InversionVerticale()

  End Sub

  ''' <summary>
  ''' Counterpart of InversionHorizontale: flips only the vertical flag within the same four-state
  ''' cycle. For example, RotateNoneFlipX (horizontal only) becomes Rotate180FlipNone (both axes).
  ''' </summary>
  Public Sub InversionVerticale()

    Select Case Inversion

      Case Drawing.RotateFlipType.RotateNoneFlipNone
        'normal vers inversion verticale
        Inversion = Drawing.RotateFlipType.Rotate180FlipX
        BtnVerti.Image = My.Resources.IcoMiroirVerti_2
        FenImages.MenuMiroirVertical.Image = My.Resources.IcoMiroirVerti_2
        FenCartes.MenuMiroirVertical.Image = My.Resources.IcoMiroirVerti_2
      Case Drawing.RotateFlipType.RotateNoneFlipX
        'inversion horizontale vers inversion verticale et horizontale
        Inversion = Drawing.RotateFlipType.Rotate180FlipNone
        BtnVerti.Image = My.Resources.IcoMiroirVerti_2
        FenImages.MenuMiroirVertical.Image = My.Resources.IcoMiroirVerti_2
        FenCartes.MenuMiroirVertical.Image = My.Resources.IcoMiroirVerti_2
      Case Drawing.RotateFlipType.Rotate180FlipX
        'inversion verticale vers normal
        Inversion = Drawing.RotateFlipType.RotateNoneFlipNone
        BtnVerti.Image = My.Resources.IcoMiroirVerti_1
        FenImages.MenuMiroirVertical.Image = My.Resources.IcoMiroirVerti_1
        FenCartes.MenuMiroirVertical.Image = My.Resources.IcoMiroirVerti_1
      Case Drawing.RotateFlipType.Rotate180FlipNone
        'inversion verticale et horizontale vers inversion horizontale
        Inversion = Drawing.RotateFlipType.RotateNoneFlipX
        BtnVerti.Image = My.Resources.IcoMiroirVerti_1
        FenImages.MenuMiroirVertical.Image = My.Resources.IcoMiroirVerti_1
        FenCartes.MenuMiroirVertical.Image = My.Resources.IcoMiroirVerti_1
    End Select


    ' The redraw follows the same rule as in InversionHorizontale: the image window only when
    ' visible, the maps window always.
    If FenImages.Visible Then FenImages.PictImage_Inversion()

    FenCartes.PictCarte_Inversion()


  End Sub

  Private Sub BtnTextesImages_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles BtnTextesImages.Click

    MasquageTextesImage(True)


  End Sub

  Private Sub BtnTextesPhases_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles BtnTextesPhases.Click

    MasquageTextesPhase(True)

  End Sub

  Private Sub BtnAuteurs_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles BtnAuteurs.Click

    ' The branch tests the flag before it is flipped below. Turning the filter on also hides the
    ' image window through MasquageFenImages.
    If FiltrageAuteur Then
      'enleve filtre
      BtnAuteurs.Image = My.Resources.IcoAuteurs_1
      ToolTip.SetToolTip(BtnAuteurs, Msg(231) & " : " & NomAuteur(FiltreAuteur, 1))

    Else
      'met filtre
      BtnAuteurs.Image = My.Resources.IcoAuteurs_2
      ToolTip.SetToolTip(BtnAuteurs, Msg(230))
      MasquageFenImages()

    End If

    ' The flag is flipped after the icon and tooltip are set and before LectureSites, so the sites
    ' are re-read with the new filter state.
    FiltrageAuteur = Not FiltrageAuteur

    LectureSites()

  End Sub

  Private Sub BtnSites_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles BtnSites.Click

    ' Toggles the sites window. Hiding it returns FenActive to 1 so the size and arrow buttons go
    ' back to the phases window.
    If FenSites.Visible Then
      FenSites.Hide()
      ToolTip.SetToolTip(BtnSites, Msg(12))
      BtnSites.Image = My.Resources.IcoSites_1
      FenActive = 1
    Else
      FenSites.Show()
      ToolTip.SetToolTip(BtnSites, Msg(13))
      BtnSites.Image = My.Resources.IcoSites_2
    End If

  End Sub

  ''' <summary>
  ''' Despite its name, toggles the maps window: it hides it when visible and otherwise shows it
  ''' through AffichageCarte. The phase graph is redrawn in both cases.
  ''' </summary>
  Public Sub MasquageFenCartes()

    If FenCartes.Visible Then
      FenCartes.Hide()
      BtnCartes.Image = My.Resources.IcoCartes_1
      ToolTip.SetToolTip(BtnCartes, Msg(225))
      ' Mirroring applies to both the image and map windows, so the mirror buttons are disabled
      ' only when neither is shown.
      If Not FenImages.Visible Then
        BtnHoriz.Enabled = False
        BtnVerti.Enabled = False
      End If
      FenActive = 1
    Else
      AffichageCarte()
      BtnCartes.Image = My.Resources.IcoCartes_2
      ToolTip.SetToolTip(BtnCartes, Msg(226))
    End If

    AfficheGraphPhases()

  End Sub

  Private Sub BtnCartes_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles BtnCartes.Click

    MasquageFenCartes()


  End Sub

  ''' <summary>
  ''' Always hides the image window. Setting ImageAct.Num to 0 clears the current image, and
  ''' BtnImages stays disabled until something else enables it.
  ''' </summary>
  Public Sub MasquageFenImages()

    FenImages.Hide()
    ImageAct.Num = 0
    FenActive = 1
    BtnImages.Enabled = False
    BtnImages.Image = My.Resources.IcoImages_1
    If Not FenCartes.Visible Then
      BtnHoriz.Enabled = False
      BtnVerti.Enabled = False
    End If
    AfficheGraphPhases()

  End Sub

  Private Sub BtnImages_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles BtnImages.Click

    MasquageFenImages()


  End Sub

  Private Sub BtnSiteClignote_Click(sender As Object, e As System.EventArgs) Handles BtnSiteClignote.Click
    Clignotement(True)
  End Sub

  Private Sub BtnCercleLune_Click(sender As Object, e As System.EventArgs) Handles BtnCercleLune.Click
    AffTourLune(True)
  End Sub

  ''' <summary>
  ''' Arrow buttons act on the window selected by FenActive. Up goes to the first phase, the first
  ''' image of the current site (NumImgLst = 1) or moves the map up. FenActive 3 or 4 does nothing.
  ''' </summary>
  Private Sub BtnHaut_Click(sender As Object, e As System.EventArgs) Handles BtnHaut.Click

    Select Case FenActive

      Case 1

        FenPhases.PhasePremiere()

      Case 2

        NumImgLst = 1
        AffichageImage()

      Case 5

        FenCartes.CarteHaut()

    End Select

  End Sub

  Private Sub BtnBas_Click(sender As Object, e As System.EventArgs) Handles BtnBas.Click

    ' Down mirrors Up: today's phase, or the site's last image by setting NumImgLst to
    ' SiteAct.NbrImg before redisplaying.
    Select Case FenActive

      Case 1

        FenPhases.PhaseDuJour()

      Case 2

        NumImgLst = SiteAct.NbrImg
        AffichageImage()

      Case 5

        FenCartes.CarteBas()

    End Select

  End Sub

  Private Sub BtnGauche_Click(sender As Object, e As System.EventArgs) Handles BtnGauche.Click

    Select Case FenActive

      Case 1

        FenPhases.PhasePrecedente()


      Case 2

        ' Left and right on the image window reuse the mouse-button logic of FenImages.ChangeImage
        ' to step through images.
        FenImages.ChangeImage(MouseButtons.Left)

      Case 5

        FenCartes.CarteGauche()

    End Select

  End Sub

  Private Sub BtnDroite_Click(sender As Object, e As System.EventArgs) Handles BtnDroite.Click

    Select Case FenActive

      Case 1

        FenPhases.PhaseSuivante()

      Case 2

        FenImages.ChangeImage(MouseButtons.Right)

      Case 5

        FenCartes.CarteDroite()

    End Select

  End Sub

  Private Sub BtnTextesPlus_Click(sender As Object, e As System.EventArgs) Handles BtnTextesPlus.Click
    AgrandirTextes()
  End Sub

  Private Sub BtnTextesMoins_Click(sender As Object, e As System.EventArgs) Handles BtnTextesMoins.Click
    DiminuerTextes()
  End Sub


  Private Sub FenPrincipal_Resize(sender As Object, e As System.EventArgs) Handles Me.Resize

    ' Resizes made by OrgaFenPrincipal itself, or during startup, are ignored here, which stops
    ' the layout from calling itself again through this handler.
    If InitEnCours Then Exit Sub

    OrgaFenPrincipal()

  End Sub

  ''' <summary>
  ''' Lays out the visible buttons in a grid of 33 px cells. W is the number of columns that fit in
  ''' the current width, capped at the button count. H is the number of rows that fit between the
  ''' form's top and the screen bottom. If the rows needed (m) exceed H, the columns are widened
  ''' until the rows fit.
  ''' </summary>
  Public Sub OrgaFenPrincipal()

    ' The caller's InitEnCours is saved and set to True, so the Width and Height changes below
    ' raise Resize without re-entering this method.
    Dim SaveInit As Boolean = InitEnCours

    InitEnCours = True

    Dim NbrBtn As Integer = NbrIconesAff()

    Dim W As Integer = Int((Me.Width - 8) / 33)
    Dim H As Integer = Int((My.Computer.Screen.Bounds.Height - Me.Top - 8) / 33)

    If W > NbrBtn Then W = NbrBtn
    ' Example: 20 buttons, a 300 px wide form and a 1080 px screen with the form's top at 100.
    ' This gives W = Int(292/33) = 8, H = Int(972/33) = 29 and m = Int(19/8)+1 = 3. If H were only
    ' 2, W would become Int(19/2)+1 = 10 and m would become 2.
    Dim m As Integer = Int((NbrBtn - 1) / W) + 1
    If m > H Then
      W = Int((NbrBtn - 1) / H) + 1
      m = Int((NbrBtn - 1) / W) + 1
    End If

    ' The form is sized to fit the grid exactly. In the example that is 8*33+30 = 294 wide and
    ' 3*33+50 = 149 high.
    Me.Width = (W * 33) + 30
    Me.Height = (m * 33) + 50

    Dim bout As System.Windows.Forms.Button
    For Each bout In Me.Controls
      If bout.Visible Then
        ' A button's TabIndex is its grid slot. TabIndex 10 with W = 8 lands in column 2, row 1,
        ' at Left 74 and Top 41. The grid stays compact only when the visible buttons carry
        ' TabIndex values 0 to NbrBtn-1.
        bout.Left = ((bout.TabIndex Mod W) * 33) + 8
        bout.Top = (Int(bout.TabIndex / W) * 33) + 8
      End If
    Next

    InitEnCours = SaveInit

  End Sub

End Class
