Friend Class FenTxtPhases
	Inherits System.Windows.Forms.Form

    Private Sub Fen_KeyDown(eventSender As Object, eventArgs As KeyEventArgs) Handles MyBase.KeyDown
        ActionTouche(eventArgs, Name)
    End Sub

    Private Sub BtnOk_Click(eventSender As Object, eventArgs As EventArgs) Handles BtnOk.Click
        ' The position is saved here so the next opening can restore it.
        FenTxtPhasesLeft = Left
        FenTxtPhasesTop = Top
        Close()
        Dispose()
    End Sub

    Private Sub BtnSupprimer_Click(eventSender As Object, eventArgs As EventArgs) Handles BtnSupprimer.Click
        ' At least one site must stay in the list.
        If LstTextes.Items.Count = 1 Then
            MsgBox(Msg(171), MsgBoxStyle.Exclamation)
        ElseIf MsgBox(Msg(56) & " """ & LstTextes.FocusedItem.SubItems(0).Text & """ ?", MsgBoxStyle.YesNo + MsgBoxStyle.Question) = MsgBoxResult.Yes Then
            Dim Rst As New ADODB.Recordset
            ' The hidden second column holds the site number. Delete removes only the current
            ' record, the first row that matches.
            Rst.Open("Select * From TextesPhases Where NumSite = " & CInt(LstTextes.FocusedItem.SubItems(1).Text), DB, ADODB.CursorTypeEnum.adOpenStatic,
                     ADODB.LockTypeEnum.adLockOptimistic)
            Rst.Delete()
            Rst.Close()
            LstTextes.Items.RemoveAt(LstTextes.FocusedItem.Index)
            ' The phase texts are rebuilt before they are recalculated and the chart is redrawn.
            InitTextesPhase()
            CalculTextesPhase()
            AfficheGraphPhases()
            DateMajData = Today
        End If
    End Sub

    Private Sub BtnAjouter_Click(eventSender As Object, eventArgs As EventArgs) Handles BtnAjouter.Click
        'Ajout dans la table des textes
        Try
            Dim rst As New ADODB.Recordset
            rst.Open("TextesPhases", DB, ADODB.CursorTypeEnum.adOpenStatic, ADODB.LockTypeEnum.adLockOptimistic)
            rst.AddNew()
            ' The site number is read from LstNumSites at the same index as the chosen name. With
            ' no selection the index is -1, the read throws, and the catch leaves the list
            ' unchanged.
            rst.Fields("NumSite").Value = CInt(LstNumSites.Items.Item(LstSites.SelectedIndex))
            rst.Update()
            rst.Close()
        Catch ex As Exception
            Return
        End Try
        Dim item As ListViewItem = LstTextes.Items.Add("")
        item.Text = ""
        ' Inserting at index 0 makes the name the item text, which is what Sort orders by. The
        ' number goes in the zero-width second column.
        item.SubItems.Insert(0, New ListViewItem.ListViewSubItem(Nothing, LstSites.Text))
        item.SubItems.Insert(1, New ListViewItem.ListViewSubItem(Nothing, LstNumSites.Items.Item(LstSites.SelectedIndex).ToString))
        LstTextes.Sort()
        InitTextesPhase()
        CalculTextesPhase()
        AfficheGraphPhases()
        DateMajData = Today
    End Sub

    Private Sub FenTxtPhases_Load(eventSender As Object, eventArgs As EventArgs) Handles MyBase.Load

        Dim Rst As ADODB.Recordset
        Dim i As Integer
        Dim NomDuSite As String
        Left = FenTxtPhasesLeft
        Top = FenTxtPhasesTop
        Text = Msg(196)    'Texte(Associés)
        ToolTip.Active = InfoBulles
        ToolTip.SetToolTip(BtnOk, Msg(274))    'Quitter
        BtnAjouter.Text = Msg(168)    'Ajouter
        ToolTip.SetToolTip(BtnAjouter, Msg(388))   'ajouter un périod
        BtnSupprimer.Text = Msg(170)    'Supprimer
        ToolTip.SetToolTip(BtnSupprimer, Msg(389))   'Supprimer un Périod
        LstTextes.Columns(0).Text = Msg(189)  'Site
        ToolTip.SetToolTip(LstTextes, Msg(390))    'Textes associés aux sites
        'Chargement de la table des textes de phases enregistrés et affichage des sites corespondants
        Rst = New ADODB.Recordset
        Rst.Open("TextesPhases", DB, ADODB.CursorTypeEnum.adOpenStatic, ADODB.LockTypeEnum.adLockOptimistic)
        While Not Rst.EOF
            Dim Item As ListViewItem = LstTextes.Items.Add("")
            Item.Text = ""
            i = CInt(Rst.Fields("NumSite").Value) 'Numéro du site
            Item.SubItems.Insert(0, New ListViewItem.ListViewSubItem(Nothing, NomSite(i, 1))) 'Nom du site mis dans la première colonne
            Item.SubItems.Insert(1, New ListViewItem.ListViewSubItem(Nothing, CStr(i))) 'Numéro du site mis dans la deuxième colonne invisible
            Rst.MoveNext()
        End While
        Rst.Close()
        LstTextes.Sort()
        'Chargement de la liste des sites du projt
        Rst = New ADODB.Recordset
        Rst.Open("Sites", DB, ADODB.CursorTypeEnum.adOpenStatic, ADODB.LockTypeEnum.adLockOptimistic)
        While Not Rst.EOF
            ' Only sites whose SitePri is 0 are offered. A numeric Nom is a message index, not a
            ' literal name.
            If Val(Rst.Fields("SitePri").Value) = 0 Then
                If Val(Rst.Fields("Nom").Value) = 0 Then
                    NomDuSite = Rst.Fields("Nom").Value.ToString
                Else
                    NomDuSite = Msg(CInt(Rst.Fields("Nom").Value))
                End If
                LstSites.Items.Add(NomDuSite & Format(Rst.Fields("Num").Value, "00000"))
            End If
            Rst.MoveNext()
        End While
        Rst.Close()
        ToolTip.SetToolTip(LstSites, Msg(391))    'combo de choix du site à ajouter dans la colonne textes
        'Séparation des numéros de site des noms de sites nécessaires à l'affichage de la liste des sites dans le projet.
        For i = 0 To LstSites.Items.Count - 1
            ' Each entry was built as the name followed by a five-digit number, so the last five
            ' characters are the number and the rest is the name: "Lune00042" gives "00042" and
            ' "Lune". LstNumSites keeps the same index as LstSites.
            LstNumSites.Items.Add(Mid(LstSites.Items.Item(i).ToString, LstSites.Items.Item(i).ToString.Length - 4))
            LstSites.Items.Item(i) = Mid(LstSites.Items.Item(i).ToString, 1, LstSites.Items.Item(i).ToString.Length - 5)
        Next
        ' The delete button keeps at least one row, but deleting the site of the last one empties
        ' the table.
        If LstTextes.Items.Count > 0 Then LstTextes.FocusedItem = LstTextes.Items.Item(0) : LstSites.Text = LstTextes.FocusedItem.SubItems(0).Text
        FenActive = 1
    End Sub


    Private Sub LstTextes_Click(sender As Object, e As EventArgs) Handles LstTextes.Click
        LstSites.Text = LstTextes.FocusedItem.SubItems(0).Text
    End Sub

End Class
