''' <summary>
''' Phases management window: each ListView row mirrors one Phases record (days 0 to 29, fixed by
''' the phase window), with column 0 holding its Jour and the zero-width last column the author
''' number. Rows are only modified: there is no add or delete.
''' </summary>
Friend Class FenGestPhases
    Inherits System.Windows.Forms.Form

    Private Sub FenGestPhases_KeyDown(eventSender As Object, eventArgs As KeyEventArgs) Handles MyBase.KeyDown
        ActionTouche(eventArgs, Me.Name)
    End Sub

    ''' <summary>
    ''' Writes every edit field into the selected row and its record, then shows that day again.
    ''' Load always selects a row.
    ''' </summary>
    Private Sub BtnModifier_Click(eventSender As Object, eventArgs As EventArgs) Handles BtnModifier.Click
        Dim RecPhase As ADODB.Recordset

        With ListePhases.SelectedItems(0)
            .SubItems(1).Text = LstImg.Text
            .SubItems(2).Text = Format(Val(Phase.Text.Replace(",", ".")), "0") & " %"
            .SubItems(3).Text = FrmStr(DiamLune.Text, 4)
            .SubItems(4).Text = FrmStr(MargeHaute.Text, 4)
            .SubItems(5).Text = FrmStr(MargeGauche.Text, 4)
            .SubItems(6).Text = Format(Val(LibraX.Text.Replace(",", ".")), "0.0#")
            .SubItems(7).Text = Format(Val(LibraY.Text.Replace(",", ".")), "0.0#")
            .SubItems(8).Text = LstAuteurs.Text
            ' The index in LstAuteurs picks the author number from LstNumAuteurs, so both
            ' lists keep the same count and order.
            .SubItems(9).Text = LstNumAuteurs.Items(LstAuteurs.SelectedIndex).ToString
            ' modification dans la base
            RecPhase = New ADODB.Recordset
            RecPhase.Open("Phases", DB, ADODB.CursorTypeEnum.adOpenStatic, ADODB.LockTypeEnum.adLockOptimistic)
            RecPhase.Find("Jour = " & CInt(.Text))
            ' Strips the four characters of ".jpg"; LstImg lists only *.jpg files.
            RecPhase.Fields("NomImg").Value = Mid(LstImg.Text, 1, LstImg.Text.Length - ExtImages.Length)
            RecPhase.Fields("Phase").Value = Val(.SubItems(2).Text)
            RecPhase.Fields("DiamLune").Value = Val(.SubItems(3).Text)
            RecPhase.Fields("MargeHaute").Value = Val(.SubItems(4).Text)
            RecPhase.Fields("MargeGauche").Value = Val(.SubItems(5).Text)
            RecPhase.Fields("LibraX").Value = Val(.SubItems(6).Text.Replace(",", "."))
            RecPhase.Fields("LibraY").Value = Val(.SubItems(7).Text.Replace(",", "."))
            RecPhase.Fields("Auteur").Value = Val(.SubItems(9).Text)
            RecPhase.Update()
            RecPhase.Close()
            PhaseAct.Jour = CInt(.Text)
        End With
        AffichagePhase()                            ' affichage de la phase modifiée
        DateMajData = Today
    End Sub

    Private Sub BtnOk_Click(eventSender As Object, eventArgs As EventArgs) Handles BtnOk.Click
        ' The position is saved so the next Load reopens the window at the same place.
        FenGestPhasesTop = Me.Top                   ' position de la fenêtre
        FenGestPhasesLeft = Me.Left
        Me.Close()
        Me.Dispose()
    End Sub

    Private Sub FenGestPhases_Load(eventSender As Object, eventArgs As EventArgs) Handles MyBase.Load
        Dim RecPha As ADODB.Recordset
        Dim NumPh As Integer

        Cursor.Current = Cursors.WaitCursor            ' Curseur en attente

        Me.Top = FenGestPhasesTop                       ' position de la fenêtre
        Me.Left = FenGestPhasesLeft

        Me.Text = Msg(195)
        '
        ListePhases.Columns(0).Text = Msg(15)
        ListePhases.Columns(1).Text = Msg(17)
        ListePhases.Columns(2).Text = Msg(195)
        ListePhases.Columns(8).Text = Msg(157)
        '
        BtnModifier.Text = Msg(169)
        '
        ToolTip.Active = InfoBulles
        ToolTip.SetToolTip(BtnOk, Msg(274))
        ToolTip.SetToolTip(LstImg, Msg(26))
        ToolTip.SetToolTip(Phase, Msg(195))
        ToolTip.SetToolTip(LstAuteurs, Msg(151))
        '
        LstImg.Items.Clear()                   ' liste déroulante des fichiers des phases
        With My.Computer.FileSystem             ' constitution de la liste des fichiers présents dans le répertoire Phases
            For Each Fichier As String In .GetFiles(RepPhases, FileIO.SearchOption.SearchTopLevelOnly, "*" & ExtImages)
                LstImg.Items.Add(.GetName(Fichier))
            Next
        End With
        '
        LectureAuteurs(LstAuteurs, LstNumAuteurs)
        '
        RecPha = New ADODB.Recordset
        ListePhases.Items.Clear()              ' lecture des phases dans la base
        RecPha.Open("Phases", DB, ADODB.CursorTypeEnum.adOpenStatic, ADODB.LockTypeEnum.adLockOptimistic)
        While RecPha.EOF = False
            With ListePhases.Items.Add("")
                .Text = Format(RecPha.Fields("Jour").Value, "00")
                ' The name is stored without its extension, so ".jpg" is added back to match the
                ' LstImg entries.
                .SubItems.Insert(1, New ListViewItem.ListViewSubItem(Nothing, RecPha.Fields("NomImg").Value.ToString & ExtImages))
                .SubItems.Insert(2, New ListViewItem.ListViewSubItem(Nothing, Format(RecPha.Fields("Phase").Value, "0") & " %"))
                .SubItems.Insert(3, New ListViewItem.ListViewSubItem(Nothing, Format(RecPha.Fields("DiamLune").Value, "00")))
                .SubItems.Insert(4, New ListViewItem.ListViewSubItem(Nothing, Format(RecPha.Fields("MargeHaute").Value, "00")))
                .SubItems.Insert(5, New ListViewItem.ListViewSubItem(Nothing, Format(RecPha.Fields("MargeGauche").Value, "00")))
                .SubItems.Insert(6, New ListViewItem.ListViewSubItem(Nothing, Format(RecPha.Fields("LibraX").Value, "0.0#")))
                .SubItems.Insert(7, New ListViewItem.ListViewSubItem(Nothing, Format(RecPha.Fields("LibraY").Value, "0.0#")))
                .SubItems.Insert(8, New ListViewItem.ListViewSubItem(Nothing, NomAuteur(RecPha.Fields("Auteur").Value, 3)))
                .SubItems.Insert(9, New ListViewItem.ListViewSubItem(Nothing, RecPha.Fields("Auteur").Value.ToString))
            End With
            RecPha.MoveNext()
        End While
        RecPha.Close()
        '
        NumPh = 0                                       ' sélection de la phase affichée
        Do Until (Val(ListePhases.Items.Item(NumPh).Text) = PhaseAct.Jour) Or (NumPh = ListePhases.Items.Count - 1)
            NumPh = NumPh + 1
        Loop
        SelectionPhase(NumPh)
        '
        FenActive = 1
        Cursor.Current = Cursors.Default            ' Curseur par défaut
    End Sub

    ''' <summary>
    ''' One handler serves every numeric box; a ControleNum result of 0 discards the key. Phase
    ''' and the librations are signed, so the minus sign is let through for them.
    ''' </summary>
    Private Sub Phase_KeyPress(eventSender As Object, eventArgs As KeyPressEventArgs) Handles Phase.KeyPress, DiamLune.KeyPress, MargeHaute.KeyPress, MargeGauche.KeyPress, LibraX.KeyPress, LibraY.KeyPress
        Dim KeyAscii As Integer = Asc(eventArgs.KeyChar)
        If Not (KeyAscii = Asc("-") And (eventSender Is Phase Or eventSender Is LibraX Or eventSender Is LibraY)) Then KeyAscii = ControleNum(KeyAscii)
        eventArgs.KeyChar = Chr(KeyAscii)
        If KeyAscii = 0 Then
            eventArgs.Handled = True
        End If
    End Sub

    Private Sub ListePhases_Click(sender As Object, e As EventArgs) Handles ListePhases.Click
        SelectionPhase(ListePhases.FocusedItem.Index)
    End Sub

    ''' <summary>
    ''' Loads row NumLigne into the edit fields and shows that day in the phase window.
    ''' </summary>
    Private Sub SelectionPhase(NumLigne As Integer)
        With ListePhases.Items(NumLigne)
            .Selected = True
            LstImg.Text = .SubItems(1).Text
            ' Val drops the " %" suffix.
            Phase.Text = Val(.SubItems(2).Text)
            DiamLune.Text = .SubItems(3).Text
            MargeHaute.Text = .SubItems(4).Text
            MargeGauche.Text = .SubItems(5).Text
            LibraX.Text = .SubItems(6).Text
            LibraY.Text = .SubItems(7).Text
            LstAuteurs.Text = .SubItems(8).Text
            Me.Text = Msg(195) & " - " & Str(.Index + 1) & " / " & Str(ListePhases.Items.Count) & " - " & .SubItems(1).Text
            PhaseAct.Jour = CInt(.Text)
            AffichagePhase()                        ' affichage de la phase
        End With
    End Sub

End Class
