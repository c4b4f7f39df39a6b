' Edits a Messages table in which the first column holds the message number Num and each later
' column holds that message's text in one language. The list view has one row per language column,
' in field order, and ChangeMsg fills their text cells from the row whose Num equals LstNum's
' value, so moving LstNum reloads them. Clicking a row loads its text into the edit box. Modify
' writes that text back or appends rows, Search scans the other message numbers, and Create adds a
' language column.
Option Strict Off
Option Explicit On

Friend Class FenMessages
    Inherits System.Windows.Forms.Form
    Private Sub Fen_KeyDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown
        ActionTouche(eventArgs, Me.Name)
    End Sub
    Private Sub BtnCreer_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles BtnCreer.Click
        Dim Nom As String
        Dim R As MsgBoxResult

        R = MsgBox(Msg(177), MsgBoxStyle.Question + MsgBoxStyle.YesNo)
        If R = MsgBoxResult.Yes Then
            Nom = InputBox(Msg(182))
            If Nom <> "" Then
                ' Brackets are stripped from the name so it cannot close the bracketed identifier
                ' early. The new column is Text(255).
                DB.Execute("ALTER TABLE Messages ADD [" & Nom.Replace("[", "").Replace("]", "") & "] Text(255);")
                ' Fills the new column in every row from the SQL expression built from Langue.
                DB.Execute("UPDATE Messages SET [" & Nom.Replace("[", "").Replace("]", "") & "] = " & Langue & ";")
                LectureLangues(FenConfig.ListeLangues) 'met à jour la liste des langues
                Messages.Items.Clear()

                ChargeListeLangues()
                ChangeMsg()
                ' The language rows are new: Modify waits for one to be clicked.
                Me.BtnModifier.Enabled = False
            End If
        End If


    End Sub
    Private Sub BtnOk_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles BtnOk.Click
        ' Commits through ChangeMessages and refreshes the configuration window's messages first.
        ' The position is then saved so the next Load reopens the window at the same place.
        ChangeMessages()
        FenConfig.InitMsgConfig()
        FenMessagesLeft = Left : FenMessagesTop = Top
        Me.Close() : Me.Dispose()
    End Sub
    Private Sub BtnModifier_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles BtnModifier.Click
        Dim J, K, NbAjouts As Integer
        Dim RM As New ADODB.Recordset

        ' Typing "$$$ajout" followed by a count appends that many rows instead of editing. The
        ' prefix check ignores case. With "$$$AJOUT3", Val of "3" gives 3. A missing or
        ' non-numeric count gives 0, which is raised to 1.
        If Mid$(Me.Texte.Text, 1, 8).ToLower = "$$$ajout" Then
            NbAjouts = Val(Mid$(Me.Texte.Text, 9, Texte.Text.Length))
            If NbAjouts = 0 Then NbAjouts = 1
            RM.Open("Messages", DB, ADODB.CursorTypeEnum.adOpenStatic, ADODB.LockTypeEnum.adLockOptimistic)
            For J = 1 To NbAjouts
                RM.AddNew()
                ' The new numbers continue after the current count: with 50 messages, three
                ' additions get numbers 51, 52 and 53. Every language field starts as "-".
                RM.Fields(0).Value = LstNum.Maximum - LstNum.LargeChange + 1 + J
                For K = 1 To RM.Fields.Count - 1
                    RM.Fields(K).Value = "-"
                Next
                RM.Update()
            Next
            RM.Close()
            ' Keeps the reachable top equal to the new count: old top 50 plus NbAjouts = 3 gives 53.
            LstNum.Maximum = LstNum.Maximum - LstNum.LargeChange + 1 + NbAjouts + LstNum.LargeChange - 1
            ' Jumps to the last new message; the ValueChanged handler reloads the list when the
            ' value changes.
            LstNum.Value = LstNum.Maximum - LstNum.LargeChange + 1
        Else
            ' List index i maps to field i + 1, because field 0 is Num.
            Me.Messages.FocusedItem.SubItems(2).Text = Me.Texte.Text
            RM.Open("Select * From Messages Where Num = " & CStr(LstNum.Value), DB, ADODB.CursorTypeEnum.adOpenStatic, ADODB.LockTypeEnum.adLockOptimistic)
            RM.Fields(Messages.FocusedItem.Index + 1).Value = Texte.Text
            RM.Update()
            RM.Close()
        End If
    End Sub
    Private Sub BtnRechercher_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles BtnRechercher.Click
        Dim J, PosLangue, NbL, K As Integer

        PosLangue = -1 : NbL = 1
        ' The search starts after the current message, wrapping from the last number back to 1.
        K = LstNum.Value + 1
        If K > LstNum.Maximum - LstNum.LargeChange + 1 Then K = 1

        ' Lowercasing both the box and each field makes the match case-insensitive.
        Texte.Text = Texte.Text.ToLower
        Dim RM As New ADODB.Recordset
        RM.Open("Messages", DB, ADODB.CursorTypeEnum.adOpenStatic, ADODB.LockTypeEnum.adLockOptimistic)

        ' NbL counts checked numbers and stops one short of the total, so only the current message
        ' is left out. With 5 messages and current 5, numbers 1 to 4 are tried.
        Do While PosLangue = -1 And NbL < LstNum.Maximum - LstNum.LargeChange + 1
            ' Find searches forward from the current record, so each lookup restarts at the first
            ' one.
            RM.MoveFirst()
            RM.Find("Num = " & CStr(K))

            If Not RM.EOF Then
                For J = 1 To RM.Fields.Count - 1
                    ' J - 1 is the matching language's list index.
                    If InStr(RM.Fields(J).Value.ToString.ToLower, Me.Texte.Text) Then PosLangue = J - 1 : Exit For
                Next
            End If
            If PosLangue = -1 Then
                NbL = NbL + 1
                K = K + 1
                If K > LstNum.Maximum - LstNum.LargeChange + 1 Then K = 1
            End If
        Loop

        RM.Close()

        If PosLangue = -1 Then ' message non trouvé

            MsgBox("""" & Me.Texte.Text & """ " & Msg(27), MsgBoxStyle.Exclamation)
        Else

            ' Setting the value reloads that message through ValueChanged before its language row
            ' is focused.
            LstNum.Value = K
            Me.Messages.FocusedItem = Me.Messages.Items.Item(PosLangue)

        End If
    End Sub
    Private Sub FenMessages_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        Me.Left = FenMessagesLeft
        Me.Top = FenMessagesTop

        Me.Text = Msg(173)
        Me.ToolTip.Active = InfoBulles


        ToolTip.SetToolTip(BtnOk, Msg(274))
        Me.BtnModifier.Text = Msg(169)
        Me.BtnRechercher.Text = Msg(180)

        ToolTip.SetToolTip(BtnModifier, Msg(178))
        ToolTip.SetToolTip(BtnRechercher, Msg(181))

        Me.BtnCreer.Text = Msg(176)
        ToolTip.SetToolTip(BtnCreer, Msg(179))

        Me.Messages.Columns.Item(1).Text = Msg(175)
        Me.Messages.Columns.Item(2).Text = Msg(174)

        ChargeListeLangues()
        ' Opens on the last message. ChangeMsg runs afterwards as well, so the list is filled even
        ' when the value did not change.
        LstNum.Value = LstNum.Maximum - LstNum.LargeChange + 1
        ChangeMsg()

    End Sub
    Private Sub ChargeListeLangues()
        Dim RM As New ADODB.Recordset
        Dim I As ListViewItem
        Dim J As Integer

        RM.Open("Messages", DB, ADODB.CursorTypeEnum.adOpenStatic, ADODB.LockTypeEnum.adLockOptimistic)
        ' The code treats Maximum - LargeChange + 1 as the last message number. With 50 records
        ' and LargeChange 10, Maximum is 59 and the top is 50.
        LstNum.Maximum = RM.RecordCount + LstNum.LargeChange - 1
        Me.Messages.Items.Clear()
        For J = 1 To RM.Fields.Count - 1
            ' Rows are added in field order, so row J - 1 stands for field J. ChangeMsg and the
            ' search both rely on this.
            I = Me.Messages.Items.Add("")
            I.SubItems.Insert(1, New ListViewItem.ListViewSubItem(Nothing, RM.Fields.Item(J).Name))
            I.SubItems.Insert(2, New ListViewItem.ListViewSubItem(Nothing, ""))
        Next
        RM.Close()
    End Sub
    Private Sub ChangeMsg()
        Dim J As Integer
        Dim RM As New ADODB.Recordset

        RM.Open("Select * From Messages Where Num = " & CStr(LstNum.Value), DB, ADODB.CursorTypeEnum.adOpenStatic, ADODB.LockTypeEnum.adLockOptimistic)
        For J = 1 To RM.Fields.Count - 1
            Me.Messages.Items.Item(J - 1).SubItems(2).Text = RM.Fields(J).Value.ToString
        Next

        ' Shows the position as, for example, "7 / 50".
        NumMsg.Text = LstNum.Value & " / " & LstNum.Maximum - LstNum.LargeChange + 1
        RM.Close()
    End Sub
    Private Sub Texte_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Texte.TextChanged
        ' An empty search text would match every message, so the button stays off until there is
        ' text.
        Me.BtnRechercher.Enabled = Me.Texte.Text <> ""
    End Sub
    Private Sub Messages_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Messages.Click
        Texte.Text = Messages.FocusedItem.SubItems(2).Text
        ' Modify needs a focused language row, so it is enabled only after a click.
        Me.BtnModifier.Enabled = True
    End Sub
    Private Sub LstNum_ValueChanged(ByVal sender As Object, ByVal eventArgs As System.EventArgs) Handles LstNum.ValueChanged
        ' Mono raises ValueChanged when InitializeComponent sets Minimum, before the list is filled.
        If Messages.Items.Count = 0 Then Exit Sub
        ChangeMsg()
    End Sub
End Class
