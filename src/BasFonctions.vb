' Start-up, layout and persistence routines shared by the program's windows. Initialisations
' drives start-up: it creates the working folders, fills module globals and form properties from
' the Parametres table through LectureParam, loads the message texts, icons and site list, then
' shows the phase, image and map views and brings back the saved window mode. TransCoord and
' LocalisationSite convert between longitude/latitude in degrees and pixels of the phase picture;
' TransCoord hands its result back in the globals TmpX and TmpY, which the caller reads right
' after each call. Every drawing routine reads shared state (PhaseAct, ImageAct, CarteAct,
' SiteAct, Couleurs, Msg), so PhaseAct must be loaded before zones or texts are projected. At
' exit, SauvegardeParam writes the settings back under the same numbers and Quitter compacts and
' copies the database before ending the process.
Imports System.IO

Module BasFonctions
#Region "Initialisations"
    ''' <summary>
    ''' Start-up sequence, and its order matters: LectureParam runs first because it sets Langue,
    ''' fills Msg, reads every flag and sets the visibility of the image, sites, config and map
    ''' windows, which the later steps all rely on.
    ''' </summary>
    Public Sub Initialisations()
        'Création des répertoires si nécessaire (sauf pour Recup\ et ImpExp\ créés par l'installation)
        With My.Computer.FileSystem
            ' Each folder is created only when missing, so running this on an existing install
            ' changes nothing on disk. The three subfolders are built by joining RepRecup with a
            ' relative name, so one of the two parts must carry the path separator.
            If Not .DirectoryExists(RepImpExp) Then
                .CreateDirectory(RepImpExp)
            End If
            If Not .DirectoryExists(RepRecup) Then
                .CreateDirectory(RepRecup)
            End If
            If Not .DirectoryExists(RepRecup + RepPhases) Then
                .CreateDirectory(RepRecup + RepPhases)
            End If
            If Not .DirectoryExists(RepRecup + RepImages) Then
                .CreateDirectory(RepRecup + RepImages)
            End If
            If Not .DirectoryExists(RepRecup + RepCartes) Then
                .CreateDirectory(RepRecup + RepCartes)
            End If
        End With
        ' The design-time offset of the moon picture inside its window is captured once here.
        ' TransCoord, CalculTextesPhase, LocalisationSite and the frame drawing all add or
        ' subtract ImgLuneLeft/ImgLuneTop, so this must come before anything projects a
        ' coordinate.
        ImgLuneTop = FenPhases.ImgLune.Top
        ImgLuneLeft = FenPhases.ImgLune.Left

        'Lecture des données constantes
        Dim FenTmp As Integer = LectureParam()
        LectureIcones()
        LectureSites()
        MajEtiqu()
        AffInfoBulles()
        InitTextesPhase()
        ' Local alias of the main form; it is released at the end of the display steps.
        Dim FP As FenPrincipal = FenPrincipal
        ' With False these two calls toggle nothing. They only set the button and menu icons and
        ' the tooltips to match the AfficheTextesPhase and AfficheTextesImage flags read just
        ' above.
        MasquageTextesPhase(False)
        MasquageTextesImage(False)

        'Chargement des formulaires
        FenPhases.Show()
        ' AffichagePhase loads PhaseAct (libration, margins, disc diameter, file size) and sizes
        ' the phase window. All later projections of texts, zones and the site marker depend on
        ' these values, so it runs before any image or map is displayed.
        AffichagePhase()
        FP.BtnChoixPhase.Enabled = True
        FP.BtnVersion.Focus()
        ' Re-applying the stored height makes the list inside the sites window fit it, and pushes
        ' the window up if its bottom would leave the screen.
        ChangeTailleSites(FenSites.Height)
        If FenSites.Visible Then
            FP.BtnSites.Image = My.Resources.IcoSites_2
        Else
            FP.BtnSites.Image = My.Resources.IcoSites_1
        End If
        ' Rebuilds the coordinate grid of sites from the list rows as they stand now, before a
        ' site is selected below.
        LectureTableSites()
        If FenImages.Visible Then
            FP.BtnImages.Enabled = True
            FP.BtnImages.Image = My.Resources.IcoImages_2
            FenSites.SelectionSite(SiteAct.NumLigne) 'déclenche l'affichage de la 1ère image du site courant
            ' Columns 2 and 4 hold the longitude and latitude shifted by +90 and formatted
            ' "000.0", so subtracting 90 restores the signed degrees: "077.7" gives -12.3 and
            ' "135.0" gives 45. CPX/CPY then place the site marker drawn by AfficheGraphPhases.
            CPX = CDbl(FenSites.ListeSites.Items(SiteAct.NumLigne).SubItems(2).Text) - 90 'reprise des coord du site courant
            CPY = CDbl(FenSites.ListeSites.Items(SiteAct.NumLigne).SubItems(4).Text) - 90
        Else
            FP.BtnImages.Enabled = False
            FP.BtnImages.Image = My.Resources.IcoImages_1
        End If
        If FiltrageAuteur Then
            FP.BtnAuteurs.Image = My.Resources.IcoAuteurs_2
        Else
            FP.BtnAuteurs.Image = My.Resources.IcoAuteurs_1
        End If
        ' Inversion stores the two mirror toggles as one RotateFlipType: RotateNoneFlipX is the
        ' horizontal mirror, Rotate180FlipX (equal to a vertical flip) the vertical mirror, and
        ' Rotate180FlipNone both at once. An icon ending in _2 marks an active mirror, on the main
        ' buttons and on the menus of both picture windows. Any other stored value leaves the
        ' icons as designed.
        Select Case Inversion
            Case RotateFlipType.RotateNoneFlipNone
                FP.BtnHoriz.Image = My.Resources.IcoMiroirHoriz_1
                FP.BtnVerti.Image = My.Resources.IcoMiroirVerti_1
                FenImages.MenuMiroirHorizontal.Image = My.Resources.IcoMiroirHoriz_1
                FenImages.MenuMiroirVertical.Image = My.Resources.IcoMiroirVerti_1
                FenCartes.MenuMiroirHorizontal.Image = My.Resources.IcoMiroirHoriz_1
                FenCartes.MenuMiroirVertical.Image = My.Resources.IcoMiroirVerti_1
            Case RotateFlipType.RotateNoneFlipX
                FP.BtnHoriz.Image = My.Resources.IcoMiroirHoriz_2
                FP.BtnVerti.Image = My.Resources.IcoMiroirVerti_1
                FenImages.MenuMiroirHorizontal.Image = My.Resources.IcoMiroirHoriz_2
                FenImages.MenuMiroirVertical.Image = My.Resources.IcoMiroirVerti_1
                FenCartes.MenuMiroirHorizontal.Image = My.Resources.IcoMiroirHoriz_2
                FenCartes.MenuMiroirVertical.Image = My.Resources.IcoMiroirVerti_1
            Case RotateFlipType.Rotate180FlipX
                FP.BtnHoriz.Image = My.Resources.IcoMiroirHoriz_1
                FP.BtnVerti.Image = My.Resources.IcoMiroirVerti_2
                FenImages.MenuMiroirHorizontal.Image = My.Resources.IcoMiroirHoriz_1
                FenImages.MenuMiroirVertical.Image = My.Resources.IcoMiroirVerti_2
                FenCartes.MenuMiroirHorizontal.Image = My.Resources.IcoMiroirHoriz_1
                FenCartes.MenuMiroirVertical.Image = My.Resources.IcoMiroirVerti_2
            Case RotateFlipType.Rotate180FlipNone
                FP.BtnHoriz.Image = My.Resources.IcoMiroirHoriz_2
                FP.BtnVerti.Image = My.Resources.IcoMiroirVerti_2
                FenImages.MenuMiroirHorizontal.Image = My.Resources.IcoMiroirHoriz_2
                FenImages.MenuMiroirVertical.Image = My.Resources.IcoMiroirVerti_2
                FenCartes.MenuMiroirHorizontal.Image = My.Resources.IcoMiroirHoriz_2
                FenCartes.MenuMiroirVertical.Image = My.Resources.IcoMiroirVerti_2
        End Select
        ' AffichageImage reloads the current image and its texts through InitTextesImage;
        ' CalculTextesImages then scales the text positions to the displayed picture and draws
        ' them.
        If FenImages.Visible Then
            AffichageImage()
            CalculTextesImages()
        End If
        If FenCartes.Visible Then
            AffichageCarte()
            FP.BtnCartes.Image = My.Resources.IcoCartes_2
            FP.ToolTip.SetToolTip(FenPrincipal.BtnCartes, Msg(226))
        End If
        ' With False neither call toggles its flag: they set icons and tooltips for CercleLune and
        ' SiteAct.Clignote. Clignotement also redraws the image overlay when blinking is off.
        AffTourLune(False)
        Clignotement(False)
        FP = Nothing

        'Mise au 1er plan de la fenêtre active
        Select Case FenTmp
            ' Only the window saved as active is brought forward; cases 2 to 5 act only if that
            ' window came back visible, and any other number leaves the stacking order the Show
            ' calls produced.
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

        'MDI
        FenMDI.Top = FenMDITop
        ' The container's saved geometry is applied in every mode, even when it stays hidden.
        FenMDI.Left = FenMDILeft
        FenMDI.Height = FenMDIHauteur
        FenMDI.Width = FenMDILargeur
        ' ModeMDI 0 keeps separate top-level windows and hides the container. Mode 1 shows the
        ' container maximised and borderless; mode 2 shows it as a normal sizable window and
        ' blanks the main window's caption. The children were attached to FenMDI in LectureParam
        ' only when ModeMDI is not 0.
        Select Case ModeMDI
            Case 0
                FenPhases.Opacity = 100
                FenImages.Opacity = 100
                FenCartes.Opacity = 100
                FenSites.Opacity = 100
                FenConfig.Opacity = 100
                FenPrincipal.Text = My.Application.Info.Title
                FenMDI.Visible = False
            Case 1
                FenMDI.Visible = True
                FenMDI.WindowState = FormWindowState.Maximized
                FenMDI.FormBorderStyle = FormBorderStyle.None
                FenPrincipal.Text = My.Application.Info.Title
            Case 2
                FenMDI.Visible = True
                FenMDI.WindowState = FormWindowState.Normal
                FenMDI.FormBorderStyle = FormBorderStyle.Sizable
                FenPrincipal.Text = " "
        End Select

        'Affichage version si le paramètre est sélectionné
        If FenVersion.ChkVersionDebut.Checked Then
            ' The version window is modal and comes last, once every other window has been laid
            ' out.
            FenVersion.ShowDialog()
        End If
    End Sub
    'Remise à 0 des seuls paramètres de fin (mode MDI, fenêtres, ...) + remise en ordre des icones du menu principal 
    Public Sub ReInitParametres()
        ' Copies the Defaut column into Parametre for every row except Num 10, with one Update per
        ' row. Nothing running is changed: the defaults only take effect when LectureParam reads
        ' them at the next start. If SauvegardeParam runs afterwards, it overwrites them with the
        ' current values.
        Dim RecParam As New ADODB.Recordset
        RecParam.Open("Parametres", DB, ADODB.CursorTypeEnum.adOpenStatic, ADODB.LockTypeEnum.adLockOptimistic)
        With RecParam
            While Not .EOF
                If Val(.Fields("Num").Value) <> 10 Then
                    .Fields("Parametre").Value = .Fields("Defaut").Value
                    .Update()
                End If
                .MoveNext()
            End While
            .Close()
        End With
    End Sub
#End Region

#Region "Paramètres"
    ''' <summary>
    ''' Windows shell call that finds the program associated with a file. AffichageAide uses it to
    ''' find the PDF reader: the ANSI entry point writes a path ending in Chr(0) into the string
    ''' passed as LpResult, so the caller has to pass a buffer that is already filled.
    ''' </summary>
    Private Declare Function FindExecutable Lib "shell32.dll" Alias "FindExecutableA" (ByVal lpFile As String, ByVal lpDirectory As String, ByVal LpResult As String) As Long
    'Lecture des paramètres généraux et renvoi du numéro de fenêtre active
    Public Function LectureParam() As Integer
        ' Reads each setting by its Num through the LectParam helpers. Every helper rewinds and
        ' searches the whole recordset, so reads may come in any order, except where one value
        ' needs another (noted below). Each Num read here must exist in the table, and
        ' SauvegardeParam writes back under the same numbers.
        Dim RecParam As New ADODB.Recordset
        Dim FenActiveSauvee As Integer
        RecParam.Open("Parametres", DB, ADODB.CursorTypeEnum.adOpenStatic, ADODB.LockTypeEnum.adLockOptimistic)
        ' The MDI mode is read first because the child forms must get their MdiParent before they
        ' are positioned and made visible further down.
        ModeMDI = LectParamI(RecParam, 5)
        If ModeMDI <> 0 Then
            'Fenêtres filles si mode MDI
            FenMDI.IsMdiContainer = True
            FenPrincipal.MdiParent = FenMDI
            FenPhases.MdiParent = FenMDI
            FenImages.MdiParent = FenMDI
            FenCartes.MdiParent = FenMDI
            FenConfig.MdiParent = FenMDI
            FenSites.MdiParent = FenMDI
        End If
        FenMDITop = LectParamI(RecParam, 6)
        FenMDILeft = LectParamI(RecParam, 7)
        FenMDIHauteur = LectParamI(RecParam, 8)
        FenMDILargeur = LectParamI(RecParam, 9)
        ' Langue names a column of the Messages table, so it must be set before LectureMessages
        ' fills Msg from that column.
        Langue = LectParamS(RecParam, 15)
        LectureMessages()
        LimitesFen = LectParamB(RecParam, 800)
        DateMajData = LectParamS(RecParam, 20)
        FiltrageAuteur = LectParamB(RecParam, 30)
        FiltreAuteur = LectParamI(RecParam, 40)
        ' The phase number that AffichagePhase will load.
        PhaseAct.Jour = LectParamI(RecParam, 50)
        NumImgLst = LectParamI(RecParam, 60)
        ' A row position in the sorted sites list, not a site number; LectureSites selects this
        ' row after re-sorting.
        SiteAct.NumLigne = LectParamI(RecParam, 70)
        FenActive = LectParamI(RecParam, 80)
        FenActiveSauvee = FenActive
        FenPrincipal.Width = LectParamI(RecParam, 90)
        AfficheTextesPhase = LectParamB(RecParam, 100)
        AfficheTextesImage = LectParamB(RecParam, 110)
        TimeZone = LectParamI(RecParam, 120)
        HeureEte = LectParamB(RecParam, 130)
        TailleIncDec = LectParamI(RecParam, 140)
        CouleurSite = LectParamI(RecParam, 150)
        CouleurCadreImages = LectParamI(RecParam, 151)
        CouleurCadreCartes = LectParamI(RecParam, 152)
        CouleurTextesImages = LectParamI(RecParam, 153)
        CouleurTextesPhases = LectParamI(RecParam, 154)
        CouleurTraits = LectParamI(RecParam, 155)
        CouleurTourLune = LectParamI(RecParam, 156)
        ' Couleurs is the palette, stored from Num 160 up to 160+NbrCoul. The Couleur* values read
        ' just above are indexes into it, not colours, which is why SiteAct.Flash is taken through
        ' Couleurs(...).
        For J As Integer = 0 To NbrCoul
            Couleurs(J) = LectParamI(RecParam, 160 + J)
        Next
        SiteAct.Flash = Couleurs(CouleurTextesImages)
        SiteAct.Clignote = LectParamB(RecParam, 240)
        SiteAct.CoordX = LectParamI(RecParam, 260)
        SiteAct.CoordY = LectParamI(RecParam, 261)
        ' Each font is stored as three settings (name, size, style), written back by
        ' SauvegardeParam from Name, Size and Style under the same numbers.
        PoliceImg = New Font(LectParamS(RecParam, 280), LectParamI(RecParam, 282), CType(LectParamI(RecParam, 284), FontStyle))
        PolicePha = New Font(LectParamS(RecParam, 290), LectParamI(RecParam, 292), CType(LectParamI(RecParam, 294), FontStyle))
        Inversion = LectParamI(RecParam, 310)
        Latitude = LectParamI(RecParam, 320)
        Longitude = LectParamI(RecParam, 321)
        ' Only these five names are recognised; any other stored text leaves PointeurSouris
        ' unchanged. SauvegardeParam writes the same five names.
        Select Case LectParamS(RecParam, 340)
            Case "Default"
                PointeurSouris = Cursors.Default
            Case "Arrow"
                PointeurSouris = Cursors.Arrow
            Case "Cross"
                PointeurSouris = Cursors.Cross
            Case "SizeAll"
                PointeurSouris = Cursors.SizeAll
            Case "UpArrow"
                PointeurSouris = Cursors.UpArrow
        End Select
        CercleLune = LectParamB(RecParam, 350)
        FenPhases.Top = LectParamI(RecParam, 360)
        FenPhases.Left = LectParamI(RecParam, 361)
        FenPhases.Height = LectParamI(RecParam, 362)
        FenPhases.ImgLune.Cursor = PointeurSouris
        FenImages.Top = LectParamI(RecParam, 390)
        FenImages.Left = LectParamI(RecParam, 391)
        FenImages.Height = LectParamI(RecParam, 392)
        FenImages.PictImage.Cursor = PointeurSouris
        ' Setting Visible to True on a form shows it, so the image, sites, config and map windows
        ' can appear here, before Initialisations shows the phase window.
        FenImages.Visible = LectParamB(RecParam, 420)
        FenPrincipal.Top = LectParamI(RecParam, 430)
        FenPrincipal.Left = LectParamI(RecParam, 431)
        FenChoixPhaseTop = LectParamI(RecParam, 440)
        FenChoixPhaseLeft = LectParamI(RecParam, 441)
        ' The sort column and order are read before LectureSites, which builds the list comparer
        ' from them.
        ColTriSites = LectParamI(RecParam, 600)
        FenSites.ListeSites.Sorting = LectParamI(RecParam, 610)
        FenSites.Top = LectParamI(RecParam, 450)
        FenSites.Left = LectParamI(RecParam, 451)
        FenSites.Height = LectParamI(RecParam, 452)
        FenSites.Visible = LectParamB(RecParam, 500)
        ' The two radio options are set as opposites, so exactly one filter is in force when
        ' LectureSites reads them.
        FenSites.OptTousSites.Checked = LectParamB(RecParam, 540)
        FenSites.OptSitesPri.Checked = Not FenSites.OptTousSites.Checked
        FenConfig.Top = LectParamI(RecParam, 510)
        FenConfig.Left = LectParamI(RecParam, 511)
        FenConfig.Visible = LectParamB(RecParam, 530)
        CarteAct.Num = LectParamI(RecParam, 550)
        FenCartes.Top = LectParamI(RecParam, 560)
        FenCartes.Left = LectParamI(RecParam, 561)
        FenCartes.Height = LectParamI(RecParam, 562)
        FenCartes.PictCarte.Cursor = PointeurSouris
        FenCartes.Visible = LectParamB(RecParam, 590)
        FenVersion.ChkVersionDebut.Checked = LectParamB(RecParam, 620)
        InfoBulles = LectParamB(RecParam, 630)
        FenAuteursTop = LectParamI(RecParam, 640)
        FenAuteursLeft = LectParamI(RecParam, 641)
        FenExportTop = LectParamI(RecParam, 650)
        FenExportLeft = LectParamI(RecParam, 651)
        FenImportTop = LectParamI(RecParam, 660)
        FenImportLeft = LectParamI(RecParam, 661)
        FenGestCartesTop = LectParamI(RecParam, 670)
        FenGestCartesLeft = LectParamI(RecParam, 671)
        FenGestImagesTop = LectParamI(RecParam, 680)
        FenGestImagesLeft = LectParamI(RecParam, 681)
        FenGestPhasesTop = LectParamI(RecParam, 690)
        FenGestPhasesLeft = LectParamI(RecParam, 691)
        FenGestSitesTop = LectParamI(RecParam, 700)
        FenGestSitesLeft = LectParamI(RecParam, 701)
        FenTxtImagesTop = LectParamI(RecParam, 710)
        FenTxtImagesLeft = LectParamI(RecParam, 711)
        FenTxtPhasesTop = LectParamI(RecParam, 720)
        FenTxtPhasesLeft = LectParamI(RecParam, 721)
        FenInfosTop = LectParamI(RecParam, 730)
        FenInfosLeft = LectParamI(RecParam, 731)
        FenMessagesTop = LectParamI(RecParam, 740)
        FenMessagesLeft = LectParamI(RecParam, 741)
        FenRapportTop = LectParamI(RecParam, 750)
        FenRapportLeft = LectParamI(RecParam, 751)
        FenRapportHauteur = LectParamI(RecParam, 752)
        FenRapportLargeur = LectParamI(RecParam, 753)
        FenCouleursTop = LectParamI(RecParam, 760)
        FenCouleursLeft = LectParamI(RecParam, 761)
        FenIconesTop = LectParamI(RecParam, 770)
        FenIconesLeft = LectParamI(RecParam, 771)
        FenRotationTop = LectParamI(RecParam, 780)
        FenRotationLeft = LectParamI(RecParam, 781)
        PasRotation = LectParamS(RecParam, 790)
        RecParam.Close()
        Return FenActiveSauvee
    End Function
    'Inversion de l'état des infos bulles
    Public Sub InvInfoBulles()
        ' Toggles the flag and resyncs every window; the new state is only stored when
        ' SauvegardeParam writes Num 630.
        InfoBulles = Not InfoBulles
        AffInfoBulles()
    End Sub
    'Affichage des Infos bulles
    Public Sub AffInfoBulles()
        ' Keeps the tooltip state in one place: the icon on the main button and on four window
        ' menus shows it, and every listed form's ToolTip.Active follows InfoBulles so tooltips go
        ' on or off everywhere at once. The forms are reached through their default instances, so
        ' this call creates any that do not exist yet.
        Dim FP As FenPrincipal = FenPrincipal
        If InfoBulles Then
            FP.BtnInfoBulles.Image = My.Resources.IcoBulles_2
            FenImages.MenuInfoBulles.Image = My.Resources.IcoBulles_2
            FenPhases.MenuInfoBulles.Image = My.Resources.IcoBulles_2
            FenCartes.MenuInfoBulles.Image = My.Resources.IcoBulles_2
            FenSites.MenuInfoBulles.Image = My.Resources.IcoBulles_2
            FP.ToolTip.SetToolTip(FP.BtnInfoBulles, Msg(314))
        Else
            FP.BtnInfoBulles.Image = My.Resources.IcoBulles_1
            FenImages.MenuInfoBulles.Image = My.Resources.IcoBulles_1
            FenPhases.MenuInfoBulles.Image = My.Resources.IcoBulles_1
            FenCartes.MenuInfoBulles.Image = My.Resources.IcoBulles_1
            FenSites.MenuInfoBulles.Image = My.Resources.IcoBulles_1
            FP.ToolTip.SetToolTip(FP.BtnInfoBulles, Msg(167))
        End If
        FP.ToolTip.Active = InfoBulles
        FP = Nothing
        FenCartes.ToolTip.Active = InfoBulles
        FenChoixPhase.ToolTip.Active = InfoBulles
        FenConfig.ToolTip.Active = InfoBulles
        FenCouleurs.ToolTip.Active = InfoBulles
        FenEphemerides.ToolTip.Active = InfoBulles
        FenExports.ToolTip.Active = InfoBulles
        FenGestCartes.ToolTip.Active = InfoBulles
        FenGestAuteurs.ToolTip.Active = InfoBulles
        FenGestImages.ToolTip.Active = InfoBulles
        FenGestPhases.ToolTip.Active = InfoBulles
        FenGestSites.ToolTip.Active = InfoBulles
        FenIcones.ToolTip.Active = InfoBulles
        FenImages.ToolTip.Active = InfoBulles
        FenImports.ToolTip.Active = InfoBulles
        FenMessages.ToolTip.Active = InfoBulles
        FenPhases.ToolTip.Active = InfoBulles
        FenSites.ToolTip.Active = InfoBulles
        FenTxtImages.ToolTip.Active = InfoBulles
        FenTxtPhases.ToolTip.Active = InfoBulles
        FenRapport.ToolTip.Active = InfoBulles
        FenRotation.ToolTip.Active = InfoBulles
        FenVersion.ToolTip.Active = InfoBulles
    End Sub
