' Manages the map cards stored in the Cartes table of the shared ADODB connection DB, keeping a
' ListView and the table in step. Loading fills the picker with image files found in RepCartes,
' fills the unit combos, adds one ListView row per table row, then selects the row matching
' CarteAct.Num. Choosing a row copies its columns into the edit fields through SelectionCarte.
' Add, Modify and the nudge buttons read those fields back, rebuild the row's columns and write
' the same values to the table. A row keeps one layout: column 0 is the zero-padded number, 1 the
' plain number, 2 the image name without extension, 3 to 10 are display and value pairs for XC,
' YC, X and Y, and 11 to 14 are the margins.
Option Strict Off
Option Explicit On
Imports ADODB
Partial Friend Class FenGestCartes
	Inherits System.Windows.Forms.Form
	
	''' <summary>
	''' Adds a card after confirmation, using the image picked in LstCartes and the current field
	''' values, under the lowest free number found by scanning the table.
	''' </summary>
	Private Sub BtnAjouter_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles BtnAjouter.Click
		
		Dim ItemNewCarte As ListViewItem
		Dim NumLibre As Integer
		Dim numCarte As Integer
		Dim RepCarte As Integer
        Dim RsCarte As ADODB.Recordset
		
        ' The prompt names the picked image file; answering No leaves both the list and the table
        ' unchanged.
        RepCarte = MsgBox(Msg(29) & " """ & LstCartes.Text & """ ?", MsgBoxStyle.YesNo + MsgBoxStyle.Question)
		If RepCarte = MsgBoxResult.Yes Then
			' The row starts with empty text because its number is only known after the table scan
			' below; columns 0 and 1 are filled in afterwards.
			ItemNewCarte = ListeCartes.Items.Add("") 
			'Ajout des nouveaux attributs
			ItemNewCarte.SubItems.Insert(1, New ListViewItem.ListViewSubItem(Nothing, ""))
			' Keeps the file name minus its last Len(ExtImages) characters, the form that
			' SelectionCarte later extends again with ExtImages.
			ItemNewCarte.SubItems.Insert(2, New ListViewItem.ListViewSubItem(Nothing, Mid(LstCartes.Text, 1, LstCartes.Text.Length - Len(ExtImages))))
			' Each coordinate gets two columns: an odd one with the text plus the combo label,
			' which SelectionCarte reads back, and an even one from FrmMsg, which FrmDbl turns
			' into the stored number.
			ItemNewCarte.SubItems.Insert(3, New ListViewItem.ListViewSubItem(Nothing, FrmStr(XC.Text, 1) & LstXC.Text))
			ItemNewCarte.SubItems.Insert(4, New ListViewItem.ListViewSubItem(Nothing, FrmMsg(XC.Text, LstXC.Text, 61)))
			ItemNewCarte.SubItems.Insert(5, New ListViewItem.ListViewSubItem(Nothing, FrmStr(YC.Text, 1) & LstYC.Text))
			ItemNewCarte.SubItems.Insert(6, New ListViewItem.ListViewSubItem(Nothing, FrmMsg(YC.Text, LstYC.Text, 59)))
			ItemNewCarte.SubItems.Insert(7, New ListViewItem.ListViewSubItem(Nothing, FrmStr(X.Text, 1) & LstX.Text))
			ItemNewCarte.SubItems.Insert(8, New ListViewItem.ListViewSubItem(Nothing, FrmMsg(X.Text, LstX.Text, 61)))
			ItemNewCarte.SubItems.Insert(9, New ListViewItem.ListViewSubItem(Nothing, FrmStr(Y.Text, 1) & LstY.Text))
			ItemNewCarte.SubItems.Insert(10, New ListViewItem.ListViewSubItem(Nothing, FrmMsg(Y.Text, LstY.Text, 59)))
			' Margins are kept as the text produced by FrmStr with 4 and written to the table
			' unchanged.
			ItemNewCarte.SubItems.Insert(11, New ListViewItem.ListViewSubItem(Nothing, FrmStr(Gauche.Text, 4)))
			ItemNewCarte.SubItems.Insert(12, New ListViewItem.ListViewSubItem(Nothing, FrmStr(Droite.Text, 4)))
			ItemNewCarte.SubItems.Insert(13, New ListViewItem.ListViewSubItem(Nothing, FrmStr(Haut.Text, 4)))
			ItemNewCarte.SubItems.Insert(14, New ListViewItem.ListViewSubItem(Nothing, FrmStr(Bas.Text, 4)))
			NumLibre = 0
			
			' Walks the rows in the order the recordset returns them, pairing each with a counter
			' from 1; the first row whose Num exceeds its counter marks a gap. For Num values 1,
			' 2, 4 the counters 1 and 2 match, then 4 > 3 gives NumLibre 3.
			numCarte = 1
			RsCarte = New Recordset
            RsCarte.Open("Cartes", DB, CursorTypeEnum.adOpenStatic, LockTypeEnum.adLockOptimistic)
            Do Until RsCarte.EOF Or NumLibre > 0
                If Val(RsCarte.Fields("Num").Value) > numCarte Then NumLibre = numCarte
                numCarte = numCarte + 1
                RsCarte.MoveNext()
            Loop
			RsCarte.Close()
			
			' With no gap the counter has passed every row, so Num values 1, 2, 3 leave numCarte
			' at 4, and an empty table leaves it at 1.
			If NumLibre = 0 Then
				NumLibre = numCarte
			End If
			' Column 0 holds the number padded to three digits (3 becomes "003"), as Load writes
			' it, while column 1 keeps the plain number.
			ItemNewCarte.Text = Format(NumLibre, "000")
			
			ItemNewCarte.SubItems.Item(1).Text = NumLibre
			'écriture dans la base des nouvelles données
            RsCarte.Open("Cartes", DB, CursorTypeEnum.adOpenStatic, LockTypeEnum.adLockOptimistic)
            RsCarte.AddNew()
            RsCarte.Fields("Num").Value = NumLibre
            RsCarte.Fields("NomImg").Value = ItemNewCarte.SubItems(2).Text
            ' Coordinates are stored as numbers converted by FrmDbl from the even value columns,
            ' not from the labelled display columns.
            RsCarte.Fields("XC").Value = FrmDbl(ItemNewCarte.SubItems(4).Text)
            RsCarte.Fields("YC").Value = FrmDbl(ItemNewCarte.SubItems(6).Text)
            RsCarte.Fields("X").Value = FrmDbl(ItemNewCarte.SubItems(8).Text)
            RsCarte.Fields("Y").Value = FrmDbl(ItemNewCarte.SubItems(10).Text)
            RsCarte.Fields("Gauche").Value = ItemNewCarte.SubItems(11).Text
            RsCarte.Fields("Droite").Value = ItemNewCarte.SubItems(12).Text
            RsCarte.Fields("Haut").Value = ItemNewCarte.SubItems(13).Text
            RsCarte.Fields("Bas").Value = ItemNewCarte.SubItems(14).Text
            RsCarte.Update()
            RsCarte.Close()
            ' The new row becomes the chosen one, which Modify and the nudges write.
            ListeCartes.SelectedItems.Clear()
            ItemNewCarte.Selected = True
            ItemNewCarte.Focused = True
            ' The title shows the message text, the new row's index and the row count.
            Text = Msg(233) & " - " & Str(ListeCartes.FocusedItem.Index) & " / " & Str(ListeCartes.Items.Count)
			
			ItemNewCarte = Nothing
			
			'MAJ de CarteAct
			CarteAct.Num = NumLibre
			AffichageCarte()
			
			' DateMajData is set to today after each change here, in ModifierCarte and in the
			' delete handler.
			DateMajData = Today
			
		End If
	End Sub
	
	Private Sub BtnModifier_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles BtnModifier.Click
		ModifierCarte()
	End Sub
	
	''' <summary>
	''' Rewrites the selected row's columns from the edit fields and saves them to the table row
	''' with the same number; the nudge buttons rely on this to save each step.
	''' </summary>
	Private Sub ModifierCarte()
		
		Dim ItemModifCarte As ListViewItem
		Dim RsCarte As ADODB.Recordset
		
		' With no row chosen (after a delete, or a click beside the rows) nothing is written.
		If ListeCartes.SelectedItems.Count = 0 Then Exit Sub
		' Only the first selected row is changed, even when several are selected.
		ItemModifCarte = ListeCartes.SelectedItems(0)
		
		With ItemModifCarte
			' Uses the same column layout as BtnAjouter_Click, so rows from Load, Add and Modify
			' are all read back the same way by SelectionCarte.
			.SubItems(2).Text = Mid(LstCartes.Text, 1, LstCartes.Text.Length - Len(ExtImages))
			.SubItems(3).Text = FrmStr(XC.Text, 1) & LstXC.Text
			.SubItems(4).Text = FrmMsg(XC.Text, LstXC.Text, 61)
			.SubItems(5).Text = FrmStr(YC.Text, 1) & LstYC.Text
			.SubItems(6).Text = FrmMsg(YC.Text, LstYC.Text, 59)
			.SubItems(7).Text = FrmStr(X.Text, 1) & LstX.Text
			.SubItems(8).Text = FrmMsg(X.Text, LstX.Text, 61)
			.SubItems(9).Text = FrmStr(Y.Text, 1) & LstY.Text
			.SubItems(10).Text = FrmMsg(Y.Text, LstY.Text, 59)
			.SubItems(11).Text = FrmStr(Gauche.Text, 4)
			.SubItems(12).Text = FrmStr(Droite.Text, 4)
			.SubItems(13).Text = FrmStr(Haut.Text, 4)
			.SubItems(14).Text = FrmStr(Bas.Text, 4)
			
			RsCarte = New Recordset
			' The row is found by the number in column 0: "007" gives Val 7 and the query Num = 7.
			' The field writes below rely on that row being present in the table.
			RsCarte.Open("Select * from Cartes where Num = " & CLng(Val(.Text)), DB, CursorTypeEnum.adOpenStatic, LockTypeEnum.adLockOptimistic)
			' Num is written back with the same number the row was found by, so the key stays as
			' it was.
			RsCarte.Fields("Num").Value = .Text
			RsCarte.Fields("NomImg").Value = .SubItems(2).Text
			RsCarte.Fields("XC").Value = FrmDbl(.SubItems(4).Text)
			RsCarte.Fields("YC").Value = FrmDbl(.SubItems(6).Text)
			RsCarte.Fields("X").Value = FrmDbl(.SubItems(8).Text)
			RsCarte.Fields("Y").Value = FrmDbl(.SubItems(10).Text)
			RsCarte.Fields("Gauche").Value = .SubItems(11).Text
			RsCarte.Fields("Droite").Value = .SubItems(12).Text
			RsCarte.Fields("Haut").Value = .SubItems(13).Text
			RsCarte.Fields("Bas").Value = .SubItems(14).Text
			RsCarte.Update()
			RsCarte.Close()
		End With
		ItemModifCarte = Nothing
        ' AffichageCarte runs after the table update, so the display reflects the saved values.
        Call AffichageCarte()
        DateMajData = Today
		
	End Sub
	''' <summary>
	''' Deletes the focused card after confirmation, and refuses when it is the only row left.
	''' </summary>
	Private Sub BtnSupprimer_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles BtnSupprimer.Click
		
		Dim RepCarte As Integer
		
		If ListeCartes.Items.Count = 1 Then
			MsgBox(Msg(171), MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly)
			Exit Sub
		End If
		
		' The focused row, not the selection, decides what is deleted; the prompt shows its image
		' name from column 2.
		RepCarte = MsgBox(Msg(56) & " """ & ListeCartes.FocusedItem.SubItems(2).Text & """ ?", MsgBoxStyle.YesNo + MsgBoxStyle.Question)
		If RepCarte = MsgBoxResult.Yes Then
            ' The table row is removed first, by the number parsed from column 0, then the
            ' ListView row.
            DB.Execute("Delete From Cartes Where Num = " & CLng(Val(ListeCartes.FocusedItem.Text)))
            ListeCartes.Items.RemoveAt(ListeCartes.FocusedItem.Index)
            Text = Msg(233) & " - " & Str(ListeCartes.FocusedItem.Index) & " / " & Str(ListeCartes.Items.Count)
            ' After removal, the row that now has focus becomes CarteAct, read from the plain
            ' number in column 1.
            CarteAct.Num = CShort(ListeCartes.FocusedItem.SubItems(1).Text)
            AffichageCarte()
            DateMajData = Today
        End If
		
	End Sub
	
	''' <summary>
	''' Saves the window position into FenGestCartesTop and FenGestCartesLeft, which Load restores
	''' on the next opening, then closes and disposes the form.
	''' </summary>
	Private Sub BtnOk_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles BtnOk.Click
		FenGestCartesTop = Top
		FenGestCartesLeft = Left
		Close()
		Dispose()
	End Sub
	
    Private Sub FenGestCartes_KeyDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        ' Key presses on the form go, with the form's name, to the shared ActionTouche handler.
        ActionTouche(eventArgs, Me.Name)
    End Sub
	
	''' <summary>
	''' Restores position, sets texts and tooltips, fills the pickers and the list, then selects the
	''' current card. The combos must hold their two entries before SelectionCarte sets
	''' SelectedIndex to 0 or 1.
	''' </summary>
	Private Sub FenGestCartes_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
		
		Dim ItemAjoutCarte As ListViewItem
		Dim I As Integer
		
		Top = FenGestCartesTop
		Left = FenGestCartesLeft
		
		Text = Msg(233)
		'init txt
		ListeCartes.Columns.Item(2).Text = Msg(229) 'nom
		ListeCartes.Columns.Item(11).Text = Msg(235) 'gauche
		ListeCartes.Columns.Item(12).Text = Msg(73) 'droite
		ListeCartes.Columns.Item(13).Text = Msg(236) 'haut
		ListeCartes.Columns.Item(14).Text = Msg(237) 'bas
		
		BtnAjouter.Text = Msg(168)
		BtnModifier.Text = Msg(169)
		BtnSupprimer.Text = Msg(170)
		
		
		TxtCentre.Text = Msg(86)
		
		TxtCoin.Text = Msg(215)
		
		' Tooltips show only while InfoBulles is on.
		ToolTip.Active = InfoBulles
		ToolTip.SetToolTip(BtnOk, Msg(274))
		
		'init toolTips
		ToolTip.SetToolTip(LstCartes, Msg(26))
		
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
		
		ToolTip.SetToolTip(Gauche, Msg(239))
		ToolTip.SetToolTip(Droite, Msg(238))
		ToolTip.SetToolTip(Haut, Msg(240))
		ToolTip.SetToolTip(Bas, Msg(241))
		
		ToolTip.SetToolTip(BtnAjouter, Msg(370))
		ToolTip.SetToolTip(BtnModifier, Msg(371))
		ToolTip.SetToolTip(BtnSupprimer, Msg(372))
		
		ToolTip.SetToolTip(BtnHautCentre, Msg(373) & " " & Msg(375))
		ToolTip.SetToolTip(BtnBasCentre, Msg(373) & " " & Msg(376))
		ToolTip.SetToolTip(BtnGaucheCentre, Msg(373) & " " & Msg(377))
		ToolTip.SetToolTip(BtnDroiteCentre, Msg(373) & " " & Msg(378))
		
		ToolTip.SetToolTip(BtnHautCoin, Msg(374) & " " & Msg(375))
		ToolTip.SetToolTip(BtnBasCoin, Msg(374) & " " & Msg(376))
		ToolTip.SetToolTip(BtnGaucheCoin, Msg(374) & " " & Msg(377))
		ToolTip.SetToolTip(BtnDroiteCoin, Msg(374) & " " & Msg(378))
		
		'init ListeCartes
		LstCartes.Items.Clear()
		With My.Computer.FileSystem
			' Lists only the top level of RepCartes, adding each matching file's name without its
			' folder.
			For I = 0 To .GetFiles(RepCartes, FileIO.SearchOption.SearchTopLevelOnly, "*" & ExtImages).Count - 1
				LstCartes.Items.Add(.GetName(.GetFiles(RepCartes, FileIO.SearchOption.SearchTopLevelOnly, "*" & ExtImages)(I)))
			Next 
		End With
		
		'init combo coord
		LstXC.Items.Clear()
		' The X combos get messages 60 and 61 and the Y combos 58 and 59, the same pairs that
		' FrmObj receives when rows are loaded below.
		LstXC.Items.Add(Msg(60))
		LstXC.Items.Add(Msg(61))
		LstYC.Items.Clear()
		LstYC.Items.Add(Msg(58))
		LstYC.Items.Add(Msg(59))
		
		LstX.Items.Clear()
		LstX.Items.Add(Msg(60))
		LstX.Items.Add(Msg(61))
		LstY.Items.Clear()
		LstY.Items.Add(Msg(58))
		LstY.Items.Add(Msg(59))
		
		
		'remplisage listeCartes à partir BD
		
		ListeCartes.Items.Clear()
        Dim rsCartes As New Recordset
		rsCartes.Open("Cartes", DB, CursorTypeEnum.adOpenStatic, LockTypeEnum.adLockOptimistic)
		Do While Not rsCartes.EOF
			With ListeCartes
				ItemAjoutCarte = .Items.Add("")
			End With
			
			With ItemAjoutCarte
				' Column 0 is padded to three digits, matching what Add writes.
				.Text = Format(rsCartes.Fields("Num").Value, "000")
				
				.SubItems.Insert(1, New ListViewItem.ListViewSubItem(Nothing, rsCartes.Fields("Num").Value.ToString))
				.SubItems.Insert(2, New ListViewItem.ListViewSubItem(Nothing, rsCartes.Fields("NomImg").Value.ToString)) ' Nom
				' Odd columns get FrmObj with the combo pair and even ones the value from FrmStr
				' with 2; Add and Modify build the same pairs from the edit fields.
				.SubItems.Insert(3, New ListViewItem.ListViewSubItem(Nothing, FrmObj(rsCartes.Fields("XC").Value, Msg(60), Msg(61))))
				.SubItems.Insert(4, New ListViewItem.ListViewSubItem(Nothing, FrmStr(rsCartes.Fields("XC").Value.ToString, 2)))
				.SubItems.Insert(5, New ListViewItem.ListViewSubItem(Nothing, FrmObj(rsCartes.Fields("YC").Value, Msg(58), Msg(59))))
				.SubItems.Insert(6, New ListViewItem.ListViewSubItem(Nothing, FrmStr(rsCartes.Fields("YC").Value.ToString, 2)))
				.SubItems.Insert(7, New ListViewItem.ListViewSubItem(Nothing, FrmObj(rsCartes.Fields("X").Value, Msg(60), Msg(61))))
				.SubItems.Insert(8, New ListViewItem.ListViewSubItem(Nothing, FrmStr(rsCartes.Fields("X").Value.ToString, 2)))
				.SubItems.Insert(9, New ListViewItem.ListViewSubItem(Nothing, FrmObj(rsCartes.Fields("Y").Value, Msg(58), Msg(59))))
				.SubItems.Insert(10, New ListViewItem.ListViewSubItem(Nothing, FrmStr(rsCartes.Fields("Y").Value.ToString, 2)))
				' Margins are padded to two digits, so 5 shows as "05".
				.SubItems.Insert(11, New ListViewItem.ListViewSubItem(Nothing, Format(rsCartes.Fields("Gauche").Value, "00")))
				.SubItems.Insert(12, New ListViewItem.ListViewSubItem(Nothing, Format(rsCartes.Fields("Droite").Value, "00")))
				.SubItems.Insert(13, New ListViewItem.ListViewSubItem(Nothing, Format(rsCartes.Fields("Haut").Value, "00")))
				.SubItems.Insert(14, New ListViewItem.ListViewSubItem(Nothing, Format(rsCartes.Fields("Bas").Value, "00")))
			End With
			rsCartes.MoveNext()
		Loop 
		rsCartes.Close()
		
		
		'selection carteAct
		I = 0
        ' Stops at the row whose number equals CarteAct.Num, or at the last row when none matches,
        ' so the last row is selected in that case.
        Do Until (Val(ListeCartes.Items(I).Text) = CarteAct.Num) Or I >= (ListeCartes.Items.Count - 1)
            I = I + 1
        Loop
		ListeCartes.Items(I).Selected = True
		
		' SelectionCarte copies the chosen row into the edit fields and sets CarteAct from it.
		SelectionCarte(I)
		' Marks the main window's card button with the open icon and its tooltip, and sets
		' FenActive to 5.
		FenPrincipal.BtnCartes.Image = My.Resources.IcoCartes_2
		FenPrincipal.ToolTip.SetToolTip(FenPrincipal.BtnCartes, Msg(226))
		FenActive = 5
		
	End Sub
	
	''' <summary>
	''' Shared by all eight numeric fields. ControleNum returns the key code to keep, or 0; a 0
	''' marks the key handled, so it never reaches the text.
	''' </summary>
	Private Sub XC_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles XC.KeyPress, YC.KeyPress, X.KeyPress, Y.KeyPress, Gauche.KeyPress, Droite.KeyPress, Haut.KeyPress, Bas.KeyPress
        Dim KeyAscii As Integer = Asc(eventArgs.KeyChar)
        KeyAscii = ControleNum(KeyAscii)
        eventArgs.KeyChar = Chr(KeyAscii)
        If KeyAscii = 0 Then
            eventArgs.Handled = True
        End If
    End Sub
	
	Private Sub XC_Leave(ByVal eventSender As Object, ByVal eventArgs As System.EventArgs) Handles XC.Leave
		' Each coordinate field is normalised by ControleDec when focus leaves it.
		XC.Text = ControleDec(XC.Text)
	End Sub
	
	Private Sub YC_Leave(ByVal eventSender As Object, ByVal eventArgs As System.EventArgs) Handles YC.Leave
		YC.Text = ControleDec(YC.Text)
	End Sub
	
	Private Sub X_Leave(ByVal eventSender As Object, ByVal eventArgs As System.EventArgs) Handles X.Leave
		X.Text = ControleDec(X.Text)
	End Sub
	
	Private Sub Y_Leave(ByVal eventSender As Object, ByVal eventArgs As System.EventArgs) Handles Y.Leave
		Y.Text = ControleDec(Y.Text)
	End Sub
	
	Private Sub Gauche_Leave(ByVal eventSender As Object, ByVal eventArgs As System.EventArgs) Handles Gauche.Leave
		' Val reads the leading number, so "-3" becomes "0"; text with no leading number gives 0
		' and is left as typed.
		If Val(Gauche.Text) < 0 Then
			Gauche.Text = "0"
		End If
	End Sub
	
	Private Sub Droite_Leave(ByVal eventSender As Object, ByVal eventArgs As System.EventArgs) Handles Droite.Leave
		If Val(Droite.Text) < 0 Then
			Droite.Text = "0"
		End If
	End Sub
	
	Private Sub Haut_Leave(ByVal eventSender As Object, ByVal eventArgs As System.EventArgs) Handles Haut.Leave
		If Val(Haut.Text) < 0 Then
			Haut.Text = "0"
		End If
	End Sub
	
	Private Sub Bas_Leave(ByVal eventSender As Object, ByVal eventArgs As System.EventArgs) Handles Bas.Leave
		If Val(Bas.Text) < 0 Then
			Bas.Text = "0"
		End If
	End Sub
	
	
	
	''' <summary>
	''' Clicking a header flips between ascending and descending order and installs a new
	''' ListViewItemComparer for the mapped column.
	''' </summary>
	Private Sub ListeCartes_ColumnClick(ByVal eventSender As Object, ByVal eventArgs As System.Windows.Forms.ColumnClickEventArgs) Handles ListeCartes.ColumnClick
        Dim IndTri As Integer
        Dim ColTrie As ColumnHeader
        ColTrie = ListeCartes.Columns.Item(eventArgs.Column)
        'si colTrie = colonne modif alors on tri sur la colonne à modifier
        IndTri = ColTrie.Index
        ' Column 1 sorts on column 0, and each labelled display column (3, 5, 7, 9) sorts on the
        ' value column to its right; every other column sorts on itself.
        Select Case IndTri
            Case 1
                IndTri = 0
            Case 3
                IndTri = 4
            Case 5
                IndTri = 6
            Case 7
                IndTri = 8
            Case 9
                IndTri = 10
        End Select
        ' The order flips on every click whatever column is clicked, so switching columns can
        ' start in descending order.
        If ListeCartes.Sorting = SortOrder.Ascending Then
            ListeCartes.Sorting = SortOrder.Descending
        Else
            ListeCartes.Sorting = SortOrder.Ascending
        End If

        ' Crée une instance IComparer et attribue-lui la propriété ListViewItemSorter
        ListeCartes.ListViewItemSorter = New ListViewItemComparer(IndTri, ListeCartes.Sorting)

	End Sub
	
	
	Private Sub ListeCartes_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ListeCartes.Click
		' Uses the focused row, so the item under the click decides which card is loaded.
		SelectionCarte(ListeCartes.FocusedItem.Index)
	End Sub
	
	''' <summary>
	''' Loads one row into the edit fields and makes it the current card; Load and ListeCartes_Click
	''' both pass a zero-based row index.
	''' </summary>
	Private Sub SelectionCarte(ByVal NumLigne As Integer)
        Dim ItemCarte As ListViewItem = ListeCartes.Items(NumLigne)
        ' CInt on column 0 turns "007" into 7.
        CarteAct.Num = CInt(ItemCarte.Text)

        ' The extension removed when saving is added back, so the text matches an entry of
        ' LstCartes.
        LstCartes.Text = ItemCarte.SubItems(2).Text & ExtImages
        XC.Text = ControleDec(ItemCarte.SubItems(3).Text)
        ' The last character of the display column is compared with the combo's first entry: a
        ' match picks index 0, anything else index 1.
        If Mid(ItemCarte.SubItems(3).Text, ItemCarte.SubItems(3).Text.Length) = LstXC.Items(0).ToString Then
            LstXC.SelectedIndex = 0
        Else
            LstXC.SelectedIndex = 1
        End If
        YC.Text = ControleDec(ItemCarte.SubItems(5).Text)
        If Mid(ItemCarte.SubItems(5).Text, ItemCarte.SubItems(5).Text.Length) = LstYC.Items(0).ToString Then
            LstYC.SelectedIndex = 0
        Else
            LstYC.SelectedIndex = 1
        End If
        X.Text = ControleDec(ItemCarte.SubItems(7).Text)
        If Mid(ItemCarte.SubItems(7).Text, ItemCarte.SubItems(7).Text.Length) = LstX.Items(0).ToString Then
            LstX.SelectedIndex = 0
        Else
            LstX.SelectedIndex = 1
        End If
        Y.Text = ControleDec(ItemCarte.SubItems(9).Text)
        If Mid(ItemCarte.SubItems(9).Text, ItemCarte.SubItems(9).Text.Length) = LstY.Items(0).ToString Then
            LstY.SelectedIndex = 0
        Else
            LstY.SelectedIndex = 1
        End If
        Gauche.Text = ItemCarte.SubItems(11).Text
        Droite.Text = ItemCarte.SubItems(12).Text
        Haut.Text = ItemCarte.SubItems(13).Text
        Bas.Text = ItemCarte.SubItems(14).Text
        ' The title shows the one-based position, so row index 0 appears as 1 / count.
        Text = Msg(233) & " - " & Str(NumLigne + 1) & " / " & Str(ListeCartes.Items.Count)
        AffichageCarte()
        ItemCarte = Nothing
    End Sub
	
	Private Sub BtnBasCentre_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles BtnBasCentre.Click
		' The nudge codes used here are 1 down, 2 up, 3 left and 4 right. Each nudge is saved to
		' the database at once through ModifierCarte.
		YC.Text = ModifCoord(YC.Text, LstYC, 1)
		' ModifierCarte rebuilds the row from all fields, so other unsaved edits in the form are
		' saved together with the nudge.
		ModifierCarte()
	End Sub
	
	Private Sub BtnHautCentre_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles BtnHautCentre.Click
		YC.Text = ModifCoord(YC.Text, LstYC, 2)
		ModifierCarte()
	End Sub
	
	''' <summary>
	''' Horizontal nudges move the centre X field using LstXC, and vertical ones move YC using
	''' LstYC.
	''' </summary>
	Private Sub BtnGaucheCentre_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles BtnGaucheCentre.Click
		XC.Text = ModifCoord(XC.Text, LstXC, 3)
		ModifierCarte()
	End Sub
	
	Private Sub BtnDroiteCentre_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles BtnDroiteCentre.Click
		XC.Text = ModifCoord(XC.Text, LstXC, 4)
		ModifierCarte()
	End Sub
	
	''' <summary>
	''' The corner buttons apply the same four nudges to X and Y, each with its own combo.
	''' </summary>
	Private Sub BtnBasCoin_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles BtnBasCoin.Click
		Y.Text = ModifCoord(Y.Text, LstY, 1)
		ModifierCarte()
	End Sub
	
	Private Sub BtnHautCoin_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles BtnHautCoin.Click
		Y.Text = ModifCoord(Y.Text, LstY, 2)
		ModifierCarte()
	End Sub
	
	Private Sub BtnGaucheCoin_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles BtnGaucheCoin.Click
		X.Text = ModifCoord(X.Text, LstX, 3)
		ModifierCarte()
	End Sub
	
	Private Sub BtnDroiteCoin_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles BtnDroiteCoin.Click
        X.Text = ModifCoord(X.Text, LstX, 4)
		ModifierCarte()
	End Sub
End Class
