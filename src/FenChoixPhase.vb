Friend Class FenChoixPhase
    Private Sub ListePhases_DoubleClick(ByVal eventSender As Object, ByVal eventArgs As EventArgs) Handles ListePhases.DoubleClick
        AffPhase()
    End Sub

    Private Sub AffPhase()
        ' Column 0 is the hidden zero-width column, so the day is in sub-item 1; with no row
        ' selected (a Ctrl+click clears it) the day shown stays.
        If ListePhases.SelectedItems.Count = 0 Then Exit Sub
        PhaseAct.Jour = CInt(ListePhases.SelectedItems(0).SubItems(1).Text)
        AffichagePhase()
    End Sub

    Private Sub FenChoixPhase_KeyDown(ByVal eventSender As Object, ByVal eventArgs As KeyEventArgs) Handles Me.KeyDown
        Select Case eventArgs.KeyCode
            Case Windows.Forms.Keys.Enter
                AffPhase()
            Case Windows.Forms.Keys.Escape
                ' Ends ShowDialog (under Mono a Hide inside it leaves the other windows disabled).
                Me.DialogResult = DialogResult.Cancel
            Case Else
                ActionTouche(eventArgs, Me.Name)
                Exit Sub
        End Select
    End Sub

    Private Sub FenChoixPhase_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        Dim rsPhases As ADODB.Recordset
        Dim itmx As ListViewItem

        Me.Text = Msg(14)
        Me.Left = FenChoixPhaseLeft
        Me.Top = FenChoixPhaseTop
        Me.ToolTip.Active = InfoBulles
        Me.ToolTip.SetToolTip(Me.BtnOk, Msg(274))
        Me.ToolTip.SetToolTip(Me.ListePhases, Msg(11))

        Me.ListePhases.Columns(1).Text = Msg(15)
        Me.ListePhases.Columns(2).Text = Msg(195)

        Me.ListePhases.Items.Clear()
        rsPhases = New ADODB.Recordset
        rsPhases.Open("Phases",
                      DB,
                      ADODB.CursorTypeEnum.adOpenStatic,
                      ADODB.LockTypeEnum.adLockOptimistic)
        While Not rsPhases.EOF
            ' The hidden column holds the day too, so that the list's sort keeps the days in order
            ' (Mono does not keep the order of equal texts).
            itmx = Me.ListePhases.Items.Add(Format(rsPhases.Fields("Jour").Value, "00"))
            itmx.SubItems.Insert(1, New ListViewItem.ListViewSubItem(Nothing, Format(rsPhases.Fields("Jour").Value, "00")))
            ' The stored value is a whole percent and drops its sign, e.g. -45 shows as "45".
            itmx.SubItems.Insert(2, New ListViewItem.ListViewSubItem(Nothing, Format(Math.Abs(CInt(rsPhases.Fields("Phase").Value)), "0")))
            rsPhases.MoveNext()
        End While
        rsPhases.Close()
        ' Selects by row position, so Jour must lie between 0 and the row count minus one.
        Me.ListePhases.Items(PhaseAct.Jour).Selected = True
    End Sub

    Private Sub BtnOk_Click(sender As System.Object, e As System.EventArgs) Handles BtnOk.Click
        ' Position is saved before Dispose so the next load reopens here.
        FenChoixPhaseLeft = Me.Left
        FenChoixPhaseTop = Me.Top
        Me.Dispose()
    End Sub
End Class
