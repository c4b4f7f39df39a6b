' Shows the moon picture for one day of a 30-day phase cycle and lets the user step through that
' cycle. The day is kept in PhaseAct.Jour in the range 0 to 29, wrapping at both ends. Arrow keys,
' the mouse wheel and the phase menu entries change it and then call AffichagePhase to redraw.
' PhaseDuJour instead sets it from the current date and time. Double-clicking the picture opens
' the map whose zone holds a right click, or selects a site for a left click, while the other menu
' entries forward size, colour, text, mirror and help requests to shared routines or to
' FenPrincipal.
Option Strict Off
Option Explicit On
Friend Class FenPhases

    Private Sub FenPhases_Activated(eventSender As Object, eventArgs As EventArgs) Handles MyBase.Activated

        ' Each time this form gets focus, FenActive is set to 1 and the main form's shared arrow
        ' and size buttons are given this form's tooltips and enabled.
        FenActive = 1
        With FenPrincipal
            Call .ToolTip.SetToolTip(.BtnHaut, Msg(407))
            .ToolTip.SetToolTip(.BtnBas, Msg(410))
            .ToolTip.SetToolTip(.BtnGauche, Msg(409))
            .ToolTip.SetToolTip(.BtnDroite, Msg(408))
            .BtnHaut.Enabled = True
            .BtnBas.Enabled = True
            .BtnGauche.Enabled = True
            .BtnDroite.Enabled = True
            .BtnTextesPlus.Enabled = True
            .BtnTextesMoins.Enabled = True
            .BtnTaille100.Enabled = True
            .BtnTaille50.Enabled = True
            .BtnTailleMax.Enabled = True
            .BtnTailleMoins.Enabled = True
            .BtnTaillePlus.Enabled = True
        End With
    End Sub
    Private Sub FenPhases_KeyDown(eventSender As Object, eventArgs As KeyEventArgs) Handles MyBase.KeyDown

        ' ActionTouche sees every key first, Shift combinations included. The phase navigation
        ' below runs only when Shift is not held.
        Call ActionTouche(eventArgs, Me.Name)

        If Not eventArgs.Shift Then
            Select Case eventArgs.KeyCode
                Case System.Windows.Forms.Keys.Up
                    PhaseAct.Jour = 0
                    Call AffichagePhase()
                Case System.Windows.Forms.Keys.Left
                    ' Stepping back from day 0 wraps to 29 and stepping forward from 29 wraps to
                    ' 0, so the day never leaves 0 to 29.
                    If PhaseAct.Jour = 0 Then
                        PhaseAct.Jour = 29
                    Else
                        PhaseAct.Jour -= 1
                    End If
                    Call AffichagePhase()
                Case System.Windows.Forms.Keys.Right
                    If PhaseAct.Jour = 29 Then
                        PhaseAct.Jour = 0
                    Else
                        PhaseAct.Jour += 1
                    End If
                    Call AffichagePhase()
                Case System.Windows.Forms.Keys.Down
                    ' Down does not step. It jumps to the phase computed for the current date and
                    ' time.
                    Call PhaseDuJour()
            End Select
        End If

    End Sub
    Private Sub ImgLune_DoubleClick(eventSender As Object, eArgs As EventArgs) Handles ImgLune.MouseDoubleClick

        ' The MouseDoubleClick event delivers a MouseEventArgs, so this implicit narrowing,
        ' allowed by Option Strict Off, recovers the button and position.
        Dim Evt As MouseEventArgs = eArgs

        Select Case Evt.Button
            Case MouseButtons.Right
                Dim ZoneCarte As RecZone, LunXAbs As Integer, LunYAbs As Integer
                ' Adding the picture's origin turns the click position into form coordinates,
                ' which the zone bounds (from TransCoord) use.
                LunXAbs = Evt.X + ImgLuneLeft
                LunYAbs = Evt.Y + ImgLuneTop
                ZoneCarte = CarteAct
                Dim RecS As New ADODB.Recordset
                RecS.Open("Cartes", DB, ADODB.CursorTypeEnum.adOpenStatic, ADODB.LockTypeEnum.adLockOptimistic)
                ZoneCarte.Num = -1
                ' The loop stops at the first row whose zone holds the point, so where zones
                ' overlap, the earliest row in the table wins.
                Do While Not RecS.EOF And ZoneCarte.Num = -1
                    ZoneCarte.X = RecS.Fields("X").Value
                    ZoneCarte.Y = RecS.Fields("Y").Value
                    ZoneCarte.XC = RecS.Fields("XC").Value
                    ZoneCarte.YC = RecS.Fields("YC").Value
                    ' CalculCoordZone turns the row's X, Y, XC and YC into the bounds CsgX to CidX
                    ' and CsgY to CidY. The test below includes points on those edges.
                    Call CalculCoordZone(ZoneCarte)
                    If LunXAbs >= ZoneCarte.CsgX And LunXAbs <= ZoneCarte.CidX And LunYAbs >= ZoneCarte.CsgY And LunYAbs <= ZoneCarte.CidY Then
                        ZoneCarte.Num = RecS.Fields("Num").Value
                    End If
                    RecS.MoveNext()
                Loop
                RecS.Close()
                ' A click outside every zone leaves Num at -1: no map is opened and the current
                ' map stays.
                If ZoneCarte.Num >= 0 Then CarteAct.Num = ZoneCarte.Num : Call AffichageCarte()
            Case MouseButtons.Left
                ' Proxim runs first so that CPX and CPY hold the coordinates used to index the
                ' site table.
                Call Proxim()
                ' The site table is indexed by coordinates scaled by 10 and shifted by 900. For
                ' example, CPX = -12.3 gives index 777. Any coordinate below -90 would give a
                ' negative index. It holds the row + 1 (0 is an empty cell).
                Call FenSites.SelectionSite(TableSites(CPX * 10 + 900, CPY * 10 + 900) - 1)
        End Select
    End Sub

    Public Sub ImgLune_MouseMove(eventSender As Object, eventArgs As MouseEventArgs) Handles ImgLune.MouseMove
        ' LocalisationSite takes the point as CalculCoordCurseur gives it: in form coordinates,
        ' less the scaled margins that TransCoord adds.
        Call LocalisationSite(eventArgs.X + ImgLuneLeft - PhaseAct.MargeGauche * ImgLune.Width / PhaseAct.TailleImg, eventArgs.Y + ImgLuneTop - PhaseAct.MargeHaute * ImgLune.Height / PhaseAct.TailleImg)
    End Sub

    Private Sub ImgLune_MouseWheel(sender As Object, e As MouseEventArgs) Handles Me.MouseWheel
        ' A negative delta steps back one day. A zero delta falls into the else branch and steps
        ' forward. Both wrap like the arrow keys.
        If e.Delta < 0 Then
            If PhaseAct.Jour = 0 Then
                PhaseAct.Jour = 29
            Else
                PhaseAct.Jour -= 1
            End If
        Else
            If PhaseAct.Jour = 29 Then
                PhaseAct.Jour = 0
            Else
                PhaseAct.Jour += 1
            End If
        End If
        Call AffichagePhase()
    End Sub

    Private Sub FenPhases_Move(sender As Object, e As EventArgs) Handles MyBase.Move
        ' ControlePosFen is called on every move, whatever caused it.
        Call ControlePosFen(Me)
    End Sub

    Private Sub DimAuto(sender As Object, eventArgs As EventArgs) Handles Me.Resize
        ' Skipped while InitEnCours is set, so size changes made during setup do not call
        ' ChangeTaillePhase.
        If Not InitEnCours Then Call ChangeTaillePhase(Me.Height)
    End Sub

    ''' <summary>
    ''' The size entries do no resizing here. They call FenPrincipal's routines.
    ''' </summary>
    Private Sub MenuTailleMax_Click(sender As Object, e As EventArgs) Handles MenuTailleMax.Click
        FenPrincipal.ChangeTailleMax()
    End Sub
    Private Sub MenuTaille100_Click(sender As Object, e As EventArgs) Handles MenuTaille100.Click
        FenPrincipal.ChangeTaille100()
    End Sub
    Private Sub MenuTaille50_Click(sender As Object, e As EventArgs) Handles MenuTaille50.Click
        FenPrincipal.ChangeTaille50()
    End Sub
    Private Sub MenuTaillePlus_Click(sender As Object, e As EventArgs) Handles MenuTaillePlus.Click
        FenPrincipal.ChangeTaillePlus()
    End Sub
    Private Sub MenuTailleMoins_Click(sender As Object, e As EventArgs) Handles MenuTailleMoins.Click
        FenPrincipal.ChangeTailleMoins()
    End Sub
    Private Sub MenuTextes_Click(sender As Object, e As EventArgs) Handles MenuTextes.Click
        Call MasquageTextesPhase(True)
    End Sub

    Private Sub MenuEphemerides_Click(sender As Object, e As EventArgs) Handles MenuEphemerides.Click
        FenEphemerides.ShowDialog()
    End Sub
    Private Sub MenuCouleursImages_Click(sender As Object, e As EventArgs) Handles MenuCouleursTextesImages.Click
        ' Each colour entry passes its own colour setting to ChangeCouleur.
        Call ChangeCouleur(CouleurTextesImages)
    End Sub
    Private Sub MenuCouleursTextes_Click(sender As Object, e As EventArgs) Handles MenuCouleursTextesPhases.Click
        Call ChangeCouleur(CouleurTextesPhases)
    End Sub
    Private Sub MenuCouleursCadreCartes_Click(sender As Object, e As EventArgs) Handles MenuCouleursCadreCartes.Click
        Call ChangeCouleur(CouleurCadreCartes)
    End Sub
    Private Sub MenuCouleursCadreImages_Click(sender As Object, e As EventArgs) Handles MenuCouleursCadreImages.Click
        Call ChangeCouleur(CouleurCadreImages)
    End Sub
    Private Sub MenuCouleursTraits_Click(sender As Object, e As EventArgs) Handles MenuCouleursTraits.Click
        Call ChangeCouleur(CouleurTraits)
    End Sub
    Private Sub MenuCouleursSite_Click(sender As Object, e As EventArgs) Handles MenuCouleursSite.Click
        Call ChangeCouleur(CouleurSite)
    End Sub
    Private Sub MenuCouleursTourLune_Click(sender As Object, e As EventArgs) Handles MenuCouleursTourLune.Click
        Call ChangeCouleur(CouleurTourLune)
    End Sub
    Private Sub MenuMiroirHorizontal_Click(sender As Object, e As EventArgs) Handles MenuMiroirHorizontal.Click
        Call FenPrincipal.InversionHorizontale()
    End Sub
    Private Sub MenuMiroirVertical_Click(sender As Object, e As EventArgs) Handles MenuMiroirVerti.Click
        Call FenPrincipal.InversionVerticale()
    End Sub
    Private Sub MenuAide_Click(sender As Object, e As EventArgs) Handles MenuAide.Click
        ' Passing the form's Name selects this window's help, while the key list uses the fixed
        ' "Touches" entry.
        Call AffichageAide(Me.Name)
    End Sub
    Private Sub MenuTouches_Click(sender As Object, e As EventArgs) Handles MenuTouches.Click
        Call AffichageAide("Touches")
    End Sub
    Private Sub MenuTailleTextesMoins_Click(sender As Object, e As EventArgs) Handles MenuTailleTextesMoins.Click
        Call DiminuerTextes()
    End Sub
    Private Sub MenuTailleTextesPlus_Click(sender As Object, e As EventArgs) Handles MenuTailleTextesPlus.Click
        Call AgrandirTextes()
    End Sub
    Private Sub MenuCercleLune_Click(sender As Object, e As EventArgs) Handles MenuTourLune.Click
        Call AffTourLune(True)
    End Sub
    Private Sub MenuPhasesPremière_Click(sender As Object, e As EventArgs) Handles MenuPhasesPremiere.Click
        Call PhasePremiere()
    End Sub
    ''' <summary>
    ''' Same effect as the Up key: back to day 0 and redraw.
    ''' </summary>
    Public Sub PhasePremiere()
        PhaseAct.Jour = 0
        Call AffichagePhase()
    End Sub
    Private Sub MenuPhasesSuivante_Click(sender As Object, e As EventArgs) Handles MenuPhasesSuivante.Click
        Call PhaseSuivante()
    End Sub
    ''' <summary>
    ''' Same wrap as the Right key and an upward wheel turn.
    ''' </summary>
    Public Sub PhaseSuivante()
        If PhaseAct.Jour = 29 Then
            PhaseAct.Jour = 0
        Else
            PhaseAct.Jour += 1
        End If
        Call AffichagePhase()
    End Sub
    Private Sub MenuPhasesPrecedente_Click(sender As Object, e As EventArgs) Handles MenuPhasesPrecedente.Click
        Call PhasePrecedente()
    End Sub
    ''' <summary>
    ''' Same wrap as the Left key and a downward wheel turn.
    ''' </summary>
    Public Sub PhasePrecedente()
        If PhaseAct.Jour = 0 Then
            PhaseAct.Jour = 29
        Else
            PhaseAct.Jour -= 1
        End If
        Call AffichagePhase()
    End Sub
    Private Sub MenuPhasesDuJour_Click(sender As Object, e As EventArgs) Handles MenuPhasesDuJour.Click
        Call PhaseDuJour()
    End Sub
    Public Sub PhaseDuJour()

        ' InitParamCalc runs before the Cur values below are read.
        Call InitParamCalc()
        ' The fraction of a day is local time less the zone offset, in days. For example, 18:30
        ' with CurZone 2 adds (18.5 - 2) / 24 = 0.6875 to the day count from NbrJours.
        CurDate = NbrJours(CurAnnee, CurMois, CurJour) - CurZone / 24 + (CurHeures + CurMinutes / 60) / 24
        ' Mod 30: an age rounded to 30 days is the new moon of day 0 (there is no day 30).
        PhaseAct.Jour = CInt(CurDate + DateInit - CalcPhase(CurDate + DateInit, 0)) Mod 30
        Call AffichagePhase()

    End Sub
    Private Sub MenuInfoBulles_Click(sender As Object, e As EventArgs) Handles MenuInfoBulles.Click
        ' InvInfoBulles is called with no argument, so the menu itself passes no on or off state.
        Call InvInfoBulles()
    End Sub

End Class