#End Region

#Region "Messages"

    'Lecture des messages (langue courante)
    Public Sub LectureMessages()
        ' Msg is 1-based: the array gets RecordCount + 1 slots, slot 0 is never filled, and the
        ' I-th row of Messages in its natural order becomes Msg(I). The numbers used throughout
        ' the module are therefore row positions and depend on the table keeping its row order.
        Dim RecMsg As New ADODB.Recordset
        Dim I As Integer
        RecMsg.Open("Messages", DB, ADODB.CursorTypeEnum.adOpenStatic, ADODB.LockTypeEnum.adLockOptimistic)
        ReDim Msg(RecMsg.RecordCount)
        For I = 1 To RecMsg.RecordCount
            Msg(I) = RecMsg.Fields(Langue).Value.ToString
            RecMsg.MoveNext()
        Next
        RecMsg.Close()
    End Sub
    'Initialisation pour changement de langue
    Public Sub ChangeMessages()
        ' Only the message table and the labels are refreshed here; ChangeLangue also rebuilds the
        ' site list, the phase texts and the displayed views.
        LectureMessages()
        MajEtiqu()
    End Sub
    'Mise à jour des étiquettes ToolTip (changement de langue)
    Public Sub MajEtiqu()

        'Menu principal
        With FenPrincipal
            ' Writes the current Msg texts into every caption, menu item and tooltip of the main,
            ' phase, image, map and sites windows. Two-state buttons get the text for their
            ' current flag, so this also has to run after the flags are read, as Initialisations
            ' does.
            .ToolTip.SetToolTip(.BtnQuitte, Msg(1))
            .ToolTip.SetToolTip(.BtnVersion, Msg(4))
            .ToolTip.SetToolTip(.BtnAide, Msg(227))
            .ToolTip.SetToolTip(.BtnEphemerides, Msg(3))
            .ToolTip.SetToolTip(.BtnConfig, Msg(2))
            .ToolTip.SetToolTip(.BtnChoixPhase, Msg(11))
            .ToolTip.SetToolTip(.BtnCouleurTextesPhases, Msg(116))
            .ToolTip.SetToolTip(.BtnCouleurTextesImages, Msg(84))
            .ToolTip.SetToolTip(.BtnCouleurCadreImages, Msg(129))
            .ToolTip.SetToolTip(.BtnCouleurCadreCartes, Msg(308))
            .ToolTip.SetToolTip(.BtnCouleurSite, Msg(309))
            .ToolTip.SetToolTip(.BtnCouleurTraits, Msg(310))
            .ToolTip.SetToolTip(.BtnCouleurTourLune, Msg(311))
            .ToolTip.SetToolTip(.BtnTailleMax, Msg(126))
            .ToolTip.SetToolTip(.BtnTaille100, Msg(154))
            .ToolTip.SetToolTip(.BtnTaille50, Msg(155))
            .ToolTip.SetToolTip(.BtnTaillePlus, Msg(5))
            .ToolTip.SetToolTip(.BtnTailleMoins, Msg(6))
            .ToolTip.SetToolTip(.BtnHoriz, Msg(323))
            .ToolTip.SetToolTip(.BtnVerti, Msg(322))
            .ToolTip.SetToolTip(.BtnTextesPlus, Msg(397))
            .ToolTip.SetToolTip(.BtnTextesMoins, Msg(398))
            If SiteAct.Clignote Then
                .ToolTip.SetToolTip(.BtnSiteClignote, Msg(394))
            Else
                .ToolTip.SetToolTip(.BtnSiteClignote, Msg(393))
            End If
            If CercleLune Then
                .ToolTip.SetToolTip(.BtnCercleLune, Msg(396))
            Else
                .ToolTip.SetToolTip(.BtnCercleLune, Msg(395))
            End If
            If AfficheTextesPhase Then
                .ToolTip.SetToolTip(.BtnTextesPhases, Msg(10))
            Else
                .ToolTip.SetToolTip(.BtnTextesPhases, Msg(9))
            End If
            If AfficheTextesImage Then
                .ToolTip.SetToolTip(.BtnTextesImages, Msg(313))
            Else
                .ToolTip.SetToolTip(.BtnTextesImages, Msg(312))
            End If
            If InfoBulles Then
                .ToolTip.SetToolTip(.BtnInfoBulles, Msg(314))
            Else
                .ToolTip.SetToolTip(.BtnInfoBulles, Msg(167))
            End If
            If FenSites.Visible Then
                .ToolTip.SetToolTip(.BtnSites, Msg(13))
            Else
                .ToolTip.SetToolTip(.BtnSites, Msg(12))
            End If
            If FenCartes.Visible Then
                .ToolTip.SetToolTip(.BtnCartes, Msg(226))
            Else
                .ToolTip.SetToolTip(.BtnCartes, Msg(225))
            End If
            If FenImages.Visible Then
                .ToolTip.SetToolTip(.BtnImages, Msg(117))
            Else
                .ToolTip.SetToolTip(.BtnImages, Msg(117))
            End If
            If FiltrageAuteur Then
                .ToolTip.SetToolTip(.BtnAuteurs, Msg(230))
            Else
                ' NomAuteur opens its own query on Auteurs, so this tooltip costs one database
                ' read.
                .ToolTip.SetToolTip(.BtnAuteurs, Msg(231) + " : " + NomAuteur(FiltreAuteur, 1))
            End If
        End With

        'Fenêtre de phase
        With FenPhases
            ' Msg 58 to 61 are the four side labels (top, bottom, right, left in this window).
            ' RoseDesVents reuses them, LectureSites appends them to positive or negative
            ' coordinates, and TransL reads them back to restore the sign.
            .PC_Haut.Text = Msg(58)
            .PC_Bas.Text = Msg(59)
            .PC_Droite.Text = Msg(60)
            .PC_Gauche.Text = Msg(61)
            .ToolTip.SetToolTip(.BarrEtatPhases, Msg(318))
            'Menu pop-up
            .MenuAide.Text = Msg(115)
            .MenuTouches.Text = Msg(436)
            .MenuEphemerides.Text = Msg(293)
            .MenuInfoBulles.Text = Msg(315)
            .MenuTextes.Text = Msg(174)
            .MenuTourLune.Text = Msg(304)
            .MenuTailleTextesPlus.Text = Msg(43)
            .MenuTailleTextesMoins.Text = Msg(33)
            .MenuCouleurs.Text = Msg(275)
            .MenuCouleursTextesImages.Text = Msg(283)
            .MenuCouleursTextesPhases.Text = Msg(284)
            .MenuCouleursCadreImages.Text = Msg(285)
            .MenuCouleursCadreCartes.Text = Msg(286)
            .MenuCouleursTraits.Text = Msg(288)
            .MenuCouleursSite.Text = Msg(287)
            .MenuCouleursTourLune.Text = Msg(304)
            .MenuCouleursTraits.Text = Msg(288)
            .MenuTaille.Text = Msg(20)
            .MenuTaillePlus.Text = Msg(296)
            .MenuTailleMoins.Text = Msg(297)
            .MenuTailleMax.Text = Msg(298)
            .MenuMiroir.Text = Msg(292)
            .MenuMiroirVerti.Text = Msg(299)
            .MenuMiroirHorizontal.Text = Msg(300)
            .MenuPhases.Text = Msg(195)
            .MenuPhasesPrecedente.Text = Msg(301)
            .MenuPhasesSuivante.Text = Msg(302)
            .MenuPhasesPremiere.Text = Msg(303)
            .MenuPhasesDuJour.Text = Msg(305)
        End With

        'Fenêtre d'images
        With FenImages
            .ToolTip.SetToolTip(.BarrEtatImages, Msg(318))
            'Menu pop-up
            .MenuAide.Text = Msg(115)
            .MenuTouches.Text = Msg(436)
            .MenuEphemerides.Text = Msg(293)
            .MenuInfoBulles.Text = Msg(315)
            .MenuTextes.Text = Msg(174)
            .MenuClignotement.Text = Msg(291)
            .MenuTailleTextesPlus.Text = Msg(43)
            .MenuTailleTextesMoins.Text = Msg(33)
            .MenuCouleurs.Text = Msg(275)
            .MenuCouleursTextesImages.Text = Msg(283)
            .MenuCouleursTextesPhases.Text = Msg(284)
            .MenuCouleursCadreImages.Text = Msg(285)
            .MenuCouleursCadreCartes.Text = Msg(286)
            .MenuCouleursTraits.Text = Msg(288)
            .MenuCouleursSite.Text = Msg(287)
            .MenuCouleursTourLune.Text = Msg(304)
            .MenuCouleursTraits.Text = Msg(288)
            .MenuTaille.Text = Msg(20)
            .MenuTaillePlus.Text = Msg(296)
            .MenuTailleMoins.Text = Msg(297)
            .MenuTailleMax.Text = Msg(298)
            .MenuMiroir.Text = Msg(292)
            .MenuMiroirVertical.Text = Msg(299)
            .MenuMiroirHorizontal.Text = Msg(300)
            .MenuImages.Text = Msg(160)
            .MenuImagesPrecedente.Text = Msg(301)
            .MenuImagesSuivante.Text = Msg(302)
            .MenuImagesPremiere.Text = Msg(303)
            .MenuImagesDerniere.Text = Msg(411)
            .MenuMasquage.Text = Msg(294)
            .MenuMasquage.ShortcutKeyDisplayString = Msg(307)
        End With

        'Fenêtre de cartes
        With FenCartes
            .Text = Msg(229)
            .ToolTip.SetToolTip(.BarrEtatCartes, Msg(318))
            .ToolTip.SetToolTip(.LibB, Msg(321))
            .ToolTip.SetToolTip(.LibH, Msg(321))
            .ToolTip.SetToolTip(.LibD, Msg(321))
            .ToolTip.SetToolTip(.LibG, Msg(321))
            'Menu pop-up
            .MenuAide.Text = Msg(115)
            .MenuTouches.Text = Msg(436)
            .MenuEphemerides.Text = Msg(293)
            .MenuInfoBulles.Text = Msg(315)
            .MenuCouleurs.Text = Msg(275)
            .MenuCouleursTextesImages.Text = Msg(283)
            .MenuCouleursTextesPhases.Text = Msg(284)
            .MenuCouleursCadreImages.Text = Msg(285)
            .MenuCouleursCadreCartes.Text = Msg(286)
            .MenuCouleursTraits.Text = Msg(288)
            .MenuCouleursSite.Text = Msg(287)
            .MenuCouleursTourLune.Text = Msg(304)
            .MenuCouleursTraits.Text = Msg(288)
            .MenuTaille.Text = Msg(20)
            .MenuTaillePlus.Text = Msg(296)
            .MenuTailleMoins.Text = Msg(297)
            .MenuTailleMax.Text = Msg(298)
            .MenuMiroir.Text = Msg(292)
            .MenuMiroirVertical.Text = Msg(299)
            .MenuMiroirHorizontal.Text = Msg(300)
            .MenuCarte.Text = Msg(229)
            .MenuCarteHaut.Text = Msg(236)
            .MenuCarteGauche.Text = Msg(235)
            .MenuCarteDroite.Text = Msg(73)
            .MenuCarteBas.Text = Msg(237)
            .MenuMasquage.Text = Msg(294)
            .MenuMasquage.ShortcutKeyDisplayString = Msg(307)
        End With

        'Fenêtre de sites
        With FenSites
            .OptSitesPri.Text = Msg(223)
            .ToolTip.SetToolTip(.OptSitesPri, Msg(319))
            .OptTousSites.Text = Msg(224)
            .ToolTip.SetToolTip(.OptTousSites, Msg(320))
            .ToolTip.SetToolTip(.ListeSites, Msg(318))
            'Menu pop-up
            .MenuAide.Text = Msg(115)
            .MenuTouches.Text = Msg(436)
            .MenuEphemerides.Text = Msg(293)
            .MenuInfoBulles.Text = Msg(315)
            .MenuSelection.Text = Msg(246)
            .MenuSelection.ShortcutKeyDisplayString = Msg(306)
            .MenuCouleurs.Text = Msg(275)
            .MenuCouleursTextesImages.Text = Msg(283)
            .MenuCouleursTextesPhases.Text = Msg(284)
            .MenuCouleursCadreImages.Text = Msg(285)
            .MenuCouleursCadreCartes.Text = Msg(286)
            .MenuCouleursTraits.Text = Msg(288)
            .MenuCouleursSite.Text = Msg(287)
            .MenuCouleursTourLune.Text = Msg(304)
            .MenuCouleursTraits.Text = Msg(288)
            .MenuTaille.Text = Msg(20)
            .MenuTaillePlus.Text = Msg(296)
            .MenuTailleMoins.Text = Msg(297)
            .MenuMasquage.Text = Msg(294)
            .MenuMasquage.ShortcutKeyDisplayString = Msg(307)
            ' The title shows the focused row's position and count plus its type and full name
            ' (columns 7 and 11). When no row has the focus, FocusedItem is Nothing and the Catch
            ' selects row 0 and writes a shorter title.
            With .ListeSites
                Try
                    .Text = Msg(16) + " - " + CStr(.FocusedItem.Index + 1) + " / " + CStr(.Items.Count) + " - " _
                          + .FocusedItem.SubItems(7).Text + " " + .FocusedItem.SubItems(11).Text
                Catch
                    .Items(0).Selected = True
                    .Text = Msg(16) + " - 1 / " + CStr(.Items.Count)
                End Try
                ' Only the visible columns get a caption. Columns 2, 4 and 6 hold padded copies of
                ' longitude, latitude and size, and 9 and 10 hold the site and main-site numbers.
                .Columns(0).Text = Msg(17)
                .Columns(1).Text = Msg(18)
                .Columns(3).Text = Msg(19)
                .Columns(5).Text = Msg(20)
                .Columns(7).Text = Msg(21)
                .Columns(8).Text = Msg(22)
            End With
        End With
    End Sub
