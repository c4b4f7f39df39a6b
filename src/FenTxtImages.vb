' Dialog for placing site labels on an image: each label is a TextesImages row keyed by site
' number and image number, holding pixel coordinates CoordX and CoordY. On load it saves several
' globals and forces SiteAct.Clignote and AfficheTextesImage to True, then fills the image list.
' Choosing an image loads the sites whose map coordinates fall inside that image's rectangle,
' along with the labels already stored for it. The two scroll bars move the focused label and
' write each new position straight to the database, while Add and Delete create or remove rows. OK
' writes the saved globals back, refreshes the main image display and closes the form.
#Region "Imports"

Imports ADODB

#End Region
Friend Class FenTxtImages 

    'Proprietes 
    Private Clignote As Boolean
    Private AfficheTextes As Boolean
    Private NumImg As Integer
    Private SiteSel As Integer
    Private NumSiteAct As Integer
    ''' <summary>
    ''' Map-coordinate rectangle of the current image, set by ChargeSites; it filters the site list
    ''' and scales site positions into image pixels in AjouterTexte.
    ''' </summary>
    Private Gauche As Integer
    Private Haut As Integer
    Private Bas As Integer
    Private Droite As Integer


#Region "Fen_KeyDown"
    Private Sub Fen_KeyDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        Call ActionTouche(eventArgs, Me.Name)
    End Sub
#End Region

