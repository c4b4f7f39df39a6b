''' <summary>
''' Lets the user list, add, edit and delete the records of the Images table, each shown as a
''' ListView row whose columns mirror the record's fields, and writes every change to both the row
''' and the database. Load fills the file drop-down, the direction lists and the rows, sorts them by
''' image name and selects the image that was current at opening. SelectionImage copies a row into
''' the edit fields, and Add and Modification read those fields back to build the row and the
''' record. Display columns 2, 4, 6 and 8 hold a number with its direction, while columns 3, 5, 7
''' and 9 hold the value form that sorting and storage use. OK re-shows the image from the opening,
''' or hides the image window if there was none or it was deleted, then saves the window position.
''' </summary>
Friend Class FenGestImages
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Index of the column every ListViewItemComparer built here sorts on. It starts at 1 (image
    ''' name), and ColumnClick changes it.
    ''' </summary>
    Private IndTri As Integer
    ''' <summary>
    ''' Number of the image shown when the window opened. Zero means there was none, or it has been
    ''' deleted since, and BtnOk_Click then hides the image window instead of re-showing it.
    ''' </summary>
    Dim ImgDep As Integer

    Private Sub FenGestImages_KeyDown(eventSender As Object, eventArgs As KeyEventArgs) Handles MyBase.KeyDown
        ActionTouche(eventArgs, Me.Name)
    End Sub

    Private Sub BtnAjouter_Click(eventSender As Object, eventArgs As EventArgs) Handles BtnAjouter.Click
        Dim NumLibre, NumFic As Integer
        Dim NouveauRecord As ADODB.Recordset

        ' Asks for confirmation naming the chosen file. The row and the record are only created on
        ' Yes.
        If MsgBox(Msg(29) & " """ & LstImg.Text & """ ?", MsgBoxStyle.Question + MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
            ' The row is added with an empty number. Its number is set further down, once a free
            ' one has been found in the table.
            Dim L As ListViewItem = ListeImages.Items.Add("")
            With L
                .SubItems.Insert(1, New ListViewItem.ListViewSubItem(Nothing, LstImg.Text))
                ' Each coordinate gets two columns: the display text built from the box and its
                ' direction list, and beside it the FrmMsg form (also given 61 for east/west or 59
                ' for north/south, the second item of each direction list). The record is later
                ' filled from this second form.
                .SubItems.Insert(2, New ListViewItem.ListViewSubItem(Nothing, FrmStr(XC.Text, 1) & LstXC.Text))
                .SubItems.Insert(3, New ListViewItem.ListViewSubItem(Nothing, FrmMsg(XC.Text, LstXC.Text, 61)))
                .SubItems.Insert(4, New ListViewItem.ListViewSubItem(Nothing, FrmStr(YC.Text, 1) & LstYC.Text))
                .SubItems.Insert(5, New ListViewItem.ListViewSubItem(Nothing, FrmMsg(YC.Text, LstYC.Text, 59)))
                .SubItems.Insert(6, New ListViewItem.ListViewSubItem(Nothing, FrmStr(X.Text, 1) & LstX.Text))
                .SubItems.Insert(7, New ListViewItem.ListViewSubItem(Nothing, FrmMsg(X.Text, LstX.Text, 61)))
                .SubItems.Insert(8, New ListViewItem.ListViewSubItem(Nothing, FrmStr(Y.Text, 1) & LstY.Text))
                .SubItems.Insert(9, New ListViewItem.ListViewSubItem(Nothing, FrmMsg(Y.Text, LstY.Text, 59)))
                ' A zero, empty or non-numeric phase leaves the column blank. Any other value is
                ' shown with a percent sign, which SelectionImage strips again with Val.
                If Val(Phase.Text) = 0 Then
                    .SubItems.Insert(10, New ListViewItem.ListViewSubItem(Nothing, ""))
                Else
                    .SubItems.Insert(10, New ListViewItem.ListViewSubItem(Nothing, Phase.Text & " %"))
                End If
                .SubItems.Insert(11, New ListViewItem.ListViewSubItem(Nothing, LstAuteurs.Text))
                ' LstNumAuteurs runs parallel to LstAuteurs, both filled by LectureAuteurs, so the
                ' same index gives the author number. This number is stored in hidden column 12
                ' and written to the Auteur field.
                .SubItems.Insert(12, New ListViewItem.ListViewSubItem(Nothing, LstNumAuteurs.Items(LstAuteurs.SelectedIndex).ToString))
                .SubItems.Insert(13, New ListViewItem.ListViewSubItem(Nothing, Remarque.Text))
                .SubItems.Insert(14, New ListViewItem.ListViewSubItem(Nothing, EXA.Text))
                .SubItems.Insert(15, New ListViewItem.ListViewSubItem(Nothing, EXB.Text))
                .SubItems.Insert(16, New ListViewItem.ListViewSubItem(Nothing, EY.Text))
                .SubItems.Insert(17, New ListViewItem.ListViewSubItem(Nothing, ELong.Text & " " & Msg(62)))
                ' affectation du numéro de l'image
                NumLibre = 0
                NumFic = 1
                NouveauRecord = New ADODB.Recordset
                NouveauRecord.Open("Images", DB, ADODB.CursorTypeEnum.adOpenStatic, ADODB.LockTypeEnum.adLockOptimistic)
                ' Finds the lowest free number, provided the records come in ascending Num order.
                ' With numbers 1, 2, 4 the counter reaches 3 when 4 is read, so 3 is chosen. With
                ' 1, 2, 3 the loop ends at EOF with the counter at 4. An empty table gives 1.
                Do Until (NouveauRecord.EOF = True) Or (NumLibre <> 0)
                    If Val(NouveauRecord.Fields("Num").Value) > NumFic Then NumLibre = NumFic
                    NumFic = NumFic + 1
                    NouveauRecord.MoveNext()
                Loop
                NouveauRecord.Close()
                ' No gap was found, so the number after the last record read is used.
                If NumLibre = 0 Then NumLibre = NumFic
                .Text = CStr(NumLibre)
                ' Assigning a new comparer re-sorts the list, so the new row moves to its sorted
                ' place, its number included.
                ListeImages.ListViewItemSorter = New ListViewItemComparer(IndTri, ListeImages.Sorting)
                ' inscription dans la base
                NouveauRecord.Open("Images", DB, ADODB.CursorTypeEnum.adOpenStatic, ADODB.LockTypeEnum.adLockOptimistic)
                NouveauRecord.AddNew()
                NouveauRecord.Fields("Num").Value = NumLibre
                ' Stores the file name without its extension, by cutting off as many trailing
                ' characters as ExtImages has. Load adds ExtImages back when it shows the name.
                NouveauRecord.Fields("NomImg").Value = Mid(LstImg.Text, 1, LstImg.Text.Length - ExtImages.Length)
                ' Coordinates are written from the value columns 3, 5, 7 and 9 through FrmDbl, not
                ' from the text boxes, so list and record hold the same figures.
                NouveauRecord.Fields("XC").Value = FrmDbl(.SubItems(3).Text)
                NouveauRecord.Fields("YC").Value = FrmDbl(.SubItems(5).Text)
                NouveauRecord.Fields("X").Value = FrmDbl(.SubItems(7).Text)
                NouveauRecord.Fields("Y").Value = FrmDbl(.SubItems(9).Text)
                NouveauRecord.Fields("Phase").Value = Phase.Text
                ' Author number comes from hidden column 12, set above from LstNumAuteurs.
                NouveauRecord.Fields("Auteur").Value = Val(.SubItems(12).Text)
                NouveauRecord.Fields("Remarque").Value = Remarque.Text
                NouveauRecord.Fields("EchXA").Value = Val(EXA.Text)
                NouveauRecord.Fields("EchXB").Value = Val(EXB.Text)
                NouveauRecord.Fields("EchY").Value = Val(EY.Text)
                NouveauRecord.Fields("EchLong").Value = Val(ELong.Text)
                NouveauRecord.Update()
                NouveauRecord.Close()
            End With
            ' The new row becomes the chosen one, which the title names and Modify writes.
            ListeImages.SelectedItems.Clear()
            L.Selected = True
            L.Focused = True
            ' Title shows the new row's position in the sorted list and the row count.
            Me.Text = Msg(16) & " - " & Str(ListeImages.FocusedItem.Index + 1) & " / " & Str(ListeImages.Items.Count) & " - " & ListeImages.FocusedItem.SubItems(7).Text & " " & ListeImages.FocusedItem.Text
            AffichageNumImage(NumLibre, False)      ' affichage de l'image
            ' Marks that the data changed today. Modification and the delete button set it too.
            DateMajData = Today
        End If
    End Sub

    Private Sub BtnModifier_Click(eventSender As Object, eventArgs As EventArgs) Handles BtnModifier.Click
        Modification()
    End Sub
    ''' <summary>
    ''' Writes every edit field into the selected row and its record. With no row chosen (after a
    ''' delete, or a click beside the rows) nothing is written.
    ''' </summary>
    Private Sub Modification()
        Dim RecordImg As ADODB.Recordset

        ' Without this check, SelectedItems(0) would fail.
        If ListeImages.SelectedItems.Count = 0 Then Exit Sub
        With ListeImages.SelectedItems(0)
            .SubItems(1).Text = LstImg.Text
            .SubItems(2).Text = FrmStr(XC.Text, 1) & LstXC.Text
            .SubItems(3).Text = FrmMsg(XC.Text, LstXC.Text, 61)
            .SubItems(4).Text = FrmStr(YC.Text, 1) & LstYC.Text
            .SubItems(5).Text = FrmMsg(YC.Text, LstYC.Text, 59)
            .SubItems(6).Text = FrmStr(X.Text, 1) & LstX.Text
            .SubItems(7).Text = FrmMsg(X.Text, LstX.Text, 61)
            .SubItems(8).Text = FrmStr(Y.Text, 1) & LstY.Text
            .SubItems(9).Text = FrmMsg(Y.Text, LstY.Text, 59)
            If Val(Phase.Text) = 0 Then
                .SubItems(10).Text = ""
            Else
                .SubItems(10).Text = Phase.Text & " %"
            End If
            .SubItems(11).Text = LstAuteurs.Text
            .SubItems(12).Text = LstNumAuteurs.Items(LstAuteurs.SelectedIndex).ToString
            .SubItems(13).Text = Remarque.Text
            .SubItems(14).Text = EXA.Text
            .SubItems(15).Text = EXB.Text
            .SubItems(16).Text = EY.Text
            .SubItems(17).Text = ELong.Text & " " & Msg(62)
            ' modification dans la base
            RecordImg = New ADODB.Recordset
            ' Record is found by the number held in the row's first column, which is also its Num
            ' key.
            RecordImg.Open("Select * from Images where Num = " & .Text, DB, ADODB.CursorTypeEnum.adOpenStatic, ADODB.LockTypeEnum.adLockOptimistic)
            RecordImg.Fields("NomImg").Value = Mid(LstImg.Text, 1, LstImg.Text.Length - ExtImages.Length)
            RecordImg.Fields("XC").Value = FrmDbl(.SubItems(3).Text)
            RecordImg.Fields("YC").Value = FrmDbl(.SubItems(5).Text)
            RecordImg.Fields("X").Value = FrmDbl(.SubItems(7).Text)
            RecordImg.Fields("Y").Value = FrmDbl(.SubItems(9).Text)
            RecordImg.Fields("Phase").Value = Phase.Text
            RecordImg.Fields("Auteur").Value = Val(.SubItems(12).Text)
            RecordImg.Fields("Remarque").Value = Remarque.Text
            RecordImg.Fields("EchXA").Value = Val(EXA.Text)
            RecordImg.Fields("EchXB").Value = Val(EXB.Text)
            RecordImg.Fields("EchY").Value = Val(EY.Text)
            RecordImg.Fields("EchLong").Value = Val(ELong.Text)
            RecordImg.Update()
            RecordImg.Close()
        End With
        ' Re-sorts because the edit may have changed the value in the sort column.
        ListeImages.ListViewItemSorter = New ListViewItemComparer(IndTri, ListeImages.Sorting)
        ' Redraws the image held in ImageAct with the new values.
        AffichageNumImage(ImageAct.Num, False) ' affichage de l'image
        DateMajData = Today
    End Sub

    Private Sub BtnSupprimer_Click(eventSender As Object, eventArgs As EventArgs) Handles BtnSupprimer.Click
        ' The last remaining image cannot be deleted. A message is shown instead.
        If ListeImages.Items.Count = 1 Then
            MsgBox(Msg(171), MsgBoxStyle.Exclamation)
        Else
            If MsgBox(Msg(56) & " """ & ListeImages.FocusedItem.SubItems(1).Text & """ ?", MsgBoxStyle.Question + MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
                ' L'image montrée à l'ouverture n'existe plus : OK masquera la fenêtre des images.
                If Val(ListeImages.FocusedItem.Text) = ImgDep Then ImgDep = 0
                ' Texts attached to the image are deleted first, then the image record itself.
                DB.Execute("Delete From TextesImages Where NumImg = " & ListeImages.FocusedItem.Text)
                DB.Execute("Delete From Images Where Num = " & ListeImages.FocusedItem.Text)
                ' After removal, the title below is read from whatever item the list now reports
                ' as focused.
                ListeImages.Items.RemoveAt(ListeImages.FocusedItem.Index)
                Me.Text = Msg(16) & " - " & Str(ListeImages.FocusedItem.Index + 1) & " / " & Str(ListeImages.Items.Count) & " - " & ListeImages.FocusedItem.SubItems(7).Text & " " & ListeImages.FocusedItem.Text
            End If
        End If
        ' No row is selected after this, so Modify and Delete stay off until SelectionImage turns
        ' them back on.
        BtnSupprimer.Enabled = False
        BtnModifier.Enabled = False
        DateMajData = Today
    End Sub

    Private Sub BtnOk_Click(eventSender As Object, eventArgs As EventArgs) Handles BtnOk.Click
        Cursor.Current = Cursors.WaitCursor         ' curseur "Patientez"
        ' ImgDep is zero when no image was shown at opening, or that image was deleted here.
        If ImgDep = 0 Then
            FenPrincipal.MasquageFenImages()        ' masque l'image
        Else
            AffichageNumImage(ImgDep, True)         ' réaffiche l'image montrée au lancement de la fenetre
        End If
        ' Site data is read again and the current site row reselected before closing.
        LectureSites()                              ' lecture des infos de la table Sites
        FenSites.SelectionSite(SiteAct.NumLigne)    ' sélection de la ligne courante de la table Sites

        ' Position is kept in FenGestImagesTop and FenGestImagesLeft, which Load reads on the next
        ' opening.
        FenGestImagesTop = Me.Top                   ' position de la fenêtre
        FenGestImagesLeft = Me.Left
        Cursor.Current = Cursors.Default            ' curseur par défaut
        Me.Close()
        Me.Dispose()
    End Sub

    Private Sub FenGestImages_Load(eventSender As Object, eventArgs As EventArgs) Handles MyBase.Load
        Dim RecImg As ADODB.Recordset
        Dim NumIm As Integer

        Cursor.Current = Cursors.WaitCursor            ' Curseur en attente

        ' Reopens the window where it was when last closed with OK.
        Me.Top = FenGestImagesTop                       ' position de la fenêtre
        Me.Left = FenGestImagesLeft

        Me.Text = Msg(213)
        '
        ListeImages.Columns(1).Text = Msg(17)
        ListeImages.Columns(10).Text = Msg(195)
        ListeImages.Columns(11).Text = Msg(157)
        ListeImages.Columns(13).Text = Msg(214)
        ListeImages.Columns(17).Text = Msg(18)
        '
        BtnAjouter.Text = Msg(168)
        BtnModifier.Text = Msg(169)
        BtnSupprimer.Text = Msg(170)
        BtnRotation.Text = Msg(420)
        '
        TxtCentre.Text = Msg(86)
        TxtCoin.Text = Msg(215)
        TxtEchelle.Text = Msg(216)
        '
        ToolTip.Active = InfoBulles
        ToolTip.SetToolTip(BtnOk, Msg(274))
        ToolTip.SetToolTip(LstImg, Msg(26))
        ToolTip.SetToolTip(XC, Msg(217))
        ToolTip.SetToolTip(LstXC, Msg(217))
        ToolTip.SetToolTip(YC, Msg(217))
        ToolTip.SetToolTip(LstYC, Msg(217))
        ToolTip.SetToolTip(TxtCentre, Msg(217))
        ToolTip.SetToolTip(X, Msg(218))
        ToolTip.SetToolTip(LstX, Msg(218))
        ToolTip.SetToolTip(Y, Msg(218))
        ToolTip.SetToolTip(LstY, Msg(218))
        ToolTip.SetToolTip(TxtCoin, Msg(218))
        ToolTip.SetToolTip(Phase, Msg(195))
        ToolTip.SetToolTip(LstAuteurs, Msg(151))
        ToolTip.SetToolTip(Remarque, Msg(214))
        ToolTip.SetToolTip(EXA, Msg(219))
        ToolTip.SetToolTip(EXB, Msg(220))
        ToolTip.SetToolTip(EY, Msg(280))
        ToolTip.SetToolTip(ELong, Msg(279))
        ToolTip.SetToolTip(BtnAjouter, Msg(385))
        ToolTip.SetToolTip(BtnModifier, Msg(386))
        ToolTip.SetToolTip(BtnSupprimer, Msg(387))
        ToolTip.SetToolTip(BtnRotation, Msg(419))
        ToolTip.SetToolTip(BtnHautCentre, Msg(373) & " " & Msg(375))
        ToolTip.SetToolTip(BtnBasCentre, Msg(373) & " " & Msg(376))
        ToolTip.SetToolTip(BtnGaucheCentre, Msg(373) & " " & Msg(377))
        ToolTip.SetToolTip(BtnDroiteCentre, Msg(373) & " " & Msg(378))
        ToolTip.SetToolTip(BtnHautCoin, Msg(374) & " " & Msg(375))
        ToolTip.SetToolTip(BtnBasCoin, Msg(374) & " " & Msg(376))
        ToolTip.SetToolTip(BtnGaucheCoin, Msg(374) & " " & Msg(377))
        ToolTip.SetToolTip(BtnDroiteCoin, Msg(374) & " " & Msg(378))
        TxtEchelle.Text = Msg(216)
        '
        LstImg.Items.Clear()                   ' liste déroulante des fichiers des images
        With My.Computer.FileSystem             ' constitution de la liste des fichiers présents dans le répertoire Images
            For NumIm = 0 To .GetFiles(RepImages, FileIO.SearchOption.SearchTopLevelOnly, "*" & ExtImages).Count - 1
                LstImg.Items.Add(.GetName(.GetFiles(RepImages, FileIO.SearchOption.SearchTopLevelOnly, "*" & ExtImages).Item(NumIm)))
            Next
        End With
        ' Item 0 and item 1 of each direction list are the two opposite directions. SelectionImage
        ' picks between them by comparing the row text with item 0.
        LstXC.Items.Clear()                    ' liste déroulante Est Ouest
        LstXC.Items.Add(Msg(60))
        LstXC.Items.Add(Msg(61))
        LstYC.Items.Clear()                    ' liste déroulante Nord Sud
        LstYC.Items.Add(Msg(58))
        LstYC.Items.Add(Msg(59))
        LstX.Items.Clear()                     ' liste déroulante Est Ouest
        LstX.Items.Add(Msg(60))
        LstX.Items.Add(Msg(61))
        LstY.Items.Clear()                     ' liste déroulante Nord Sud
        LstY.Items.Add(Msg(58))
        LstY.Items.Add(Msg(59))
        '
        LectureAuteurs(LstAuteurs, LstNumAuteurs)
        RecImg = New ADODB.Recordset
        '
        ListeImages.Items.Clear()              ' lecture des images dans la base
        RecImg.Open("Images", DB, ADODB.CursorTypeEnum.adOpenStatic, ADODB.LockTypeEnum.adLockOptimistic)
        While RecImg.EOF = False
            With ListeImages.Items.Add("")
                .Text = RecImg.Fields("Num").Value.ToString
                .SubItems.Insert(1, New ListViewItem.ListViewSubItem(Nothing, RecImg.Fields("NomImg").Value.ToString & ExtImages))
                .SubItems.Insert(2, New ListViewItem.ListViewSubItem(Nothing, FrmObj(RecImg.Fields("XC").Value, Msg(60), Msg(61))))
                ' From the database, the value columns are built with FrmStr(…, 2) from the stored
                ' number. The direction columns are built with FrmObj, choosing between the two
                ' direction texts.
                .SubItems.Insert(3, New ListViewItem.ListViewSubItem(Nothing, FrmStr(RecImg.Fields("XC").Value.ToString, 2)))
                .SubItems.Insert(4, New ListViewItem.ListViewSubItem(Nothing, FrmObj(RecImg.Fields("YC").Value, Msg(58), Msg(59))))
                .SubItems.Insert(5, New ListViewItem.ListViewSubItem(Nothing, FrmStr(RecImg.Fields("YC").Value.ToString, 2)))
                .SubItems.Insert(6, New ListViewItem.ListViewSubItem(Nothing, FrmObj(RecImg.Fields("X").Value, Msg(60), Msg(61))))
                .SubItems.Insert(7, New ListViewItem.ListViewSubItem(Nothing, FrmStr(RecImg.Fields("X").Value.ToString, 2)))
                .SubItems.Insert(8, New ListViewItem.ListViewSubItem(Nothing, FrmObj(RecImg.Fields("Y").Value, Msg(58), Msg(59))))
                .SubItems.Insert(9, New ListViewItem.ListViewSubItem(Nothing, FrmStr(RecImg.Fields("Y").Value.ToString, 2)))
                If Val(RecImg.Fields("Phase").Value) = 0 Then
                    .SubItems.Insert(10, New ListViewItem.ListViewSubItem(Nothing, ""))
                Else
                    .SubItems.Insert(10, New ListViewItem.ListViewSubItem(Nothing, RecImg.Fields("Phase").Value.ToString & " %"))
                End If
                ' Author name is looked up from its number through NomAuteur, and the number is
                ' kept in hidden column 12.
                .SubItems.Insert(11, New ListViewItem.ListViewSubItem(Nothing, NomAuteur(RecImg.Fields("Auteur").Value, 3)))
                .SubItems.Insert(12, New ListViewItem.ListViewSubItem(Nothing, RecImg.Fields("Auteur").Value.ToString))
                .SubItems.Insert(13, New ListViewItem.ListViewSubItem(Nothing, RecImg.Fields("Remarque").Value.ToString))
                .SubItems.Insert(14, New ListViewItem.ListViewSubItem(Nothing, RecImg.Fields("EchXA").Value.ToString))
                .SubItems.Insert(15, New ListViewItem.ListViewSubItem(Nothing, RecImg.Fields("EchXB").Value.ToString))
                .SubItems.Insert(16, New ListViewItem.ListViewSubItem(Nothing, RecImg.Fields("EchY").Value.ToString))
                .SubItems.Insert(17, New ListViewItem.ListViewSubItem(Nothing, RecImg.Fields("EchLong").Value.ToString & " " & Msg(62)))
            End With
            RecImg.MoveNext()
        End While
        RecImg.Close()
        '
        IndTri = 1                                  ' Tri initial par nom de l'image
        ListeImages.Sorting = SortOrder.Ascending
        ListeImages.ListViewItemSorter = New ListViewItemComparer(IndTri, ListeImages.Sorting)
        '
        NumIm = 0                                       ' sélection de l'image montrée par défaut
        ImgDep = ImageAct.Num                           ' image affichée au lancement de la fenêtre
        If ImgDep <> 0 Then
            Do Until (Val(ListeImages.Items.Item(NumIm).Text) = ImageAct.Num) Or (NumIm = ListeImages.Items.Count - 1)
                NumIm = NumIm + 1
            Loop
        End If
        SelectionImage(NumIm)
        '
        FenActive = 2
        Cursor.Current = Cursors.Default            ' Curseur par défaut
    End Sub

    Private Sub Phase_Leave(eventSender As Object, eventArgs As EventArgs) Handles Phase.Leave
        ' Phase is reset to "0" when it is zero, negative, empty or non-numeric, or when XC is
        ' above 90.
        If (Val(Phase.Text) <= 0) Or (Val(XC.Text) > 90) Then Phase.Text = "0"
    End Sub

    ''' <summary>
    ''' Shared by the nine numeric boxes. ControleNum returns 0 for a refused key, and Handled then
    ''' drops it.
    ''' </summary>
    Private Sub Phase_KeyPress(eventSender As Object, eventArgs As KeyPressEventArgs) Handles Phase.KeyPress, XC.KeyPress, YC.KeyPress, X.KeyPress, Y.KeyPress, EXA.KeyPress, EXB.KeyPress, EY.KeyPress, ELong.KeyPress
        Dim KeyAscii As Integer = Asc(eventArgs.KeyChar)
        KeyAscii = ControleNum(KeyAscii)
        eventArgs.KeyChar = Chr(KeyAscii)
        If KeyAscii = 0 Then
            eventArgs.Handled = True
        End If
    End Sub

    Private Sub XC_Leave(eventSender As Object, eventArgs As EventArgs) Handles XC.Leave
        ' On leaving, each coordinate box is passed through ControleDec, the same routine
        ' SelectionImage uses on the display columns.
        XC.Text = ControleDec(XC.Text)
    End Sub

    Private Sub YC_Leave(eventSender As Object, eventArgs As EventArgs) Handles YC.Leave
        YC.Text = ControleDec(YC.Text)
    End Sub

    Private Sub X_Leave(eventSender As Object, eventArgs As EventArgs) Handles X.Leave
        X.Text = ControleDec(X.Text)
    End Sub

    Private Sub Y_Leave(eventSender As Object, eventArgs As EventArgs) Handles Y.Leave
        Y.Text = ControleDec(Y.Text)
    End Sub

    Private Sub ListeImages_ColumnClick(eventSender As Object, eventArgs As ColumnClickEventArgs) Handles ListeImages.ColumnClick
        ' Clicking a display column (2, 4, 6 or 8) sorts on the value column next to it, so
        ' clicking column 6 sorts by column 7.
        IndTri = ListeImages.Columns.Item(eventArgs.Column).Index
        Select Case IndTri
            Case 2 : IndTri = 3
            Case 4 : IndTri = 5
            Case 6 : IndTri = 7
            Case 8 : IndTri = 9
        End Select
        ' Each click reverses the order, even when a different column is clicked.
        If ListeImages.Sorting = SortOrder.Ascending Then
            ListeImages.Sorting = SortOrder.Descending
        Else
            ListeImages.Sorting = SortOrder.Ascending
        End If
        ListeImages.ListViewItemSorter = New ListViewItemComparer(IndTri, ListeImages.Sorting)
    End Sub

    Private Sub ListeImages_Click(sender As Object, e As EventArgs) Handles ListeImages.Click
        ' Loads the clicked row into the edit fields and shows its image.
        SelectionImage(ListeImages.FocusedItem.Index)
    End Sub

    ''' <summary>
    ''' Copies a row into the edit fields and enables Modify and Delete. Modification writes to this
    ''' same selected row.
    ''' </summary>
    Private Sub SelectionImage(NumLigne As Integer)
        With ListeImages.Items(NumLigne)
            .Selected = True
            LstImg.Text = .SubItems(1).Text
            XC.Text = ControleDec(.SubItems(2).Text)
            ' Mid with the length as start gives the last character of the display text. It is
            ' matched against item 0 of the direction list, and any other ending selects item 1.
            If Mid(.SubItems(2).Text, Len(.SubItems(2).Text)) = LstXC.Items(0).ToString Then
                LstXC.SelectedIndex = 0
            Else
                LstXC.SelectedIndex = 1
            End If
            YC.Text = ControleDec(.SubItems(4).Text)
            If Mid(.SubItems(4).Text, Len(.SubItems(4).Text)) = LstYC.Items(0).ToString Then
                LstYC.SelectedIndex = 0
            Else
                LstYC.SelectedIndex = 1
            End If
            X.Text = ControleDec(.SubItems(6).Text)
            If Mid(.SubItems(6).Text, Len(.SubItems(6).Text)) = LstX.Items(0).ToString Then
                LstX.SelectedIndex = 0
            Else
                LstX.SelectedIndex = 1
            End If
            Y.Text = ControleDec(.SubItems(8).Text)
            If Mid(.SubItems(8).Text, Len(.SubItems(8).Text)) = LstY.Items(0).ToString Then
                LstY.SelectedIndex = 0
            Else
                LstY.SelectedIndex = 1
            End If
            ' Val drops the " %" suffix, and also the unit text on the scale length below. A blank
            ' phase gives 0.
            Phase.Text = Val(.SubItems(10).Text)
            LstAuteurs.Text = .SubItems(11).Text
            Remarque.Text = .SubItems(13).Text
            EXA.Text = .SubItems(14).Text
            EXB.Text = .SubItems(15).Text
            EY.Text = .SubItems(16).Text
            ELong.Text = Val(.SubItems(17).Text)
            Me.Text = Msg(213) & " - " & Str(.Index + 1) & " / " & Str(ListeImages.Items.Count) & " - " & .SubItems(1).Text
            ' Shows the image whose number is in the row's first column.
            AffichageNumImage(.Text, False)       ' affichage de l'image
        End With
        BtnSupprimer.Enabled = True
        BtnModifier.Enabled = True
    End Sub

    Private Sub BtnBasCentre_Click(eventSender As Object, eventArgs As EventArgs) Handles BtnBasCentre.Click
        ' ModifCoord gets 1 for down, 2 for up, 3 for left and 4 for right, with the matching box
        ' and direction list. Modification then saves at once, so each click updates both the row
        ' and the record.
        YC.Text = ModifCoord(YC.Text, LstYC, 1)
        Modification()
    End Sub

    Private Sub BtnHautCentre_Click(eventSender As Object, eventArgs As EventArgs) Handles BtnHautCentre.Click
        YC.Text = ModifCoord(YC.Text, LstYC, 2)
        Modification()
    End Sub

    Private Sub BtnGaucheCentre_Click(eventSender As Object, eventArgs As EventArgs) Handles BtnGaucheCentre.Click
        XC.Text = ModifCoord(XC.Text, LstXC, 3)
        Modification()
    End Sub
    Private Sub BtnDroiteCentre_Click(eventSender As Object, eventArgs As EventArgs) Handles BtnDroiteCentre.Click
        XC.Text = ModifCoord(XC.Text, LstXC, 4)
        Modification()
    End Sub

    ''' <summary>
    ''' The corner buttons move X and Y the same way the centre buttons move XC and YC.
    ''' </summary>
    Private Sub BtnBasCoin_Click(eventSender As Object, eventArgs As EventArgs) Handles BtnBasCoin.Click
        Y.Text = ModifCoord(Y.Text, LstY, 1)
        Modification()
    End Sub

    Private Sub BtnHautCoin_Click(eventSender As Object, eventArgs As EventArgs) Handles BtnHautCoin.Click
        Y.Text = ModifCoord(Y.Text, LstY, 2)
        Modification()
    End Sub

    Private Sub BtnGaucheCoin_Click(eventSender As Object, eventArgs As EventArgs) Handles BtnGaucheCoin.Click
        X.Text = ModifCoord(X.Text, LstX, 3)
        Modification()
    End Sub

    Private Sub BtnDroiteCoin_Click(eventSender As Object, eventArgs As EventArgs) Handles BtnDroiteCoin.Click
        X.Text = ModifCoord(X.Text, LstX, 4)
        Modification()
    End Sub

    Private Sub BtnRotation_Click(sender As Object, e As EventArgs) Handles BtnRotation.Click
        ' Opens the rotation window as a modal dialog.
        FenRotation.ShowDialog()
    End Sub

End Class