#End Region

#Region "Textes"
    'Lecture des données initiales des textes de phases
    Public Sub InitTextesPhase()
        ' Builds TableTextesPhases, 0-based, with one entry per row of ListeTextesPhases; an empty
        ' table gives an empty array and nothing is drawn. With AffType set, a label has up to
        ' three lines (type, optional article, name): Type 300, Article 0 and Nom "X" give
        ' Msg(300) + CrLf + "X".
        Dim RecTextes As New ADODB.Recordset
        Dim NbrTextes As Integer
        Dim I As Integer
        Dim T As String
        RecTextes.Open("ListeTextesPhases", DB, ADODB.CursorTypeEnum.adOpenStatic, ADODB.LockTypeEnum.adLockOptimistic)
        NbrTextes = RecTextes.RecordCount
        ReDim TableTextesPhases(NbrTextes - 1)
        For I = 0 To NbrTextes - 1
            ' Nom is literal text unless Val reads a non-zero number at its start, in which case
            ' it is a Msg index. A literal name beginning with digits would therefore be taken as
            ' a message number.
            If Val(RecTextes.Fields("Nom").Value) = 0 Then
                T = RecTextes.Fields("Nom").Value.ToString
            Else
                T = Msg(CInt(RecTextes.Fields("Nom").Value))
            End If
            If CBool(RecTextes.Fields("AffType").Value) Then
                If CInt(RecTextes.Fields("Article").Value) <> 0 Then
                    T = Msg(CInt(RecTextes.Fields("Article").Value)) + vbCrLf + T
                End If
                TableTextesPhases(I).Texte = Msg(CInt(RecTextes.Fields("Type").Value)) + vbCrLf + T
            Else
                TableTextesPhases(I).Texte = T
            End If
            ' Positions are longitude and latitude in degrees; CalculTextesPhase turns them into
            ' pixels with the current libration and zoom.
            TableTextesPhases(I).CoordX = RecTextes.Fields("CoordX").Value
            TableTextesPhases(I).CoordY = RecTextes.Fields("CoordY").Value
            RecTextes.MoveNext()
        Next
        RecTextes.Close()
    End Sub
    'Lecture pour une image des données initiales des textes d'images
    Public Sub InitTextesImage()
        ' Slot 0 is kept for the scale bar: its text is EchLong followed by Msg(62), the unit also
        ' appended to site sizes and distances, and CalculTextesImages fills its position. The
        ' image's texts go into slots 1 to N.
        Dim RecTextes As New ADODB.Recordset
        Dim NbrTextes As Integer
        Dim I As Integer
        Dim T As String
        RecTextes.Open("Select * From ListeTextesImages Where NumImg = " & ImageAct.Num, DB, ADODB.CursorTypeEnum.adOpenStatic, ADODB.LockTypeEnum.adLockOptimistic)
        NbrTextes = RecTextes.RecordCount
        ReDim TableTextesImages(NbrTextes)
        TableTextesImages(0).Texte = CStr(ImageAct.EchLong) + " " + Msg(62)
        ' NumClig ends as the slot of the last text whose Site equals the current site, and stays
        ' 0 when there is none.
        SiteAct.NumClig = 0
        For I = 1 To TableTextesImages.Length - 1
            If Val(RecTextes.Fields("Nom").Value) = 0 Then
                T = RecTextes.Fields("Nom").Value.ToString
            Else
                T = Msg(CInt(RecTextes.Fields("Nom").Value))
            End If
            If CBool(RecTextes.Fields("AffType").Value) Then
                If CInt(RecTextes.Fields("Article").Value) <> 0 Then
                    T = Msg(CInt(RecTextes.Fields("Article").Value)) + vbCrLf + T
                End If
                TableTextesImages(I).Texte = Msg(CInt(RecTextes.Fields("Type").Value)) + vbCrLf + T
            Else
                TableTextesImages(I).Texte = T
            End If
            TableTextesImages(I).CoordX = RecTextes.Fields("CoordX").Value
            TableTextesImages(I).CoordY = RecTextes.Fields("CoordY").Value
            If CInt(RecTextes.Fields("Site").Value) = SiteAct.NumSite Then SiteAct.NumClig = I
            RecTextes.MoveNext()
        Next
        RecTextes.Close()
    End Sub
    'Calcul/modif des coordonnées de la table des textes de la phase
    Public Sub CalculTextesPhase()
        ' Places the four side labels from the window size (a 400-wide window puts PC_Haut at
        ' 190), then projects each phase text. TransCoord returns window coordinates, so
        ' ImgLuneLeft/ImgLuneTop are subtracted to draw on the picture's own surface.
        Dim FenTmp As FenPhases = FenPhases
        FenTmp.PC_Haut.Left = FenTmp.Width / 2 - 10       'haut
        FenTmp.PC_Haut.Top = 0
        FenTmp.PC_Bas.Left = FenTmp.PC_Haut.Left          'Bas
        FenTmp.PC_Bas.Top = FenTmp.Height - 69
        ' The right-hand label sits one pixel past the picture's right edge, vertically centred on
        ' it.
        FenTmp.PC_Droite.Left = FenTmp.ImgLune.Width + ImgLuneLeft + 1          'droite
        FenTmp.PC_Droite.Top = ImgLuneTop + FenTmp.ImgLune.Height / 2 - 5
        FenTmp.PC_Gauche.Left = -1          'gauche
        FenTmp.PC_Gauche.Top = FenTmp.PC_Droite.Top
        'Coordonnées des textes de phases
        For I As Integer = 0 To TableTextesPhases.Length - 1
            ' Text coordinates are stored without libration, so the current phase's LibraX/LibraY
            ' are added before projecting, as for zones and the site marker.
            TransCoord(TableTextesPhases(I).CoordX + PhaseAct.LibraX, TableTextesPhases(I).CoordY + PhaseAct.LibraY)
            TableTextesPhases(I).PX = CInt(TmpX) - ImgLuneLeft
            TableTextesPhases(I).PY = CInt(TmpY) - ImgLuneTop
        Next
        FenTmp = Nothing
    End Sub
    'Calcul des coordonnées de la table des textes de l'image
    Public Sub CalculTextesImages()
        ' Text positions are stored in pixels of the original file and scaled to the displayed
        ' picture: CoordX 500 in a 1000-wide file shown 600 wide gives PX 300. Mirroring then
        ' reflects PX and/or PY within the displayed size, with the same reading of Inversion as
        ' everywhere else.
        Dim TailleX As Integer = FenImages.PictImage.Width
        Dim TailleY As Integer = FenImages.PictImage.Height
        Dim RapX As Double = TailleX / ImageAct.LargeurOriZone
        Dim RapY As Double = TailleY / ImageAct.HauteurOriZone
        'Coordonnées des textes d'images
        For I As Integer = 1 To TableTextesImages.Length - 1
            With TableTextesImages(I)
                .PX = CInt(.CoordX * RapX)
                .PY = CInt(.CoordY * RapY)
                Select Case Inversion
                    Case RotateFlipType.RotateNoneFlipX
                        .PX = TailleX - .PX
                    Case RotateFlipType.Rotate180FlipX
                        .PY = TailleY - .PY
                    Case RotateFlipType.Rotate180FlipNone
                        .PX = TailleX - .PX
                        .PY = TailleY - .PY
                End Select
            End With
        Next
        'Ligne d'échelle
        If ImageAct.EchLong <> 0 Then
            ' Slot 0 reuses its fields for the scale bar: PX/PY hold the left end and the height,
            ' and CoordX holds the right end. On a horizontal mirror both ends are reflected and
            ' swapped so EchXA stays on the left: ends 100 and 300 in a 600-wide picture become
            ' 300 and 500.
            Dim EchXA As Integer = CInt(ImageAct.EchXA * RapX)
            Dim EchXB As Integer = CInt(ImageAct.EchXB * RapX)
            Dim EchY As Integer = CInt(ImageAct.EchY * RapY)
            Select Case Inversion
                Case RotateFlipType.RotateNoneFlipX
                    Dim Tmp As Integer = TailleX - EchXA
                    EchXA = TailleX - EchXB
                    EchXB = Tmp
                Case RotateFlipType.Rotate180FlipX
                    EchY = TailleY - EchY
                Case RotateFlipType.Rotate180FlipNone
                    Dim Tmp As Integer = TailleX - EchXA
                    EchXA = TailleX - EchXB
                    EchXB = Tmp
                    EchY = TailleY - EchY
            End Select
            TableTextesImages(0).PX = EchXA
            TableTextesImages(0).PY = EchY
            TableTextesImages(0).CoordX = EchXB
        End If
        FenImages.AfficheGraphImage()
    End Sub
#End Region