#Region "BarreHorizModif"
    Private Sub BarreHorizModif(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles BarreHoriz.Scroll, BarreHoriz.ValueChanged
        Dim Rec As Recordset

        Rec = New Recordset

        ' A label record is keyed by the pair Site and NumImg. Any change to Value writes here,
        ' including changes made in code, unless no label is focused (while another image is
        ' chosen). The list and drawing are then refreshed.
        If LstTextes.FocusedItem Is Nothing Then Exit Sub
        Rec.Open("Select * From TextesImages Where Site = " & CInt(LstTextes.FocusedItem.SubItems(1).Text) & " And NumImg = " & CInt(LstNumImg.Items(LstImages.SelectedIndex).ToString), DB, CursorTypeEnum.adOpenStatic, LockTypeEnum.adLockOptimistic)
        Rec.Fields("CoordX").Value = BarreHoriz.Value
        Rec.Update()
        Rec.Close()
        ' The list column is kept equal to the stored value, because LstTextes_Click and
        ' BtnSupprimer_Click load the bars from these columns.
        LstTextes.FocusedItem.SubItems(2).Text = BarreHoriz.Value.ToString
        InitTextesImage()
        CalculTextesImages()

        ' Every handler that writes to the database stamps DateMajData with today's date.
        DateMajData = Today

    End Sub
#End Region

#Region "BarreVertiModif"
    ''' <summary>
    ''' Same as BarreHorizModif, but for CoordY and list column 3.
    ''' </summary>
    Private Sub BarreVertiModif(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles BarreVerti.Scroll, BarreVerti.ValueChanged
        Dim Rec As Recordset

        Rec = New Recordset

        If LstTextes.FocusedItem Is Nothing Then Exit Sub
        Rec.Open("Select * From TextesImages Where Site = " & CInt(LstTextes.FocusedItem.SubItems(1).Text) & " And NumImg = " & CInt(LstNumImg.Items(LstImages.SelectedIndex).ToString), DB, CursorTypeEnum.adOpenStatic, LockTypeEnum.adLockOptimistic)
        Rec.Fields("CoordY").Value = BarreVerti.Value
        Rec.Update()
        Rec.Close()
        LstTextes.FocusedItem.SubItems(3).Text = BarreVerti.Value.ToString
        InitTextesImage()
        CalculTextesImages()

        DateMajData = Today

    End Sub
#End Region

#Region "BtnOk_Click"
    Private Sub BtnOk_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles BtnOk.Click
        Cursor.Current = Cursors.WaitCursor
        ' Writing the saved values back also undoes the True forced at load on SiteAct.Clignote
        ' and AfficheTextesImage.
        SiteAct.Clignote = Clignote
        AfficheTextesImage = AfficheTextes
        NumImgLst = SiteSel
        ImageAct.Num = NumImg
        SiteAct.NumSite = NumSiteAct

        ' With no image shown at opening, the image window is hidden again.
        If NumImg = 0 Then
            FenPrincipal.MasquageFenImages()
        Else
            LectureListeImages()
            AffichageImage()
        End If
        LectureSites()

        ' The position is kept so FenTxtImages_Load reopens the form at the same place.
        FenTxtImagesLeft = Me.Left
        FenTxtImagesTop = Me.Top

        Cursor.Current = Cursors.Default
        Me.Close()
        MyBase.Dispose()
    End Sub
#End Region

#Region "BtnSupprimer_Click"
    Private Sub BtnSupprimer_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles BtnSupprimer.Click
        Dim Rec As Recordset

        ' The site list moves to the focused label's site before the checks, so it changes even
        ' when the deletion is refused or cancelled.
        LstSites.Text = LstTextes.FocusedItem.SubItems(0).Text

        ' An image always keeps at least one label, so the last one cannot be removed.
        If LstTextes.Items.Count = 1 Then
            MsgBox(Msg(171), MsgBoxStyle.Exclamation)
            Exit Sub
        End If

        If MsgBox(Msg(56) & " """ & LstTextes.FocusedItem.SubItems(0).Text & """ ?", MsgBoxStyle.YesNo Or MsgBoxStyle.Question) = vbYes Then
            Rec = New Recordset
            Rec.Open("Select * From TextesImages Where Site = " & CInt(LstTextes.FocusedItem.SubItems(1).Text) & " And NumImg = " & CInt(LstNumImg.Items(LstImages.SelectedIndex).ToString), DB, CursorTypeEnum.adOpenStatic, LockTypeEnum.adLockOptimistic)
            Rec.Delete()
            Rec.Close()

            LstTextes.Items.RemoveAt(LstTextes.FocusedItem.Index)
            ' The first label takes the removed one's place, in the list and on the bars.
            LstTextes.FocusedItem = LstTextes.Items(0)
            LstTextes.Items(0).Selected = True
            ' When a value differs, setting it raises the bar handlers, which write it to the
            ' focused first label's record, the value that record already holds.
            BarreHoriz.Value = CShort(LstTextes.Items(0).SubItems(2).Text)
            BarreVerti.Value = CShort(LstTextes.Items(0).SubItems(3).Text)

            SiteAct.NumSite = CShort(LstTextes.Items(0).SubItems(1).Text)

            InitTextesImage()
            CalculTextesImages()

            DateMajData = Today
        End If
    End Sub
#End Region

#Region "BtnAjouter_Click"
    Private Sub BtnAjouter_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles BtnAjouter.Click
        Call AjouterTexte()
    End Sub

    ''' <summary>
    ''' Adds a label for the site selected in LstSites, placed at that site's map position converted
    ''' to image pixels. A site already labelled on this image, matched by displayed name, is
    ''' refused with a message. The conversion uses Gauche, Droite, Haut and Bas, so ChargeSites
    ''' must have set them for the current image first.
    ''' </summary>
    Private Sub AjouterTexte()
        Dim CX As Integer
        Dim CY As Integer
        Dim i As Integer
        Dim DejaExiste As Boolean
        Dim Item As ListViewItem
        Dim Rec As Recordset

        DejaExiste = False
        For i = 0 To LstTextes.Items.Count - 1
            If LstTextes.Items(i).SubItems(0).Text = LstSites.Text Then
                DejaExiste = True
            End If

        Next

        If DejaExiste = True Then
            MsgBox(Msg(159), MsgBoxStyle.Exclamation)
        Else

            ' The list item is created before the record so its coordinate columns can be filled
            ' from the computed field values.
            Item = LstTextes.Items.Add("")
            Item.Text = ""

            Rec = New Recordset
            Rec.Open("Select * From Sites Where Num = " & CInt(LstNumSites.Items(LstSites.SelectedIndex).ToString), DB, CursorTypeEnum.adOpenStatic, LockTypeEnum.adLockOptimistic)
            CX = Rec.Fields("CoordX").Value
            CY = Rec.Fields("CoordY").Value
            Rec.Close()

            Rec.Open("TextesImages", DB, CursorTypeEnum.adOpenStatic, LockTypeEnum.adLockOptimistic)

            Rec.AddNew()
            Rec.Fields("Site").Value = LstNumSites.Items(LstSites.SelectedIndex)
            Rec.Fields("NumImg").Value = LstNumImg.Items(LstImages.SelectedIndex)
            ' Linear scaling from map to pixels: with Gauche 70, Droite 130, width 600 and CX 100,
            ' CoordX is 600*30/60 = 300. The result is then clamped to [10, width-10], so CX 70
            ' gives 0, stored as 10.
            Rec.Fields("CoordX").Value = (ImageAct.LargeurOriZone * (CX - Gauche)) / (Droite - Gauche)
            If Val(Rec.Fields("CoordX").Value) < 10 Then Rec.Fields("CoordX").Value = 10
            If Val(Rec.Fields("CoordX").Value) > ImageAct.LargeurOriZone - 10 Then Rec.Fields("CoordX").Value = ImageAct.LargeurOriZone - 10
            ' The Y axis is inverted, so the top of the map is pixel 0: with Haut 200, Bas 100,
            ' height 400 and CY 190, CoordY is 400*10/100 = 40, then clamped like X.
            Rec.Fields("CoordY").Value = (ImageAct.HauteurOriZone * (Haut - CY)) / (Haut - Bas)
            If Val(Rec.Fields("CoordY").Value) < 10 Then Rec.Fields("CoordY").Value = 10
            If Val(Rec.Fields("CoordY").Value) > ImageAct.HauteurOriZone - 10 Then Rec.Fields("CoordY").Value = ImageAct.HauteurOriZone - 10

            ' Columns 0 to 3 hold site name, site number, CoordX and CoordY, the layout every
            ' handler reads.
            Item.SubItems.Insert(0, New ListViewItem.ListViewSubItem(Nothing, LstSites.Text))
            Item.SubItems.Insert(1, New ListViewItem.ListViewSubItem(Nothing, LstNumSites.Items(LstSites.SelectedIndex).ToString))
            Item.SubItems.Insert(2, New ListViewItem.ListViewSubItem(Nothing, Rec.Fields("CoordX").Value.ToString))
            Item.SubItems.Insert(3, New ListViewItem.ListViewSubItem(Nothing, Rec.Fields("CoordY").Value.ToString))

            Rec.Update()
            Rec.Close()

            ' Focus goes to the new label, found by name, so the bars and their handlers act on
            ' it.
            For i = 0 To LstTextes.Items.Count - 1
                If LstTextes.Items(i).SubItems(0).Text = LstSites.Text Then
                    LstTextes.FocusedItem = LstTextes.Items(i)
                End If
            Next

            SiteAct.NumSite = CShort(Item.SubItems(1).Text)
            LstTextes.Sort()

            InitTextesImage()
            CalculTextesImages()

            DateMajData = Today
        End If
    End Sub
#End Region

#Region "FenTxtImages_Load"
    Private Sub FenTxtImages_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        Dim i As Integer
        Dim Rec As Recordset
        Cursor.Current = Cursors.WaitCursor
        FenActive = 2
        'Tooltip
        ToolTip.Active = InfoBulles

        'Position et dimensions Form
        Me.Left = FenTxtImagesLeft
        Me.Top = FenTxtImagesTop

        'Titres
        Me.Text = Msg(212)
        TxtPossibles.Text = Msg(156)
        TxtImages.Text = Msg(26)
        ToolTip.SetToolTip(BtnOk, Msg(274))
        BtnAjouter.Text = Msg(168)
        ToolTip.SetToolTip(BtnAjouter, Msg(388))
        BtnSupprimer.Text = Msg(170)
        ToolTip.SetToolTip(BtnSupprimer, Msg(389))
        LstTextes.Columns.Item(2).Text = Msg(158)

        ToolTip.SetToolTip(LstTextes, Msg(390))
        ToolTip.SetToolTip(LstSites, Msg(392))
        ToolTip.SetToolTip(LstImages, Msg(213))
        ToolTip.SetToolTip(BarreVerti, Msg(278))
        ToolTip.SetToolTip(BarreHoriz, Msg(278))
        

        'On sauvegarde les variables modifiees dans le module de cette fenetre
        Clignote = SiteAct.Clignote : SiteAct.Clignote = True
        AfficheTextes = AfficheTextesImage : AfficheTextesImage = True
        SiteSel = NumImgLst
        NumImg = ImageAct.Num
        NumSiteAct = SiteAct.NumSite

        Rec = New Recordset
        Rec.Open("Images", DB, CursorTypeEnum.adOpenStatic, LockTypeEnum.adLockOptimistic)

        While Not Rec.EOF
            ' Each name carries its number as five digits, so the number stays with its name in
            ' whatever order the list holds; e.g. "Port" with Num 12 becomes "Port00012".
            LstImages.Items.Add(Rec.Fields("NomImg").Value.ToString & Format(CInt(Rec.Fields("Num").Value), "00000"))

            Rec.MoveNext()
        End While
        Rec.Close()

        For i = 0 To LstImages.Items.Count - 1
            ' The last five characters go to LstNumImg and the name stays in LstImages, pairing
            ' both lists by index.
            LstNumImg.Items.Add(Mid(LstImages.Items(i).ToString, LstImages.Items(i).ToString.Length - 4))
            LstImages.Items(i) = Mid(LstImages.Items(i).ToString, 1, LstImages.Items(i).ToString.Length - 5)
        Next i

        ' The search runs backward from the last image and stops at index 0, so an unmatched
        ' ImageAct.Num selects the first image.
        i = LstNumImg.Items.Count - 1
        While CInt(LstNumImg.Items(i)) <> ImageAct.Num And i > 0
            i = i - 1
        End While
        ' Selecting the item raises LstImages_SelectedIndexChanged, which sets the bar ranges and
        ' loads the sites and labels.
        LstImages.Text = LstImages.Items(i).ToString

        Cursor.Current = Cursors.Default
        FenActive = 2
    End Sub
#End Region

#Region "ChargeSites"
    ''' <summary>
    ''' Loads the sites and labels for ImageAct into the lists, then focuses the first label and
    ''' moves the bars to its coordinates. It relies on the bar maxima already matching the image
    ''' size.
    ''' </summary>
    Private Sub ChargeSites()
        Dim Item As ListViewItem
        Dim Rec As Recordset

        With ImageAct
            ' The rectangle is symmetric about the centre XC, YC, with X, Y as one corner: XC 100
            ' and X 130 give Droite 130 and Gauche 70, and X 70 gives the same bounds.
            If .X > .XC Then
                Droite = .X
                Gauche = 2 * .XC - .X
            Else
                Droite = 2 * .XC - .X
                Gauche = .X

            End If
            If .Y > .YC Then
                Haut = .Y
                Bas = 2 * .YC - .Y
            Else
                Haut = 2 * .YC - .Y
                Bas = .Y
            End If
        End With

        LstSites.Items.Clear()
        LstNumSites.Items.Clear()

        Rec = New Recordset
        Rec.Open("Sites", DB, CursorTypeEnum.adOpenStatic, LockTypeEnum.adLockOptimistic)

        While Not Rec.EOF
            ' Bounds are inclusive, so a site lying exactly on an edge is listed.
            If (CInt(Rec.Fields("CoordX").Value) <= Droite And CInt(Rec.Fields("CoordX").Value) >= Gauche And CInt(Rec.Fields("CoordY").Value) <= Haut And CInt(Rec.Fields("CoordY").Value) >= Bas) Then
                LstSites.Items.Add(NomSiteComplet(Rec) & "     " & Format(Rec.Fields("Num").Value, "00000"))
            End If
            Rec.MoveNext()
        End While
        Rec.Close()
        For i As Integer = 0 To LstSites.Items.Count - 1
            ' The number is taken as the last six characters, a padding space and five digits,
            ' which CInt reads; the name is the remainder with its padding trimmed.
            LstNumSites.Items.Add(Mid(LstSites.Items(i).ToString, LstSites.Items(i).ToString.Length - 5))
            LstSites.Items(i) = Trim(Mid(LstSites.Items(i).ToString, 1, LstSites.Items(i).ToString.Length - 5))
        Next i
        LstSites.Text = LstSites.Items(0).ToString

        LstTextes.Items.Clear()

        Rec = New Recordset
        Rec.Open("Select * From TextesImages Where NumImg = " & ImageAct.Num, DB, CursorTypeEnum.adOpenStatic, LockTypeEnum.adLockOptimistic)

        While Not Rec.EOF
            Item = LstTextes.Items.Add("")
            Item.Text = ""
            Item.SubItems.Insert(0, New ListViewItem.ListViewSubItem(Nothing, NomSite(CInt(Rec.Fields("Site").Value), 2)))
            Item.SubItems.Insert(1, New ListViewItem.ListViewSubItem(Nothing, CStr(Rec.Fields("Site").Value)))
            Item.SubItems.Insert(2, New ListViewItem.ListViewSubItem(Nothing, Rec.Fields("CoordX").Value.ToString))
            Item.SubItems.Insert(3, New ListViewItem.ListViewSubItem(Nothing, Rec.Fields("CoordY").Value.ToString))
            Rec.MoveNext()
        End While
        Rec.Close()

        ' An image with no labels gets one for the first listed site, so the lines below always
        ' find an item 0.
        If LstTextes.Items.Count = 0 Then AjouterTexte()
        LstTextes.FocusedItem = LstTextes.Items(0)
        LstTextes.Items(0).Selected = True
        BarreHoriz.Value = CShort(LstTextes.Items(0).SubItems(2).Text)
        BarreVerti.Value = CShort(LstTextes.Items(0).SubItems(3).Text)

        SiteAct.NumSite = CShort(LstTextes.Items(0).SubItems(1).Text)
        ' Sorting comes after focusing, so the focus stays on the same item wherever it lands.
        LstTextes.Sort()

    End Sub
#End Region

#Region "LstImages_SelectedIndexChanged"
    Private Sub LstImages_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles LstImages.SelectedIndexChanged
        AffichageNumImage(CInt(LstNumImg.Items(LstImages.SelectedIndex)), False)
        ' The old labels go first: a lower maximum moves the bars, whose handlers write the focused
        ' label. The bar ranges are set before ChargeSites assigns stored coordinates to the bars.
        LstTextes.Items.Clear()
        BarreHoriz.Maximum = ImageAct.LargeurOriZone
        BarreVerti.Maximum = ImageAct.HauteurOriZone
        ChargeSites()
        CalculTextesImages()
    End Sub
#End Region


    ''' <summary>
    ''' Clicking a label makes its site current and moves the bars to its stored coordinates; any
    ''' bar change rewrites the same values to that label's record.
    ''' </summary>
    Private Sub LstTextes_Click(sender As Object, e As EventArgs) Handles LstTextes.Click
        Try
            LstSites.Text = LstTextes.FocusedItem.SubItems(0).Text
        Catch
        End Try

        SiteAct.NumSite = CInt(LstTextes.FocusedItem.SubItems(1).Text)
        BarreHoriz.Value = CInt(LstTextes.FocusedItem.SubItems(2).Text)
        BarreVerti.Value = CInt(LstTextes.FocusedItem.SubItems(3).Text)
        LectureListeImages()
        CalculTextesImages()

    End Sub

End Class
