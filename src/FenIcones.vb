''' <summary>
''' Dialog that lets the user reorder, show and hide the buttons of FenPrincipal, whose order is
''' held entirely in their TabIndex values. SelIcone holds the TabIndex of the selected button. The
''' select buttons move SelIcone, and SelectionIcone copies that button's image, tooltip and
''' visibility into the dialog. The move buttons and the visibility box rewrite TabIndex values
''' through DecalageIcone, then call FenPrincipal.OrgaFenPrincipal. Swaps park the moved button at
''' 1000 or above so that range shifts skip it, which requires every ordinary index to stay below
''' 1000.
''' </summary>
Public Class FenIcones        
    ''' <summary>
    ''' Saves the layout through EcritureIcones and stores the window position in BasStructures so
    ''' the next Load can restore it, then closes; FenActive is set to 4 after Dispose.
    ''' </summary>
    Private Sub BtnOk_Click(eventSender As System.Object, eventArgs As System.EventArgs) Handles BtnOk.Click
        BasFonctions.EcritureIcones()
        BasStructures.FenIconesLeft = Left
        BasStructures.FenIconesTop = Top
        Dispose()
        BasStructures.FenActive = 4
    End Sub
    Private Sub Fen_KeyDown(eventSender As System.Object, eventArgs As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        ' Key presses are passed to the shared ActionTouche handler together with this form's
        ' Name.
        BasFonctions.ActionTouche(eventArgs, Name)
    End Sub
    Private Sub FenIcones_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        ' The position comes from the values saved by BtnOk_Click; captions and tooltips are
        ' looked up by index in the Msg table.
        Left = BasStructures.FenIconesLeft : Top = BasStructures.FenIconesTop
        Text = BasStructures.Msg(316)
        ToolTip.Active = BasStructures.InfoBulles
        ToolTip.SetToolTip(BtnOk, BasStructures.Msg(274))
        'bouton
        BtnReinit.Text = BasStructures.Msg(45) : ToolTip.SetToolTip(BtnReinit, BasStructures.Msg(327))
        BtnAnnule.Text = BasStructures.Msg(325) : ToolTip.SetToolTip(BtnAnnule, BasStructures.Msg(326))
        'zone
        ZoneSelection.Text = BasStructures.Msg(246) : ToolTip.SetToolTip(ZoneSelection, BasStructures.Msg(329))
        ZoneDeplacement.Text = BasStructures.Msg(324) : ToolTip.SetToolTip(ZoneDeplacement, BasStructures.Msg(330))
        'case à cocher
        ChkVisible.Text = BasStructures.Msg(141) : ToolTip.SetToolTip(ChkVisible, BasStructures.Msg(326))
        ' The dialog opens on the button at TabIndex 0, matching the initial value of SelIcone.
        SelectionIcone(0)
    End Sub
    'sélection d'une icone ----------------------------------------------
    Private Sub SelectionIcone(Ind As Integer)
        ' Looks for the button whose TabIndex equals Ind and copies it into the preview; if no
        ' button matches, the previous display stays. The visibility box is disabled for
        ' BtnQuitte, so that button can never be hidden here, and moving is enabled only for a
        ' visible button.
        For Each Ctrl As Button In FenPrincipal.Controls
            If Ctrl.TabIndex = Ind Then
                IconeSelect.Image = Ctrl.Image
                ZoneDeplacement.Enabled = Ctrl.Visible
                InfoBulle.Text = FenPrincipal.ToolTip.GetToolTip(Ctrl)
                ChkVisible.Checked = Ctrl.Visible
                ChkVisible.Enabled = (Ctrl.Name <> "BtnQuitte")
                Exit For
            End If
        Next
    End Sub
    '------------------------------------------------------------------------
    'clic case visible
    '------------------------------------------------------------------------
    Dim SelIcone As Integer = 0
    ''' <summary>
    ''' Click fires after Checked has toggled, so Checked is the new state. To show a button, it is
    ''' parked at 1000, the buttons from IndMax to SelIcone-1 shift up one, and the parked button
    ''' takes IndMax, the first slot after the count that NbrIconesAff returns. Example: with IndMax
    ''' 6 and SelIcone 8, button 8 becomes 1000, 6 and 7 become 7 and 8, and the parked button
    ''' becomes 6.
    ''' </summary>
    Private Sub ChkVisible_Click(sender As System.Object, e As System.EventArgs) Handles ChkVisible.Click
        If ChkVisible.Checked Then
            Dim IndMax As Integer = BasFonctions.NbrIconesAff()
            For Each Ctrl As Button In FenPrincipal.Controls
                If Ctrl.TabIndex = SelIcone Then
                    Ctrl.TabIndex = 1000
                    Exit For
                End If
            Next
            DecalageIcone(IndMax, SelIcone - 1, 1)
            For Each Ctrl As Button In FenPrincipal.Controls
                If Ctrl.TabIndex = 1000 Then
                    Ctrl.TabIndex = IndMax
                    Ctrl.Visible = True
                    Exit For
                End If
            Next
            SelIcone = IndMax
        Else
            ' Hiding moves the button to the last index and pulls the following buttons down one.
            ' Example: with 10 controls and SelIcone 3, button 3 is parked, 4 to 9 become 3 to 8,
            ' and the parked button becomes 9.
            For Each Ctrl As Button In FenPrincipal.Controls
                If Ctrl.TabIndex = SelIcone Then
                    Ctrl.TabIndex = 1000
                    Exit For
                End If
            Next
            DecalageIcone(SelIcone + 1, FenPrincipal.Controls.Count - 1, -1)
            For Each Ctrl As Button In FenPrincipal.Controls
                If Ctrl.TabIndex = 1000 Then
                    Ctrl.TabIndex = FenPrincipal.Controls.Count - 1
                    Ctrl.Visible = False
                    Exit For
                End If
            Next
            SelIcone = FenPrincipal.Controls.Count - 1
        End If
        ' SelIcone now follows the moved button, so the preview is refreshed from its new index
        ' before the main window is laid out again.
        ZoneDeplacement.Enabled = ChkVisible.Checked
        SelectionIcone(SelIcone)
        FenPrincipal.OrgaFenPrincipal()
    End Sub
    'décalage des icones ------------------------------------------------
    '(Decalage ici positif si un index augmente)
    Private Sub DecalageIcone(IndexDeb As Integer, IndexFin As Integer, Decalage As Integer)
        ' Adds Decalage to each TabIndex in the inclusive range IndexDeb to IndexFin; when
        ' IndexDeb is greater than IndexFin, nothing changes.
        For Each Ctrl As Button In FenPrincipal.Controls
            If Ctrl.TabIndex >= IndexDeb And Ctrl.TabIndex <= IndexFin Then Ctrl.TabIndex += Decalage
        Next
    End Sub
    '------------------------------------------------------------------------
    'clic bouton reinit icones
    '------------------------------------------------------------------------
    Private Sub BtnReinit_Click(sender As System.Object, e As System.EventArgs) Handles BtnReinit.Click
        ' After ReInitIcones the selection returns to index 0, because the button that was at
        ' SelIcone may now be elsewhere.
        BasFonctions.ReInitIcones()
        SelIcone = 0
        SelectionIcone(SelIcone)
    End Sub
    '------------------------------------------------------------------------
    'clic bouton annule
    '------------------------------------------------------------------------
    Private Sub BtnAnnule_Click(sender As System.Object, e As System.EventArgs) Handles BtnAnnule.Click
        ' LectureIcones reloads the layout, and the main window is rearranged to match before the
        ' selection is reset.
        BasFonctions.LectureIcones()
        FenPrincipal.OrgaFenPrincipal()
        SelIcone = 0
        SelectionIcone(SelIcone)
    End Sub
    '------------------------------------------------------------------------
    'clic bouton sélection droit/bas
    '------------------------------------------------------------------------
    Private Sub BtnSelectDroite_Click(sender As System.Object, e As System.EventArgs) Handles BtnSelectDroite.Click
        SelectDroite(1)
    End Sub
    Private Sub BtnSelectBas_Click(sender As System.Object, e As System.EventArgs) Handles BtnSelectBas.Click
        'clic bouton sélection bas 
        Dim Decalage As Integer = Int((FenPrincipal.Width - 8) / 33)
        ' The step is Int((FenPrincipal.Width - 8) / 33). A width of 272 gives 264 / 33 = 8, so
        ' this button moves the selection eight positions. The Haut button and the Bas and Haut
        ' move buttons use the same step.
        SelectDroite(Decalage)
    End Sub
    Private Sub SelectDroite(Decalage As Integer)
        ' The test keeps SelIcone + Decalage at most Count - 1. With 20 controls, Decalage 8 and
        ' SelIcone 12, the test 12 < 12 fails and the selection does not move.
        If SelIcone < FenPrincipal.Controls.Count - Decalage Then
            SelIcone += Decalage
            SelectionIcone(SelIcone)
        End If
    End Sub
    '------------------------------------------------------------------------
    'clic bouton sélection haut/gauche
    '------------------------------------------------------------------------
    Private Sub BtnSelectGauche_Click(sender As System.Object, e As System.EventArgs) Handles BtnSelectGauche.Click
        SelectGauche(1)
    End Sub
    Private Sub BtnSelectHaut_Click(sender As System.Object, e As System.EventArgs) Handles BtnSelectHaut.Click
        Dim Decalage As Integer = Int((FenPrincipal.Width - 8) / 33)
        SelectGauche(Decalage)
    End Sub
    Private Sub SelectGauche(Decalage As Integer)
        ' Moves only when the result stays at 0 or above.
        If SelIcone >= Decalage Then
            SelIcone -= Decalage
            SelectionIcone(SelIcone)
        End If
    End Sub
    '------------------------------------------------------------------------
    'clic bouton deplacement droit/bas
    '------------------------------------------------------------------------
    Private Sub BtnDeplDroite_Click(sender As System.Object, e As System.EventArgs) Handles BtnDeplDroite.Click
        DecalageDroite(1)
    End Sub
    Private Sub BtnDeplBas_Click(sender As System.Object, e As System.EventArgs) Handles BtnDeplBas.Click
        Dim Decalage As Integer = Int((FenPrincipal.Width - 8) / 33)
        DecalageDroite(Decalage)
    End Sub
    Private Sub DecalageDroite(Decalage As Integer)
        ' The limit is NbrIconesAff rather than the control count, so a button can only move
        ' within the displayed block.
        If SelIcone < BasFonctions.NbrIconesAff() - Decalage Then
            ' Three-step swap: park the selected button at SelIcone+1000, pull the next Decalage
            ' buttons back one, then move the parked button down by 1000-Decalage. Example: with
            ' Decalage 1 and SelIcone 2, button 2 becomes 1002, button 3 becomes 2, and 1002
            ' becomes 3.
            DecalageIcone(SelIcone, SelIcone, 1000)
            DecalageIcone(SelIcone + 1, SelIcone + Decalage, -1)
            DecalageIcone(1000, 2000, Decalage - 1000)
            SelIcone += Decalage
            FenPrincipal.OrgaFenPrincipal()
        End If
    End Sub
    '------------------------------------------------------------------------
    'clic bouton deplacement haut/gauche
    '------------------------------------------------------------------------
    Private Sub BtnDeplGauche_Click(sender As System.Object, e As System.EventArgs) Handles BtnDeplGauche.Click
        DecalageGauche(1)
    End Sub
    Private Sub BtnDeplHaut_Click(sender As System.Object, e As System.EventArgs) Handles BtnDeplHaut.Click
        Dim Decalage As Integer = Int((FenPrincipal.Width - 8) / 33)
        DecalageGauche(Decalage)
    End Sub
    Private Sub DecalageGauche(Decalage As Integer)
        If SelIcone >= Decalage Then
            ' Mirror of DecalageDroite: the parked button lands at SelIcone - Decalage, and the
            ' Decalage buttons before it each move up one. Example: with Decalage 8 and SelIcone
            ' 10, button 10 becomes 1010, buttons 2 to 9 become 3 to 10, and 1010 becomes 2.
            DecalageIcone(SelIcone, SelIcone, 1000)
            DecalageIcone(SelIcone - Decalage, SelIcone - 1, 1)
            DecalageIcone(1000, 2000, -Decalage - 1000)
            SelIcone -= Decalage
            FenPrincipal.OrgaFenPrincipal()
        End If
    End Sub
End Class