#Region "Affichages Cartes, Images et Phases"

    'Rose des vents (+ filtre)
    Public Sub RoseDesVents(Fen As Form, LibH As Label, LibB As Label, LibD As Label, LibG As Label)
        ' Labels the four sides of a picture window for the current mirroring: a vertical mirror
        ' (Rotate180FlipX or Rotate180FlipNone) swaps the top and bottom texts, and a horizontal
        ' mirror (RotateNoneFlipX or Rotate180FlipNone) swaps left and right.
        If Inversion = RotateFlipType.RotateNoneFlipNone Or Inversion = RotateFlipType.RotateNoneFlipX Then
            LibH.Text = Msg(58)
            LibB.Text = Msg(59)
        Else
            LibH.Text = Msg(59)
            LibB.Text = Msg(58)
        End If
        If Inversion = RotateFlipType.RotateNoneFlipNone Or Inversion = RotateFlipType.Rotate180FlipX Then
            LibG.Text = Msg(61)
            LibD.Text = Msg(60)
        Else
            LibG.Text = Msg(60)
            LibD.Text = Msg(61)
        End If
        LibH.Top = 0
        LibH.Left = Fen.Width / 2 - 8
        ' Positions follow the window size: a window 500 high puts the bottom label at 500 - 31 -
        ' 49 + 10 = 430 and the side labels at (500 - 80) / 2 + 5 = 215.
        LibB.Top = Fen.Height - 31 - 49 + 10
        LibB.Left = LibH.Left
        LibG.Top = (Fen.Height - 31 - 49) / 2 + 5
        LibG.Left = 0
        LibD.Top = LibG.Top
        LibD.Left = Fen.Width - 26 - 11 + 10
    End Sub
    'Affichage de la nouvelle carte ou d'une carte après modif des dates
    Public Sub AffichageCarte()
        ' Loads map CarteAct.Num: its zone (corner X,Y and centre XC,YC, in degrees) and its four
        ' neighbour fields, then projects the zone and loads the picture file. A number with no
        ' row returns at once and leaves everything as it was.
        Dim RecCarte As New ADODB.Recordset
        Dim Hauteur As Integer
        RecCarte.Open("Select * From Cartes Where Num = " & CarteAct.Num, DB, ADODB.CursorTypeEnum.adOpenStatic, ADODB.LockTypeEnum.adLockOptimistic)
        If RecCarte.RecordCount = 0 Then RecCarte.Close() : Exit Sub
        With CarteAct
            .Nom = RecCarte.Fields("NomImg").Value.ToString
            .XC = Val(RecCarte.Fields("XC").Value)
            .YC = Val(RecCarte.Fields("YC").Value)
            .X = Val(RecCarte.Fields("X").Value)
            .Y = Val(RecCarte.Fields("Y").Value)
            .CarteGauche = RecCarte.Fields("Gauche").Value
            .CarteDroite = RecCarte.Fields("Droite").Value
            .CarteHaute = RecCarte.Fields("Haut").Value
            .CarteBasse = RecCarte.Fields("Bas").Value
        End With
        CalculCoordZone(CarteAct)
        RecCarte.Close()
        ' The current window height is kept so ChangeTailleCarte can give the new map the same
        ' height.
        Hauteur = FenCartes.Height

        'chargement JpegImage
        FenCartes.PictCarte.Visible = False
        ' AutoSize makes the box take the file's pixel size, so PreferredSize then gives the
        ' original width and height used for all later scaling and zoom percentages. StretchImage
        ' is set back right after, for zooming. A file that cannot be read shows a message and
        ' leaves the box empty.
        FenCartes.PictCarte.SizeMode = PictureBoxSizeMode.AutoSize
        Try
            Using FluxJPEG As New FileStream(RepCartes + CarteAct.Nom + ExtImages, FileMode.Open, FileAccess.Read)
                FenCartes.PictCarte.Image = Image.FromStream(FluxJPEG)
            End Using
        Catch
            MsgBox(Msg(26) + " ' " + RepCartes + CarteAct.Nom + ExtImages + " ' " + Msg(27), vbCritical)
            FenCartes.PictCarte.Image = Nothing
        End Try
        'Mise à jour des dimensions d'origine de la zone
        CarteAct.LargeurOriZone = FenCartes.PictCarte.PreferredSize.Width
        CarteAct.HauteurOriZone = FenCartes.PictCarte.PreferredSize.Height
        'Zoom avec AutoSize sur stretch
        FenCartes.PictCarte.SizeMode = PictureBoxSizeMode.StretchImage
        'Carte
        FenCartes.BarrEtatCartes.Items(0).Text = ""         'Coordonnées
        FenCartes.BarrEtatCartes.Items(1).Text = ""         'Site
        FenCartes.BarrEtatCartes.Items(4).Text = CarteAct.Num.ToString
        ' Sizes the window and picture for the new map and creates the drawing surface, then the
        ' phase view is redrawn with the map frame.
        ChangeTailleCarte(Hauteur)
        If Not FenCartes.Visible Then
            FenCartes.Show()
        End If
        FenPrincipal.BtnCartes.Image = My.Resources.IcoCartes_2
        FenPrincipal.ToolTip.SetToolTip(FenPrincipal.BtnCartes, Msg(226))
        FenPrincipal.BtnHoriz.Enabled = True
        FenPrincipal.BtnVerti.Enabled = True
        AfficheGraphPhases()
    End Sub
    'Calcul des coordonnées de la zone relatives à la fenêtre de composition
    Public Sub CalculCoordZone(ByRef Zone As RecZone)
        ' Projects a zone given by a corner (X,Y) and its centre (XC,YC) in degrees. The opposite
        ' corner is the first one reflected through the projected centre: corner 100,80 and centre
        ' 130,95 give 160,110. ByRef lets the caller's structure receive the result, in window
        ' coordinates.
        With Zone
            ' TmpX/TmpY are globals overwritten by every TransCoord call, so each result is read
            ' immediately after its own call.
            TransCoord(.X + PhaseAct.LibraX, .Y + PhaseAct.LibraY)
            .CsgX = CInt(TmpX)
            .CsgY = CInt(TmpY)
            TransCoord(.XC + PhaseAct.LibraX, .YC + PhaseAct.LibraY)
            .CidX = CInt(.CsgX + (TmpX - .CsgX) * 2)
            .CidY = CInt(.CsgY + (TmpY - .CsgY) * 2)
            ' The corners are swapped per axis so Csg is always the top-left and Cid the
            ' bottom-right, whichever corner was stored; the drawing and cursor code rely on that.
            If .CidX < .CsgX Then
                Dim Tmp As Integer = .CsgX
                .CsgX = .CidX
                .CidX = Tmp
            End If
            If .CidY < .CsgY Then
                Dim Tmp As Integer = .CsgY
                .CsgY = .CidY
                .CidY = Tmp
            End If
        End With
    End Sub
    'Affichage image précédente ou suivante
    Public Sub AffichageImage()
        ' ListeImages is 1-based and sorted by decreasing area, so NumImgLst is a position in that
        ' order, not an image number.
        AffichageNumImage(ListeImages(NumImgLst), True)
    End Sub
    'Affichage d'une image à partir d'un numéro donné (Nouvelle sélection ou MAJ)
    Public Sub AffichageNumImage(NumImage As Integer, AffNum As Boolean)
        ' Reads the Images row for NumImage into ImageAct, projects its zone, loads the file,
        ' rebuilds its texts and resizes the window. AffNum says whether NumImage came from the
        ' current site's list, and only then does the status bar show position/count.
        Dim RecImage As New ADODB.Recordset
        Dim Hauteur As Integer
        Dim T As String
        RecImage.Open("Select * From Images Where Num = " & NumImage, DB, ADODB.CursorTypeEnum.adOpenStatic, ADODB.LockTypeEnum.adLockOptimistic)
        With ImageAct
            .Num = NumImage
            .Nom = RecImage.Fields("NomImg").Value.ToString
            .Remarque = NomAuteur(CInt(RecImage.Fields("Auteur").Value), 1)
            T = RecImage.Fields("Remarque").Value.ToString
            ' Remarque is the author followed by the optional remark and phase: remark "r" and
            ' phase 45 give author + " - r - " + Msg(50) + " 45 %". An empty remark or a phase of
            ' 0 adds nothing.
            If T <> "" Then .Remarque += " - " + T
            T = RecImage.Fields("Phase").Value.ToString
            If Val(T) <> 0 Then .Remarque += " - " + Msg(50) + " " + T + " %"
            .XC = Val(RecImage.Fields("XC").Value)
            .YC = Val(RecImage.Fields("YC").Value)
            .X = Val(RecImage.Fields("X").Value)
            .Y = Val(RecImage.Fields("Y").Value)
            .EchXA = RecImage.Fields("EchXA").Value
            .EchXB = RecImage.Fields("EchXB").Value
            .EchY = RecImage.Fields("EchY").Value
            .EchLong = RecImage.Fields("EchLong").Value
        End With
        RecImage.Close()
        Hauteur = FenImages.Height

        'chargement JpegImage
        FenImages.PictImage.Visible = False
        FenImages.PictImage.SizeMode = PictureBoxSizeMode.AutoSize
        ' The zone is projected before the file is loaded, so AfficheGraphPhases at the end draws
        ' the image frame at its new place.
        CalculCoordZone(ImageAct)
        Try
            Using FluxJPEG As New FileStream(RepImages + Trim(ImageAct.Nom) + ExtImages, FileMode.Open, FileAccess.Read)
                FenImages.PictImage.Image = Image.FromStream(FluxJPEG)
            End Using
        Catch
            MsgBox(Msg(26) + " ' " + RepImages + Trim(ImageAct.Nom) + ExtImages + " ' " + Msg(27), vbCritical)
            FenImages.PictImage.Image = Nothing
        End Try
        'Mise à jour des dimensions d'origine de la zone
        ImageAct.LargeurOriZone = FenImages.PictImage.PreferredSize.Width
        ImageAct.HauteurOriZone = FenImages.PictImage.PreferredSize.Height
        'Zoom avec AutoSize sur stretch
        FenImages.PictImage.SizeMode = PictureBoxSizeMode.StretchImage
        ' EchLong is the length of a scale bar spanning EchXB - EchXA pixels of the file, so this
        ' extrapolates it to the whole file width: a bar of 50 over 200 pixels in a 1000-wide
        ' image gives 250.
        TailleDetKm = Val(ImageAct.EchLong / (ImageAct.EchXB - ImageAct.EchXA) * ImageAct.LargeurOriZone)
        ' Texts are rebuilt for the new ImageAct.Num before the resize; their pixel positions are
        ' computed later by CalculTextesImages.
        InitTextesImage()
        ChangeTailleImage(Hauteur)
        'Image
        FenImages.BarrEtatImages.Items(0).Text = ""         'Coordonnées
        FenImages.BarrEtatImages.Items(1).Text = ""         'Site
        FenImages.BarrEtatImages.Items(2).Text = ""         'Remarques
        FenPrincipal.ToolTip.SetToolTip(FenPrincipal.BtnSites, Msg(13))
        If Not FenImages.Visible Then
            FenImages.Show()
        End If
        FenPrincipal.BtnHoriz.Enabled = True
        FenPrincipal.BtnVerti.Enabled = True
        FenPrincipal.BtnImages.Enabled = True
        FenPrincipal.BtnImages.Image = My.Resources.IcoImages_2
        ' Selects the current site's row and titles the window with its type, full name and file
        ' name; SiteAct.NumLigne must be a valid row of the list.
        With FenSites.ListeSites
            .Items(SiteAct.NumLigne).Selected = True
            FenImages.Text = .Items(SiteAct.NumLigne).SubItems(7).Text + " " _
                           + .Items(SiteAct.NumLigne).SubItems(11).Text + " - " + Msg(26) + " : " + ImageAct.Nom
            If AffNum Then
                ' Position in the site's list and its count, for example "3/12".
                FenImages.BarrEtatImages.Items(4).Text = CStr(NumImgLst) + "/" + CStr(SiteAct.NbrImg)
            Else
                FenImages.BarrEtatImages.Items(4).Text = ""
            End If
        End With
        AfficheGraphPhases()
    End Sub
    'Chargement des données des sites dans la table
    Public Sub LectureTableSites()
        ' Stores in TableSites the ListeSites row of each site, indexed on columns 2 and 4,
        ' which are already shifted by +90. CInt rounds the text to whole degrees before the *
        ' 10, so cells fall on multiples of 10: "077.7" gives 78, then index 780. When two
        ' sites share a cell, the later row wins. The stored values are row positions, which
        ' change whenever the list is reloaded or resorted, so this has to run again after
        ' that. A cell holds the row + 1, 0 being an empty cell, and the cells of the
        ' previous list are emptied first.
        Array.Clear(TableSites, 0, TableSites.Length)
        With FenSites.ListeSites
            For I = 0 To .Items.Count - 1
                TableSites(CInt(.Items(I).SubItems(2).Text) * 10, CInt(.Items(I).SubItems(4).Text) * 10) = I + 1
            Next
        End With
    End Sub
    'Table du nombre d'image de chaque site (après filtrage)
    Private Sub CalculImagesSite()
        ' NbImgSite is sized from the Num of the last row of Sites, so the table's natural order
        ' must end with its highest Num for every site number to be a valid index. Each row of
        ' ListeImagesParSite then counts one for its site, unless author filtering is on and the
        ' row's author differs.
        Dim RecImages As New ADODB.Recordset
        RecImages.Open("Sites", DB, ADODB.CursorTypeEnum.adOpenStatic, ADODB.LockTypeEnum.adLockOptimistic)
        RecImages.MoveLast()
        ReDim NbImgSite(RecImages.Fields("Num").Value)
        RecImages.Close()
        RecImages.Open("ListeImagesParSite", DB, ADODB.CursorTypeEnum.adOpenStatic, ADODB.LockTypeEnum.adLockOptimistic)
        While Not RecImages.EOF
            If Not (FiltrageAuteur) Or FiltreAuteur = CInt(RecImages.Fields("Auteur").Value) Then _
                NbImgSite(CInt(RecImages.Fields("Site").Value)) += 1
            RecImages.MoveNext()
        End While
        RecImages.Close()
    End Sub
#End Region

#Region "Lecture Sites et Images"

    'Charge la ListeSites + InitTable
    Public Sub LectureSites()
        ' Rebuilds the sites list from the Sites table: it counts images, adds one row per site
        ' allowed by the option (all sites, or only those with SitePri 0), then restores sorting
        ' and selection and rebuilds the coordinate grid and the current site's image list.
        Dim Prem As SortOrder
        FenSites.Cursor = Cursors.WaitCursor
        CalculImagesSite()
        Dim NomTot As String
        Dim RecSites As New ADODB.Recordset
        Dim Item As ListViewItem
        FenSites.ListeSites.Visible = False
        FenSites.ListeSites.Items.Clear()
        ' Sorting is off during the load; it is put back before SiteAct.NumLigne, a row of the
        ' sorted list, is selected.
        Prem = FenSites.ListeSites.Sorting
        FenSites.ListeSites.Sorting = SortOrder.None
        RecSites.Open("Sites", DB, ADODB.CursorTypeEnum.adOpenStatic, ADODB.LockTypeEnum.adLockOptimistic)
        While Not RecSites.EOF
            If FenSites.OptTousSites.Checked Or (FenSites.OptSitesPri.Checked And CInt(RecSites.Fields("SitePri").Value) = 0) Then
                Item = FenSites.ListeSites.Items.Add("")
                ' The displayed name is a Msg entry when Nom holds a number; otherwise a secondary
                ' site gets its main site's name in front of its own.
                If Val(RecSites.Fields("Nom").Value) <> 0 Then
                    Item.Text = Msg(CInt(RecSites.Fields("Nom").Value))
                Else
                    If CInt(RecSites.Fields("SitePri").Value) <> 0 Then
                        Item.Text = NomSite(CInt(RecSites.Fields("SitePri").Value), 1) + " " + RecSites.Fields("Nom").Value.ToString
                    Else
                        Item.Text = RecSites.Fields("Nom").Value.ToString
                    End If
                End If
                ' Longitude is shown as a magnitude plus a side label: -12.3 shows as 12.3°
                ' followed by Msg(61), 12.3 as 12.3° followed by Msg(60).
                If Val(RecSites.Fields("CoordX").Value) < 0 Then
                    Item.SubItems.Insert(1, New ListViewItem.ListViewSubItem(Nothing, Format(-Val(RecSites.Fields("CoordX").Value), Frm1Dec) + "° " + Msg(61)))
                Else
                    Item.SubItems.Insert(1, New ListViewItem.ListViewSubItem(Nothing, Format(Val(RecSites.Fields("CoordX").Value), Frm1Dec) + "° " + Msg(60)))
                End If
                ' Hidden copy shifted into 0 to 180: -12.3 gives "077.7" and 45 gives "135.0".
                ' LectureTableSites and Initialisations read these columns and subtract or scale
                ' the shift.
                Item.SubItems.Insert(2, New ListViewItem.ListViewSubItem(Nothing, Format(Val(RecSites.Fields("CoordX").Value) + 90, "000.0")))
                If Val(RecSites.Fields("CoordY").Value) < 0 Then
                    Item.SubItems.Insert(3, New ListViewItem.ListViewSubItem(Nothing, Format(-Val(RecSites.Fields("CoordY").Value), Frm1Dec) + "° " + Msg(59)))
                Else
                    Item.SubItems.Insert(3, New ListViewItem.ListViewSubItem(Nothing, Format(Val(RecSites.Fields("CoordY").Value), Frm1Dec) + "° " + Msg(58)))
                End If
                Item.SubItems.Insert(4, New ListViewItem.ListViewSubItem(Nothing, Format(Val(RecSites.Fields("CoordY").Value) + 90, "000.0")))
                ' A size of 0 means none and leaves both columns empty; column 6 repeats the size
                ' padded to four digits.
                If CInt(RecSites.Fields("Taille").Value) <> 0 Then
                    Item.SubItems.Insert(5, New ListViewItem.ListViewSubItem(Nothing, Format(RecSites.Fields("Taille").Value, "0 " + Msg(62) + " ")))
                    Item.SubItems.Insert(6, New ListViewItem.ListViewSubItem(Nothing, Format(RecSites.Fields("Taille").Value, "0000 " + Msg(62))))
                Else
                    Item.SubItems.Insert(5, New ListViewItem.ListViewSubItem(Nothing, ""))
                    Item.SubItems.Insert(6, New ListViewItem.ListViewSubItem(Nothing, ""))
                End If
                Item.SubItems.Insert(7, New ListViewItem.ListViewSubItem(Nothing, Msg(CInt(RecSites.Fields("Type").Value))))
                ' Image count of the site after author filtering, from CalculImagesSite, padded to
                ' two digits.
                Item.SubItems.Insert(8, New ListViewItem.ListViewSubItem(Nothing, Format(NbImgSite(CInt(RecSites.Fields("Num").Value)), "00")))
                Item.SubItems.Insert(9, New ListViewItem.ListViewSubItem(Nothing, RecSites.Fields("Num").Value.ToString))
                Item.SubItems.Insert(10, New ListViewItem.ListViewSubItem(Nothing, RecSites.Fields("SitePri").Value.ToString))
                ' Column 11 holds the full name used in window titles: the main site's name in
                ' front for a secondary site, otherwise the name with its optional article in
                ' front.
                If CInt(RecSites.Fields("SitePri").Value) <> 0 Then
                    NomTot = NomSite(CInt(RecSites.Fields("SitePri").Value), 1) + " " + RecSites.Fields("Nom").Value.ToString
                Else
                    If CInt(RecSites.Fields("Article").Value) = 0 Then
                        NomTot = Item.Text
                    Else
                        NomTot = Msg(CInt(RecSites.Fields("Article").Value)) + " " + Item.Text
                    End If
                End If
                Item.SubItems.Insert(11, New ListViewItem.ListViewSubItem(Nothing, NomTot))
            End If
            RecSites.MoveNext()
        End While
        RecSites.Close()
        With FenSites.ListeSites
            ' Assigning the comparer sorts the list, so SiteAct.NumLigne is then taken in sorted
            ' order.
            .Sorting = Prem
            .ListViewItemSorter = New ListViewItemComparer(ColTriSites, .Sorting)
            ' If NumLigne is past the end (fewer rows after filtering), the Catch selects row 0
            ' and shows a short title; NumLigne itself keeps its value.
            Try
                .Items(SiteAct.NumLigne).Selected = True
                .FocusedItem = .Items(SiteAct.NumLigne) ' MajEtiqu selects the first row when none has the focus
                FenSites.Text = Msg(16) + " - " + CStr(SiteAct.NumLigne + 1) + " / " + CStr(.Items.Count) + " - " _
                              + .Items(SiteAct.NumLigne).SubItems(7).Text + " " + .Items(SiteAct.NumLigne).SubItems(11).Text
            Catch
                .Items(0).Selected = True
                FenSites.Text = Msg(16) + " - 1 / " + CStr(.Items.Count)
            End Try
        End With
        FenSites.ListeSites.Visible = True
        FenSites.ListeSites.BeginUpdate() : FenSites.ListeSites.EndUpdate()    ' for Mono: the headers vanish when a shown list is hidden and shown again
        LectureTableSites()
        LectureListeImages()
        FenSites.Cursor = Cursors.Default
    End Sub
    'Charge la ListeImages pour un site donné
    Public Sub LectureListeImages()
        ' Fills ListeImages (1-based, slot 0 unused) with the images of site SiteAct.NumSite,
        ' filtered by author when filtering is on, then orders them by decreasing projected area.
        ' TmpImg is scratch for CalculCoordZone. When the query returns no rows, ListeImages keeps
        ' its previous content.
        Dim RecImages As New ADODB.Recordset
        Dim TriAire() As Integer
        Dim TmpImg As RecZone = ImageAct
        With TmpImg
            If FiltrageAuteur Then
                RecImages.Open("Select * From ListeImagesParSite Where Site = " & SiteAct.NumSite _
                               & " And Auteur = " & FiltreAuteur, DB, ADODB.CursorTypeEnum.adOpenStatic, ADODB.LockTypeEnum.adLockOptimistic)
            Else
                RecImages.Open("Select * From ListeImagesParSite Where Site = " & SiteAct.NumSite, DB, ADODB.CursorTypeEnum.adOpenStatic, ADODB.LockTypeEnum.adLockOptimistic)
            End If
            Dim I As Integer = 1
            If RecImages.RecordCount > 0 Then
                ReDim ListeImages(RecImages.RecordCount)
                ReDim TriAire(RecImages.RecordCount)
                While Not RecImages.EOF
                    ListeImages(I) = CInt(RecImages.Fields("NumImg").Value)
                    .XC = Val(RecImages.Fields("XC").Value)
                    .YC = Val(RecImages.Fields("YC").Value)
                    .X = Val(RecImages.Fields("X").Value)
                    .Y = Val(RecImages.Fields("Y").Value)
                    CalculCoordZone(TmpImg)
                    ' Area in phase-window pixels, so the order depends on the current libration
                    ' and the zoom of the phase picture.
                    TriAire(I) = Math.Abs(.CsgX - .CidX) * Math.Abs(.CsgY - .CidY)
                    I += 1
                    RecImages.MoveNext()
                End While
                Dim Tmp As Integer
                ' Bubble sort from the end: a larger area moves forward and its image number moves
                ' with it. Only a strictly larger value moves, so equal areas keep their query
                ' order. Areas 4, 9, 1 end as 9, 4, 1.
                For I1 As Integer = 1 To RecImages.RecordCount - 1
                    For I2 As Integer = RecImages.RecordCount To I1 + 1 Step -1
                        If TriAire(I2) > TriAire(I2 - 1) Then
                            Tmp = TriAire(I2)
                            TriAire(I2) = TriAire(I2 - 1)
                            TriAire(I2 - 1) = Tmp
                            Tmp = ListeImages(I2)
                            ListeImages(I2) = ListeImages(I2 - 1)
                            ListeImages(I2 - 1) = Tmp
                        End If
                    Next
                Next
            End If
            RecImages.Close()
        End With
    End Sub
#End Region

