' A settings window for choosing colours and fonts. Users edit a palette of OLE colour values
' stored in Couleurs, pick separate fonts for the phases and images graphics, and choose which
' palette entry each drawing element uses. Load restores the saved window position and fills every
' caption and tooltip from Msg. It then binds the radio buttons to Coul and paints them from
' Couleurs. Each change is written back to the shared variables, the affected graphics are
' redrawn, and DefCouleurs repaints the preview controls.
Option Strict Off
Option Explicit On
Public Class FenCouleurs

    ''' <summary>
    ''' Palette radio buttons, indexed like Couleurs; the slots are empty until Load fills them, and
    ''' every other method here reads them through that index.
    ''' </summary>
    Dim Coul(0 To NbrCoul) As RadioButton

    Private Sub BtnOk_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles BtnOk.Click
        ' Saving the position here lets the next Load reopen the window at the same place.
        FenCouleursLeft = Left
        FenCouleursTop = Top
        Me.Close()
        FenActive = 4
    End Sub

    Private Sub Fen_KeyDown(ByVal eventSender As Object, ByVal eventArgs As KeyEventArgs) Handles MyBase.KeyDown
        ActionTouche(eventArgs, Me.Name)
    End Sub

    Private Sub BtnPolicePhases_Click(sender As Object, e As EventArgs) Handles BtnPolicePhases.Click
        ' The dialog starts from the current font, so cancelling leaves both the global and the
        ' preview unchanged.
        ChoixPolice.Font = PolicePha
        If ChoixPolice.ShowDialog() <> DialogResult.OK Then Exit Sub
        PolicePha = ChoixPolice.Font
        TextePhases.Font = PolicePha
        AfficheGraphPhases()
    End Sub

    Private Sub BtnPoliceImages_Click(sender As Object, e As EventArgs) Handles BtnPoliceImages.Click
        ' Same flow as the phases font, but the images font is redrawn through FenImages.
        ChoixPolice.Font = PoliceImg
        If ChoixPolice.ShowDialog() <> DialogResult.OK Then Exit Sub
        PoliceImg = ChoixPolice.Font
        TexteImages.Font = PoliceImg
        FenImages.AfficheGraphImage()
    End Sub

    Private Sub BtnPalette_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles BtnPalette.Click
        Dim i As Integer
        ' The loop stops with i on the checked button, so the dialog opens on that swatch's
        ' colour.
        For i = 0 To NbrCoul
            If Coul(i).Checked Then Exit For
        Next
        ChoixCouleur.Color = Coul(i).BackColor
        ChoixCouleur.FullOpen = True
        ' Any exception from the dialog or the two redraws is swallowed, and DefCouleurs below
        ' still runs.
        Try
            If ChoixCouleur.ShowDialog() = DialogResult.OK Then
                Coul(i).BackColor = ChoixCouleur.Color
                ' Couleurs holds OLE integers, which ToOle produces with red in the low byte; pure
                ' red becomes &H0000FF.
                Couleurs(i) = System.Drawing.ColorTranslator.ToOle(ChoixCouleur.Color)
                Call AfficheGraphPhases()
                Call FenImages.AfficheGraphImage()
            End If
        Catch
        End Try
        ' This runs whether or not OK was pressed; any element mapped to the edited entry takes on
        ' its new colour.
        DefCouleurs()
    End Sub

    Private Sub FenCouleurs_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load
        Dim i As Integer
        Left = FenCouleursLeft
        Top = FenCouleursTop
        Text = Msg(47)
        ToolTip.Active = InfoBulles
        ToolTip.SetToolTip(BtnOk, Msg(274))
        ZonePalette.Text = Msg(276)
        ToolTip.SetToolTip(ZonePalette, Msg(290))
        BtnPalette.Text = Msg(169)
        ToolTip.SetToolTip(BtnPalette, Msg(290))
        ZonePoliceImages.Text = Msg(277) & " - " & Msg(160)
        ToolTip.SetToolTip(ZonePoliceImages, Msg(127) & " - " & Msg(160))
        BtnPoliceImages.Text = Msg(169)
        ToolTip.SetToolTip(BtnPoliceImages, Msg(127) & " - " & Msg(160))
        TexteImages.Font = PoliceImg
        ToolTip.SetToolTip(TexteImages, Msg(127) & " - " & Msg(160))
        ZonePolicePhases.Text = Msg(277) & " - " & Msg(195)
        ToolTip.SetToolTip(ZonePolicePhases, Msg(127) & " - " & Msg(195))
        BtnPolicePhases.Text = Msg(169)
        ToolTip.SetToolTip(BtnPolicePhases, Msg(127) & " - " & Msg(195))
        TextePhases.Font = PolicePha
        ToolTip.SetToolTip(TextePhases, Msg(127) & " - " & Msg(195))
        ZoneCouleurs.Text = Msg(275)
        ToolTip.SetToolTip(ZoneCouleurs, Msg(52))
        LblTextesPhases.Text = Msg(284)
        LblTextesImages.Text = Msg(283)
        LblCadreImages.Text = Msg(285)
        LblCadreCartes.Text = Msg(286)
        LblPointeurSite.Text = Msg(287)
        LblTraits.Text = Msg(288)
        LblTourLune.Text = Msg(304)
        BtnModifTextesPhases.Text = Msg(169)
        ToolTip.SetToolTip(BtnModifTextesPhases, Msg(284))
        BtnModifTextesImages.Text = Msg(169)
        ToolTip.SetToolTip(BtnModifTextesImages, Msg(283))
        BtnModifCadreImages.Text = Msg(169)
        ToolTip.SetToolTip(BtnModifCadreImages, Msg(285))
        BtnModifCadreCartes.Text = Msg(169)
        ToolTip.SetToolTip(BtnModifCadreCartes, Msg(286))
        BtnModifPointeurSite.Text = Msg(169)
        ToolTip.SetToolTip(BtnModifPointeurSite, Msg(287))
        BtnModifTraits.Text = Msg(169)
        ToolTip.SetToolTip(BtnModifTraits, Msg(288))
        BtnModifTourLune.Text = Msg(169)
        ToolTip.SetToolTip(BtnModifTourLune, Msg(304))
        ' The controls are bound in index order, so Coul(i) always shows Couleurs(i).
        Coul(0) = C_0 : Coul(1) = C_1 : Coul(2) = C_2 : Coul(3) = C_3 : Coul(4) = C_4
        Coul(5) = C_5 : Coul(6) = C_6 : Coul(7) = C_7 : Coul(8) = C_8 : Coul(9) = C_9
        For i = 0 To NbrCoul
            ' The blank text widens each button so its BackColor shows as a visible swatch.
            Coul(i).Text = "       "
            Coul(i).BackColor = System.Drawing.ColorTranslator.FromOle(Couleurs(i))
            ToolTip.SetToolTip(Coul(i), Msg(289))
        Next
        DefCouleurs()
    End Sub

    Private Sub DefCouleurs()
        ' Each Couleur* variable is an index into Couleurs, not a colour, so elements sharing an
        ' index change together. The plural controls are shown as well as the sample text boxes.
        TextesPhases.ForeColor = System.Drawing.ColorTranslator.FromOle(Couleurs(CouleurTextesPhases))
        TextesImages.ForeColor = System.Drawing.ColorTranslator.FromOle(Couleurs(CouleurTextesImages))
        TextePhases.ForeColor = System.Drawing.ColorTranslator.FromOle(Couleurs(CouleurTextesPhases))
        TexteImages.ForeColor = System.Drawing.ColorTranslator.FromOle(Couleurs(CouleurTextesImages))
        CadreImages.BackColor = System.Drawing.ColorTranslator.FromOle(Couleurs(CouleurCadreImages))
        CadreCartes.BackColor = System.Drawing.ColorTranslator.FromOle(Couleurs(CouleurCadreCartes))
        PointeurSite.BackColor = System.Drawing.ColorTranslator.FromOle(Couleurs(CouleurSite))
        Traits.BackColor = System.Drawing.ColorTranslator.FromOle(Couleurs(CouleurTraits))
        TourLune.BackColor = System.Drawing.ColorTranslator.FromOle(Couleurs(CouleurTourLune))
    End Sub

    Private Sub BtnModifTextesPhases_Click(sender As Object, e As EventArgs) Handles BtnModifTextesPhases.Click
        ' ChangeCouleur receives the element's palette index, and the previews are then repainted
        ' from the current indices and palette.
        ChangeCouleur(CouleurTextesPhases)
        DefCouleurs()
    End Sub

    Private Sub BtnModifTextesImages_Click(sender As Object, e As EventArgs) Handles BtnModifTextesImages.Click
        ChangeCouleur(CouleurTextesImages)
        DefCouleurs()
    End Sub

    Private Sub BtnModifCadreImages_Click(sender As Object, e As EventArgs) Handles BtnModifCadreImages.Click
        ChangeCouleur(CouleurCadreImages)
        DefCouleurs()
    End Sub

    Private Sub BtnModifCadreCartes_Click(sender As Object, e As EventArgs) Handles BtnModifCadreCartes.Click
        ChangeCouleur(CouleurCadreCartes)
        DefCouleurs()
    End Sub

    Private Sub BtnModifPointeurSite_Click(sender As Object, e As EventArgs) Handles BtnModifPointeurSite.Click
        ChangeCouleur(CouleurSite)
        DefCouleurs()
    End Sub

    Private Sub BtnModifTraits_Click(sender As Object, e As EventArgs) Handles BtnModifTraits.Click
        ChangeCouleur(CouleurTraits)
        DefCouleurs()
    End Sub

    Private Sub BtnModifTourLune_Click(sender As Object, e As EventArgs) Handles BtnModifTourLune.Click
        ' The moon tour follows the same pattern as the other elements, so no graphic is redrawn
        ' from this window.
        ChangeCouleur(CouleurTourLune)
        DefCouleurs()
    End Sub
End Class
