' Shows ephemeris values for a chosen date, time, place and time zone, recomputing them whenever
' an input changes. Each handler copies its control's value into shared state (CurAnnee, CurMois,
' CurJour, CurHeures, CurMinutes, CurLat, CurLong, CurZone and the saved Latitude, Longitude,
' TimeZone, HeureEte) and then calls Basics. The load handler fills the controls from the saved
' settings and the Msg text table, leaving CalculOk False until they are set. It then sets
' CalculOk True and calls InitParamCalc before the first Basics. The OK button stores the window
' position so the next load reopens it in the same place.
Option Strict Off
Option Explicit On

Imports VB = Microsoft.VisualBasic

Partial Friend Class FenEphemerides
	Inherits System.Windows.Forms.Form

    Private Sub Fen_KeyDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        ActionTouche(eventArgs, Name)
    End Sub

    Private Sub BtnOk_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles BtnOk.Click

        ' Saved here and read back on load, so the window reopens where it was closed.
        FenInfosLeft = Left
        FenInfosTop = Top
        Me.Close()
        MyBase.Dispose()

    End Sub

    Private Sub BtnSysteme_Click(ByVal eventSender As Object, ByVal eventArgs As EventArgs) Handles BtnSysteme.Click
        ' Setting Value raises ValueChanged only if the value actually changes, so the fields are
        ' copied again and Basics is called explicitly to recompute even when the date and time
        ' were already current.
        InfDate.Value = VB.DateAndTime.Today
        InfHeure.Value = VB.DateAndTime.Now
        CurAnnee = InfDate.Value.Year
        CurMois = InfDate.Value.Month
        CurJour = InfDate.Value.Day
        CurHeures = InfHeure.Value.Hour
        CurMinutes = InfHeure.Value.Minute
        Basics()
    End Sub

    Private Sub FenInfos_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        Dim I As Short

        Left = FenInfosLeft
        Top = FenInfosTop
        Text = Msg(3)

        'init ToolTips
        CalculOk = False
        ToolTip.Active = InfoBulles
        ToolTip.SetToolTip(BtnOk, Msg(274))

        'init arrays with no NS and EW
        ListeNS.Items.Add(Msg(58))
        ListeNS.Items.Add(Msg(59))
        ' A signed latitude is shown as its magnitude plus a hemisphere choice; Msg(59) marks
        ' negative values, e.g. -33 shows as 33 with Msg(59). Setting the text here already raises
        ' the TextChanged handler during load.
        If Latitude < 0 Then
            InfLatitude.Text = CStr(Math.Abs(Latitude))
            ListeNS.Text = Msg(59)
        Else
            InfLatitude.Text = CStr(Latitude)
            ListeNS.Text = Msg(58)
        End If
        ListeOE.Items.Add(Msg(60))
        ListeOE.Items.Add(Msg(61))
        If Longitude < 0 Then
            InfLongitude.Text = CStr(Math.Abs(Longitude))
            ListeOE.Text = Msg(61)
        Else
            InfLongitude.Text = CStr(Longitude)
            ListeOE.Text = Msg(60)
        End If
        ' Gives 26 whole-hour zones, -12 at index 0 through 13 at index 25; the inserts below add
        ' fractional zones in order.
        For I = -12 To 13
            InfZone.Items.Add(CStr(I))
        Next I
        ' Each insert shifts later items, so the indexes only work in this sequence: 4.5 lands
        ' between 4 and 5, then 5.5 and 5.75 before 6, 6.5 before 7, and 9.5 before 10.
        InfZone.Items.Insert(17, "4.5")
        InfZone.Items.Insert(19, "5.5")
        InfZone.Items.Insert(20, "5.75")
        InfZone.Items.Insert(22, "6.5")
        InfZone.Items.Insert(26, "9.5")

        'tooltip
        ToolTip.SetToolTip(ListeNS, Msg(347) & Msg(348))
        ToolTip.SetToolTip(ListeOE, Msg(347) & Msg(348))
        ToolTip.SetToolTip(InfLatitude, Msg(347) & Msg(348))
        ToolTip.SetToolTip(InfLongitude, Msg(347) & Msg(348))

        BtnSysteme.Text = Msg(152)
        ToolTip.SetToolTip(BtnSysteme, Msg(152))
        Txt_Date.Text = Msg(130)
        Txt_Heure.Text = Msg(131)
        Txt_Lat.Text = Msg(132)
        Txt_Long.Text = Msg(133)
        Txt_Zone.Text = Msg(142)
        ChkHeureEte.Text = Msg(145) 'heure d'ete
        ToolTip.SetToolTip(ChkHeureEte, Msg(145))
        If HeureEte Then
            ChkHeureEte.CheckState = System.Windows.Forms.CheckState.Checked
        Else
            ChkHeureEte.CheckState = System.Windows.Forms.CheckState.Unchecked
        End If
        Txt_TU.Text = Msg(143)
        Txt_DJulien.Text = Msg(144)
        Txt_RA.Text = Msg(140)
        Txt_Decli.Text = Msg(139)
        Txt_Alt.Text = Msg(147)
        Txt_Az.Text = Msg(148)
        Txt_Lever.Text = Msg(149)
        Txt_Coucher.Text = Msg(150)

        'Initialise la Fenetre
        ToolTip.SetToolTip(BtnOk, Msg(274))
        InfDate.Value = VB.DateAndTime.Today
        ToolTip.SetToolTip(InfDate, Msg(130) & Msg(348))
        InfHeure.Value = VB.DateAndTime.Now
        ToolTip.SetToolTip(InfHeure, Msg(131) & Msg(348))
        InfZone.Text = CStr(TimeZone)
        ToolTip.SetToolTip(InfZone, Msg(349) & Msg(348))
        ToolTip.SetToolTip(Phase, Msg(379)) 'phase
        ToolTip.SetToolTip(AgeLune, Msg(380)) 'age
        ToolTip.SetToolTip(DatePh0, Msg(381)) 'nlune
        ToolTip.SetToolTip(DatePh1, Msg(382)) 'plune
        ToolTip.SetToolTip(DatePh2, Msg(383)) 'prlune
        ToolTip.SetToolTip(DatePh3, Msg(384)) 'drlune
        ToolTip.SetToolTip(DatePh4, Msg(381)) 'nlune
        ToolTip.SetToolTip(DatePh5, Msg(382)) 'plune
        ToolTip.SetToolTip(DatePh6, Msg(383)) 'prlune
        ToolTip.SetToolTip(DatePh7, Msg(384)) 'drlune
        ToolTip.SetToolTip(Picture1, Msg(381)) 'nlune
        ToolTip.SetToolTip(Picture2, Msg(382)) 'plune
        ToolTip.SetToolTip(Picture3, Msg(383)) 'prlune
        ToolTip.SetToolTip(Picture4, Msg(384)) 'drlune

        'traitement
        CalculOk = True
        ' Runs only after every control holds its starting value and CalculOk is True.
        InitParamCalc()
        Basics()

    End Sub

    Private Sub ChkHeureEte_CheckStateChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles ChkHeureEte.CheckStateChanged
        ' Treats each change as a toggle: checking adds one hour to CurZone and unchecking removes
        ' it, so CurZone stays TimeZone plus one only while the box is checked.
        HeureEte = ChkHeureEte.CheckState = System.Windows.Forms.CheckState.Checked
        If HeureEte Then CurZone = CurZone + 1 Else CurZone = CurZone - 1
        Basics()
    End Sub

    Private Sub InfDate_Change(ByVal eventSender As Object, ByVal eventArgs As EventArgs) Handles InfDate.ValueChanged
        CurAnnee = InfDate.Value.Year
        CurMois = InfDate.Value.Month
        CurJour = InfDate.Value.Day
        Basics()
    End Sub

    Private Sub InfHeure_Change(ByVal eventSender As Object, ByVal eventArgs As EventArgs) Handles InfHeure.ValueChanged
        CurHeures = InfHeure.Value.Hour
        CurMinutes = InfHeure.Value.Minute
        Basics()
    End Sub

    Private Sub Inf_Latitude_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles InfLatitude.TextChanged
        ' Replacing an empty entry with "0", or clamping to 90, raises TextChanged again, so the
        ' rest of this handler runs once more with the corrected text.
        If InfLatitude.Text = "" Then InfLatitude.Text = "0"
        If Val(InfLatitude.Text) > 90 Then InfLatitude.Text = "90"
        ' CInt rounds the text to whole degrees, so "45.6" is stored as 46, and the sign comes
        ' from the hemisphere list.
        If ListeNS.Text = Msg(59) Then Latitude = -CInt(InfLatitude.Text) Else Latitude = CInt(InfLatitude.Text)
        CurLat = Latitude / DegRad
        Basics()
    End Sub

    ''' <summary>
    ''' Shared by both coordinate boxes; ControleNum returns 0 for a key it rejects, and the key is
    ''' then swallowed.
    ''' </summary>
    Private Sub Inf_Latitude_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles InfLatitude.KeyPress, InfLongitude.KeyPress
        Dim KeyAscii As Integer = Asc(eventArgs.KeyChar)
        KeyAscii = ControleNum(KeyAscii)
        eventArgs.KeyChar = Chr(KeyAscii)
        If KeyAscii = 0 Then
            eventArgs.Handled = True
        End If
    End Sub

    Private Sub Inf_Longitude_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles InfLongitude.TextChanged
        If InfLongitude.Text = "" Then InfLongitude.Text = "0"
        ' Longitude is capped at 180, and its sign comes from the east/west list, where Msg(61)
        ' marks negative values.
        If Val(InfLongitude.Text) > 180 Then InfLongitude.Text = "180"
        If ListeOE.Text = Msg(61) Then Longitude = -CInt(InfLongitude.Text) Else Longitude = CInt(InfLongitude.Text)
        CurLong = Longitude / DegRad
        Basics()
    End Sub

    Private Sub Inf_Zone_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles InfZone.SelectedIndexChanged
        ' Val reads fractional zones such as "5.75". CurZone is rebuilt from the base zone plus
        ' the summer hour rather than adjusted step by step.
        TimeZone = Val(InfZone.Text)
        CurZone = TimeZone
        If HeureEte Then CurZone = CurZone + 1
        Basics()
    End Sub

    Private Sub ListeOE_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles ListeOE.SelectedIndexChanged
        ' Switching hemisphere only flips the sign of the magnitude already typed in the longitude
        ' box.
        If ListeOE.Text = Msg(61) Then Longitude = -CInt(InfLongitude.Text) Else Longitude = CInt(InfLongitude.Text)
        CurLong = Longitude / DegRad
        Basics()
    End Sub

    Private Sub ListeNS_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles ListeNS.SelectedIndexChanged
        ' Same as for longitude: the typed magnitude is reused with the sign of the newly chosen
        ' hemisphere.
        If ListeNS.Text = Msg(59) Then Latitude = -CInt(InfLatitude.Text) Else Latitude = CInt(InfLatitude.Text)
        CurLat = Latitude / DegRad
        Basics()
    End Sub
End Class