#Region "Calcul Phases"

    'Charge les params de la phase (date de base)
    Public Sub AffichagePhase()
        ' Reads the Phases row for PhaseAct.Jour: libration, margins and disc diameter (in file
        ' pixels), file name and percentage. TransCoord uses all of these, so everything projected
        ' must be recomputed afterwards, which ChangeTaillePhase does.
        Dim RecPhases As New ADODB.Recordset
        Dim Hauteur As Integer
        RecPhases.Open("Select * From Phases Where Jour = " & PhaseAct.Jour, DB, ADODB.CursorTypeEnum.adOpenStatic, ADODB.LockTypeEnum.adLockOptimistic)
        PhaseAct.Auteur = NomAuteur(CInt(RecPhases.Fields("Auteur").Value), 1)
        PhaseAct.LibraX = Val(RecPhases.Fields("LibraX").Value)
        PhaseAct.LibraY = Val(RecPhases.Fields("LibraY").Value)
        PhaseAct.MargeGauche = CInt(RecPhases.Fields("MargeGauche").Value)
        PhaseAct.MargeHaute = CInt(RecPhases.Fields("MargeHaute").Value)
        PhaseAct.NomPhase = RecPhases.Fields("NomImg").Value.ToString
        PhaseAct.PctPhase = CInt(RecPhases.Fields("Phase").Value)
        PhaseAct.DiamLune = CInt(RecPhases.Fields("DiamLune").Value)
        RecPhases.Close()
        Hauteur = FenPhases.Height

        'chargement JpegImage
        ' No AutoSize here, for Mono: the box shrunk to the file and grown back gets a late repaint
        ' that wipes the overlays drawn after it. PreferredSize gives the file's size all the same.
        Try
            Using FluxJPEG As New FileStream(RepPhases + PhaseAct.NomPhase + ExtImages, FileMode.Open, FileAccess.Read)
                FenPhases.ImgLune.Image = Image.FromStream(FluxJPEG)
            End Using
        Catch
            MsgBox(Msg(26) + " ' " + RepPhases + PhaseAct.NomPhase + ExtImages + " ' " + Msg(27), vbCritical)
            FenPhases.ImgLune.Image = Nothing
        End Try
        'Recup de la dimension d'origine de la zone (duplicata pour AutoSize)
        PhaseAct.TailleImg = FenPhases.ImgLune.PreferredSize.Height
        'Zoom avec AutoSize sur stretch
        FenPhases.ImgLune.SizeMode = PictureBoxSizeMode.StretchImage
        ' TailleImg (the file's height, from PreferredSize) is set just before the resize, because
        ' ChangeTaillePhase, TransCoord and the zoom percentage all divide by it.
        ChangeTaillePhase(Hauteur)
        ' The title shows the absolute percentage; the sign stored in PctPhase is not displayed.
        FenPhases.Text = Msg(34) + " " + CStr(PhaseAct.Jour) + " " + Msg(35) + " " + CStr(Math.Abs(PhaseAct.PctPhase)) + " %"
    End Sub
#End Region

#Region "Lectures diverses"

    'Retourne le nom d'un auteur à partir de son Num (Mode 0 Nom suivi de la 1ère lettre, Mode 1 Prénom+Nom, Mode 2 Code Nom+Prénom, Mode 3 Nom + Prénom)
    Public Function NomAuteur(Num As Integer, Mode As Byte) As String
        ' Any number not found in Auteurs is handled like number 0: Msg(228) in modes 0, 1 and 3,
        ' and a fixed code string in mode 2. A mode outside 0 to 3 returns "".
        NomAuteur = ""
        Dim RecAuteurs As New ADODB.Recordset
        RecAuteurs.Open("Select * From Auteurs Where Num = " & Num, DB, ADODB.CursorTypeEnum.adOpenStatic, ADODB.LockTypeEnum.adLockOptimistic)
        If RecAuteurs.EOF Then Num = 0
        Select Case Mode
            Case 0
                If Num <> 0 Then NomAuteur = RecAuteurs.Fields("Nom").Value.ToString + " " + Left(RecAuteurs.Fields("Prenom").Value.ToString, 1) Else NomAuteur = Msg(228)
            Case 1
                If Num <> 0 Then NomAuteur = RecAuteurs.Fields("Prenom").Value.ToString + " " + RecAuteurs.Fields("Nom").Value.ToString Else NomAuteur = Msg(228)
            Case 2
                If Num <> 0 Then NomAuteur = RecAuteurs.Fields("Nom").Value.ToString + Sep + RecAuteurs.Fields("Prenom").Value.ToString Else NomAuteur = "0²0"
            Case 3
                If Num <> 0 Then NomAuteur = RecAuteurs.Fields("Nom").Value.ToString + " " + RecAuteurs.Fields("Prenom").Value.ToString Else NomAuteur = Msg(228)
        End Select
        RecAuteurs.Close()
    End Function

#End Region

#Region "Re-tailles Formes"

    'REPLACE nouvelle dimension pour Images et gestion Zoom spécifique
    Public Sub ChangeTailleImage(Hauteur As Integer)
        ' Sizes the image window for a height clamped to 300 up to screen height - 4. The box is
        ' the window height minus SupHauteur and keeps the file's proportions: a 1000x800 file in
        ' a 400-high box gets width 500. If the window would then be wider than the screen, width
        ' is capped and height recomputed from the ratio.
        Dim FenTmp As FenImages = FenImages
        With FenTmp
            .PictImage.Visible = False
            If Hauteur > Screen.PrimaryScreen.Bounds.Height - 4 Then
                Hauteur = Screen.PrimaryScreen.Bounds.Height - 4
            End If
            If Hauteur < 300 Then Hauteur = 300
            .Height = Hauteur
            .PictImage.Height = Hauteur - SupHauteur
            .PictImage.Width = (.PictImage.Height * ImageAct.LargeurOriZone) / ImageAct.HauteurOriZone
            If .PictImage.Width + SupLargeur > Screen.PrimaryScreen.Bounds.Width Then
                .PictImage.Width = Screen.PrimaryScreen.Bounds.Width - SupLargeur
                .PictImage.Height = .PictImage.Width / (ImageAct.LargeurOriZone / ImageAct.HauteurOriZone)
            End If
            .Width = .PictImage.Width + SupLargeur
            ControlePosFen(FenImages)
            'affichage des barres d'outils
            GraphImages = .PictImage.CreateGraphics()
            .PictImage_Inversion()
            .BarrEtatImages.Items(2).Text = ""         'remarque
            ' Zoom shown as displayed width over file width: 500 over 1000 gives "50%".
            .BarrEtatImages.Items(3).Text = Format((.PictImage.Width / ImageAct.LargeurOriZone) * 100, "0") + "%"  'pourcentage
            .PictImage.Visible = True
        End With
        FenTmp = Nothing
    End Sub
    'REPLACE nouvelle dimension pour Cartes et gestion Zoom spécifique
    Public Sub ChangeTailleCarte(Hauteur As Integer)
        ' Same sizing rules as ChangeTailleImage, applied to CarteAct and the map window; the two
        ' are meant to stay alike.
        Dim FenTmp As FenCartes = FenCartes
        With FenTmp
            .PictCarte.Visible = False
            If Hauteur > Screen.PrimaryScreen.Bounds.Height - 4 Then
                Hauteur = Screen.PrimaryScreen.Bounds.Height - 4
            End If
            If Hauteur < 300 Then Hauteur = 300
            .Height = Hauteur
            .PictCarte.Height = Hauteur - SupHauteur
            .PictCarte.Width = (.PictCarte.Height * CarteAct.LargeurOriZone) / CarteAct.HauteurOriZone
            If .PictCarte.Width + SupLargeur > Screen.PrimaryScreen.Bounds.Width Then
                .PictCarte.Width = Screen.PrimaryScreen.Bounds.Width - SupLargeur
                .PictCarte.Height = .PictCarte.Width / (CarteAct.LargeurOriZone / CarteAct.HauteurOriZone)
            End If
            .Width = .PictCarte.Width + SupLargeur
            ControlePosFen(FenCartes)
            'affichage des barres d'outils
            GraphCartes = .PictCarte.CreateGraphics()
            .PictCarte_Inversion()
            .BarrEtatCartes.Items(2).Text = ""         'remarque
            .BarrEtatCartes.Items(3).Text = Format((.PictCarte.Width / CarteAct.LargeurOriZone) * 100, "0") + "%"  'pourcentage
            .PictCarte.Visible = True
        End With
        FenTmp = Nothing
    End Sub
    'REPLACE nouvelle dimension pour Phases et gestion Zoom spécifique
    Public Sub ChangeTaillePhase(Hauteur As Integer)
        ' The moon box is square (width = height) and its window is pushed up when its bottom
        ' would leave the screen. TransCoord scales by ImgLune.Height / TailleImg, so after a
        ' resize every projected position is stale; the tail recomputes texts and both zones, then
        ' redraws, in that order.
        Dim FenTmp As FenPhases = FenPhases
        With FenTmp
            ' Not hidden while resized, for Mono: hidden and shown again, it gets a late repaint that
            ' wipes the overlays drawn below.
            If Hauteur > Screen.PrimaryScreen.Bounds.Height - 4 Then
                Hauteur = Screen.PrimaryScreen.Bounds.Height - 4
            End If
            If Hauteur < 300 Then Hauteur = 300
            ' Example: height 700 with Top 500 on a 1080-high screen moves Top to 380.
            If Hauteur + .Top > Screen.PrimaryScreen.Bounds.Height Then
                .Top = Screen.PrimaryScreen.Bounds.Height - Hauteur
            End If
            .Height = Hauteur
            .ImgLune.Height = Hauteur - SupHauteur
            .ImgLune.Width = .ImgLune.Height
            .Width = .ImgLune.Width + SupLargeur
            ControlePosFen(FenPhases)
            .ImgLune.Visible = True
            .BarrEtatPhases.Items(3).Text = Format((.ImgLune.Width / PhaseAct.TailleImg) * 100, "0") + "%"
            GraphPhases = .ImgLune.CreateGraphics()
        End With
        FenTmp = Nothing
        CalculTextesPhase()
        CalculCoordZone(CarteAct)
        CalculCoordZone(ImageAct)
        AfficheGraphPhases()
    End Sub
    'Change la taille de la ListeSites
    Public Sub ChangeTailleSites(Hauteur As Integer)
        If Hauteur > Screen.PrimaryScreen.Bounds.Height Then Hauteur = Screen.PrimaryScreen.Bounds.Height
        If Hauteur + FenSites.Top > Screen.PrimaryScreen.Bounds.Height Then
            FenSites.Top = Screen.PrimaryScreen.Bounds.Height - Hauteur
        End If
        ' Heights of 100 or less are ignored and the window keeps its size.
        If Hauteur > 100 Then
            FenSites.Height = Hauteur
            FenSites.ListeSites.Height = Hauteur - SitSupHauteur
        End If
    End Sub
#End Region

