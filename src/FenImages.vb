''' <summary>
''' Shows the current site's image in PictImage, lets the user step through the site's images, and
''' draws a measuring line and text labels over it. Keyboard, wheel, double-click and menu handlers
''' all change the shared index NumImgLst, wrapping between 1 and SiteAct.NbrImg, and then call
''' AffichageImage. Mouse down stores the start point and its lat/long, which are read back from the
''' status bar after CalculCoordCurseur fills it. Mouse move with a button held sets the end point,
''' writes the distance in the third status panel and redraws through AfficheGraphImage, which
''' paints on the shared GraphImages object. A timer repaints one label in alternating colours, and
''' most menu items hand off to FenPrincipal or to shared routines.
''' </summary>
Friend Class FenImages

	' variables pour déltats de la souris
	Private YFin, XFin,
	        XDep, YDep As Integer

	' coordonnées au départ d'un délacement de la souris sur l'image
	Private LatDep, LongDep,
	        LatFin, LongFin As String

	Private Sub FenImages_Activated(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Me.Activated
		' each time the form gets focus, FenActive is set to 2, and the main window's arrow
		' tooltips and size/text buttons are set up for image mode.
		FenActive = 2
		With FenPrincipal
			.ToolTip.SetToolTip(.BtnHaut, Msg(403))
			.ToolTip.SetToolTip(.BtnBas, Msg(406))
			.ToolTip.SetToolTip(.BtnGauche, Msg(405))
			.ToolTip.SetToolTip(.BtnDroite, Msg(404))
			.BtnHaut.Enabled = True
			.BtnBas.Enabled = True
			.BtnGauche.Enabled = True
			.BtnDroite.Enabled = True
			.BtnTextesPlus.Enabled = True
			.BtnTextesMoins.Enabled = True
			.BtnTaille100.Enabled = True
			.BtnTaille50.Enabled = True
			.BtnTailleMax.Enabled = True
			.BtnTailleMoins.Enabled = True
			.BtnTaillePlus.Enabled = True
		End With
	End Sub

	' acquisition des touches pressées
	Private Sub FenImages_KeyDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
		' every key goes to ActionTouche first; the arrow and Escape handling below runs only
		' without Shift, so Shift combinations are left to ActionTouche alone.
		ActionTouche(eventArgs, Me.Name)
		If Not eventArgs.Shift Then
			Select Case eventArgs.KeyCode
				Case System.Windows.Forms.Keys.Left
					' arrows are mapped to mouse buttons so that keys, double-clicks and menus
					' share the wrap-around logic of ChangeImage.
					ChangeImage(System.Windows.Forms.MouseButtons.Left)
				Case System.Windows.Forms.Keys.Right
					ChangeImage(System.Windows.Forms.MouseButtons.Right)
				Case System.Windows.Forms.Keys.Up
					' Up jumps to the first image and Down to the last one, with no wrapping.
					NumImgLst = 1
					AffichageImage()
				Case System.Windows.Forms.Keys.Down
					NumImgLst = SiteAct.NbrImg
					AffichageImage()
				Case System.Windows.Forms.Keys.Escape
					FenPrincipal.MasquageFenImages()
			End Select
		End If
	End Sub

	' contrôle la position de la fenêtre après un déplacement
	Private Sub FenImages_Move(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Move
		' the window position is checked after every move of the form.
		ControlePosFen(Me)
	End Sub

	' changer d'image avec un double clic
	Private Sub PictImage_DoubleClick(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles PictImage.DoubleClick
		' the button that was pressed picks the direction; a middle or other button matches no
		' case in ChangeImage and only redisplays the current image.
		ChangeImage(CType(eventArgs, System.Windows.Forms.MouseEventArgs).Button)
	End Sub

	' changement d'images par la molette de la souris
	Private Sub PictImage_MouseWheel(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles Me.MouseWheel
		' a negative delta (wheel down) goes back and any other delta goes forward; with 5 images
		' and NumImgLst = 1, one notch down shows image 5.
		If e.Delta < 0 Then
			If NumImgLst = 1 Then
				NumImgLst = SiteAct.NbrImg
			Else
				NumImgLst -= 1
			End If
		Else
			If NumImgLst = SiteAct.NbrImg Then
				NumImgLst = 1
			Else
				NumImgLst += 1
			End If
		End If
		AffichageImage()
	End Sub

	' permet de change d'image à partir du clavier ou de la souris
	Public Sub ChangeImage(ByVal Bouton As System.Windows.Forms.MouseButtons)
		' Right moves forward and wraps last → 1, Left moves back and wraps 1 → last; with NbrImg
		' = 4 and NumImgLst = 4, Right gives 1.
		Select Case Bouton
			Case System.Windows.Forms.MouseButtons.Right
				If NumImgLst = SiteAct.NbrImg Then
					NumImgLst = 1
				Else
					NumImgLst += 1
				End If

			Case System.Windows.Forms.MouseButtons.Left
				If NumImgLst = 1 Then
					NumImgLst = SiteAct.NbrImg
				Else
					NumImgLst -= 1
				End If
		End Select
		' runs for any button, so an unmatched button still redraws the same image.
		AffichageImage()
	End Sub

	' ======================================================================================================= '
	' gère le clic dans la zone des cartes                                                                    '
	' ======================================================================================================= '
	Private Sub PictImage_MouseDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles PictImage.MouseDown

		' sauvegarde des coordonnées du point de départ du délacement
		XDep = eventArgs.X
		YDep = eventArgs.Y
		' the end is reset to the start so a plain click draws a zero-length line instead of
		' reusing the end of the previous drag.
		XFin = XDep
		YFin = YDep

		' calculs des coordonnées en latitude - longitude
		CalculCoordCurseur(XDep, YDep, ImageAct, PictImage, BarrEtatImages)

		' sauvegarde lat / long
		LatDep = BarrEtatImages.Items(0).Text
		' lat/long are taken from the status bar text that CalculCoordCurseur just wrote, so that
		' call must come first; they stay strings for CalculDistance.
		LongDep = BarrEtatImages.Items(1).Text

		' efface la distance
		BarrEtatImages.Items(2).Text = ""

		' affiche le graphique
		AfficheGraphImage()
	End Sub


	' ======================================================================================================= '
	' gère le déplacement de la souris dans la zone des cartes                                                '
	' ======================================================================================================= '
	Private Sub PictImage_MouseMove(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles PictImage.MouseMove

		' calculs des coordonnées en latitude - longitude
		CalculCoordCurseur(eventArgs.X, eventArgs.Y, ImageAct, PictImage, BarrEtatImages)

		' sauvegarde lat / long
		LatFin = BarrEtatImages.Items(0).Text
		' these are updated on every move, so the status bar follows the cursor even when no
		' button is held.
		LongFin = BarrEtatImages.Items(1).Text

		' Button is used as a Boolean: any nonzero value, so any held button, extends the line.
		If eventArgs.Button Then

			' position de la souris
			XFin = eventArgs.X
			YFin = eventArgs.Y

			' calcul et affichage de la distance
			BarrEtatImages.Items(2).Text = CalculDistance(LatDep, LongDep, LatFin, LongFin)

			' affiche le graphique
			AfficheGraphImage()
		End If
	End Sub

	' affichage des traits et cercles sur une image
	Public Sub AfficheGraphImage()

		' définition des variables
		Dim CoulTxt As Color = ColorTranslator.FromOle(Couleurs(CouleurTextesImages))
		Dim StlCoul As Pen
		Dim BrsCoul As SolidBrush
		Dim StlP As StringFormat

		' si form non visible, on quitte (ni avant la 1ère image : Mono peint la forme pendant les Initialisations et dès un ShowDialog)
		If Me.Visible = False Or GraphImages Is Nothing Then Exit Sub
		StlCoul = New Pen(CoulTxt) : BrsCoul = New SolidBrush(CoulTxt)

		' the picture box is repainted at once so the new overlay is drawn on a fresh picture
		' rather than over the previous line and labels.
		PictImage.Refresh()

		' affichage d'un trait entre deux point
		Using StlTrait As New Pen(ColorTranslator.FromOle(Couleurs(CouleurTraits)))
			' line from the drag start to its current end, using the colour from
			' Couleurs(CouleurTraits).
			GraphImages.DrawLine(StlTrait, XDep, YDep, XFin, YFin)
		End Using

		' affichage des textes
		If AfficheTextesImage Then
			StlP = New StringFormat()
			StlP.Alignment = StringAlignment.Center
			StlP.LineAlignment = StringAlignment.Center
			Using PoliceSouligne As New Font(PoliceImg.FontFamily, PoliceImg.Size, PoliceImg.Style Or FontStyle.Underline)
				' the remark goes at the top-left corner, underlined and not centred, since no
				' StringFormat is passed.
				GraphImages.DrawString(ImageAct.Remarque, PoliceSouligne, BrsCoul, 0, 0)
			End Using
			' entry 0 is kept for the horizon measure below, so labels start at 1 and are centred
			' on PX, PY.
			For X As Integer = 1 To UBound(TableTextesImages)
				With TableTextesImages(X)
					GraphImages.DrawString(.Texte, PoliceImg, BrsCoul, .PX, .PY, StlP)
				End With
			Next X

			' affiche le trait entre le point de départ et l'horizon
			With TableTextesImages(0)
				' horizontal segment from PX to CoordX at height PY, with 6-pixel ticks (PY − 3 to
				' PY + 3) at both ends.
				GraphImages.DrawLine(StlCoul, .PX, .PY, CInt(.CoordX), .PY)
				GraphImages.DrawLine(StlCoul, .PX, .PY - 3, .PX, .PY + 3)
				GraphImages.DrawLine(StlCoul, CInt(.CoordX), .PY - 3, CInt(.CoordX), .PY + 3)
				' label centred at the midpoint, 8 pixels lower; with PX = 100, CoordX = 300 and
				' PY = 50 it is centred at (200, 58).
				GraphImages.DrawString(.Texte, PoliceImg, BrsCoul, (.PX + .CoordX) / 2, .PY + 8, StlP)
			End With
			StlP.Dispose()
		End If
		StlCoul.Dispose() : BrsCoul.Dispose()
	End Sub

	' inverse horizontalement ou verticalement la photo de fond
	Public Sub PictImage_Inversion()
		' the image is reloaded from RepImages, the trimmed name and ExtImages and then flipped;
		' after that the compass labels are redrawn and the text positions recalculated, in that
		' order.
		PictInversion(PictImage, RepImages & Trim(ImageAct.Nom) & ExtImages)
		RoseDesVents(Me, LibH, LibB, LibD, LibG)
		CalculTextesImages()
	End Sub

	' timer utilisé pour le clignotement
	Private Sub TimerClignotement_Tick(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles TimerClignotement.Tick
		' draws only when the form is visible, blinking is on, texts are shown and NumClig > 0, so
		' entry 0 never blinks.
		If Me.Visible And SiteAct.Clignote And AfficheTextesImage And SiteAct.NumClig > 0 Then
			Dim StlP As New StringFormat
			Dim BrsFlash As New SolidBrush(ColorTranslator.FromOle(SiteAct.Flash))
			StlP.Alignment = StringAlignment.Center
			StlP.LineAlignment = StringAlignment.Center
			With TableTextesImages(SiteAct.NumClig)
				GraphImages.DrawString(.Texte, PoliceImg, BrsFlash, .PX, .PY, StlP)
				' subtracting from 16777215 flips every colour channel, so the flash alternates
				' between a value and its complement on each tick, e.g. 255 ↔ 16776960.
				SiteAct.Flash = 16777215 - SiteAct.Flash
			End With
			StlP.Dispose() : BrsFlash.Dispose()
		End If
	End Sub

	Private Sub DimAuto(ByVal sender As System.Object, ByVal eventArgs As System.EventArgs) Handles Me.Resize
		' resizes during initialisation are ignored; otherwise the image size follows the new form
		' height.
		If Not InitEnCours Then ChangeTailleImage(Me.Height)
	End Sub

	Private Sub MenuTailleMax_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuTailleMax.Click
		FenPrincipal.ChangeTailleMax()
	End Sub

	Private Sub MenuTaille100_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuTaille100.Click
		FenPrincipal.ChangeTaille100()
	End Sub

	Private Sub MenuTaille50_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuTaille50.Click
		FenPrincipal.ChangeTaille50()
	End Sub

	Private Sub MenuTaillePlus_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuTaillePlus.Click
		FenPrincipal.ChangeTaillePlus()
	End Sub

	Private Sub MenuTailleMoins_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuTailleMoins.Click
		FenPrincipal.ChangeTailleMoins()
	End Sub

	Private Sub MenuImagePremière_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuImagesPremiere.Click
		' first and last image menu items set the index directly, like the Up and Down keys.
		NumImgLst = 1
		AffichageImage()
	End Sub

	Private Sub MenuImageDernière_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuImagesDerniere.Click
		NumImgLst = SiteAct.NbrImg
		AffichageImage()
	End Sub

	Private Sub MenuPrecedente_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuImagesPrecedente.Click
		' previous and next menu items go through ChangeImage, so they wrap like the arrows.
		ChangeImage(System.Windows.Forms.MouseButtons.Left)
	End Sub

	Private Sub MenuSuivante_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuImagesSuivante.Click
		ChangeImage(System.Windows.Forms.MouseButtons.Right)
	End Sub

	Private Sub MenuTextes_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuTextes.Click
		' the texts and blinking toggles are passed True.
		MasquageTextesImage(True)
	End Sub

	Private Sub MenuClignotement_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuClignotement.Click
		Clignotement(True)
	End Sub

	Private Sub MenuEphemerides_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuEphemerides.Click
		' modal dialog; this form waits until it is closed.
		FenEphemerides.ShowDialog()
	End Sub

	Private Sub MenuMasquage_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuMasquage.Click
		FenPrincipal.MasquageFenImages()
	End Sub

	Private Sub MenuCouleursTextesImages_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuCouleursTextesImages.Click
		' each colour item passes the index of its entry in Couleurs to ChangeCouleur.
		ChangeCouleur(CouleurTextesImages)
	End Sub

	Private Sub MenuCouleursTextesPhases_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuCouleursTextesPhases.Click
		ChangeCouleur(CouleurTextesPhases)
	End Sub

	Private Sub MenuCouleursCadreCartes_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuCouleursCadreCartes.Click
		ChangeCouleur(CouleurCadreCartes)
	End Sub

	Private Sub MenuCouleursCadreImages_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuCouleursCadreImages.Click
		ChangeCouleur(CouleurCadreImages)
	End Sub

	Private Sub MenuCouleursTraits_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuCouleursTraits.Click
		ChangeCouleur(CouleurTraits)
	End Sub

	Private Sub MenuCouleursSite_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuCouleursSite.Click
		ChangeCouleur(CouleurSite)
	End Sub

	Private Sub MenuCouleursTourLune_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuCouleursTourLune.Click
		ChangeCouleur(CouleurTourLune)
	End Sub

	Private Sub MenuMiroirHorizontal_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuMiroirHorizontal.Click
		' flips are handled by the main window, which applies them to the image.
		FenPrincipal.InversionHorizontale()
	End Sub

	Private Sub MenuMiroirVertical_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuMiroirVertical.Click
		FenPrincipal.InversionVerticale()
	End Sub

	Private Sub MenuAide_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuAide.Click
		' help is looked up by this form's name, key help by "Touches".
		AffichageAide(Me.Name)
	End Sub

	Private Sub MenuTouches_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuTouches.Click
		AffichageAide("Touches")
	End Sub

	Private Sub MenuInfoBulles_Click(sender As Object, e As EventArgs) Handles MenuInfoBulles.Click
		InvInfoBulles()
	End Sub

	Private Sub MenuTailleTextesMoins_Click(sender As Object, e As EventArgs) Handles MenuTailleTextesMoins.Click
		DiminuerTextes()
	End Sub

	Private Sub MenuTailleTextesPlus_Click(sender As Object, e As EventArgs) Handles MenuTailleTextesPlus.Click
		AgrandirTextes()
	End Sub

	' ======================================================================================================= '
	' afficher les lignes sur l'image                                                                         '
	' ======================================================================================================= '
	Private Sub FenImages_Paint(sender As Object, e As PaintEventArgs) Handles Me.Paint
		' a repaint of the form erases the overlay, so it is redrawn here.
		AfficheGraphImage()
	End Sub
End Class
