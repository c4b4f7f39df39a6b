''' <summary>
''' Maintains the table of sites: it loads every row of the Sites table into ListeSites, mirrors the
''' selected row into the edit controls, and writes additions, edits and deletions back to both the
''' list and the database. Each row has sixteen columns: visible text in columns 0, 1, 3, 5, 7, 8, 9
''' and 13, and padded sort keys and raw field values in the others, with the site number in column
''' 10. SelectionSite fills the form from a row. ModifSite and BtnAjouter_Click read the form back
''' into a row, then copy that row's columns into the record. MajListeSitesPri keeps the parent-site
''' combo and its parallel number list in step with rows that have no parent.
''' </summary>
Friend Class FenGestSites

    Inherits System.Windows.Forms.Form
    ''' <summary>
    ''' Index of the column ListeSites is sorted on; Load sets it to 0, and column clicks redirect
    ''' it to a padded key column.
    ''' </summary>
    Dim IndTri As Integer

    Private Sub Fen_KeyDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        ' Passes every key press on the form to ActionTouche, together with the form's Name.
        ActionTouche(eventArgs, Name)
    End Sub

    Private Sub BtnAjouter_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles BtnAjouter.Click

        Dim Rep As MsgBoxResult

        ' Asks for confirmation first; a No answer leaves both the list and the database
        ' unchanged.
        Rep = MsgBox(Msg(29) + " """ + Nom.Text + """ ?", MsgBoxStyle.YesNo + MsgBoxStyle.Question)

        If Rep = MsgBoxResult.Yes Then

            Dim Reg As ListViewItem, SousItem As ListViewItem.ListViewSubItemCollection
            ' The row is created empty and its sixteen sub-items are inserted in index order, so
            ' every later index in this method relies on that order.
            Reg = ListeSites.Items.Add("")
            SousItem = Reg.SubItems

            ' A site with a parent shows the parent's name before its own, while column 11 keeps
            ' the bare name.
            If LstSitesPri.Text <> "-" Then
                Reg.Text = LstSitesPri.Text + " " + Nom.Text
            Else
                Reg.Text = Nom.Text
            End If

            ' Column 2 holds the value shifted by 90, subtracted when LstEO matches Msg(61): Latit
            ' 12.5 with Msg(61) gives "077.5", otherwise "102.5". The fixed width makes text order
            ' follow numeric order.
            SousItem.Insert(1, New ListViewItem.ListViewSubItem(Nothing, Latit.Text + "° " + LstEO.Text))
            If LstEO.Text = Msg(61) Then
                SousItem.Insert(2, New ListViewItem.ListViewSubItem(Nothing, Format(90 - Val(Latit.Text), "000.0")))
            Else
                SousItem.Insert(2, New ListViewItem.ListViewSubItem(Nothing, Format(90 + Val(Latit.Text), "000.0")))
            End If

            ' Longit and LstNS give columns 3 and 4 in the same way, with Msg(59) as the
            ' subtracting side.
            SousItem.Insert(3, New ListViewItem.ListViewSubItem(Nothing, Longit.Text + "° " + LstNS.Text))
            If LstNS.Text = Msg(59) Then
                SousItem.Insert(4, New ListViewItem.ListViewSubItem(Nothing, Format(90 - Val(Longit.Text), "000.0")))
            Else
                SousItem.Insert(4, New ListViewItem.ListViewSubItem(Nothing, Format(90 + Val(Longit.Text), "000.0")))
            End If
            ' Column 5 is the displayed size and column 6 a four-digit padded copy used as its
            ' sort key; Taille 35 gives "0035 " followed by Msg(62).
            If Taille.Text <> "" Then
                SousItem.Insert(5, New ListViewItem.ListViewSubItem(Nothing, Format(Val(Taille.Text), "0 " + Msg(62) + " ")))
                SousItem.Insert(6, New ListViewItem.ListViewSubItem(Nothing, Format(Val(Taille.Text), "0000 " + Msg(62))))
            Else
                SousItem.Insert(5, New ListViewItem.ListViewSubItem(Nothing, ""))
                SousItem.Insert(6, New ListViewItem.ListViewSubItem(Nothing, ""))
            End If
            SousItem.Insert(7, New ListViewItem.ListViewSubItem(Nothing, LstTypes.Text))
            SousItem.Insert(8, New ListViewItem.ListViewSubItem(Nothing, LstOuiNon.Text))
            SousItem.Insert(9, New ListViewItem.ListViewSubItem(Nothing, LstArticles.Text))
            ' The new site's number, taken from RecLibre for the Sites table, becomes the Num key
            ' used to find the record later.
            SousItem.Insert(10, New ListViewItem.ListViewSubItem(Nothing, RecLibre("Sites")))
            SousItem.Insert(11, New ListViewItem.ListViewSubItem(Nothing, Nom.Text))
            ' LstNumTypes, LstNumArticles and LstNumSitesPri are parallel to their visible lists,
            ' so the selected index picks the stored number for the shown text.
            SousItem.Insert(12, New ListViewItem.ListViewSubItem(Nothing, LstNumTypes.Items(LstTypes.SelectedIndex).ToString()))
            ' A new site starts with an image count of zero; BtnSupprimer_Click reads this column.
            SousItem.Insert(13, New ListViewItem.ListViewSubItem(Nothing, "00"))
            SousItem.Insert(14, New ListViewItem.ListViewSubItem(Nothing, LstNumArticles.Items(LstArticles.SelectedIndex).ToString()))
            SousItem.Insert(15, New ListViewItem.ListViewSubItem(Nothing, LstNumSitesPri.Items(LstSitesPri.SelectedIndex).ToString()))
            SousItem = Nothing

            ' Assigning a fresh comparer re-sorts the list so that the new row takes its place.
            ListeSites.ListViewItemSorter = New ListViewItemComparer(IndTri, ListeSites.Sorting)

            Dim R As New ADODB.Recordset
            ' Opens the whole Sites table to append a record through AddNew and Update.
            R.Open("Sites", Db, ADODB.CursorTypeEnum.adOpenStatic, ADODB.LockTypeEnum.adLockOptimistic)
            R.AddNew()
            With Reg
                R.Fields("Num").Value = .SubItems.Item(10).Text
                ' The stored coordinates are signed again: "077.5" minus 90 gives CoordX -12.5.
                R.Fields("CoordX").Value = Val(.SubItems.Item(2).Text) - 90
                R.Fields("CoordY").Value = Val(.SubItems.Item(4).Text) - 90
                R.Fields("Taille").Value = Val(.SubItems.Item(5).Text)
                ' AffType is stored as a boolean, true when column 8 shows Msg(199).
                R.Fields("AffType").Value = (.SubItems.Item(8).Text = Msg(199))
                R.Fields("Nom").Value = .SubItems.Item(11).Text
                R.Fields("Type").Value = .SubItems.Item(12).Text
                R.Fields("Article").Value = .SubItems.Item(14).Text
                R.Fields("SitePri").Value = .SubItems.Item(15).Text
            End With
            R.Update()
            R.Close()

            ' The new site may have no parent, so the parent list is rebuilt to include it.
            MajListeSitesPri()
            ' Selects whichever row sorts first, which is not necessarily the row just added, and
            ' SelectionSite then loads that row into the form.
            ListeSites.Items(0).Selected = True
            ListeSites.Items(0).Focused = True

            SelectionSite()
            Text = Msg(16) + " - " + Str(ListeSites.SelectedItems(0).Index + 1) + " / " + Str(ListeSites.Items.Count) +
                   " - " + ListeSites.SelectedItems(0).SubItems.Item(7).Text + " " + ListeSites.FocusedItem.SubItems.Item(0).Text
            Reg = Nothing

            ' Records today's date in DateMajData after the change.
            DateMajData = Today
        End If

    End Sub

    Private Sub BtnModifier_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles BtnModifier.Click
        ModifSite()
    End Sub

    ''' <summary>
    ''' Writes the form into the selected row and its record, found by Num; with no row selected
    ''' it does nothing. The nudge buttons call this too, so every nudge is saved at once.
    ''' </summary>
    Private Sub ModifSite()

        Dim Reg As ListViewItem
        If ListeSites.SelectedItems.Count = 0 Then Exit Sub
        Reg = ListeSites.SelectedItems(0)

        ' A name whose Val is nonzero is a message number, displayed through Msg at load. Such a
        ' name is not overwritten; Msg(193) is shown, and the other fields are still saved.
        If Val(Reg.SubItems.Item(11).Text) <> 0 Then

            MsgBox(Msg(193) + " " + Reg.SubItems.Item(11).Text, MsgBoxStyle.Exclamation)

        Else

            If LstSitesPri.Text <> "-" Then
                Reg.SubItems.Item(0).Text = LstSitesPri.Text + " " + Nom.Text
            Else
                Reg.SubItems.Item(0).Text = Nom.Text
            End If
            Reg.SubItems.Item(11).Text = Nom.Text

        End If
        ' Unlike the add path, the coordinate text goes through ControleDec and is formatted with
        ' Frm1Dec before the direction is appended.
        Reg.SubItems.Item(1).Text = Format(CDbl(ControleDec(Latit.Text)), Frm1Dec) + "° " + LstEO.Text
        If LstEO.Text = Msg(61) Then
            Reg.SubItems.Item(2).Text = Format(90 - ControleDec(Latit.Text), "000.0")
        Else
            Reg.SubItems.Item(2).Text = Format(90 + ControleDec(Latit.Text), "000.0")
        End If

        Reg.SubItems.Item(3).Text = Format(CDbl(ControleDec(Longit.Text)), Frm1Dec) + "° " + LstNS.Text
        If LstNS.Text = Msg(59) Then
            Reg.SubItems.Item(4).Text = Format(90 - ControleDec(Longit.Text), "000.0")
        Else
            Reg.SubItems.Item(4).Text = Format(90 + ControleDec(Longit.Text), "000.0")
        End If

        If Taille.Text <> "" Then
            Reg.SubItems.Item(5).Text = Format(Val(Taille.Text), "0 " + Msg(62) + " ")
            Reg.SubItems.Item(6).Text = Format(Val(Taille.Text), "0000 " + Msg(62))
        Else
            Reg.SubItems.Item(5).Text = ""
            Reg.SubItems.Item(6).Text = ""
        End If

        Reg.SubItems.Item(7).Text = LstTypes.Text
        Reg.SubItems.Item(12).Text = LstNumTypes.Items(LstTypes.SelectedIndex).ToString()
        Reg.SubItems.Item(8).Text = LstOuiNon.Text
        Reg.SubItems.Item(9).Text = LstArticles.Text
        Reg.SubItems.Item(14).Text = LstNumArticles.Items(LstArticles.SelectedIndex).ToString()
        Reg.SubItems.Item(15).Text = LstNumSitesPri.Items(LstSitesPri.SelectedIndex).ToString()

        ' Re-sorts the list with the edited values.
        ListeSites.ListViewItemSorter = New ListViewItemComparer(IndTri, ListeSites.Sorting)

        Dim R As New ADODB.Recordset
        ' Finds the record by the number in column 10; every field except Num is rewritten from
        ' the row.
        R.Open("Select * from Sites where Num = " & Val(Reg.SubItems.Item(10).Text), Db, ADODB.CursorTypeEnum.adOpenStatic, ADODB.LockTypeEnum.adLockOptimistic)
        R.Fields("CoordX").Value = Val(Reg.SubItems.Item(2).Text) - 90
        R.Fields("CoordY").Value = Val(Reg.SubItems.Item(4).Text) - 90
        R.Fields("Taille").Value = Val(Reg.SubItems.Item(5).Text)
        R.Fields("AffType").Value = (Reg.SubItems.Item(8).Text = Msg(199))
        R.Fields("Nom").Value = Reg.SubItems.Item(11).Text
        R.Fields("Type").Value = Reg.SubItems.Item(12).Text
        R.Fields("Article").Value = Reg.SubItems.Item(14).Text
        R.Fields("SitePri").Value = Reg.SubItems.Item(15).Text
        R.Update()
        R.Close()

        ' MajListeSitesPri resets the combo to "-", so the current parent text is saved and then
        ' restored.
        Dim StrBuf As String : StrBuf = LstSitesPri.Text
        MajListeSitesPri()
        LstSitesPri.Text = StrBuf

        ' CPX and CPY receive the signed coordinates before AfficheGraphPhases redraws the view.
        CPX = Val(Reg.SubItems.Item(2).Text) - 90
        CPY = Val(Reg.SubItems.Item(4).Text) - 90
        AfficheGraphPhases()

        Text = Msg(16) + " - " + Str(Reg.Index + 1) + " / " + Str(ListeSites.Items.Count) +
               " - " + Reg.SubItems.Item(7).Text + " " + Reg.SubItems.Item(0).Text

        ListeSites.ListViewItemSorter = New ListViewItemComparer(IndTri, ListeSites.Sorting)
        Reg = Nothing

        DateMajData = Today
    End Sub

    Private Sub BtnSupprimer_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles BtnSupprimer.Click
        Dim Ret As Integer
        Dim R As New ADODB.Recordset

        ' A click beside the rows leaves none selected, and nothing to delete.
        If ListeSites.SelectedItems.Count = 0 Then Exit Sub
        ' Counts the sites whose SitePri is this site's number, meaning the sites that name it as
        ' their parent.
        R.Open("Select * from Sites where SitePri = " & Val(ListeSites.SelectedItems(0).SubItems.Item(10).Text), Db,
               ADODB.CursorTypeEnum.adOpenStatic, ADODB.LockTypeEnum.adLockOptimistic)
        Ret = R.RecordCount
        R.Close()

        ' A site that has images (column 13) or child sites is not deleted; only the warning
        ' Msg(194) is shown.
        If Val(ListeSites.SelectedItems(0).SubItems.Item(13).Text) > 0 Or Ret > 0 Then
            Ret = MsgBox(Msg(194), MsgBoxStyle.Exclamation)
        Else
            Ret = MsgBox(Msg(56) + " """ + Nom.Text + """ ?", MsgBoxStyle.YesNo + MsgBoxStyle.Question)
            If Ret = MsgBoxResult.Yes Then

                ' Only after a Yes answer is the record matching Num removed.
                R.Open("Select * from Sites where Num = " & Val(ListeSites.SelectedItems(0).SubItems.Item(10).Text), Db,
                       ADODB.CursorTypeEnum.adOpenStatic, ADODB.LockTypeEnum.adLockOptimistic)
                R.Delete()
                R.Close()
                ' Son texte de phase disparaît avec lui (FenTxtPhases ne sait pas lire un site absent).
                Db.Execute("Delete From TextesPhases Where NumSite Not In (Select Num From Sites)")

                ' The row goes from the list as well, and the first remaining row becomes the
                ' selection.
                ListeSites.Items.RemoveAt(ListeSites.SelectedItems(0).Index)
                ListeSites.Items(0).Selected = True
                ListeSites.Items(0).Focused = True

                ' The parent list is rebuilt before the site is shown, which sets its parent.
                MajListeSitesPri()
                SelectionSite()

                ' Resets SiteAct.NumSite to 1 after the deletion.
                SiteAct.NumSite = 1
                DateMajData = Today
            End If
        End If
    End Sub

    Private Sub BtnOk_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles BtnOk.Click
        ' Runs InitTextesPhase, CalculTextesPhase and LectureSites in that order under a wait
        ' cursor. It saves the window position, which Load restores the next time the form opens.
        System.Windows.Forms.Cursor.Current = Windows.Forms.Cursors.WaitCursor
        InitTextesPhase() : CalculTextesPhase() : LectureSites()
        FenGestSitesLeft = Left : FenGestSitesTop = Top
        System.Windows.Forms.Cursor.Current = Windows.Forms.Cursors.Default
        Close()
        Dispose()
    End Sub

    Private Sub FenGestSites_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Me.Load

        Cursor.Current = Cursors.WaitCursor

        Left = FenGestSitesLeft
        Top = FenGestSitesTop
        Text = Msg(16)

        ToolTip.Active = InfoBulles
        ToolTip.SetToolTip(BtnOk, Msg(274))

        BtnAjouter.Text = Msg(168) : ToolTip.SetToolTip(BtnAjouter, Msg(414))
        BtnModifier.Text = Msg(169) : ToolTip.SetToolTip(BtnModifier, Msg(412))
        BtnSupprimer.Text = Msg(170) : ToolTip.SetToolTip(BtnSupprimer, Msg(413))

        ' Only the visible columns get header text; the key and raw-value columns keep whatever
        ' the designer gave them.
        TxtPrincipal.Text = Msg(222)
        ListeSites.Columns(0).Text = Msg(17)
        ListeSites.Columns(1).Text = Msg(18)
        ListeSites.Columns(3).Text = Msg(19)
        ListeSites.Columns(5).Text = Msg(20)
        ListeSites.Columns(7).Text = Msg(21)
        ListeSites.Columns(8).Text = Msg(78)
        ListeSites.Columns(9).Text = Msg(197)
        ListeSites.Columns(13).Text = Msg(22)
        ' Item 0 of LstNS and LstEO is the positive direction and item 1 the negative one; this
        ' matches how Load reads the sign of CoordY and CoordX.
        LstNS.Items.Add(Msg(58)) : LstNS.Items.Add(Msg(59))
        LstEO.Items.Add(Msg(60)) : LstEO.Items.Add(Msg(61))
        LstOuiNon.Items.Add(Msg(199)) : LstOuiNon.Items.Add(Msg(200))
        LstTypes.Items.Clear() : LstNumTypes.Items.Clear()
        LstArticles.Items.Clear() : LstNumArticles.Items.Clear()
        ListeSites.Items.Clear()

        ToolTip.SetToolTip(Nom, Msg(415))
        ToolTip.SetToolTip(Latit, Msg(133))
        ToolTip.SetToolTip(LstEO, Msg(133))
        ToolTip.SetToolTip(Longit, Msg(132))
        ToolTip.SetToolTip(LstNS, Msg(132))
        ToolTip.SetToolTip(Taille, Msg(20))
        ToolTip.SetToolTip(LstTypes, Msg(21))
        ToolTip.SetToolTip(LstOuiNon, Msg(416))
        ToolTip.SetToolTip(LstArticles, Msg(417))
        ToolTip.SetToolTip(LstSitesPri, Msg(222))

        Dim R As New ADODB.Recordset
        ' Each type name is loaded as its message text followed by its number padded to five
        ' digits, and the two parts are split apart below.
        R.Open("TypesSites", Db, ADODB.CursorTypeEnum.adOpenStatic, ADODB.LockTypeEnum.adLockOptimistic)
        While Not R.EOF
            LstTypes.Items.Add(Msg(R.Fields("NumType").Value) + Format(R.Fields("NumType").Value, "00000"))
            R.MoveNext()
        End While
        R.Close()

        R = New ADODB.Recordset
        R.Open("Articles", Db, ADODB.CursorTypeEnum.adOpenStatic, ADODB.LockTypeEnum.adLockOptimistic)
        While Not R.EOF
            LstArticles.Items.Add(Msg(R.Fields("NumArticle").Value) + Format(R.Fields("NumArticle").Value, "00000"))
            R.MoveNext()
        End While
        R.Close()

        Dim Ind As Integer
        ' Splits each entry: for "Temple00012" (length 11), Mid from position 7 gives "00012" for
        ' LstNumTypes, and the first 6 characters, trimmed, stay in LstTypes.
        For Ind = 0 To LstTypes.Items.Count - 1

            LstNumTypes.Items.Add(Mid(LstTypes.Items(Ind).ToString(), LstTypes.Items(Ind).ToString().Length - 4))
            LstTypes.Items(Ind) = Trim(Mid(LstTypes.Items(Ind).ToString(), 1, LstTypes.Items(Ind).ToString().Length - 5))

        Next

        ' The "0" entry and the "-" item stand for "no article", which Load shows as "-" in column
        ' 9.
        LstNumArticles.Items.Add("0")
        For Ind = 0 To LstArticles.Items.Count - 1

            LstNumArticles.Items.Add(Mid(LstArticles.Items(Ind).ToString(), LstArticles.Items(Ind).ToString().Length - 4))
            LstArticles.Items(Ind) = Trim(Mid(LstArticles.Items(Ind).ToString(), 1, LstArticles.Items(Ind).ToString().Length - 5))

        Next
        LstArticles.Items.Add("-")

        R = New ADODB.Recordset
        R.Open("Sites", Db, ADODB.CursorTypeEnum.adOpenStatic, ADODB.LockTypeEnum.adLockOptimistic)
        While Not R.EOF
            Dim Reg As ListViewItem
            Reg = ListeSites.Items.Add("")

            ' A numeric Nom is a message number, shown through Msg. A text name with a parent is
            ' prefixed with the parent's name, taken from NomSite.
            If Val(R.Fields("Nom").Value) <> 0 Then
                Reg.Text = Msg(R.Fields("Nom").Value)
            ElseIf Val(R.Fields("SitePri").Value) <> 0 Then
                Reg.Text = NomSite(R.Fields("SitePri").Value, 1) + " " + R.Fields("Nom").Value.ToString
            Else
                Reg.Text = R.Fields("Nom").Value.ToString
            End If

            ' A negative CoordX is shown as its absolute value with Msg(61); for -12.5 that is
            ' "12.5° " plus Msg(61), with "077.5" as the key.
            If Val(R.Fields("CoordX").Value) < 0 Then
                Reg.SubItems.Insert(1, New ListViewItem.ListViewSubItem(Nothing, Format(-Val(R.Fields("CoordX").Value), "#00.0") + "° " + Msg(61)))
            Else
                Reg.SubItems.Insert(1, New ListViewItem.ListViewSubItem(Nothing, Format(Val(R.Fields("CoordX").Value), " 00.0") + "° " + Msg(60)))
            End If

            Reg.SubItems.Insert(2, New ListViewItem.ListViewSubItem(Nothing, Format(Val(R.Fields("CoordX").Value) + 90, "000.0")))

            If Val(R.Fields("CoordY").Value) < 0 Then
                Reg.SubItems.Insert(3, New ListViewItem.ListViewSubItem(Nothing, Format(-Val(R.Fields("CoordY").Value), "#00.0") + "° " + Msg(59)))
            Else
                Reg.SubItems.Insert(3, New ListViewItem.ListViewSubItem(Nothing, Format(Val(R.Fields("CoordY").Value), " 00.0") + "° " + Msg(58)))
            End If

            Reg.SubItems.Insert(4, New ListViewItem.ListViewSubItem(Nothing, Format(Val(R.Fields("CoordY").Value) + 90, "000.0")))

            ' A size of zero leaves both size columns empty, and SelectionSite then shows an empty
            ' Taille box.
            If Val(R.Fields("Taille").Value) <> 0 Then
                Reg.SubItems.Insert(5, New ListViewItem.ListViewSubItem(Nothing, Format(R.Fields("Taille").Value, "0 " + Msg(62) + " ")))
                Reg.SubItems.Insert(6, New ListViewItem.ListViewSubItem(Nothing, Format(R.Fields("Taille").Value, "0000 " + Msg(62))))
            Else
                Reg.SubItems.Insert(5, New ListViewItem.ListViewSubItem(Nothing, ""))
                Reg.SubItems.Insert(6, New ListViewItem.ListViewSubItem(Nothing, ""))
            End If

            Reg.SubItems.Insert(7, New ListViewItem.ListViewSubItem(Nothing, Msg(R.Fields("Type").Value)))

            ' AffType is read as a boolean and shown with the same two texts that LstOuiNon
            ' offers.
            If R.Fields("AffType").Value Then
                Reg.SubItems.Insert(8, New ListViewItem.ListViewSubItem(Nothing, Msg(199)))
            Else
                Reg.SubItems.Insert(8, New ListViewItem.ListViewSubItem(Nothing, Msg(200)))
            End If

            If Val(R.Fields("Article").Value) = 0 Then
                Reg.SubItems.Insert(9, New ListViewItem.ListViewSubItem(Nothing, "-"))
            Else
                Reg.SubItems.Insert(9, New ListViewItem.ListViewSubItem(Nothing, Msg(R.Fields("Article").Value)))
            End If

            Reg.SubItems.Insert(10, New ListViewItem.ListViewSubItem(Nothing, R.Fields("Num").Value.ToString()))
            Reg.SubItems.Insert(11, New ListViewItem.ListViewSubItem(Nothing, R.Fields("Nom").Value.ToString()))
            Reg.SubItems.Insert(12, New ListViewItem.ListViewSubItem(Nothing, R.Fields("Type").Value.ToString()))
            ' Column 13 holds the image count from NbImgSite, padded to two digits.
            Reg.SubItems.Insert(13, New ListViewItem.ListViewSubItem(Nothing, Format(NbImgSite(R.Fields("Num").Value), "00")))
            Reg.SubItems.Insert(14, New ListViewItem.ListViewSubItem(Nothing, R.Fields("Article").Value.ToString()))
            Reg.SubItems.Insert(15, New ListViewItem.ListViewSubItem(Nothing, R.Fields("SitePri").Value.ToString()))
            R.MoveNext()
        End While
        R.Close()

        ' Starts out sorted ascending on the name column.
        IndTri = 0
        ListeSites.Sorting = Windows.Forms.SortOrder.Ascending
        ListeSites.ListViewItemSorter = New ListViewItemComparer(IndTri, ListeSites.Sorting)
        MajListeSitesPri()
        ' SelectionSite reads SelectedItems(0), so the form needs at least one site to open.
        ListeSites.Items.Item(0).Selected = True

        SelectionSite()
        FenActive = 3
        Cursor.Current = Cursors.Default
    End Sub

    ''' <summary>
    ''' Rebuilds the parent-site combo and its number list from scratch, with "-" and "0" at index 0
    ''' for "no parent".
    ''' </summary>
    Private Sub MajListeSitesPri()

        LstSitesPri.Items.Clear() : LstNumSitesPri.Items.Clear()
        LstSitesPri.Items.Add("-") : LstNumSitesPri.Items.Add("0")

        For Ind As Integer = 0 To ListeSites.Items.Count - 1
            ' Only sites without a parent (column 15 equal to 0) can be chosen as parents, so the
            ' hierarchy stays one level deep.
            If Val(ListeSites.Items(Ind).SubItems.Item(15).Text) = 0 Then
                LstSitesPri.Items.Add(ListeSites.Items(Ind).Text)
                LstNumSitesPri.Items.Add(ListeSites.Items(Ind).SubItems.Item(10).Text)
            End If
        Next Ind

        ' Leaves "-" selected; callers that need another parent set it again afterwards.
        LstSitesPri.Text = "-"

    End Sub

    Private Sub Latit_Leave(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Latit.Leave
        ' Passes the entered text through ControleDec when focus leaves the box.
        Latit.Text = ControleDec(Latit.Text)
    End Sub

    Private Sub Longit_Leave(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Longit.Leave
        Longit.Text = ControleDec(Longit.Text)
    End Sub

    Private Sub ControleToucheNum(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles Latit.KeyPress, Longit.KeyPress, Taille.KeyPress

        ' ControleNum returns 0 for a key it rejects; Handled then stops that key from reaching
        ' Latit, Longit or Taille.
        Dim KeyAscii As Integer = Asc(eventArgs.KeyChar)
        KeyAscii = ControleNum(KeyAscii)
        eventArgs.KeyChar = Chr(KeyAscii)

        If KeyAscii = 0 Then eventArgs.Handled = True

    End Sub

    Private Sub ListeSites_ColumnClick(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.ColumnClickEventArgs) Handles ListeSites.ColumnClick

        ' Clicks on the displayed coordinate and size columns sort on their padded copies 2, 4 and
        ' 6, so the order is numeric.
        IndTri = eventArgs.Column
        Select Case IndTri
            Case 1 : IndTri = 2
            Case 3 : IndTri = 4
            Case 5 : IndTri = 6
        End Select

        ' Each click reverses the order, even when it switches to a different column.
        If ListeSites.Sorting = Windows.Forms.SortOrder.Ascending Then
            ListeSites.Sorting = Windows.Forms.SortOrder.Descending
        Else
            ListeSites.Sorting = Windows.Forms.SortOrder.Ascending
        End If
        ListeSites.ListViewItemSorter = New ListViewItemComparer(IndTri, ListeSites.Sorting)

    End Sub

    Private Sub ListeSites_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ListeSites.SelectedIndexChanged, ListeSites.Click

        ' Handles both click and selection change; clicking beside the rows leaves nothing
        ' selected, so that case is skipped.
        If ListeSites.SelectedItems.Count > 0 Then SelectionSite()

    End Sub

    ''' <summary>
    ''' Copies the selected row into the edit controls, moves the view to the site and updates both
    ''' window titles.
    ''' </summary>
    Private Sub SelectionSite()

        Dim Reg As ListViewItem
        Reg = ListeSites.SelectedItems(0)

        Nom.Text = Reg.SubItems.Item(11).Text
        Latit.Text = ControleDec(Reg.SubItems.Item(1).Text)
        ' Only the last character of column 1 is compared with the whole of LstEO item 0, so index
        ' 0 is chosen only when that item is one character long; any other text selects index 1.
        If Mid(Reg.SubItems.Item(1).Text, Len(Reg.SubItems.Item(1).Text)) = LstEO.Items(0).ToString Then LstEO.SelectedIndex = 0 Else LstEO.SelectedIndex = 1
        Longit.Text = ControleDec(Reg.SubItems.Item(3).Text)
        If Mid(Reg.SubItems.Item(3).Text, Len(Reg.SubItems.Item(3).Text)) = LstNS.Items(0).ToString Then LstNS.SelectedIndex = 0 Else LstNS.SelectedIndex = 1

        ' Val reads the leading number of the padded column 6, for example 35 from "0035 "
        ' followed by Msg(62); zero gives an empty box.
        Taille.Text = Val(Reg.SubItems.Item(6).Text)
        If Val(Taille.Text) = 0 Then Taille.Text = ""
        LstTypes.Text = Reg.SubItems.Item(7).Text
        LstOuiNon.Text = Reg.SubItems.Item(8).Text
        LstArticles.Text = Reg.SubItems.Item(9).Text

        ' A parent number of 0 selects "-"; otherwise NomSite gives the parent's name, which must
        ' match an entry in the combo.
        If Val(Reg.SubItems.Item(15).Text) = 0 Then
            LstSitesPri.Text = "-"
        Else
            LstSitesPri.Text = NomSite(Reg.SubItems.Item(15).Text, 1)
        End If

        ' Same signed-coordinate hand-off to AfficheGraphPhases as in ModifSite.
        CPX = Val(Reg.SubItems.Item(2).Text) - 90
        CPY = Val(Reg.SubItems.Item(4).Text) - 90
        AfficheGraphPhases()

        ' Shows the type and the displayed name in item 2 of the FenPhases status bar.
        FenPhases.BarrEtatPhases.Items(2).Text = Reg.SubItems.Item(7).Text + " " + Reg.SubItems.Item(0).Text
        Text = Msg(16) + " - " + Str(Reg.Index + 1) + " / " + Str(ListeSites.Items.Count) +
               " - " + Reg.SubItems.Item(7).Text + " " + Reg.SubItems.Item(0).Text
        Reg = Nothing

    End Sub

    Private Sub Nom_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Nom.TextChanged
        ' Adding and saving both need a name, so an empty Nom disables both buttons.
        BtnAjouter.Enabled = (Nom.Text <> "")
        BtnModifier.Enabled = (Nom.Text <> "")
    End Sub

    ''' <summary>
    ''' The up and down buttons change Longit through ModifCoord, passing LstNS and a direction
    ''' code. ModifSite then saves at once.
    ''' </summary>
    Private Sub BtnHaut_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles BtnHaut.Click
        Longit.Text = ModifCoord(Longit.Text, LstNS, 2)
        ModifSite()
    End Sub

    Private Sub BtnBas_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles BtnBas.Click
        Longit.Text = ModifCoord(Longit.Text, LstNS, 1)
        ModifSite()
    End Sub

    Private Sub BtnGauche_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles BtnGauche.Click
        ' The left and right buttons do the same for Latit with LstEO.
        Latit.Text = ModifCoord(Latit.Text, LstEO, 3)
        ModifSite()
    End Sub

    Private Sub BtnDroite_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles BtnDroite.Click
        Latit.Text = ModifCoord(Latit.Text, LstEO, 4)
        ModifSite()
    End Sub

End Class