#Region "Graphiques Phases + Test position Phase"

    'Aff des marques de sites sur la pictlune + textes + Cadre Images et Cartes
    Public Sub AfficheGraphPhases()
        ' Refresh repaints the picture first, clearing earlier overlays, then this draws in order:
        ' the current site's marker, the optional disc outline, the map frame, the image frame,
        ' the author and the texts. It draws through GraphPhases, which ChangeTaillePhase creates.
        With FenPhases.ImgLune
            .Refresh()
            ' CPX/CPY hold the current site's surface coordinates (set at start-up or by
            ' LocalisationSite), so libration is added as for texts and zones.
            TransCoord(CPX + PhaseAct.LibraX, CPY + PhaseAct.LibraY)
            'Sites
            GraphPhases.FillEllipse(New SolidBrush(ColorTranslator.FromOle(Couleurs(CouleurSite))), CInt(TmpX - .Left - 3), CInt(TmpY - .Top - 3), 6, 6)
            GraphPhases.DrawEllipse(New Pen(Color.Black), CInt(TmpX - .Left - 3), CInt(TmpY - .Top - 3), 6, 6)
            'Tour de la lune
            If CercleLune Then
                ' Margins and diameter are in file pixels and are scaled by the zoom Width /
                ' TailleImg: a 900-pixel diameter in a 1000-pixel file shown 500 wide is drawn 450
                ' across.
                GraphPhases.DrawEllipse(New Pen(ColorTranslator.FromOle(Couleurs(CouleurTourLune))), _
                    CInt(10 + PhaseAct.MargeGauche * (.Width / PhaseAct.TailleImg) - .Left), _
                    CInt(10 + PhaseAct.MargeHaute * (.Width / PhaseAct.TailleImg) - .Top), _
                    CInt(PhaseAct.DiamLune * (.Width / PhaseAct.TailleImg)), _
                    CInt(PhaseAct.DiamLune * (.Width / PhaseAct.TailleImg)))
            End If
            'Cartes
            If FenCartes.Visible Then
                GraphPhases.DrawRectangle(New Pen(ColorTranslator.FromOle(Couleurs(CouleurCadreCartes))), _
                CarteAct.CsgX - .Left, _
                CarteAct.CsgY - .Top, _
                CarteAct.CidX - CarteAct.CsgX, _
                CarteAct.CidY - CarteAct.CsgY)
            End If
            'Images
            If FenImages.Visible Then
                GraphPhases.DrawRectangle(New Pen(ColorTranslator.FromOle(Couleurs(CouleurCadreImages))), _
                    ImageAct.CsgX - ImgLuneLeft, _
                    ImageAct.CsgY - ImgLuneTop, _
                    ImageAct.CidX - ImageAct.CsgX, _
                    ImageAct.CidY - ImageAct.CsgY)
            End If
        End With
        ' The author is written at the top-left corner, underlined; each text is centred on its
        ' PX, PY.
        If AfficheTextesPhase Then
            Dim Brush As New SolidBrush(ColorTranslator.FromOle(Couleurs(CouleurTextesPhases)))
            Dim SFormat As New StringFormat
            SFormat.Alignment = StringAlignment.Center
            SFormat.LineAlignment = StringAlignment.Center
            GraphPhases.DrawString(PhaseAct.Auteur, New Font(PolicePha.FontFamily, PolicePha.Size, PolicePha.Style Or FontStyle.Underline), Brush, 0, 0)
            For I As Integer = 0 To TableTextesPhases.Length - 1
                With TableTextesPhases(I)
                    GraphPhases.DrawString(.Texte, PolicePha, Brush, .PX, .PY, SFormat)
                End With
            Next
        End If
    End Sub
    'transforme des coordonnees terriennes (long,lat) en coord linéaires pour les objets divers
    Public Sub TransCoord(ByVal CX As Double, ByVal CY As Double)
        ' Orthographic projection of a surface point in degrees (callers add the libration first)
        ' onto the displayed disc: x = sin(lon)·cos(lat) and y = -sin(lat), each from -1 to 1,
        ' then mapped to pixels as (v + 1) / 2 of the displayed diameter plus the scaled margin
        ' and the picture offset. The result goes into TmpX/TmpY.
        Dim CoeffDerZoom As Double = FenPhases.ImgLune.Height / PhaseAct.TailleImg
        ' Example: diameter 1000, zoom 0.5, margin 0, picture offset 10: lon 30, lat 0 gives x =
        ' 0.5, so TmpX = 1.5 × 500 / 2 + 10 = 385; lon 0, lat 0 gives the disc centre.
        TmpX = Math.Sin(CX * Math.PI / 180)
        TmpY = -Math.Sin(CY * Math.PI / 180)
        TmpX *= Math.Cos(-CY * Math.PI / 180)
        Dim R As Double
        With PhaseAct
            R = .DiamLune / 2
            TmpX = Val((TmpX + 1) * R * (.DiamLune * CoeffDerZoom) / R / 2 + (ImgLuneLeft + (.MargeGauche * CoeffDerZoom)))
            TmpY = Val((TmpY + 1) * R * (.DiamLune * CoeffDerZoom) / R / 2 + (ImgLuneTop + (.MargeHaute * CoeffDerZoom)))
        End With
    End Sub

#End Region

#Region "Modif couleur et Lecture des paramètres"

    'Change une couleur de la palette
    Public Sub ChangeCouleur(ByRef Couleur As Integer)
        ' Moves a palette index one step; ByRef means the global passed in (CouleurSite and so on)
        ' is the one changed. It wraps from 9 back to 0, so only palette entries 0 to 9 are
        ' reachable. All three views are then redrawn with the new colours.
        Couleur += 1
        If Couleur = 10 Then Couleur = 0
        AfficheGraphPhases()
        ' Flash becomes white minus the image text colour in the OLE value 16777215: a text colour
        ' of 255 gives 16776960.
        SiteAct.Flash = 16777215 - Couleurs(CouleurTextesImages)
        FenImages.AfficheGraphImage()
        FenCartes.AfficheTraitCarte()
    End Sub
    ''' <summary>
    ''' Each reader rewinds and searches forward from the first row with ADO Find, so any order of
    ''' reads works; the Num must exist, since the reader then reads Parametre on the row it
    ''' reached.
    ''' </summary>
    Private Function LectParamS(Rec As ADODB.Recordset, Num As Integer) As String
        Rec.MoveFirst()
        Rec.Find("Num = " & Num, , ADODB.SearchDirectionEnum.adSearchForward)
        Return Rec.Fields("Parametre").Value.ToString
    End Function
    Private Function LectParamI(Rec As ADODB.Recordset, Num As Integer) As Integer
        Rec.MoveFirst()
        Rec.Find("Num = " & Num, , ADODB.SearchDirectionEnum.adSearchForward)
        Return Rec.Fields("Parametre").Value
    End Function
    Private Function LectParamB(Rec As ADODB.Recordset, Num As Integer) As Boolean
        Rec.MoveFirst()
        Rec.Find("Num = " & Num, , ADODB.SearchDirectionEnum.adSearchForward)
        ' Reads True only when the stored text is exactly "-1"; any other text reads as False.
        Return Rec.Fields("Parametre").Value.ToString = "-1"
    End Function
    ''' <summary>
    ''' Writes one setting and updates at once, so each call is its own write to the table.
    ''' </summary>
    Private Sub EcrisParam(Rec As ADODB.Recordset, Num As Integer, Param As Object)
        Rec.MoveFirst()
        Rec.Find("Num = " & Num, , ADODB.SearchDirectionEnum.adSearchForward)
        Rec.Fields("Parametre").Value = Param
        Rec.Update()
    End Sub
    'Sauvegarde de l'ensemble des paramètres
    Public Sub SauvegardeParam()
        ' Writes every setting back under the same Num that LectureParam reads, so a new setting
        ' needs a matching line in both. Num 10 is not written here, and ReInitParametres also
        ' leaves it alone.
        Dim RecParam As New ADODB.Recordset
        Dim I As Integer
        RecParam.Open("Parametres", DB, ADODB.CursorTypeEnum.adOpenStatic, ADODB.LockTypeEnum.adLockOptimistic)
        EcrisParam(RecParam, 5, ModeMDI)
        EcrisParam(RecParam, 6, FenMDITop)
        EcrisParam(RecParam, 7, FenMDILeft)
        EcrisParam(RecParam, 8, FenMDIHauteur)
        EcrisParam(RecParam, 9, FenMDILargeur)
        EcrisParam(RecParam, 15, Langue)
        EcrisParam(RecParam, 20, DateMajData)
        EcrisParam(RecParam, 30, FiltrageAuteur)
        EcrisParam(RecParam, 40, FiltreAuteur)
        EcrisParam(RecParam, 50, PhaseAct.Jour)
        EcrisParam(RecParam, 60, NumImgLst)
        EcrisParam(RecParam, 70, SiteAct.NumLigne)
        EcrisParam(RecParam, 80, FenActive)
        EcrisParam(RecParam, 90, FenPrincipal.Width)
        EcrisParam(RecParam, 100, AfficheTextesPhase)
        EcrisParam(RecParam, 110, AfficheTextesImage)
        EcrisParam(RecParam, 120, TimeZone)
        EcrisParam(RecParam, 130, HeureEte)
        EcrisParam(RecParam, 140, TailleIncDec)
        EcrisParam(RecParam, 150, CouleurSite)
        EcrisParam(RecParam, 151, CouleurCadreImages)
        EcrisParam(RecParam, 152, CouleurCadreCartes)
        EcrisParam(RecParam, 153, CouleurTextesImages)
        EcrisParam(RecParam, 154, CouleurTextesPhases)
        EcrisParam(RecParam, 155, CouleurTraits)
        EcrisParam(RecParam, 156, CouleurTourLune)
        For I = 0 To NbrCoul
            EcrisParam(RecParam, 160 + I, Couleurs(I))
        Next
        'Ne pas reprendre les couleurs Flash et Masque
        EcrisParam(RecParam, 240, SiteAct.Clignote)
        EcrisParam(RecParam, 260, SiteAct.CoordX)
        EcrisParam(RecParam, 261, SiteAct.CoordY)
        EcrisParam(RecParam, 280, PoliceImg.Name)
        EcrisParam(RecParam, 282, PoliceImg.Size)
        EcrisParam(RecParam, 284, PoliceImg.Style)
        EcrisParam(RecParam, 290, PolicePha.Name)
        EcrisParam(RecParam, 292, PolicePha.Size)
        EcrisParam(RecParam, 294, PolicePha.Style)
        EcrisParam(RecParam, 310, Inversion)
        EcrisParam(RecParam, 320, Latitude)
        EcrisParam(RecParam, 321, Longitude)
        ' Only these five cursors are saved by name; any other cursor writes nothing and the
        ' previously stored name stays.
        Select Case PointeurSouris
            Case Cursors.Default
                EcrisParam(RecParam, 340, "Default")
            Case Cursors.Arrow
                EcrisParam(RecParam, 340, "Arrow")
            Case Cursors.Cross
                EcrisParam(RecParam, 340, "Cross")
            Case Cursors.SizeAll
                EcrisParam(RecParam, 340, "SizeAll")
            Case Cursors.UpArrow
                EcrisParam(RecParam, 340, "UpArrow")
        End Select
        EcrisParam(RecParam, 350, CercleLune)
        EcrisParam(RecParam, 360, FenPhases.Top)
        EcrisParam(RecParam, 361, FenPhases.Left)
        EcrisParam(RecParam, 362, FenPhases.Height)
        EcrisParam(RecParam, 390, FenImages.Top)
        EcrisParam(RecParam, 391, FenImages.Left)
        EcrisParam(RecParam, 392, FenImages.Height)
        EcrisParam(RecParam, 420, FenImages.Visible)
        EcrisParam(RecParam, 430, FenPrincipal.Top)
        EcrisParam(RecParam, 431, FenPrincipal.Left)
        EcrisParam(RecParam, 440, FenChoixPhaseTop)
        EcrisParam(RecParam, 441, FenChoixPhaseLeft)
        EcrisParam(RecParam, 450, FenSites.Top)
        EcrisParam(RecParam, 451, FenSites.Left)
        EcrisParam(RecParam, 452, FenSites.Height)
        EcrisParam(RecParam, 500, FenSites.Visible)
        EcrisParam(RecParam, 510, FenConfig.Top)
        EcrisParam(RecParam, 511, FenConfig.Left)
        EcrisParam(RecParam, 530, FenConfig.Visible)
        EcrisParam(RecParam, 540, FenSites.OptTousSites.Checked)
        EcrisParam(RecParam, 550, CarteAct.Num)
        EcrisParam(RecParam, 560, FenCartes.Top)
        EcrisParam(RecParam, 561, FenCartes.Left)
        EcrisParam(RecParam, 562, FenCartes.Height)
        EcrisParam(RecParam, 590, FenCartes.Visible)
        EcrisParam(RecParam, 600, ColTriSites)
        EcrisParam(RecParam, 610, FenSites.ListeSites.Sorting)
        EcrisParam(RecParam, 620, FenVersion.ChkVersionDebut.Checked)
        EcrisParam(RecParam, 630, InfoBulles)
        EcrisParam(RecParam, 640, FenAuteursTop)
        EcrisParam(RecParam, 641, FenAuteursLeft)
        EcrisParam(RecParam, 650, FenExportTop)
        EcrisParam(RecParam, 651, FenExportLeft)
        EcrisParam(RecParam, 660, FenImportTop)
        EcrisParam(RecParam, 661, FenImportLeft)
        EcrisParam(RecParam, 670, FenGestCartesTop)
        EcrisParam(RecParam, 671, FenGestCartesLeft)
        EcrisParam(RecParam, 680, FenGestImagesTop)
        EcrisParam(RecParam, 681, FenGestImagesLeft)
        EcrisParam(RecParam, 690, FenGestPhasesTop)
        EcrisParam(RecParam, 691, FenGestPhasesLeft)
        EcrisParam(RecParam, 700, FenGestSitesTop)
        EcrisParam(RecParam, 701, FenGestSitesLeft)
        EcrisParam(RecParam, 710, FenTxtImagesTop)
        EcrisParam(RecParam, 711, FenTxtImagesLeft)
        EcrisParam(RecParam, 720, FenTxtPhasesTop)
        EcrisParam(RecParam, 721, FenTxtPhasesLeft)
        EcrisParam(RecParam, 730, FenInfosTop)
        EcrisParam(RecParam, 731, FenInfosLeft)
        EcrisParam(RecParam, 740, FenMessagesTop)
        EcrisParam(RecParam, 741, FenMessagesLeft)
        EcrisParam(RecParam, 750, FenRapportTop)
        EcrisParam(RecParam, 751, FenRapportLeft)
        EcrisParam(RecParam, 752, FenRapportHauteur)
        EcrisParam(RecParam, 753, FenRapportLargeur)
        EcrisParam(RecParam, 760, FenCouleursTop)
        EcrisParam(RecParam, 761, FenCouleursLeft)
        EcrisParam(RecParam, 770, FenIconesTop)
        EcrisParam(RecParam, 771, FenIconesLeft)
        EcrisParam(RecParam, 780, FenRotationTop)
        EcrisParam(RecParam, 781, FenRotationLeft)
        EcrisParam(RecParam, 790, PasRotation)
        EcrisParam(RecParam, 800, LimitesFen)
        RecParam.Close()
        EcritureIcones()    'sauvegarde de l'état des icones
    End Sub
#End Region

#Region "Icones"
    'Sauvegarde la config des icones dans la table Icones (s'ils ont été modifiés)
    Public Sub EcritureIcones()
        ' Each control of the main window is enumerated as a Button, so that window must hold only
        ' buttons here, as in LectureIcones, ReInitIcones and NbrIconesAff. The TabIndex (the
        ' button's place in the bar) and visibility are stored in the row named after the button.
        Dim RecIcones As New ADODB.Recordset
        For Each Bouton As Button In FenPrincipal.Controls
            ' The name is quoted for the SQL text, and a row for each button must already exist.
            RecIcones.Open("Select * From Icones Where Icone = '" & Bouton.Name.Replace("'", "''") & "'", DB, ADODB.CursorTypeEnum.adOpenStatic, ADODB.LockTypeEnum.adLockOptimistic)
            RecIcones.Fields("Index").Value = Bouton.TabIndex
            RecIcones.Fields("Visible").Value = Bouton.Visible
            RecIcones.Update()
            RecIcones.Close()
        Next
    End Sub
    'Lecture sépaée des icones
    Public Sub LectureIcones()
        ' For each button, scans the Icones table from the start until its name matches. A button
        ' with no row keeps its designed order and visibility, and its Tag is left unset.
        Dim RecIcones As New ADODB.Recordset
        RecIcones.Open("Icones", DB, ADODB.CursorTypeEnum.adOpenStatic, ADODB.LockTypeEnum.adLockOptimistic)
        For Each Bouton As Button In FenPrincipal.Controls
            RecIcones.MoveFirst()
            While Not RecIcones.EOF
                If CStr(RecIcones.Fields("Icone").Value) = Bouton.Name Then
                    Bouton.TabIndex = RecIcones.Fields("Index").Value
                    Bouton.Visible = RecIcones.Fields("Visible").Value
                    ' The default position is kept in Tag so ReInitIcones can restore the original
                    ' layout without another read.
                    Bouton.Tag = CInt(RecIcones.Fields("IndexDefaut").Value)
                    Exit While
                Else
                    RecIcones.MoveNext()
                End If
            End While
        Next
        RecIcones.Close()
    End Sub
    'Ré-initalise le positionnement et la visibilité des icones
    Public Sub ReInitIcones()
        ' Makes every button visible and restores its default position from Tag, as set by
        ' LectureIcones, then lets OrgaFenPrincipal lay the bar out again.
        For Each Bouton As Button In FenPrincipal.Controls
            Bouton.Visible = True
            Bouton.TabIndex = CInt(Bouton.Tag)
        Next
        FenPrincipal.OrgaFenPrincipal()
    End Sub
#End Region

#Region "Nom de Site, Nom site complet et Inversion Pict"

    'Retourne le nom d'un site (Mode 1 Article+nom, Mode 2 nom pri+art+nom sec, Mode 3 code nom+type)
    Public Function NomSite(Num As Integer, Mode As Byte) As String
        ' Mode 1 returns the plain name (literal, or a Msg entry when Nom is numeric) and "0" for
        ' site 0; mode 2 puts the main site's name in front for a secondary site; mode 3 returns
        ' name and type framed by Sep, with a fixed code for site 0.
        Dim RecSites As New ADODB.Recordset
        NomSite = "0"
        Select Case Mode
            Case 1
                If Num = 0 Then
                    NomSite = "0"
                Else
                    RecSites.Open("Select * From Sites Where Num = " & Num, DB, ADODB.CursorTypeEnum.adOpenStatic, ADODB.LockTypeEnum.adLockOptimistic)
                    If Val(RecSites.Fields("Nom").Value) = 0 Then NomSite = RecSites.Fields("Nom").Value.ToString Else NomSite = Msg(CInt(RecSites.Fields("Nom").Value))
                    RecSites.Close()
                End If
            Case 2
                RecSites.Open("Select * From Sites Where Num = " & Num, DB, ADODB.CursorTypeEnum.adOpenStatic, ADODB.LockTypeEnum.adLockOptimistic)
                If Val(RecSites.Fields("Nom").Value) = 0 Then NomSite = RecSites.Fields("Nom").Value.ToString Else NomSite = Msg(CInt(RecSites.Fields("Nom").Value))
                ' Inside the function, NomSite(...) with arguments is a recursive call for the
                ' main site, while NomSite alone is the return value being built.
                If Val(RecSites.Fields("SitePri").Value) <> 0 Then NomSite = NomSite(CInt(RecSites.Fields("SitePri").Value), 1) + " " + NomSite
                RecSites.Close()
            Case 3
                If Num = 0 Then
                    NomSite = "²0²0²"
                Else
                    RecSites.Open("Select * From Sites Where Num = " & Num, DB, ADODB.CursorTypeEnum.adOpenStatic, ADODB.LockTypeEnum.adLockOptimistic)
                    NomSite = Sep + RecSites.Fields("Nom").Value.ToString + Sep + RecSites.Fields("Type").Value.ToString + Sep
                    RecSites.Close()
                End If
            Case 4
                If Val(RecSites.Fields("Nom").Value) = 0 Then NomSite = RecSites.Fields("Nom").Value.ToString Else NomSite = Msg(CInt(RecSites.Fields("Nom").Value))
                If Val(RecSites.Fields("SitePri").Value) <> 0 Then NomSite = NomSite(CInt(RecSites.Fields("SitePri").Value), 1) + " " + NomSite
        End Select
    End Function
    'Retourne le nom complet d'un site (avec Pri éventuel + Article) connaissant son Rec
    Public Function NomSiteComplet(Rec As ADODB.Recordset) As String
        ' Same result as NomSite mode 2, built from a record the caller already has open, so only
        ' the main site's name costs a query.
        If Val(Rec.Fields("Nom").Value) = 0 Then
            NomSiteComplet = Rec.Fields("Nom").Value.ToString
        Else
            NomSiteComplet = Msg(CInt(Rec.Fields("Nom").Value))
        End If
        If Val(Rec.Fields("SitePri").Value) <> 0 Then NomSiteComplet = NomSite(CInt(Rec.Fields("SitePri").Value), 1) + " " + NomSiteComplet
    End Function

    'Fontion d'inversion d'image (passée en public)
    Public Sub PictInversion(ByRef Pict As PictureBox, Img As String)
        ' The file is read afresh each time and flipped by the global Inversion, so the flip
        ' always starts from the unflipped file and never adds up. Any failure leaves the box as
        ' it was.
        Try
            Dim Image As Image
            Using FluxJPEG As New FileStream(Img, FileMode.Open, FileAccess.Read)
                Image = Image.FromStream(FluxJPEG)
            End Using
            Image.RotateFlip(Inversion)
            Pict.Image = Image
        Catch
        End Try
    End Sub

