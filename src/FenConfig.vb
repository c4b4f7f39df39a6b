''' <summary>
''' A settings window whose controls write the program's shared settings (increment size,
''' data-update date, author filter, mouse pointer, window mode and window limits) as soon as they
''' change, with no separate save step. Load runs FenConfigInit, which fills every list from those
''' settings and from the Auteurs table, and then calls InitMsgConfig to set the captions from Msg.
''' A language change runs FenConfigInit again so that the translated lists are refilled. Each
''' Activated sets FenActive to 4 and disables FenPrincipal's move, text and size buttons, and
''' Sortie sets FenActive back to 1. The remaining buttons open management dialogs or draw image
''' footprints and sites onto GraphPhases.
''' </summary>
Friend Class FenConfig
    Inherits System.Windows.Forms.Form
#Region "Chargements Activations Désactivations et Touches"
    ''' <summary>
    ''' Runs on every activation, not only the first. The date picker is therefore reloaded from
    ''' DateMajData each time, and FenPrincipal's buttons are disabled again. Nothing in this form
    ''' enables them again.
    ''' </summary>
    Private Sub FenConfig_Activated(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Activated
        FenActive = 4
        DefDateMajData.Value = DateMajData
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
    Private Sub Touches(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown
        ActionTouche(eventArgs, Me.Name)
    End Sub
    Private Sub FenConfig_Move(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Move
        ControlePosFen(Me)
    End Sub
#End Region
#Region "Initialisation"
    ''' <summary>
    ''' Public because it is rerun after each language change, as well as from Load. Each list this
    ''' method clears itself is rebuilt from scratch, so a rerun does not duplicate entries.
    ''' </summary>
    Public Sub FenConfigInit()
        'Init Langues
        LectureLangues(ListeLangues)
        InitMsgConfig()
        'Init inc/dec
        Dim Cpt As Int16
        ListeIncDec.Items.Clear()
        ' Offers 10, 20, … 90. For TailleIncDec = 30 the match is at Cpt = 3, which selects index
        ' 2. A value outside these nine leaves no item selected.
        For Cpt = 1 To 9
            ListeIncDec.Items.Add(CStr(Cpt * 10))
            If TailleIncDec = Cpt * 10 Then ListeIncDec.SelectedIndex = Cpt - 1
        Next Cpt
        'Init MAJ Data
        DefDateMajData.Value = DateMajData
        'Init Liste des auteurs
        Dim RsAut As New ADODB.Recordset
        ListeAuteurs.Items.Clear()
        ' Reads every row of Auteurs. The filter on Num below is the only thing that separates the
        ' catch-all row from real authors.
        RsAut.Open("Auteurs", DB, ADODB.CursorTypeEnum.adOpenStatic, ADODB.LockTypeEnum.adLockOptimistic)
        Do While Not RsAut.EOF
            If Val(RsAut.Fields("Num").Value) <> 0 Then
                ' Gives "Nom Prenom", then 50 spaces, then Num padded to five digits. For Num 42
                ' the item ends in "00042", which is the suffix that
                ' ListeAuteurs_SelectedIndexChanged parses back.
                ListeAuteurs.Items.Add(RsAut.Fields("Nom").Value.ToString & " " & RsAut.Fields("Prenom").Value.ToString & Space(50) & Format(RsAut.Fields("Num").Value, "00000"))
            Else
                ' Number 0 is the catch-all entry. It shows Msg(228) instead of a name and matches
                ' FiltreAuteur = 0 below.
                ListeAuteurs.Items.Add(Msg(228) & Space(50) & Format(RsAut.Fields("Num").Value, "00000"))
            End If
            RsAut.MoveNext()
        Loop
        RsAut.Close()
        ' After Clear no item is selected, so a matching Text raises
        ' ListeAuteurs_SelectedIndexChanged. That handler rewrites FiltreAuteur and, when
        ' filtering is on, hides the image window and reloads the sites during initialisation.
        If FiltreAuteur <> 0 Then
            ' On a DropDownList, setting Text selects only an item with exactly this text.
            ' NomAuteur(…, 3) must produce the same name form as the Items.Add above, or nothing is selected.
            ListeAuteurs.Text = NomAuteur(FiltreAuteur, 3) & Space(50) & Format(FiltreAuteur, "00000")
        Else
            ' The literal "00000" is what Format(0, "00000") gives for the catch-all row, so this
            ' text matches that item exactly.
            ListeAuteurs.Text = Msg(228) & Space(50) & "00000"
        End If
        'Init Limites fenetre
        ChkLimitesFen.Checked = LimitesFen
    End Sub
    ''' <summary>
    ''' Load fires only when the form is first shown. Sortie merely hides the form, so later
    ''' refreshes come from Activated and the language handler.
    ''' </summary>
    Private Sub FenConfig_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        FenConfigInit()
    End Sub
#End Region
#Region "Boutons diverses"
    Private Sub BtnOk_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles BtnOk.Click
        Sortie()
    End Sub
    Private Sub BtnImages_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles BtnImages.Click
        ' The image window is shown modeless before the modal management dialog, so it stays open
        ' alongside that dialog.
        FenImages.Show()
        FenGestImages.ShowDialog()
    End Sub
    Private Sub BtnCartes_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles BtnCartes.Click
        FenCartes.Show()
        FenGestCartes.ShowDialog()
    End Sub
    Private Sub BtnAuteurs_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles BtnAuteurs.Click
        FenGestAuteurs.ShowDialog()
    End Sub
    Private Sub BtnRecup_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles BtnRecup.Click
        'on nettoie le repertoire recup (pour être sur que tout est OK)
        Dim NbPhases As Int32
        Dim NbCartes As Int32
        Dim NbImages As Int32
        Cursor.Current = Cursors.WaitCursor
        ' NettoyeImg returns a count for each folder. The three counts are reported together, each
        ' followed by Msg(268) and its Recup subfolder.
        NbPhases = NettoyeImg(RepPhases, "Phases")
        NbCartes = NettoyeImg(RepCartes, "Cartes")
        NbImages = NettoyeImg(RepImages, "Images")
        Cursor.Current = Cursors.Default
        MsgBox(CStr(NbPhases) & " " & Msg(268) & " Recup\Phases\" & vbCrLf & CStr(NbCartes) & " " & Msg(268) & " Recup\Cartes\" & vbCrLf & CStr(NbImages) & " " & Msg(268) & " Recup\Images\", MsgBoxStyle.Exclamation, Msg(266))
    End Sub
    Private Sub BtnSites_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles BtnSites.Click
        FenGestSites.ShowDialog()
    End Sub
    Private Sub BtnPhases_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles BtnPhases.Click
        FenGestPhases.ShowDialog()
    End Sub
    Private Sub BtnTxtImages_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles BtnTxtImages.Click
        FenTxtImages.ShowDialog()
    End Sub
    Private Sub BtnTxtPhases_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles BtnTxtPhases.Click
        FenTxtPhases.ShowDialog()
    End Sub
    Private Sub BtnMessages_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles BtnMessages.Click
        FenMessages.ShowDialog()
    End Sub
    Private Sub BtnCouleurs_Click(sender As Object, e As EventArgs) Handles BtnCouleurs.Click
        FenCouleurs.ShowDialog()
    End Sub
    Private Sub BtnIcones_Click(sender As Object, e As EventArgs) Handles BtnIcones.Click
        FenIcones.ShowDialog()
    End Sub
    Private Sub BtnExport_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles BtnExport.Click
        FenExports.ShowDialog()
    End Sub
    Private Sub BtnImport_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles BtnImport.Click
        'on masque les fenetres si affichés
        If FenCartes.Visible = True Then FenPrincipal.MasquageFenCartes()
        If FenImages.Visible = True Then FenPrincipal.MasquageFenImages()
        FenImports.ShowDialog()
    End Sub
    Private Sub BtnAffSites_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles BtnAffSites.Click
        AffSites()
    End Sub
    Private Sub BtnCouverture_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles BtnCouverture.Click
        Dim RectImageGeo As Rectangle
        Dim RsTmp As New ADODB.Recordset
        RsTmp.Open("Images", DB, ADODB.CursorTypeEnum.adOpenStatic, ADODB.LockTypeEnum.adLockOptimistic)
        Do While Not RsTmp.EOF
            ' With filtering off, every row is drawn, and with it on, only rows whose Auteur
            ' equals FiltreAuteur. Or does not short-circuit, so CInt of the Auteur field is
            ' evaluated on every row either way.
            If Not FiltrageAuteur Or (FiltreAuteur = CInt(RsTmp.Fields("Auteur").Value)) Then
                CalculRectangulaire(Val(RsTmp.Fields("X").Value), Val(RsTmp.Fields("Y").Value), Val(RsTmp.Fields("XC").Value), Val(RsTmp.Fields("YC").Value), RectImageGeo)
                ' Each footprint is filled light blue and then outlined in black, so overlapping
                ' rectangles keep their borders visible.
                GraphPhases.FillRectangle(Brushes.LightBlue, RectImageGeo)
                GraphPhases.DrawRectangle(Pens.Black, RectImageGeo)
            End If
            RsTmp.MoveNext()
        Loop
        RsTmp.Close()
    End Sub
    ''' <summary>
    ''' Draws every site as a 6×6 dot. Sites with SitePri = 0 are red when NbImgSite returns 0 and
    ''' lime otherwise. Other sites are orange when it returns 0 and green-yellow otherwise.
    ''' </summary>
    Private Sub AffSites()
        Dim CouleurSite As System.Drawing.Color
        Dim RsTmp As New ADODB.Recordset
        RsTmp.Open("Sites", DB, ADODB.CursorTypeEnum.adOpenStatic, ADODB.LockTypeEnum.adLockOptimistic)
        Do While Not RsTmp.EOF
            If Val(RsTmp.Fields("SitePri").Value) = 0 Then
                If NbImgSite(RsTmp.Fields("Num").Value) = 0 Then
                    CouleurSite = Color.Red
                Else
                    CouleurSite = Color.Lime
                End If
            Else
                If NbImgSite(RsTmp.Fields("Num").Value) = 0 Then
                    CouleurSite = Color.Orange
                Else
                    CouleurSite = Color.GreenYellow
                End If
            End If
            TransCoord(Val(RsTmp.Fields("CoordX").Value), Val(RsTmp.Fields("CoordY").Value))
            ' A new brush is created for each site and disposed by Using. Pens.Black is a shared
            ' system pen and is not disposed.
            Using BrsSite As New SolidBrush(CouleurSite)
                ' Positions are read from TmpX and TmpY after TransCoord. The -3 offset centres
                ' the 6-pixel circle: TmpX = 120 with ImgLuneLeft = 20 gives x from 97 to 103,
                ' centred on 100.
                GraphPhases.FillEllipse(BrsSite, CInt(TmpX - ImgLuneLeft - 3), CInt(TmpY - ImgLuneTop - 3), 6, 6)
            End Using
            GraphPhases.DrawEllipse(Pens.Black, CInt(TmpX - ImgLuneLeft - 3), CInt(TmpY - ImgLuneTop - 3), 6, 6)
            RsTmp.MoveNext()
        Loop
        RsTmp.Close()
    End Sub
    Private Sub DefDateMajData_ValueChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles DefDateMajData.ValueChanged
        ' Writes straight into the shared setting. When Activated loads a different DateMajData
        ' into the picker, this event fires and stores that same value back.
        DateMajData = DefDateMajData.Value
    End Sub
    ''' <summary>
    ''' Rerun through FenConfigInit after every language change, so each caption, tooltip and
    ''' translated list item is reassigned from Msg.
    ''' </summary>
    Public Sub InitMsgConfig()
        Me.Text = Msg(2)
        ToolTip.SetToolTip(BtnOk, Msg(274))
        ZoneLangue.Text = Msg(48)
        ToolTip.SetToolTip(ZoneLangue, Msg(53))
        ToolTip.SetToolTip(ListeLangues, Msg(53))
        ZoneIncDec.Text = Msg(54)
        ToolTip.SetToolTip(ListeIncDec, Msg(55))
        ToolTip.SetToolTip(ZoneIncDec, Msg(55))
        ZoneSouris.Text = Msg(91)
        ToolTip.SetToolTip(ZoneSouris, Msg(97))
        ZoneAuteurs.Text = Msg(161)
        ToolTip.SetToolTip(ZoneAuteurs, Msg(210))
        BtnExport.Text = Msg(234)
        ToolTip.SetToolTip(BtnExport, Msg(243))
        BtnImport.Text = Msg(242)
        ToolTip.SetToolTip(BtnImport, Msg(243))
        BtnCouleurs.Text = Msg(275)
        ToolTip.SetToolTip(BtnCouleurs, Msg(47))
        BtnIcones.Text = Msg(317)
        ToolTip.SetToolTip(BtnIcones, Msg(316))
        ToolTip.SetToolTip(ListeAuteurs, Msg(210))
        ToolTip.SetToolTip(ListePointeurs, Msg(97))
        ListePointeurs.Items.Clear()
        ListePointeurs.Items.Add(Msg(92))
        ListePointeurs.Items.Add(Msg(93))
        ListePointeurs.Items.Add(Msg(94))
        ListePointeurs.Items.Add(Msg(95))
        ListePointeurs.Items.Add(Msg(96))
        ' Preselects the text that matches PointeurSouris. If the selection changes,
        ' ListePointeurs_SelectedIndexChanged fires and applies the cursor to the three picture
        ' boxes. For any other cursor, no Text is assigned here.
        Select Case PointeurSouris
            Case Cursors.Default
                ListePointeurs.Text = Msg(92)
            Case Cursors.Arrow
                ListePointeurs.Text = Msg(93)
            Case Cursors.Cross
                ListePointeurs.Text = Msg(94)
            Case Cursors.SizeAll
                ListePointeurs.Text = Msg(95)
            Case Cursors.UpArrow
                ListePointeurs.Text = Msg(96)
        End Select
        ZoneMajData.Text = Msg(164)
        ToolTip.SetToolTip(ZoneMajData, Msg(273))
        ToolTip.SetToolTip(DefDateMajData, Msg(273))
        ZoneAffFen.Text = Msg(185)
        ToolTip.SetToolTip(ZoneAffFen, Msg(188))
        ToolTip.SetToolTip(LstModeMDI, Msg(188))
        ToolTip.SetToolTip(ChkLimitesFen, Msg(438))
        ChkLimitesFen.Text = Msg(437)
        ' This flag makes LstModeMDI_SelectedIndexChanged ignore the events raised while the list is refilled
        ' and preselected. Without it, every language change would overwrite ModeMDI and show the
        ' restart message.
        LstModeMDI.Tag = "PasMessage"
        LstModeMDI.Items.Clear()
        LstModeMDI.Items.Add(Msg(431))
        LstModeMDI.Items.Add(Msg(432))
        LstModeMDI.Items.Add(Msg(433))
        ' ModeMDI is used directly as an index, so it must be 0, 1 or 2. Any other value makes
        ' Items.Item throw.
        LstModeMDI.Text = LstModeMDI.Items.Item(ModeMDI).ToString
        ' The Tag must end up as a non-null string, because LstModeMDI_SelectedIndexChanged calls Tag.ToString.
        LstModeMDI.Tag = ""
        ZoneCouverture.Text = Msg(183)
        BtnCouverture.Text = Msg(184)
        ToolTip.SetToolTip(BtnCouverture, Msg(186))
        BtnAffSites.Text = Msg(189)
        ToolTip.SetToolTip(BtnAffSites, Msg(187))
        ToolTip.SetToolTip(ZoneRecup, Msg(267))
        ZoneRecup.Text = Msg(266)
        ToolTip.SetToolTip(BtnRecup, Msg(267))
        BtnRecup.Text = Msg(266)
        ZoneGestion.Text = Msg(190)
        BtnAuteurs.Text = Msg(157)
        ToolTip.SetToolTip(BtnAuteurs, Msg(166))
        BtnMessages.Text = Msg(172)
        ToolTip.SetToolTip(BtnMessages, Msg(173))
        BtnPhases.Text = Msg(195)
        ToolTip.SetToolTip(BtnPhases, Msg(198))
        BtnSites.Text = Msg(189)
        ToolTip.SetToolTip(BtnSites, Msg(191))
        BtnTxtPhases.Text = Msg(174) & " " & Msg(195)
        ToolTip.SetToolTip(BtnTxtPhases, Msg(196))
        BtnImages.Text = Msg(160)
        ToolTip.SetToolTip(BtnImages, Msg(211))
        BtnTxtImages.Text = Msg(174) & " " & Msg(160)
        ToolTip.SetToolTip(BtnTxtImages, Msg(212))
        BtnCartes.Text = Msg(229)
        ToolTip.SetToolTip(BtnCartes, Msg(232))
        BtnReInit.Text = Msg(45)
        ZoneReInit.Text = Msg(44)
        ToolTip.SetToolTip(BtnReInit, Msg(46))
        ToolTip.SetToolTip(ZoneReInit, Msg(46))
    End Sub
    Private Sub ListeAuteurs_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles ListeAuteurs.SelectedIndexChanged
        ' Every author entry ends with 50 spaces and a five-digit number, so the last six
        ' characters are a space plus the number. For example "...name" + 50 spaces + "00042"
        ' gives " 00042", which becomes 42. Any change to the item format in FenConfigInit
        ' must keep this suffix.
        FiltreAuteur = CInt(Mid(ListeAuteurs.Text, Len(ListeAuteurs.Text) - 5))
        ' With filtering on, the image window is hidden and the sites are reloaded so both follow
        ' the new author. Otherwise only the tooltip of FenPrincipal's author button is updated
        ' with NomAuteur(…, 1).
        If FiltrageAuteur = True Then
            'on masque la fenêtre images pour qu'elle soit filtrée
            FenPrincipal.MasquageFenImages()
            LectureSites()
        Else
            'on modifie le tooltiptext pour la sélection d'un auteur
            FenPrincipal.ToolTip.SetToolTip(FenPrincipal.BtnAuteurs, Msg(231) & " : " & NomAuteur(FiltreAuteur, 1))
        End If
    End Sub
    Private Sub ListeIncDec_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles ListeIncDec.SelectedIndexChanged
        ' The list holds only "10" to "90", so CInt always gets a number here.
        TailleIncDec = CInt(ListeIncDec.Text)
    End Sub
    Private Sub ListeLangues_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles ListeLangues.SelectedIndexChanged
        ' The comparison prevents repeated work. If refilling ListeLangues inside FenConfigInit
        ' raises this event with the same text, Langue already matches and nothing runs again.
        If Langue <> ListeLangues.Text Then
            Langue = ListeLangues.Text
            ChangeLangue()
            ' The pointer list holds translated texts that ListePointeurs_SelectedIndexChanged compares against Msg, and the
            ' author list shows Msg(228). They must therefore be refilled after every language change.
            FenConfigInit()
        End If
    End Sub
    Private Sub ListePointeurs_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles ListePointeurs.SelectedIndexChanged
        ' Matching is by translated text, so the five Msg values must differ. If none matches,
        ' PointeurSouris keeps its previous cursor, which is still applied to the three picture
        ' boxes below.
        Select Case ListePointeurs.Text
            Case Msg(92) : PointeurSouris = Cursors.Default
            Case Msg(93) : PointeurSouris = Cursors.Arrow
            Case Msg(94) : PointeurSouris = Cursors.Cross
            Case Msg(95) : PointeurSouris = Cursors.SizeAll
            Case Msg(96) : PointeurSouris = Cursors.UpArrow
        End Select
        FenPhases.ImgLune.Cursor = PointeurSouris
        FenImages.PictImage.Cursor = PointeurSouris
        FenCartes.PictCarte.Cursor = PointeurSouris
    End Sub
    Private Sub BtnReInit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnReInit.Click
        ' DefaultButton2 makes No the default, so pressing Enter cancels. Settings and icons are
        ' reset only on Yes, and then Quitter(False) is called.
        If MsgBox(Msg(25), MsgBoxStyle.YesNo + MsgBoxStyle.Critical + MsgBoxStyle.DefaultButton2) = MsgBoxResult.Yes Then
            Call ReInitParametres()
            Call ReInitIcones()
            MsgBox(Msg(51), MsgBoxStyle.Exclamation)
            Quitter(False)
        End If
    End Sub
    Private Sub Sortie()
        ' Hiding keeps the instance and its control values for the next Show. FenActive returns to
        ' 1 after Activated had set it to 4.
        Me.Hide()
        FenActive = 1
    End Sub
    ''' <summary>
    ''' Wired to SelectedValueChanged despite its name. ModeMDI stores the index 0 to 2, the same
    ''' index InitMsgConfig uses to preselect the item.
    ''' </summary>
    Private Sub LstModeMDI_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LstModeMDI.SelectedValueChanged
        If LstModeMDI.Tag.ToString = "" Then
            ModeMDI = LstModeMDI.SelectedIndex
            MsgBox(Msg(434), MsgBoxStyle.Exclamation)
        End If
    End Sub
    Private Sub ChkLimitesFen_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ChkLimitesFen.CheckedChanged
        ' Stored immediately, with no confirmation message, unlike the window-mode list.
        LimitesFen = ChkLimitesFen.Checked
    End Sub

#End Region
End Class
