' Windows Forms dialog for listing, adding, renaming and deleting rows of the Auteurs table
' through ADODB recordsets on the connection DB. Load fills the Auteurs ListView with columns 1 to
' 3 holding Num, Nom and Prenom, then sorts on the name column. Clicking a row copies its names
' into the Nom and Prenom boxes, and the add, modify and delete buttons act on those boxes. Modify
' and delete find their database row by the focused item's column 1 number. The window position is
' kept in FenAuteursTop and FenAuteursLeft between openings.
Option Strict Off
Option Explicit On
Partial Friend Class FenGestAuteurs
	Inherits System.Windows.Forms.Form
	
	Private Sub Fen_KeyDown(ByVal eventSender As Object, ByVal eventArgs As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
		
		' Every key press is passed on to ActionTouche together with this form's name.
		ActionTouche(eventArgs, Me.Name)
		
	End Sub
	
	
	Private Sub BtnOk_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles BtnOk.Click
		
		' Only the OK button stores the position, so the next Load puts the window back where it
		' was left.
		FenAuteursTop = Me.Top
		FenAuteursLeft = Me.Left
		
		Me.Close()
		Me.Dispose()
		
	End Sub
	
	
	Private Sub BtnSupprimer_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles BtnSupprimer.Click
		Dim NomImg As String
		
		' Images is checked first and Phases only when no image uses the author; NomImg ends up
		' holding the first referencing row's NomImg.
		NomImg = UtiliseAuteur("Images", Auteurs.FocusedItem.SubItems(1).Text)
		If NomImg = "" Then
			NomImg = UtiliseAuteur("Phases", Auteurs.FocusedItem.SubItems(1).Text)
		End If
		If NomImg <> "" Then 
			MsgBox(Msg(171) & Chr(13) & Chr(10) & Msg(151) & " " & Msg(40) & " " & NomImg & ExtImages, MsgBoxStyle.Exclamation)
		Else
			Dim Reponse As ADODB.Recordset
			Reponse = New ADODB.Recordset
			' Column 1 text is converted with CInt to build the query, and Delete removes the
			' record the recordset is positioned on, which is the first row with that Num.
			Reponse.Open("Select * From Auteurs Where Num = " & CInt(Auteurs.FocusedItem.SubItems(1).Text), DB, ADODB.CursorTypeEnum.adOpenStatic, ADODB.LockTypeEnum.adLockOptimistic)
			Reponse.Delete(ADODB.AffectEnum.adAffectCurrent)
			Reponse.Close()
			
			' The list item is removed only after the database row is gone.
			Auteurs.Items.RemoveAt(Auteurs.FocusedItem.Index)
			' Clearing Nom disables the buttons until another row is clicked.
			Nom.Text = ""
			Prenom.Text = ""
		End If
		
	End Sub
	
	''' <summary>
	''' Returns the NomImg of the first row in Table whose Auteur equals Num, or an empty string
	''' when no row matches, so callers read "" as "not in use".
	''' </summary>
	Private Function UtiliseAuteur(ByVal Table As String, ByVal Num As Integer) As String
		Dim Reponse As ADODB.Recordset
		
		Reponse = New ADODB.Recordset
		Reponse.Open("Select * From " & Table & " where Auteur = " & Num, DB, ADODB.CursorTypeEnum.adOpenStatic, ADODB.LockTypeEnum.adLockOptimistic)
		If Reponse.EOF Then
			UtiliseAuteur = ""
		Else
			UtiliseAuteur = Reponse.Fields("NomImg").Value.ToString
		End If
		Reponse.Close()
		
	End Function
	
	Private Sub BtnModifier_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles BtnModifier.Click
		Dim Reponse As ADODB.Recordset
		
		Reponse = New ADODB.Recordset
		' The list item is changed before the database row, and both take the current contents of
		' the text boxes.
		Reponse.Open("Select * From Auteurs Where Num = " & CInt(Auteurs.FocusedItem.SubItems(1).Text), DB, ADODB.CursorTypeEnum.adOpenStatic, ADODB.LockTypeEnum.adLockOptimistic)
		Auteurs.FocusedItem.SubItems(2).Text = Nom.Text
		Auteurs.FocusedItem.SubItems(3).Text = Prenom.Text
		' Assigning a new comparer re-sorts the list, so a renamed author moves to its place by
		' name.
		Auteurs.ListViewItemSorter = New ListViewItemComparer(2, Auteurs.Sorting)
		Reponse.Fields("Nom").Value = Nom.Text
		Reponse.Fields("Prenom").Value = Prenom.Text
		Reponse.Update()
		Reponse.Close()
		
	End Sub
	
	Private Sub BtnAjouter_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles BtnAjouter.Click
		Dim Reponse As ADODB.Recordset
		Dim numauteur As Integer
		Dim Item As System.Windows.Forms.ListViewItem
		
		numauteur = 1
		' Counts up from 1 until NomAuteur(numauteur, 1) returns Msg(228); the first such number
		' becomes the new Num, e.g. if that happens first at 4, the author is stored as Num 4.
		Do While NomAuteur(numauteur, 1) <> Msg(228)
			numauteur = numauteur + 1
		Loop 
		Item = Auteurs.Items.Add("")
		Item.Text = ""
		Item.SubItems.Insert(1, New System.Windows.Forms.ListViewItem.ListViewSubItem(Nothing, numauteur))
		Item.SubItems.Insert(2, New System.Windows.Forms.ListViewItem.ListViewSubItem(Nothing, Nom.Text))
		Item.SubItems.Insert(3, New System.Windows.Forms.ListViewItem.ListViewSubItem(Nothing, Prenom.Text))
		
		Reponse = New ADODB.Recordset
		' The whole table is opened only to append one record with AddNew.
		Reponse.Open("Auteurs", DB, ADODB.CursorTypeEnum.adOpenStatic, ADODB.LockTypeEnum.adLockOptimistic)
		Reponse.AddNew()
		Reponse.Fields("Num").Value = numauteur
		Reponse.Fields("Nom").Value = Nom.Text
		Reponse.Fields("Prenom").Value = Prenom.Text
		Reponse.Update()
		Reponse.Close()
		
		' Clearing Nom fires Nom_TextChanged, which disables the three action buttons.
		Nom.Text = ""
		Prenom.Text = ""
		
		' The list now holds at least the new item, so index 0 always exists here.
		Auteurs.Items(0).Selected = True
		
		Auteurs.ListViewItemSorter = New ListViewItemComparer(2, Auteurs.Sorting)
		
	End Sub
	
	Private Sub FenAuteurs_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
		Dim Reponse As ADODB.Recordset
		Dim Item As System.Windows.Forms.ListViewItem
		
		Me.Top = FenAuteursTop
		Me.Left = FenAuteursLeft
		
		Me.Text = Msg(157)
		
		ToolTip.Active = InfoBulles
		ToolTip.SetToolTip(BtnOk, Msg(274))
		
		TxtNom.Text = Msg(17)
		ToolTip.SetToolTip(Nom, Msg(354))
		
		TxtPrenom.Text = Msg(162)
		ToolTip.SetToolTip(Prenom, Msg(355))
		
		BtnAjouter.Text = Msg(168)
		ToolTip.SetToolTip(BtnAjouter, Msg(358))
		
		BtnModifier.Text = Msg(169)
		ToolTip.SetToolTip(BtnModifier, Msg(357))
		
		BtnSupprimer.Text = Msg(170)
		ToolTip.SetToolTip(BtnSupprimer, Msg(356))
		
		Auteurs.Columns(2).Text = Msg(17)
		Auteurs.Columns(3).Text = Msg(162)
		Auteurs.Items.Clear()
		Reponse = New ADODB.Recordset
		Reponse.Open("Auteurs", DB, ADODB.CursorTypeEnum.adOpenStatic, ADODB.LockTypeEnum.adLockOptimistic)
		Do While Not Reponse.EOF
			' Rows whose Num is 0, or whose Num Val reads as 0, are never listed.
			If Val(Reponse.Fields("Num").Value) <> 0 Then
				Item = Auteurs.Items.Add("")
				Item.Text = ""
				Item.SubItems.Insert(1, New System.Windows.Forms.ListViewItem.ListViewSubItem(Nothing, Reponse.Fields("Num").Value.ToString))
				Item.SubItems.Insert(2, New System.Windows.Forms.ListViewItem.ListViewSubItem(Nothing, Reponse.Fields("Nom").Value.ToString))
				Item.SubItems.Insert(3, New System.Windows.Forms.ListViewItem.ListViewSubItem(Nothing, Reponse.Fields("Prenom").Value.ToString))
			End If
			Reponse.MoveNext()
		Loop 
		
		Reponse.Close()
		
		' Sorting is set before the comparer is built because the comparer takes the current
		' direction.
		Auteurs.Sorting = System.Windows.Forms.SortOrder.Ascending
		Auteurs.ListViewItemSorter = New ListViewItemComparer(2, Auteurs.Sorting)
		' Guarded so an empty table does not fail on Items(0).
		If Auteurs.Items.Count > 0 Then Auteurs.Items(0).Selected = True
		
	End Sub
	
	Private Sub Nom_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Nom.TextChanged
		
		' All three buttons need a name, so they stay disabled while Nom is empty.
		BtnAjouter.Enabled = Nom.Text <> ""
		BtnModifier.Enabled = Nom.Text <> ""
		BtnSupprimer.Enabled = Nom.Text <> ""
		
	End Sub
	
	Private Sub Auteurs_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Auteurs.Click
		Nom.Text = Auteurs.FocusedItem.SubItems(2).Text
		Prenom.Text = Auteurs.FocusedItem.SubItems(3).Text
		BtnAjouter.Enabled = True
		BtnModifier.Enabled = True
		BtnSupprimer.Enabled = True
	End Sub
	
	Private Sub Auteurs_ColumnClick(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.ColumnClickEventArgs) Handles Auteurs.ColumnClick
		
		' Any header click flips the direction, but the sort always stays on column 2, the name.
		If Auteurs.Sorting = System.Windows.Forms.SortOrder.Ascending Then
			Auteurs.Sorting = System.Windows.Forms.SortOrder.Descending
		Else
			Auteurs.Sorting = System.Windows.Forms.SortOrder.Ascending
		End If
		Auteurs.ListViewItemSorter = New ListViewItemComparer(2, Auteurs.Sorting)
		
	End Sub
End Class