#End Region
#Region "Lectures de listes"
    'Valeurs des langues
    Public Sub LectureLangues(ByRef Liste As ComboBox)
        ' Every column of Messages after the first is a language, so their names make the choice
        ' list and the current Langue is preselected.
        Liste.Items.Clear()
        Dim RecLang As New ADODB.Recordset
        Dim I As Integer
        RecLang.Open("Messages", DB, ADODB.CursorTypeEnum.adOpenStatic, ADODB.LockTypeEnum.adLockOptimistic)
        For I = 1 To RecLang.Fields.Count - 1
            Liste.Items.Add(RecLang.Fields(I).Name)
        Next
        RecLang.Close()
        Liste.Text = Langue
    End Sub
    'Listes des auteurs (Nom Prénom, ou Msg(228) pour le 0) et de leurs numéros, dans le même ordre
    Public Sub LectureAuteurs(ByRef LstAuteurs As ComboBox, ByRef LstNumAuteurs As ComboBox)
        ' Builds two parallel lists: each author text gets its number appended as three digits,
        ' then each entry is split back, the last three characters going to LstNumAuteurs and the
        ' trimmed rest back into LstAuteurs. "X Y007" gives "007" and "X Y".
        Dim RecAut As New ADODB.Recordset
        Dim I As Integer
        LstAuteurs.Items.Clear()                ' constitution des listes déroulantes auteurs
        RecAut.Open("Auteurs", DB, ADODB.CursorTypeEnum.adOpenStatic, ADODB.LockTypeEnum.adLockOptimistic)
        While RecAut.EOF = False
            If Val(RecAut.Fields("Num").Value) <> 0 Then
                LstAuteurs.Items.Add(RecAut.Fields("Nom").Value.ToString & " " & RecAut.Fields("Prenom").Value.ToString & Format(RecAut.Fields("Num").Value, "000"))
            Else
                LstAuteurs.Items.Add(Msg(228) & Format(RecAut.Fields("Num").Value, "000"))
            End If
            RecAut.MoveNext()
        End While
        RecAut.Close()
        LstNumAuteurs.Items.Clear()            ' préparation des listes auteurs
        For I = 0 To LstAuteurs.Items.Count - 1
            LstNumAuteurs.Items.Add(Mid(LstAuteurs.Items(I).ToString, Len(LstAuteurs.Items(I)) - 2))
            LstAuteurs.Items(I) = Trim(Mid(LstAuteurs.Items(I).ToString, 1, Len(LstAuteurs.Items(I)) - 3))
        Next
    End Sub
    'Renvoie la 1ère position libre (rec supprimés ou 0 s'il n'y en a pas) d'une table dans son ordre naturel
    Public Function RecLibre(Table As String) As Integer
        ' Looks for the first gap in Num, reading rows in natural order from 1: Nums 1, 2, 4 give
        ' 3; Nums 1, 2, 3 have no gap and give 4, the next number; an empty table gives 1. Rows
        ' must come in increasing Num order.
        RecLibre = 0
        Dim I As Integer = 1
        Dim RecTable As New ADODB.Recordset
        RecTable.Open(Table, DB, ADODB.CursorTypeEnum.adOpenStatic, ADODB.LockTypeEnum.adLockOptimistic)
        While Not RecTable.EOF And RecLibre = 0
            If Val(RecTable.Fields("Num").Value) > I Then
                RecLibre = I
            Else
                I += 1
                RecTable.MoveNext()
            End If
        End While
        RecTable.Close()
        If RecLibre = 0 Then RecLibre = I
    End Function
    'Nettoyage des fichiers images orphelins en fonction de la Table (Images ou Phases, ...)
    Public Function NettoyeImg(Rep As String, Table As String) As Integer
        ' Moves each file of Rep with the ExtImages extension whose name matches no NomImg +
        ' ExtImages in Table into RepRecup + Rep, replacing any file there. Returns how many files
        ' were found orphaned; a move that fails is still counted.
        Dim NomImage As String
        Dim Trouve As Boolean
        Dim ImgDel As String = ""
        Dim RecImages As New ADODB.Recordset
        RecImages.Open(Table, DB, ADODB.CursorTypeEnum.adOpenStatic, ADODB.LockTypeEnum.adLockOptimistic)
        NettoyeImg = 0
        For I As Integer = 0 To My.Computer.FileSystem.GetFiles(Rep, Microsoft.VisualBasic.FileIO.SearchOption.SearchTopLevelOnly, "*" + ExtImages).Count - 1
            NomImage = My.Computer.FileSystem.GetName(My.Computer.FileSystem.GetFiles(Rep, Microsoft.VisualBasic.FileIO.SearchOption.SearchTopLevelOnly, "*" + ExtImages)(I))
            RecImages.MoveFirst()
            Trouve = False
            While Not (RecImages.EOF) And Not (Trouve)
                ' The comparison is exact, so case and spaces in NomImg must match the file name.
                If (RecImages.Fields("NomImg").Value.ToString + ExtImages) = NomImage Then
                    Trouve = True
                End If
                RecImages.MoveNext()
            End While
            If Not (Trouve) Then
                ImgDel += NomImage + Sep
            End If
        Next
        RecImages.Close()
        If ImgDel <> "" Then
            ' The names were each followed by Sep, so the split leaves an empty last item, hence
            ' Length - 1.
            Dim TabCh As String() = Split(ImgDel, Sep)
            NettoyeImg = TabCh.Length - 1
            For I As Integer = 0 To NettoyeImg - 1
                Try
                    My.Computer.FileSystem.MoveFile(Rep + TabCh(I), RepRecup + Rep + TabCh(I), True)
                Catch ex As Exception
                End Try
            Next
        End If
    End Function
    'Modif Valeur Coordonnee + MAJ ComboBox
    Public Function ModifCoord(Valeur As String, ByRef Liste As ComboBox, Mode As Byte) As String
        ' Steps a coordinate given as a magnitude plus side label by PasDep. Modes 1 and 2 use the
        ' labels Msg(58)/Msg(59), modes 3 and 4 Msg(60)/Msg(61). Commas are turned into dots
        ' because Val reads only a dot.
        Dim TypeCoord As Int16
        Dim ValCoord As Double = Val(Valeur.Replace(",", "."))
        If Mode < 3 Then
            TypeCoord = 58
        Else
            TypeCoord = 60
        End If
        Select Case Mode
            ' Modes 1 and 3 step toward the second label: on the first label the value shrinks,
            ' and at 0 or below it restarts at PasDep on the other label ("0.0" on Msg(58) in mode
            ' 1 becomes PasDep on Msg(59)); on the second label it grows while below 90.
            Case 1, 3
                If Liste.Text = Msg(TypeCoord) Then
                    If ValCoord <= 0 Then
                        ValCoord = PasDep
                        Liste.Text = Msg(TypeCoord + 1)
                    Else
                        ValCoord -= PasDep
                    End If
                Else
                    If ValCoord < 90 Then ValCoord += PasDep
                End If
            ' Modes 2 and 4 step the other way: the first label grows while below 90, and the
            ' second shrinks and crosses over to the first at 0. Any other mode returns the value
            ' reformatted.
            Case 2, 4
                If Liste.Text = Msg(TypeCoord) Then
                    If ValCoord < 90 Then ValCoord += PasDep
                Else
                    If ValCoord <= 0 Then
                        ValCoord = PasDep
                        Liste.Text = Msg(TypeCoord)
                    Else
                        ValCoord -= PasDep
                    End If
                End If
        End Select
        Return Format(ValCoord, Frm1Dec)
    End Function
#End Region

#Region "Formatages"
    'à partir d'un double renvoyé par la BD
    Public Function FrmStr(Dep As String, Mode As Integer) As String
        ' The comma is turned into a dot because Val reads only a dot. Mode 2 adds 90 like the
        ' hidden list columns, and mode 3 subtracts from 90, so 12.3 gives "077.7". Format rounds,
        ' so mode 4 turns 54.8 into "55".
        Dim Depl As Double = Val(Dep.Replace(",", "."))
        Select Case Mode
            Case 1      'Coord chaines avec . (54.8)
                Return Format(Depl, "00.0 ")
            Case 2      'Longitude pour affichage listeview
                Return Format(90 + Depl, "000.0")
            Case 3      'Latitude pour affichage listeview
                Return Format(90 - Depl, "000.0")
            Case 4      'Floor (54.8 -> 54)
                Return Format(Depl, "00")
        End Select
        Return ""
    End Function
    'Coord chaînes avec . vers double avec décalage
    Public Function FrmDbl(Dep As String) As Double
        ' Inverse of the +90 shift of the hidden columns: "077.7" gives -12.3.
        Return Val(Dep.Replace(",", ".")) - 90
    End Function
    'Coord Projection à partir d'un double pour le msgbox
    Public Function FrmMsg(Dep As String, PC As String, ValCmp As Integer) As String
        FrmMsg = ""
        Dim Coord As Double = Val(Dep.Replace(",", "."))
        ' A value whose side label equals Msg(ValCmp) is mirrored to 90 - value, any other to 90 +
        ' value: 12.3 gives "077.7" or "102.3".
        If PC = Msg(ValCmp) Then
            FrmMsg = Format(90 - Coord, "000.0")
        Else
            FrmMsg = Format(90 + Coord, "000.0")
        End If
    End Function
    'Coord celeste Val+Obj affichage pour Double
    Public Function FrmObj(Dep As Object, ValPos As String, ValNeg As String) As String
        Dim AttrVal As Double = Val(Dep)
        ' Zero counts as negative, so 0 gives "00.0 " followed by ValNeg.
        If AttrVal > 0 Then
            Return Format(AttrVal, "00.0 ") + ValPos
        Else
            Return Format(-AttrVal, "00.0 ") + ValNeg
        End If
    End Function
#End Region

#Region "Changement Langue (Textes de Phases et Sites), et re-calcul PhaseAct"
    ''' <summary>
    ''' Messages are reloaded first, because everything after reads Msg: the site list is rebuilt
    ''' since names and columns contain message texts, the phase texts are rebuilt, and the shown
    ''' views are redrawn in the new language.
    ''' </summary>
    Public Sub ChangeLangue()
        ChangeMessages()                                'messages
        LectureSites()                                  'listeview (avec l'init de ListeImages)
        InitTextesPhase()                               'textes de phases
        Select Case FenActive
            Case 1
                If Not AfficheTextesPhase Then
                    FenPrincipal.ToolTip.SetToolTip(FenPrincipal.BtnTextesPhases, Msg(9))
                Else
                    FenPrincipal.ToolTip.SetToolTip(FenPrincipal.BtnTextesPhases, Msg(10))
                End If
            Case 2
                If Not AfficheTextesImage Then
                    FenPrincipal.ToolTip.SetToolTip(FenPrincipal.BtnTextesImages, Msg(312))
                Else
                    FenPrincipal.ToolTip.SetToolTip(FenPrincipal.BtnTextesImages, Msg(313))
                End If
        End Select
        ' Reloading the phase also rewrites its window title and reprojects the texts just
        ' rebuilt.
        AffichagePhase()                                'ligne de la phase en cours
        If FenImages.Visible Then AffichageImage()      'rafraichissement avec textes dans la nouvelle langue (déclenche CalculTextesImages)
        If FenCartes.Visible Then AffichageCarte()      'lettres des directions dans la nouvelle langue
    End Sub
#End Region

#Region "Contrôle de la saisie d'une coordonnée en degrés décimaux"
    'Controle du formatage des valeurs en décimal
    Public Function ControleDec(Valeur As String) As String
        ' Keeps values in the range from 0 (excluded) to 90; anything else, including negatives
        ' and non-numbers, becomes 0. "45,5" gives 45.5 and "95" gives 0.
        Dim TmpVal As Double = Val(Valeur.Replace(",", "."))
        If TmpVal <= 0 Or TmpVal > 90 Then TmpVal = 0
        Return Format(TmpVal, Frm1Dec)
    End Function
    'Controle de la frappe
    Public Function ControleNum(ByRef Key As Integer) As Integer
        Dim TmpCar As String = Chr(Key)
        ' Only digits, backspace (code 8), dot and comma pass; any other key is set to 0 both in
        ' the ByRef argument and in the return value.
        If (TmpCar >= "0" And TmpCar <= "9") Or TmpCar = Chr(8) Or TmpCar = "." Or TmpCar = "," Then
        Else
            Key = 0
        End If
        Return Key
    End Function
#End Region

#Region "Calcul coordonnées pour un message de sites"
    'Renvoi du site le plus proche du point de coord XY
    Public Sub LocalisationSite(X As Integer, Y As Integer)
        ' Inverse of TransCoord: converts a point in phase-window pixels into surface degrees in
        ' CPX/CPY, writes them to the status bar, then finds the nearest site and shows its name.
        ' Any exception ends the update silently and leaves the bar as it was.
        Dim LX As Double
        Dim LY As Double
        Try
            Dim Rayon As Integer = PhaseAct.DiamLune / 2
            ' The point is brought back to file pixels with the current zoom, then normalised by
            ' the radius so the disc spans -1 to 1.
            LX = (((X - ImgLuneLeft) * PhaseAct.TailleImg) / FenPhases.ImgLune.Width - Rayon) / Rayon
            LY = (((Y - ImgLuneTop) * PhaseAct.TailleImg) / FenPhases.ImgLune.Height - Rayon) / Rayon
            ' Points outside the disc change nothing.
            If LX ^ 2 + LY ^ 2 <= 1 Then
                ' atan(y / sqrt(1 - y²)) is asin(y), turned into degrees with 57.2958 per radian;
                ' the minus sign undoes the y = -sin(lat) of TransCoord.
                CPY = -(Math.Atan(LY / Math.Sqrt(1 - LY * LY)) * 57.2958)
                ' Dividing by cos(lat) undoes x = sin(lon)·cos(lat) before the same asin gives the
                ' longitude.
                LX /= Math.Cos((CPY * Math.PI) / 180)
                CPX = Math.Atan(LX / Math.Sqrt(1 - LX * LX)) * 57.2958
                ' Removing the libration gives surface coordinates, the form in which sites and
                ' texts are stored.
                CPX -= PhaseAct.LibraX         'modif uniquement sur CPX et CPY => Coord terrestre
                CPY -= PhaseAct.LibraY
                'coord Proj à partir de la valeur chaine long+lat sur écran 
                Dim TCX As String = Format(Math.Abs(CPX), "00.00° ")
                If CPX < 0 Then TCX += Msg(61) Else TCX += Msg(60)
                Dim TCY As String = Format(Math.Abs(CPY), "00.00° ")
                If CPY < 0 Then TCY += Msg(59) Else TCY += Msg(58)
                FenPhases.BarrEtatPhases.Items(0).Text = TCX
                FenPhases.BarrEtatPhases.Items(1).Text = TCY
                'Calcul site le plus proche (CPX, CPY en coord celeste (pas projection))
                Proxim()
                'Val et ajout de l'info du site la barre d'état
                Dim ItmSite As ListViewItem = FenSites.ListeSites.Items(TableSites(CPX * 10 + 900, CPY * 10 + 900) - 1)
                Dim TmpSite As String = ItmSite.SubItems(7).Text + " " + ItmSite.SubItems(11).Text
                ' The overlay is redrawn only when the site under the pointer changes, so moving
                ' within one site's area does not repaint.
                If FenPhases.BarrEtatPhases.Items(2).Text <> TmpSite Then
                    FenPhases.BarrEtatPhases.Items(2).Text = TmpSite
                    AfficheGraphPhases()
                End If
            End If
        Catch
        End Try
    End Sub
    'Spirale position à jour de Lx et Ly (en coord vraies)
    Public Sub Proxim()
        ' Square spiral search in TableSites, in tenths of a degree around (CPX, CPY), for the
        ' first cell holding a site (its row + 1). The loop only ends once such a cell is hit,
        ' so the table must hold at least one. On return CPX and CPY hold the found cell
        ' rounded to whole degrees.
        Dim Trouve As Boolean = False
        ' The spiral walks Sens 1 (+x), 2 (-y), 3 (-x), 4 (+y), and NbPas grows by one after each
        ' turn. The first cells tried are (0,0), (1,0), (1,-1), (0,-1), (-1,-1), (-1,0), (-1,1),
        ' (0,1), (1,1).
        Dim Sens As Integer = 1
        Dim NbPas As Integer = 1
        Dim LxT As Integer = 0
        Dim LyT As Integer = 0
        While Not Trouve
            'test si site trouvé
            Try
                ' An index outside the grid raises and is caught, so that cell simply counts as
                ' empty.
                Trouve = TableSites(CPX * 10 + LxT + 900, CPY * 10 + LyT + 900) <> 0
            Catch ex As Exception
                'trop grand pour la table => on ne trouvera jamais, mais empêche le plantage en cas d'erreur
            End Try
            If Not Trouve Then
                'modifie le sens
                Select Case Sens
                    Case 1
                        If LxT = NbPas Then Sens = 2
                    Case 2
                        If LyT = -NbPas Then Sens = 3
                    Case 3
                        If LxT = -NbPas Then Sens = 4
                    Case 4
                        If LyT = NbPas Then Sens = 1 : NbPas += 1
                End Select
                'tentative avec nouvelles coordonées + correction vers 0
                'Controle taille par rapport à celle de la table, modif avec min et correction vers 0 pour ne pas dépasser
                'si nouvelles coord trop grandes meme en minimiser => suppression dans ce sens
                Select Case Sens
                    ' Before each step the next index is checked against the grid bounds; at an
                    ' edge that direction is skipped and the turn passes to the next, so the
                    ' search never leaves the table.
                    Case 1
                        If CInt(CPX * 10 + LxT + 901) < TableSites.GetLength(0) Then LxT += 1 Else Sens = 2
                    Case 2
                        If CInt(CPY * 10 + LyT + 899) > 0 Then LyT -= 1 Else Sens = 3
                    Case 3
                        If CInt(CPX * 10 + LxT + 899) > 0 Then LxT -= 1 Else Sens = 4
                    Case 4
                        If CInt(CPY * 10 + LyT + 901) < TableSites.GetLength(1) Then
                            LyT += 1
                        Else
                            Sens = 1
                            NbPas += 1
                        End If
                End Select
            End If
        End While
        ' The found offset is in tenths of a degree and is rounded to whole degrees: CPX -12.34
        ' with LxT 3 gives -12.04, then -12.
        CPX = CInt(CPX + LxT / 10)
        CPY = CInt(CPY + LyT / 10)
    End Sub
#End Region

#Region "Calcul Cadre rectangulaire sur PictPhases"
    'Calcul Rectangle Fenêtre de Phases (normalement Fen = FenPhases) à partir des coordonnées de long/lat sur chaine
    Public Sub CalculRectangulaire(X As Double, Y As Double, CX As Double, CY As Double, ByRef R As Rectangle)
        ' Projects a corner and a centre and builds a rectangle of twice the corner-to-centre span
        ' on each axis, relative to the picture. When the centre lies left of or above the corner,
        ' the corner is reflected past it so Location is always the top-left.
        TransCoord(X, Y)
        Dim RXA As Double = TmpX
        Dim RYA As Double = TmpY
        TransCoord(CX, CY)
        If TmpX < RXA Then RXA -= (RXA - TmpX) * 2
        If TmpY < RYA Then RYA -= (RYA - TmpY) * 2
        R.Location = New Point(CInt(RXA - ImgLuneLeft), CInt(RYA - ImgLuneTop))
        ' Example: corner x 160 and centre x 130 move the corner to 100, and Width = (130 - 100) ×
        ' 2 = 60. The span is rounded before doubling, so sizes come out even.
        R.Width = CInt(TmpX - RXA) * 2
        R.Height = CInt(TmpY - RYA) * 2
    End Sub
#End Region

#Region "Quitter et Compression"
    'Quitter (Sauve = True si sauvegarde des paramètres demandée)
    Public Sub Quitter(Sauve As Boolean)
        ' With Sauve the user confirms first, and declining returns with nothing saved. Without
        ' Sauve no question is asked and only the icon layout is written. Either way the database
        ' is then compacted and copied to RepRecup before the process stops.
        Dim Confirm As Boolean = True
        If Sauve Then
            Confirm = MsgBox(Msg(36) + " '" + My.Application.Info.Title + "' ?", MsgBoxStyle.Question Or MsgBoxStyle.YesNo) = MsgBoxResult.Yes
        End If
        If Confirm Then
            InitEnCours = True      'permet de ne pas passer dans les lectures des changement de propriétés des formes
            If Sauve Then
                SauvegardeParam()
            Else
                EcritureIcones()    'sauvegarde de l'état des icones
            End If
            Compression()
            ' The .mdb is named relative to the current directory, as in Compression, and the copy
            ' replaces any earlier one in RepRecup.
            My.Computer.FileSystem.CopyFile(My.Application.Info.AssemblyName + ".mdb", RepRecup + My.Application.Info.AssemblyName + ".mdb", True)
            ' End stops the process even if forms are still open. Application.Exit is not called:
            ' under Mono it disposes FenPrincipal, whose Disposed would run Quitter again.
            End
        End If
    End Sub
    'Compression et MAJ fichier
    Public Sub Compression()
        ' Closes the shared connection DB, compacts the .mdb into Temp.mdb in the current
        ' directory with JRO, then replaces the original with it. Any failure is ignored, and DB
        ' is not reopened, so this belongs at the end of the exit path only.
        Dim Nom As String = My.Application.Info.AssemblyName + ".mdb"
        Try
            DB.Close()
            Dim Moteur As New JRO.JetEngine
            Moteur.CompactDatabase("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" + Nom, "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=Temp.mdb")
            My.Computer.FileSystem.DeleteFile(Nom)
            My.Computer.FileSystem.RenameFile("Temp.mdb", Nom)
        Catch
        End Try
    End Sub
#End Region

#Region "Interception des touches et aide"
    'renvoie le nombre d'icones affichées
    Public Function NbrIconesAff() As Integer
        ' Counts the visible buttons of the main window, which is assumed to hold only buttons.
        NbrIconesAff = 0
        For Each Bouton As Button In FenPrincipal.Controls
            If Bouton.Visible Then NbrIconesAff += 1
        Next
    End Function
    'Interception des touches activées sur chaque forme
    Public Sub ActionTouche(Touche As KeyEventArgs, NomAide As String)
        ' Handles a key pressed in any window. FenActive picks the window that Shift+arrows move;
        ' the phase window is the default. ChangeCouleur receives the palette index globals ByRef,
        ' so each colour key cycles its own index.
        Dim FenCourante As Form = FenPhases
        Select Case FenActive
            Case 1
                FenCourante = FenPhases
            Case 2
                FenCourante = FenImages
            Case 3
                FenCourante = FenSites
            Case 4
                FenCourante = FenConfig
            Case 5
                FenCourante = FenCartes
        End Select
        'Touches en Shift
        If Touche.Shift Then
            Select Case Touche.KeyCode
                Case Keys.F1        'F1
                    AffichageAide("Touches")
                Case Keys.F2        'F2
                    InvInfoBulles()
                Case Keys.F5        'F5
                    AgrandirTextes()
                Case Keys.F6        'F6
                    DiminuerTextes()
                Case Keys.F9
                    ChangeCouleur(CouleurSite)
                Case Keys.F10
                    ChangeCouleur(CouleurTraits)
                Case Keys.F11
                    ChangeCouleur(CouleurTourLune)
                Case Keys.Up
                    ' Each move is TailleIncDec pixels and is clamped to the screen: Top 5 with a
                    ' step of 10 goes to 0.
                    If FenCourante.Top > TailleIncDec Then
                        FenCourante.Top -= TailleIncDec
                    Else
                        FenCourante.Top = 0
                    End If
                Case Keys.Down
                    ' On a 1080-high screen with a 300-high window and a step of 10, Top moves
                    ' while below 770 and is otherwise set to 780.
                    If FenCourante.Top < My.Computer.Screen.Bounds.Height - TailleIncDec - FenCourante.Height Then
                        FenCourante.Top += TailleIncDec
                    Else
                        FenCourante.Top = My.Computer.Screen.Bounds.Height - FenCourante.Height
                    End If
                Case Keys.Left
                    If FenCourante.Left > TailleIncDec Then
                        FenCourante.Left -= TailleIncDec
                    Else
                        FenCourante.Left = 0
                    End If
                Case Keys.Right
                    If FenCourante.Left < My.Computer.Screen.Bounds.Width - TailleIncDec - FenCourante.Width Then
                        FenCourante.Left += TailleIncDec
                    Else
                        FenCourante.Left = My.Computer.Screen.Bounds.Width - FenCourante.Width
                    End If
                ' These four Shift keys are caught and do nothing.
                Case Keys.F3
                Case Keys.F4
                Case Keys.F7
                Case Keys.F8
            End Select
            'Touches simples
        Else
            With FenPrincipal
                Select Case Touche.KeyCode
                    Case Keys.Add, Keys.Oemplus
                        .ChangeTaillePlus()
                    Case Keys.D6, Keys.Subtract
                        .ChangeTailleMoins()
                    Case Keys.Divide, Keys.OemQuestion
                        .ChangeTailleMax()
                    Case Keys.Multiply, Keys.OemPipe
                        .ChangeTaille100()
                    Case Keys.Decimal, Keys.OemPeriod
                        .ChangeTaille50()
                    Case Keys.F1        'F1
                        AffichageAide(NomAide)
                    Case Keys.F2        'F2
                        FenEphemerides.ShowDialog()
                    Case Keys.F3
                        .InversionHorizontale()
                    Case Keys.F4
                        .InversionVerticale()
                    Case Keys.F5        'F5
                        MasquageTextesImage(True)
                    Case Keys.F6
                        Clignotement(True)
                    Case Keys.F7
                        MasquageTextesPhase(True)
                    Case Keys.F8
                        AffTourLune(True)
                    Case Keys.F9
                        ChangeCouleur(CouleurTextesImages)
                    Case Keys.F10
                        ChangeCouleur(CouleurTextesPhases)
                    Case Keys.F11
                        ChangeCouleur(CouleurCadreImages)
                    Case Keys.F12
                        ChangeCouleur(CouleurCadreCartes)
                End Select
            End With
        End If
    End Sub
    'Affichage de la doc PDF
    Public Sub AffichageAide(ElemAide As String)
        ' Opens the PDF manual for the current language, or the English one when that file is
        ' missing, in the program the shell associates with it. FindExecutable fills a buffer of
        ' 255 spaces with a path ending in Chr(0), and the path is cut there.
        Dim NomAide As String = My.Application.Info.ProductName + "_" + Langue + ".pdf"
        If Not My.Computer.FileSystem.FileExists(NomAide) Then NomAide = My.Application.Info.ProductName + "_English.pdf"
        Dim Appli As String = Space(255)
        Try
            Dim Retour As Long = FindExecutable(NomAide, CurDir(), Appli)
            ' A buffer with no Chr(0) makes Mid fail, and the Catch reports the manual as
            ' unavailable.
            Appli = Mid(Appli, 1, InStr(Appli, Chr(0)) - 1)
        Catch
            MsgBox(NomAide + " : " + Msg(435))
            Exit Sub
        End Try
        If ElemAide <> "" Then
            Dim RecAide As New ADODB.Recordset
            ' The topic's page for the current language is read from RubriquesAide and passed
            ' through the reader's /A open parameters. A topic with no row opens the file without
            ' them, and an empty topic opens it with the bookmarks pane only.
            RecAide.Open("Select * From RubriquesAide Where Element = '" + ElemAide.Replace("'", "''") + "'", DB, ADODB.CursorTypeEnum.adOpenStatic, ADODB.LockTypeEnum.adLockOptimistic)
            If RecAide.RecordCount > 0 Then
                ElemAide = " /A pagemode=bookmarks&page=" + RecAide.Fields(Langue).Value.ToString
            Else
                ElemAide = ""
            End If
            RecAide.Close()
        Else
            ElemAide = " /A pagemode=bookmarks"
        End If
        Try
            ' Command line: the quoted reader path, the optional parameters, then the quoted file
            ' name.
            Shell(Chr(34) + Appli + Chr(34) + ElemAide + " " + Chr(34) + NomAide + Chr(34), AppWinStyle.NormalFocus)
        Catch
            MsgBox(NomAide + " : " + Msg(435))
        End Try
    End Sub
#End Region

#Region "Trucs à la con"
    'Masquage des textes phase
    Public Sub MasquageTextesPhase(Inv As Boolean)
        ' With Inv the flag is toggled and the phase view redrawn, which reads the flag; without
        ' Inv only the icons and tooltip are synced.
        If Inv Then
            AfficheTextesPhase = Not (AfficheTextesPhase)
            AfficheGraphPhases()
        End If
        If AfficheTextesPhase Then
            FenPrincipal.BtnTextesPhases.Image = My.Resources.IcoTextesPhases_4
            FenPhases.MenuTextes.Image = My.Resources.IcoTextesPhases_4
            FenPrincipal.ToolTip.SetToolTip(FenPrincipal.BtnTextesPhases, Msg(10))
        Else
            FenPrincipal.BtnTextesPhases.Image = My.Resources.IcoTextesPhases_3
            FenPhases.MenuTextes.Image = My.Resources.IcoTextesPhases_3
            FenPrincipal.ToolTip.SetToolTip(FenPrincipal.BtnTextesPhases, Msg(9))
        End If
    End Sub
    'Masquage des textes Images + Swap ographique + Aff Textes
    Public Sub MasquageTextesImage(Inv As Boolean)
        ' With Inv the image overlay is redrawn for the new flag. When texts are being hidden on a
        ' visible image, positions are also recomputed, and CalculTextesImages redraws again.
        If Inv Then
            AfficheTextesImage = Not (AfficheTextesImage)
            FenImages.AfficheGraphImage()   'met fleches clignot ou dates ...
        End If
        If AfficheTextesImage Then
            FenPrincipal.BtnTextesImages.Image = My.Resources.IcoTextesImages_2
            FenImages.MenuTextes.Image = My.Resources.IcoTextesImages_2
            FenPrincipal.ToolTip.SetToolTip(FenPrincipal.BtnTextesImages, Msg(313))
        Else
            FenPrincipal.BtnTextesImages.Image = My.Resources.IcoTextesImages_1
            FenImages.MenuTextes.Image = My.Resources.IcoTextesImages_1
            FenPrincipal.ToolTip.SetToolTip(FenPrincipal.BtnTextesImages, Msg(312))
            ' Reached only when Inv is set and texts end up hidden.
            If FenImages.Visible And Inv Then CalculTextesImages()
        End If
    End Sub
    'Lancement ClignotementTimer + Texte
    Public Sub Clignotement(Inv As Boolean)
        ' With Inv the blinking flag is toggled; either way icons and tooltip follow it, and
        ' turning it off redraws the image so no blink state is left on screen.
        If Inv Then SiteAct.Clignote = Not (SiteAct.Clignote)
        With FenPrincipal
            If SiteAct.Clignote Then
                .ToolTip.SetToolTip(.BtnSiteClignote, Msg(394))
                .BtnSiteClignote.Image = My.Resources.IcoTextesCligno_2
                FenImages.MenuClignotement.Image = My.Resources.IcoTextesCligno_2
            Else
                .ToolTip.SetToolTip(.BtnSiteClignote, Msg(393))
                .BtnSiteClignote.Image = My.Resources.IcoTextesCligno_1
                FenImages.MenuClignotement.Image = My.Resources.IcoTextesCligno_1
                FenImages.AfficheGraphImage()
            End If
        End With
    End Sub
    'Affichage ou non cercle de la Lune
    Public Sub AffTourLune(Inv As Boolean)
        ' With Inv the disc outline flag is toggled and the phase view redrawn; either way the
        ' button, menu icon and tooltip follow CercleLune.
        If Inv Then
            CercleLune = Not (CercleLune)
            AfficheGraphPhases()        'affiche ou masque la lune
        End If
        With FenPrincipal
            If CercleLune Then
                .ToolTip.SetToolTip(.BtnCercleLune, Msg(396))
                .BtnCercleLune.Image = My.Resources.IcoCercleLune_2
                FenPhases.MenuTourLune.Image = My.Resources.IcoCercleLune_2
            Else
                .ToolTip.SetToolTip(.BtnCercleLune, Msg(395))
                .BtnCercleLune.Image = My.Resources.IcoCercleLune_1
                FenPhases.MenuTourLune.Image = My.Resources.IcoCercleLune_1
            End If
        End With
    End Sub
    'Controle de position de la fenêtre Fen (True si autorisee sur tout écran)
    Public Sub ControlePosFen(Fen As Form)
        ' Does nothing unless LimitesFen is set. Otherwise the window is kept on screen with a
        ' 4 px margin on the right and bottom; a window wider or taller than that stays at the
        ' left or top edge (set back and forth, it would move again and again through its Move
        ' handler).
        If LimitesFen Then
            ' Example: on a 1920-wide screen an 800-wide window can go no further right than 1116,
            ' and a 1920-wide window stays at Left 0.
            If Fen.Left > Math.Max(0, My.Computer.Screen.Bounds.Width - Fen.Width - 4) Then
                Fen.Left = Math.Max(0, My.Computer.Screen.Bounds.Width - Fen.Width - 4)
            End If
            If Fen.Left < 0 Then Fen.Left = 0
            If Fen.Top > Math.Max(0, My.Computer.Screen.Bounds.Height - Fen.Height - 4) Then
                Fen.Top = Math.Max(0, My.Computer.Screen.Bounds.Height - Fen.Height - 4)
            End If
            If Fen.Top < 0 Then Fen.Top = 0
        End If
    End Sub
    'Agrandir les textes
    Public Sub AgrandirTextes()
        ' Acts only when the phase (1) or image (2) window is active; the text font grows by one
        ' point with no upper limit.
        Select Case FenActive
            Case 1
                PolicePha = New Font(PolicePha.FontFamily, PolicePha.Size + 1, PolicePha.Style)
                AfficheGraphPhases()
            Case 2
                PoliceImg = New Font(PoliceImg.FontFamily, PoliceImg.Size + 1, PoliceImg.Style)
                FenImages.AfficheGraphImage()
        End Select
    End Sub
    'Réduction des textes
    Public Sub DiminuerTextes()
        Select Case FenActive
            Case 1
                ' The font shrinks only while larger than 5, so a size of 6 stops at 5.
                If PolicePha.Size > 5 Then
                    PolicePha = New Font(PolicePha.FontFamily, PolicePha.Size - 1, PolicePha.Style)
                    AfficheGraphPhases()
                End If
            Case 2
                If PoliceImg.Size > 5 Then
                    PoliceImg = New Font(PoliceImg.FontFamily, PoliceImg.Size - 1, PoliceImg.Style)
                    FenImages.AfficheGraphImage()
                End If
        End Select
    End Sub
    'Calcul des coordonnées sur le picture et affichage barre d'état
    Public Sub CalculCoordCurseur(X As Integer, Y As Integer, ElemAct As RecZone, Pict As PictureBox, BarreEtat As StatusStrip)
        ' Maps a mouse point in an image or map picture back to phase-window pixels: the picture
        ' spans the zone's projected rectangle Csg to Cid, reversed on mirrored axes, and the
        ' scaled margins are subtracted. LocalisationSite then sets CPX/CPY and the phase status
        ' bar, whose two coordinate texts are copied to this window's bar.
        Dim TaillePhase, MGauche, MHaut As Integer
        With PhaseAct
            TaillePhase = .TailleImg
            MGauche = .MargeGauche
            MHaut = .MargeHaute
        End With
        Dim VX As Double
        Dim VY As Double
        Select Case Inversion
            ' Example: zone x from 100 to 300 in a 400-wide picture, X = 100 gives 100 + 100 × 200
            ' / 400 = 150, or 300 - 50 = 250 when mirrored horizontally, before the margin is
            ' subtracted.
            Case RotateFlipType.RotateNoneFlipNone
                VX = ElemAct.CsgX + (X * (ElemAct.CidX - ElemAct.CsgX)) / Pict.Width - (MGauche * FenPhases.ImgLune.Width) / TaillePhase
                VY = ElemAct.CsgY + (Y * (ElemAct.CidY - ElemAct.CsgY)) / Pict.Height - (MHaut * FenPhases.ImgLune.Height) / TaillePhase
            Case RotateFlipType.RotateNoneFlipX
                VX = ElemAct.CidX - (X * (ElemAct.CidX - ElemAct.CsgX)) / Pict.Width - (MGauche * FenPhases.ImgLune.Width) / TaillePhase
                VY = ElemAct.CsgY + (Y * (ElemAct.CidY - ElemAct.CsgY)) / Pict.Height - (MHaut * FenPhases.ImgLune.Height) / TaillePhase
            Case RotateFlipType.Rotate180FlipX
                VX = ElemAct.CsgX + (X * (ElemAct.CidX - ElemAct.CsgX)) / Pict.Width - (MGauche * FenPhases.ImgLune.Width) / TaillePhase
                VY = ElemAct.CidY - (Y * (ElemAct.CidY - ElemAct.CsgY)) / Pict.Height - (MHaut * FenPhases.ImgLune.Height) / TaillePhase
            Case RotateFlipType.Rotate180FlipNone
                VX = ElemAct.CidX - (X * (ElemAct.CidX - ElemAct.CsgX)) / Pict.Width - (MGauche * FenPhases.ImgLune.Width) / TaillePhase
                VY = ElemAct.CidY - (Y * (ElemAct.CidY - ElemAct.CsgY)) / Pict.Height - (MHaut * FenPhases.ImgLune.Height) / TaillePhase
        End Select
        ' VX/VY are rounded to whole pixels when passed to LocalisationSite's Integer parameters.
        LocalisationSite(VX, VY)
        BarreEtat.Items(0).Text = FenPhases.BarrEtatPhases.Items(0).Text
        BarreEtat.Items(1).Text = FenPhases.BarrEtatPhases.Items(1).Text
    End Sub
    'Distance entre 2 points de ListeSites (Latitude Longitude)
    Public Function CalculDistance(LatA As String, LongA As String, LatB As String, LongB As String) As String
        ' Straight-line distance in degrees on the flat longitude/latitude grid, with each degree
        ' counting as 3474 × π / 360 ≈ 30.3 units: points 10° apart give 303, followed by Msg(62).
        Dim LDist As Integer = CInt(Math.Sqrt((TransL(LatA) - TransL(LatB)) ^ 2 + (TransL(LongA) - TransL(LongB)) ^ 2) * 3474 / 360 * Math.PI)
        Return CStr(LDist) + " " + Msg(62)
    End Function
    'Transformation chaine Lat Lon en Double
    Private Function TransL(Texte As String) As Double
        ' The first five characters are read as the number. The sign is restored when the last
        ' character equals the message used for the negative side (Msg(59) or Msg(61)), so those
        ' messages must be one character long for the test to match.
        TransL = CDbl(Mid(Texte, 1, 5))
        If Right(Texte, 1) = Msg(59) Or Right(Texte, 1) = Msg(61) Then TransL = -TransL
    End Function

#End Region

End Module
