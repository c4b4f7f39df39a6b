Option Explicit On

Module BasCalc

	''' <summary>
	''' Degrees per radian (about 57.2958): divide degrees by it to get radians.
	''' </summary>
	Public Const DegRad As Double = 360 / (2 * Math.PI)				    	' Conversion degrés-radians

	''' <summary>
	''' Julian date of 31 December 1979 at 0h UT. Internal dates such as CurDate count days from it,
	''' and NbrJours(1979, 12, 31) returns 0, so CurDate + DateInit is the Julian date.
	''' </summary>
	Public Const DateInit As Double = 2444238.5								' Date référence Julien

    ''' <summary>
    ''' Hours per radian (about 3.8197), since 24 hours span 2π.
    ''' </summary>
    Const HrsRad As Double = (24 / (2 * Math.PI))						        ' Conversion heures-radians

    ''' <summary>
    ''' Sidereal hours multiplied by SidSol give solar hours, and solar hours divided by it give
    ''' sidereal hours.
    ''' </summary>
    Const SidSol As Double = 0.997276956632908							  	' Rapport jour sidéral/jour solaire

    Public CurHeures, CurMois, CurAnnee, CurJour, CurMinutes As Integer		    ' Date calendaire courante
    Public CurLong, CurZone, CurLat As Double								   	' Position courante
    Public CurDate As Double   												    ' Date julienne courante
    Public CalculOk As Boolean												    ' Calculé au moins une fois

    ''' <summary>
    ''' Filled by MoonTerms and read right after by LongMoon and LatMoon. Any MoonTerms call in
    ''' between replaces them, which is why each of those functions calls MoonTerms itself first.
    ''' </summary>
    Dim ValAs, ValD, ValM, ValLL, ValMM, ValF, ValE As Double				   	' Valeurs lunaires

    ' Transforme une date décimale en date calendaire sur deux lignes
    ' si RC est vrai sinon sur une ligne
    ' ex. 29/07/1992 21:51
    Public Function FormatDateCalendaire(ByVal DJD As Double, ByVal RC As Boolean) As String
        Dim s As String
        Dim MemD As Date
        MemD = JulienEnDate(DJD)
        ' Converting a Date to String follows the current culture's short date format; the time
        ' part is always HH:mm.
        s = DateSerial(MemD.Year, MemD.Month, MemD.Day)
        If RC Then
            s = s & vbLf
        Else
            s = s & " "
        End If
        s = s & Format(TimeSerial(Hour(MemD), Minute(MemD), 0), "HH:mm")
        Return s
    End Function

    ' Définit la fonction partie entière
    Public Function CalcLif(ByVal W As Double) As Double
        ' This equals Int(W), except for 0 and negative whole numbers, where it is one less:
        ' CalcLif(2.5) = 2, CalcLif(-1.5) = -2, CalcLif(0) = -1, CalcLif(-2) = -3.
        Return Fix(W) + Int((Math.Sign(W) - 1) / 2)
    End Function

    '   Module Calculs
    '	-----------------------------------------------------------------
    '			Ce module effectue les calculs astronomiques
    '				d'après "Astronomical formulae for Calculators" Jean Meeus
    '				et "Manuel d'astronomie" Claude Dolmen
    '	-----------------------------------------------------------------


    Private Function Normalize(ByVal Valeur As Double, ByVal Base As Double) As Double
        ' Ramène Valeur à l'intervalle (0 <= X < Base)
        '------------------------------------------------
        Dim X As Double
        ' Valeur must be finite, because each pass moves it by one Base and the cost grows with
        ' |Valeur| / Base. A value equal to Base is returned as is.
        X = Valeur
        While X > Base
            X = X - Base
        End While
        While X < 0
            X = X + Base
        End While
        Return X
    End Function


    ''' <summary>
    ''' The part above Int(X), in [0, 1) for negative X too: Frac(-1.25) = 0.75.
    ''' </summary>
    Private Function Frac(ByVal X As Double) As Double
        ' Retourne la partie fractionnaire de X
        '----------------------------------
        Return X - Int(X)
    End Function


    ''' <summary>
    ''' Adding 1/120 degree before truncating rounds to the nearest minute, and for negatives it
    ''' applies to |X|. 12.9917 shows 13° 00'.
    ''' </summary>
    Private Function Degres(ByVal X As Double) As String
        ' Retourne une chaine en degres, minutes
        '--------------------------------------
        Dim F As Double
        ' si X est très petit, dérive possible dans le amath FPU
        F = Math.Abs(X) + 1 / 120
        If X < 0 Then F = -F
        Degres = Format(Fix(Math.Abs(F)), "#00") & "° "
        If F < 0 Then Degres = "-" & Degres
        F = Math.Abs(F)
        F = 60 * (F - Fix(F))
        Degres = Degres & Format(Fix(F), "00") & "'"
    End Function


    Private Function StrHeures(ByVal X As Double) As String
        ' Retourne une chaine en heures, minutes
        '--------------------------------------
        Dim F As Double
        Dim heu As Integer
        ' Same half-minute rounding: 13.4975 h shows 13:30.
        F = X + 1 / 120
        heu = CInt(Fix(F))
        F = Math.Abs(F)
        F = 60 * (F - Fix(F))
        StrHeures = Format(TimeSerial(heu, CInt(Fix(F)), 0), "HH:mm")
    End Function

    '------------------------------------------------------------------
    '   Calendar
    '------------------------------------------------------------------

    Function NbrJours(ByVal Annee As Integer, ByVal Mois As Integer, ByVal Jour As Integer) As Double
        ' Calcule le nombre de jours écoulés depuis le 31 décembre 1979
        '----------------------------------------------------------------------
        Dim aLoc, mLoc As Integer
        Dim A1, B1, A, B As Double
        ' Teste s'il faut reporter janvier et février sur l'année précédente
        aLoc = Annee
        mLoc = Mois
        ' January and February count as months 13 and 14 of the previous year, so the leap day
        ' falls at the end of the counting year.
        If Mois < 3 Then
            mLoc = mLoc + 12
            aLoc = aLoc - 1
        End If
        ' Worked check: 31/12/1979 gives 722829 + 397 - 723213 - 13 = 0, the DateInit origin.
        A1 = Int(365.25 * aLoc)
        B1 = Fix(30.6001 * (mLoc + 1))
        B = (Jour - 723244)
        A = Int(aLoc / 100)
        ' The Gregorian term 2 - A + Int(A/4) is applied to every date, including those before
        ' 1582.
        Return A1 + B1 + B + (2 - A + Int(A / 4))
    End Function

    '------------------------------------------------------------------
    '   Astro	Coordonnées astronomiques en fonction du temps
    '   T1900, Etime, Oblecl, RA, Decl
    '-----------------------------------------------------------------

    Private Function T1900(ByVal ValDate As Double) As Double
        ' Calcule le temps en siècles juliens depuis 1900
        Return (ValDate + 29218.5) / 36525
    End Function

    Private Function Etime(ByVal ValDate As Double) As Double
        ' Calcule, à une heure donnée, les perturbations de la vitesse de rotation de la Terre
        Dim Temps As Double
        Dim C As Double
        ' T1900 gives Julian centuries since JD 2415020. The correction, in minutes, is divided by
        ' 1440 to add it in days.
        Temps = T1900(ValDate)
        ' Between 0.5 and 2 centuries, that is years 1950 to 2100, the linear form is used.
        If (Temps > 0.5) And (Temps < 2) Then
            C = ValDate + ((1.6 * (Temps - 0.27)) / 1440)
        Else
            C = ValDate + ((0.41 + (1.2053 * Temps) + (0.4992 * Temps * Temps)) / 1440)
        End If
        Return C
    End Function

    Private Function Oblecl(ByVal ValDate As Double) As Double
        ' Calcule l'obliquité écliptique
        '-----------------------------
        Dim D, D2, D3, T As Double
        ' DateInit + 7306.5 is JD 2451545.0 (J2000.0), so T counts Julian centuries from there.
        T = (ValDate - 7306.5) / 36525
        D = 23 + 26 / 60 + 21.448 / 3600 - (46.815 / 3600 * T)
        D2 = D - (0.00059 / 3600 * T * T)
        D3 = D2 + (0.001813 / 3600 * T * T * T)
        Oblecl = D3 / DegRad
    End Function

    ''' <summary>
    ''' Converts ecliptic latitude and longitude (radians) to right ascension in [0, 2π]; Atan2
    ''' keeps the quadrant.
    ''' </summary>
    Private Function RA(ByVal Latitude As Double, ByVal Longitude As Double, ByVal ValDate As Double) As Double
        ' Retourne l'angle horaire en radians
        Dim O, S, C As Double
        O = Oblecl(ValDate)
        S = (Math.Sin(Longitude) * Math.Cos(O)) - (Math.Tan(Latitude) * Math.Sin(O))
        C = Math.Cos(Longitude)
        Return Normalize(Math.Atan2(S, C), 2 * Math.PI)
    End Function

    ''' <summary>
    ''' Ecliptic to equatorial declination, in [-π/2, π/2].
    ''' </summary>
    Private Function Decl(ByVal Latitude As Double, ByVal Longitude As Double, ByVal ValDate As Double) As Double
        ' Retourne la declinaison en radians apres verif. signes de Latitude et Longitude
        Dim O, D As Double
        O = Oblecl(ValDate)
        D = (Math.Sin(Latitude) * Math.Cos(O)) + (Math.Cos(Latitude) * Math.Sin(O) * Math.Sin(Longitude))
        Return Math.Asin(D)
    End Function

    '------------------------------------------------------------------
    '   Astrolune
    '------------------------------------------------------------------
    Private Sub MoonTerms(ByVal ValDate As Double)
        ' Initialise les valeurs lunaires
        '-------------------------------
        Dim C, D, F, A1, A2 As Double
        ' C is Julian centuries with the Etime correction; D and F are its square and cube.
        C = T1900(Etime(ValDate))
        D = C * C
        F = C * C * C
        ValLL = 270.434164 + (481267.8831 * C) - (0.001133 * D) + (0.0000019 * F)
        ValM = 358.475833 + (35999.0498 * C) - (0.00015 * D) - (0.0000033 * F)
        ValMM = 296.104608 + (477198.8491 * C) + (0.009192 * D) + (0.0000144 * F)
        ValD = 350.737486 + (445267.1142 * C) - (0.001436 * D) + (0.0000019 * F)
        ValF = 11.250889 + (483202.0251 * C) - (0.003211 * D) - (0.0000003 * F)
        ValAs = 259.183275 - (1934.142 * C) + (0.002078 * D) + (0.0000022 * F)
        ValE = 1 - (0.002495 * C) - (0.00000752 * D)
        A1 = Math.Sin((51.2 + (20.2 * C)) / DegRad)
        A2 = 0.003964 * Math.Sin((346.56 + (132.87 * C) - (0.0091731 * D)) / DegRad)
        Dim A3 As Double = 0.001964 * Math.Sin(ValAs / DegRad)
        ValLL = ValLL + (0.000233 * A1) + A2 + A3
        ValM = ValM - (0.001778 * A1)
        ValMM = ValMM + (0.000817 * A1) + A2 + (0.002541 * Math.Sin(ValAs / DegRad))
        ValD = ValD + (0.002011 * A1) + A2 + A3
        ValF = ValF + A2 - (0.024691 * Math.Sin(ValAs / DegRad)) - (0.004328 * Math.Sin((ValAs + 275.05 - (2.3 * C)) / DegRad))
        ValLL = ValLL / DegRad
        ValM = ValM / DegRad
        ValMM = ValMM / DegRad
        ValD = ValD / DegRad
        ValF = ValF / DegRad
        ValAs = ValAs / DegRad
    End Sub

    Private Function LongMoon(ByVal ValDate As Double) As Double
        ' Calcule la longitude de la lune
        '-------------------------------------
        Dim V As Double
        Call MoonTerms(ValDate)
        ' V is summed in degrees and returned in radians in [0, 2π].
        V = DegRad * ValLL
        V = V + (6.28875 * Math.Sin(ValMM))
        V = V + (1.274018 * Math.Sin((2 * ValD) - ValMM))
        V = V + (0.658309 * Math.Sin(2 * ValD))
        V = V + (0.213616 * Math.Sin(2 * ValMM))
        V = V - (0.185596 * Math.Sin(ValM) * ValE)
        V = V - (0.114336 * Math.Sin(2 * ValF))
        V = V + (0.058793 * Math.Sin((2 * ValD) - (2 * ValMM)))
        V = V + (0.057212 * Math.Sin((2 * ValD) - ValM - ValMM) * ValE)
        V = V + (0.05332 * Math.Sin((2 * ValD) + ValMM))
        V = V + (0.045874 * Math.Sin((2 * ValD) - ValM) * ValE)
        V = V + (0.041024 * Math.Sin(ValMM - ValM) * ValE)
        V = V - (0.034718 * Math.Sin(ValD))
        V = V - (0.030465 * Math.Sin(ValM + ValMM) * ValE)
        V = V + (0.015326 * Math.Sin((2 * ValD) - (2 * ValF)))
        V = V - (0.012528 * Math.Sin((2 * ValF) + ValMM))
        V = V - (0.01098 * Math.Sin((2 * ValF) - ValMM))
        V = V + (0.010674 * Math.Sin((4 * ValD) - ValMM))
        V = V + (0.010034 * Math.Sin(3 * ValMM))
        Return Normalize(V / DegRad, 2 * Math.PI)
    End Function

    ''' <summary>
    ''' The result lies in (-π/4, π/4]. For example, -0.09 rad normalizes to about 1.48, which
    ''' exceeds π/4 and returns to -0.09.
    ''' </summary>
    Private Function NormaLat(ByVal Valeur As Double) As Double
        ' Normalise la latitude de la lune de - Pi/4 à Pi/4
        '---------------------------------------------------
        Dim Entree As Double
        Entree = Normalize(Valeur, Math.PI / 2)
        If Entree > (Math.PI / 4) Then
            Entree = Entree - (Math.PI / 2)
        End If
        Return Entree
    End Function

    Private Function LatMoon(ByVal ValDate As Double) As Double
        ' Calcule la latitude de la lune
        '-------------------------------------
        Dim V As Double
        Dim Libr As Double
        Call MoonTerms(ValDate)
        V = 5.128189 * Math.Sin(ValF)
        V = V + (0.280606 * Math.Sin(ValMM + ValF))
        V = V + (0.277693 * Math.Sin(ValMM - ValF))
        V = V + (0.173238 * Math.Sin((2 * ValD) - ValF))
        V = V + (0.055413 * Math.Sin(2 * ValD + ValF - ValMM))
        V = V + (0.046272 * Math.Sin(2 * ValD - ValF - ValMM))
        V = V + (0.032573 * Math.Sin(2 * ValD + ValF))
        V = V + (0.017198 * Math.Sin(2 * ValMM + ValF))
        V = V + (0.009267 * Math.Sin(2 * ValD + ValMM - ValF))
        Libr = (Math.Cos(ValAs) * 0.0004664) + (Math.Cos(ValAs + ((275.05 - (2.3 * T1900(Etime(ValDate)))) / DegRad)) * 0.0000754)
        Libr = 1 - Libr
        ' V is in degrees until here, then becomes radians scaled by 1 - Libr.
        V = V / DegRad
        V = V * Libr
        Return NormaLat(V)
    End Function


    '------------------------------------------------------------------
    '   Mispos	Calculs sur les positions d'un astre
    '   Altitude, Azimuth, GsT0, StdTime, SidTime, Lever, Coucher
    '------------------------------------------------------------------

    Private Function Altitude(ByVal RA As Double, ByVal Decl As Double, ByVal SidT As Double, ByVal Lat As Double) As Double
        ' Retourne l'altitude
        '-----------------------------------
        Return Math.Asin((Math.Sin(Decl) * Math.Sin(Lat)) + (Math.Cos(Decl) * Math.Cos(Lat) * Math.Cos((SidT / HrsRad) - RA)))
    End Function

    Private Function Azimuth(ByVal RA As Double, ByVal Decl As Double, ByVal SidT As Double, ByVal Lat As Double) As Double
        ' Retourne l'azimuth en radians
        '------------------------------------------------
        Dim A, Arg As Double
        A = Altitude(RA, Decl, SidT, Lat)
        ' Lat must not be ±90°, because Cos(Lat) is a divisor.
        Arg = (Math.Sin(Decl) - (Math.Sin(Lat) * Math.Sin(A))) / (Math.Cos(Lat) * Math.Cos(A))
        Arg = Math.Acos(Arg)
        ' Acos gives 0 to π from north. When the hour angle's sine is zero or positive the body is
        ' west of the meridian, so the azimuth becomes 2π minus it.
        If Math.Sin((SidT / HrsRad) - RA) >= 0 Then
            Arg = (2 * Math.PI) - Arg
        End If
        Azimuth = Normalize(Arg, 2 * Math.PI)
    End Function

    Private Function GsT0(ByVal ValDate As Double) As Double
        ' Retourne l'Angle horaire de l'equinoxe vernal en heures
        Dim V As Double
        ' Int(ValDate) is 0h UT of the day, so this gives Greenwich sidereal time at that
        ' midnight, in hours.
        V = T1900(Int(ValDate))
        Return 24 * Frac(0.276919398 + (100.0021359 * V) + (0.000001075 * V * V))
    End Function

    Private Function StdTime(ByVal Longitude As Double, ByVal TimeZone As Double, ByVal ValDate As Double, ByVal SidTime As Double) As Double
        ' Convertit le temps sidéral en heure standard
        '--------------------------------------------
        Dim T0, V1, V2 As Double
        ' Reverses SidTime by removing the east longitude and the 0h sidereal time, then scaling
        ' to solar hours and adding the zone.
        V1 = SidTime - (Longitude * HrsRad)
        V2 = V1 - GsT0(ValDate)
        V2 = Normalize(V2, 24)
        T0 = V2 * SidSol
        Return Normalize(T0 + TimeZone, 24)
    End Function

    Private Function SidTime(ByVal Longitude As Double, ByVal ValDate As Double) As Double
        ' Calcule l'heure sidérale
        Dim Tp, V As Double
        ' Solar hours since 0h UT become sidereal hours. π/2 rad of longitude (90° E) adds 6 h.
        Tp = 24 * Frac(ValDate) / SidSol
        V = Tp + GsT0(ValDate)
        Return Normalize(V + (Longitude * HrsRad), 24)
    End Function

    Private Function Lever(ByVal RA As Double, ByVal Decl As Double, ByVal Lat As Double, ByVal Alt As Double) As Double
        ' Retourne l'heure sidérale de lever
        '----------------------------------------------------------------
        Dim T1, D1 As Double
        ' Cos(π/2 - Alt) is Sin(Alt), and T1 is the cosine of the hour angle at altitude Alt.
        D1 = Math.Cos((Math.PI / 2) - Alt)
        T1 = (D1 - (Math.Sin(Lat) * Math.Sin(Decl))) / (Math.Cos(Lat) * Math.Cos(Decl))
        ' Outside [-1, 1] the body stays above or below Alt all day, and -1 is returned instead of
        ' a time.
        If (T1 < -1) Or (T1 > 1) Then
            Return -1
        Else
            ' Rise is at RA minus the hour angle; adding 2π keeps the value positive.
            Return Normalize((((2 * Math.PI) + RA) - Math.Acos(T1)) * HrsRad, 24)
        End If
    End Function

    Private Function Coucher(ByVal RA As Double, ByVal Decl As Double, ByVal Lat As Double, ByVal Alt As Double) As Double
        ' Retourne l'heure sidérale de coucher 
        '----------------------------------------------------------------
        Dim T1, D1 As Double
        D1 = Math.Cos((Math.PI / 2) - Alt)
        T1 = (D1 - (Math.Sin(Lat) * Math.Sin(Decl))) / (Math.Cos(Lat) * Math.Cos(Decl))
        If (T1 < -1) Or (T1 > 1) Then
            Return -1
        Else
            ' Set is at RA plus the hour angle.
            Return Normalize((RA + Math.Acos(T1)) * HrsRad, 24)
        End If
    End Function


    '------------------------------------------------------------------
    '   Fondcalc	Procedures diverses de calcul du module FondEphemerides
    ' InitParamCalc, CalcBasics, Groupes
    '------------------------------------------------------------------
    Public Sub InitParamCalc()
        ' Initaialise les parametres calculs au demarrage
        '----------------------------------------------------------------
        With FenEphemerides
            ' D'abord, il faut passer la longitude et la latitude en radians
            CurLat = BasStructures.Latitude / DegRad
            ' SidTime adds the longitude, so east counts positive.
            CurLong = BasStructures.Longitude / DegRad
            ' Hours ahead of UT, since Basics subtracts CurZone / 24 from local time.
            CurZone = BasStructures.TimeZone
            If BasStructures.HeureEte Then
                CurZone += 1
            End If
            CurAnnee = .InfDate.Value.Year
            CurMois = .InfDate.Value.Month
            CurJour = .InfDate.Value.Day
            CurHeures = .InfHeure.Value.Hour
            CurMinutes = .InfHeure.Value.Minute
        End With
    End Sub
    Public Sub Basics()
        ' Calcule les caractéristiques de la lune à la date courante
        '  et met à jour les champs du formulaire
        ' Les données sont toujours calculées pour une heure standard
        '--------------------------------------------------------------------
        Dim DateNL, C1, LongLune, LatitLune, AscDroite, Direct, Alt, GMT As Double
        ' InitParamCalc does not set CalculOk, and nothing is computed while it is False.
        If Not CalculOk Then Exit Sub
        With FenEphemerides
            ' Local clock time minus the zone (with the summer hour) gives UT, in days from
            ' DateInit.
            CurDate = NbrJours(CurAnnee, CurMois, CurJour) - (CurZone / 24) + ((CurHeures + (CurMinutes / 60)) / 24)
            .Val_TU.Text = FormatDateCalendaire(CurDate + DateInit, False)
            .Val_DJulien.Text = Format(CurDate + DateInit, "0.00")
            ' Calcule la dernière nouvelle lune
            DateNL = CalcPhase((CurDate + DateInit), 0)
            ' Calcule les dates de phases lunaires
            GMT = CalcPhase(DateNL, 0)
            ' Phase dates are in UT; adding CurZone / 24 shows them in local time.
            .DatePh0.Text = FormatDateCalendaire(GMT + (CurZone / 24), True)
            GMT = CalcPhase(DateNL, 1)
            .DatePh1.Text = FormatDateCalendaire(GMT + (CurZone / 24), True)
            GMT = CalcPhase(DateNL, 2)
            .DatePh2.Text = FormatDateCalendaire(GMT + (CurZone / 24), True)
            GMT = CalcPhase(DateNL, 3)
            .DatePh3.Text = FormatDateCalendaire(GMT + (CurZone / 24), True)
            ' Calcule la nouvelle lune suivante
            ' et les dates de phases lunaires correspondantes
            DateNL = CalcPhase(GMT + 10, 0)
            ' DateNL now holds the next new moon. The last quarter (about day 22) plus 10 days
            ' is about day 32, past the next new moon near day 29.5.
            GMT = CalcPhase(DateNL, 0)
            .DatePh4.Text = FormatDateCalendaire(GMT + (CurZone / 24), True)
            GMT = CalcPhase(DateNL, 1)
            .DatePh5.Text = FormatDateCalendaire(GMT + (CurZone / 24), True)
            GMT = CalcPhase(DateNL, 2)
            .DatePh6.Text = FormatDateCalendaire(GMT + (CurZone / 24), True)
            GMT = CalcPhase(DateNL, 3)
            .DatePh7.Text = FormatDateCalendaire(GMT + (CurZone / 24), True)
            ' Calcule l'âge de la lune
            GMT = CurDate + DateInit - CalcPhase((CurDate + DateInit), 0)
            ' Whole days, then the remaining fraction shown as hours and minutes.
            .AgeLune.Text = Int(GMT) & " " & Left(BasStructures.Msg(15), 1).ToLower & ". " + StrHeures(Frac(GMT) * 24)
            ' Dividing the age by the current lunation length gives the elapsed fraction f in [0,
            ' 1). f = 0.25 lights 50% and f = 0.5 lights 100%.
            GMT = GMT / (DateNL - CalcPhase((CurDate + DateInit), 0))
            .Phase.Text = BasStructures.Msg(50) + Format((1 - Math.Cos(GMT * Math.PI * 2)) / 2, " 0.0%")
            ' Affiche la phase lunaire
            Select Case GMT
                ' Thresholds apply to that same fraction, and within 0.05 of 0 or 1 counts as new
                ' moon.
                Case Is < 0.05, Is > 0.95
                    .PhaseActuelle.Image = My.Resources.Ph_NL
                Case Is < 0.2
                    .PhaseActuelle.Image = My.Resources.Ph_CM
                Case Is < 0.3
                    .PhaseActuelle.Image = My.Resources.Ph_PQ
                Case Is < 0.45
                    .PhaseActuelle.Image = My.Resources.Ph_GM
                Case Is < 0.55
                    .PhaseActuelle.Image = My.Resources.Ph_PL
                Case Is < 0.7
                    .PhaseActuelle.Image = My.Resources.Ph_GD
                Case Is < 0.8
                    .PhaseActuelle.Image = My.Resources.Ph_DQ
                Case Else
                    .PhaseActuelle.Image = My.Resources.Ph_CD
            End Select
            ' Calcule la longitude, la latitude, l'angle horaire et la déclinaison de la lune 
            LatitLune = LatMoon(CurDate)
            LongLune = LongMoon(CurDate)
            AscDroite = RA(LatitLune, LongLune, CurDate)
            Direct = Decl(LatitLune, LongLune, CurDate)
            ' Calcule l'altitude de la lune
            Alt = Altitude(AscDroite, Direct, SidTime(CurLong, CurDate), CurLat)
            .Val_RA.Text = StrHeures(HrsRad * AscDroite)
            .Val_Decli.Text = Degres(DegRad * Direct)
            .Val_Alt.Text = Degres(DegRad * Alt)
            If Alt < 0 Then
                .NonVisible.Text = BasStructures.Msg(146)
            Else
                .NonVisible.Text = BasStructures.Msg(141)
            End If
            ' Calcule l'azimuth de la lune
            Direct = DegRad * Azimuth(AscDroite, Direct, SidTime(CurLong, CurDate), CurLat)
            ' Direct is reused: it now holds the azimuth in degrees, no longer the declination.
            .Val_Az.Text = Degres(Direct)
            ' Azimuth runs from north through east, and each branch names the two bounding
            ' directions.
            If Direct < 90 Then
                .Direction1.Text = BasStructures.Msg(134) + "=0°"
                .Direction2.Text = BasStructures.Msg(136) + "=90°"
            ElseIf Direct < 180 Then
                .Direction1.Text = BasStructures.Msg(136) + "=90°"
                .Direction2.Text = BasStructures.Msg(135) + "=180°"
            ElseIf Direct < 270 Then
                .Direction1.Text = BasStructures.Msg(135) + "=180°"
                .Direction2.Text = BasStructures.Msg(137) + "=270°"
            Else
                .Direction1.Text = BasStructures.Msg(137) + "=270°"
                .Direction2.Text = BasStructures.Msg(134) + "=0°"
            End If
            ' Calcule le lever et le coucher

            Alt = 0.15 / DegRad
            ' C1 is 0h local time of the current day in UT days, so rise and set use the position
            ' at the start of the local day. Alt now holds the crossing altitude in radians.
            C1 = NbrJours(CurAnnee, CurMois, CurJour) - (CurZone / 24)
            LatitLune = LatMoon(C1)
            LongLune = LongMoon(C1)
            AscDroite = RA(LatitLune, LongLune, C1)
            Direct = Decl(LatitLune, LongLune, C1)
            ' Lever and Coucher give sidereal hours, which StdTime turns into local standard
            ' hours, or -1 when the moon does not cross Alt that day, shown as none.
            GMT = Lever(AscDroite, Direct, CurLat, Alt)
            If GMT = -1 Then .Val_Lever.Text = BasStructures.Msg(244) Else .Val_Lever.Text = StrHeures(StdTime(CurLong, CurZone, C1, GMT))
            GMT = Coucher(AscDroite, Direct, CurLat, Alt)
            If GMT = -1 Then .Val_Coucher.Text = BasStructures.Msg(244) Else .Val_Coucher.Text = StrHeures(StdTime(CurLong, CurZone, C1, GMT))
        End With
    End Sub

    '------------------------------------------------------------------
    '   CalcPhase  Cette fonction retourne la date pour une phase lunaire Ph
    '------------------------------------------------------------------

    Public Function CalcPhase(ByVal DJD As Double, ByVal Ph As Byte) As Double
        ' Retourne la date pour une phase lunaire Ph
        '---------------------------------------------------
        Dim ArgLat, D, DE, DM, Dml, DNm, AnoSol, K As Double
        Dim E1, E2, AnoLune, MM, MN As Double
        Dim M, TN As Double
        Dim MemD As Date
        MemD = JulienEnDate(DJD)
        DE = Year(MemD)
        ' NbrJours(DE, 1, 1) + DateInit is the Julian date of 1 January at 0h, so D is the year
        ' plus the fraction elapsed at DJD.
        D = DE + ((DJD - NbrJours(DE, 1, 1) - DateInit) / 365.25)
        ' K counts lunations since 1900 at 12.3685 per year, and D is the year plus its elapsed
        ' fraction. Mid-2000 gives K = Int(100.5 × 12.3685 + 0.1) = 1243. The 0.1 lunation keeps
        ' K from falling one short in the hours after a new moon (up to 0.07 lunation between 1753
        ' and 2200), which gave the lunation before; one too many is stepped back below.
        K = Int((D - 1900) * 12.3685 + 0.1)
        ' DE is reused: from here on it holds Julian centuries since 1900 at lunation K, no longer
        ' the year, so that a new moon given as DJD gives back itself whatever its year.
        DE = K / 1236.85
        E1 = DE * DE
        E2 = DE * DE * DE
        ' Dml and DNm together advance 29.53058868 days per lunation (29 here plus 0.53058868 in
        ' DNm), starting from JD 2415020.
        Dml = (K * 29) + 2415020
        DNm = 0.0001178 * E1 - 0.000000155 * E2 + 0.75933 + (K * 0.53058868) - (0.000837 * DE) - (0.000335 * E1)
        ' Only the fractional revolutions are kept before scaling to degrees, which keeps the
        ' angle small. K × 0.08084821133 × 360 = K × 29.10535608°.
        AnoSol = K * 0.08084821133
        AnoSol = 360 * (AnoSol - Int(AnoSol)) + 359.2242 - 0.0000333 * E1 - 0.00000347 * E2
        AnoLune = K * 0.07171366128
        AnoLune = 360 * (AnoLune - Int(AnoLune)) + 306.0253 + 0.0107306 * E1 + 0.00001236 * E2
        ArgLat = K * 0.08519585128
        ArgLat = 360 * (ArgLat - Int(ArgLat)) + 21.2964 - 0.0016528 * E1 - 0.00000239 * E2
        ' Each angle moves by Ph quarter lunations: 7.27633902 = 29.10535608 / 4, and the two
        ' rates below are likewise a quarter of their per-lunation steps.
        DM = (AnoSol + (Ph * 7.27633902)) / DegRad
        MM = (AnoLune + (Ph * 96.454229515)) / DegRad
        MN = (ArgLat + (Ph * 97.667626615)) / DegRad
        ' 0.382647 per quarter plus the 7-day steps below gives 7.382647 days, a quarter of
        ' 29.53058868.
        M = DNm + (Ph * 0.382647)
        ' Phases 0 and 2 share one set of correction terms and 1 and 3 another. A Ph above 3
        ' matches no case, so 0 is returned.
        Select Case Ph
            Case 0
                M = M - (0.4068 * Math.Sin(MM)) + ((0.1734 - (0.000393 * DE)) * Math.Sin(DM)) + (0.0161 * Math.Sin(2 * MM)) + (0.0104 * Math.Sin(2 * MN))
                M = M - (0.0074 * Math.Sin(DM - MM)) - (0.0051 * Math.Sin(DM + MM)) + (0.0021 * Math.Sin(2 * DM)) + (0.0010 * Math.Sin(2 * MN - MM))
                ' If the new moon of lunation K falls after DJD, the search restarts five days
                ' earlier until one falls at or before DJD, so the result is never later than DJD.
                If (Dml + M) > DJD Then
                    TN = CalcPhase(DJD - 5, 0)
                Else
                    TN = Dml + M
                End If
            Case 1
                M = M - (0.6280 * Math.Sin(MM)) + ((0.1721 - (0.0004 * DE)) * Math.Sin(DM)) + (0.0089 * Math.Sin(2 * MM)) + (0.0079 * Math.Sin(2 * MN))
                M = M - (0.0047 * Math.Sin(DM - MM)) - (0.0119 * Math.Sin(DM + MM)) + (0.0021 * Math.Sin(2 * DM)) + (0.0010 * Math.Sin(2 * MN - MM))
                M = M + 0.0028 - (0.0004 * Math.Cos(DM)) + (0.0003 * Math.Cos(MM))
                TN = Dml + M + 7
            Case 2
                M = M - (0.4068 * Math.Sin(MM)) + ((0.1734 - (0.000393 * DE)) * Math.Sin(DM)) + (0.0161 * Math.Sin(2 * MM)) + (0.0104 * Math.Sin(2 * MN))
                M = M - (0.0074 * Math.Sin(DM - MM)) - (0.0051 * Math.Sin(DM + MM)) + (0.0021 * Math.Sin(2 * DM)) + (0.0010 * Math.Sin(2 * MN - MM))
                TN = Dml + M + 14
            Case 3
                M = M - (0.6280 * Math.Sin(MM)) + ((0.1721 - (0.0004 * DE)) * Math.Sin(DM)) + (0.0089 * Math.Sin(2 * MM)) + (0.0079 * Math.Sin(2 * MN))
                M = M - (0.0047 * Math.Sin(DM - MM)) - (0.0119 * Math.Sin(DM + MM)) + (0.0021 * Math.Sin(2 * DM)) + (0.0010 * Math.Sin(2 * MN - MM))
                M = M - 0.0028 + (0.0004 * Math.Cos(DM)) - (0.0003 * Math.Cos(MM))
                TN = Dml + M + 21
        End Select
        Return TN
    End Function

    '------------------------------------------------------------------
    '   JulienEnDate  Cette fonction retourne la date en format Date
    '					à partir d'une date julienne
    '------------------------------------------------------------------

    Private Function JulienEnDate(ByVal DJD As Double) As Date
        ' Retourne le Date à partir d'une date julienne
        Dim Annee, Mois, Jour As Integer
        Dim E, F As Double
        Dim GJrs, DO2, DO1, Ans, Dec As Double
        ' GJrs counts days from JD 2415020, noon of 31 December 1899.
        GJrs = DJD - 2415020
        E = CalcLif(GJrs)
        F = GJrs - E
        ' When GJrs is zero or a negative whole number, CalcLif lands one below it and F comes out
        ' as 1. Folding it back keeps F below 1.
        If F = 1 Then
            F = 0
            E = E + 1
        End If
        ' 2415020 - 115860 is about JD 2299160, the Gregorian reform of October 1582. Days before
        ' it get no century correction and stay Julian.
        If E > -115860 Then
            DO1 = (CalcLif(E / 36524.25 + 0.99835726) + 14)
            E = (E + 1) + DO1 - CalcLif(DO1 / 4)
        End If
        DO2 = (CalcLif(E / 365.25 + 0.802601))
        Ans = E - CalcLif(365.25 * DO2 + 0.750001) + 416
        Dec = CalcLif(Ans / 30.6001)
        Mois = Dec - 1
        ' Julian days begin at noon, so a fraction of 0.5 or more means past midnight and moves
        ' the result to the next calendar day.
        Jour = Int(Ans - CalcLif(30.6001 * Dec) + F + 0.5)
        Annee = DO2 + 1899
        ' Months 14 and 15 of the March-based count are January and February.
        If Dec > 13.5 Then Mois = Dec - 13
        ' January and February belong to the following year.
        If Mois < 2.5 Then Annee = DO2 + 1900
        ' There is no year 0, so years up to 0 shift down by one.
        If Annee < 1 Then Annee = Annee - 1
        Dec = Frac(GJrs)
        ' With the noon origin, a fraction of 0.5 is midnight: 0.75 gives 6h and 0.25 gives 18h.
        If Dec >= 0.5 Then
            Dec = (Dec - 0.5) * 24
        Else
            Dec = (Dec + 0.5) * 24
        End If
        ' AddMinutes carries 60 minutes from the rounding into the hour, and into the next day
        ' after 23h.
        Return DateSerial(Annee, Mois, Jour).AddMinutes(60 * Fix(Dec) + CInt(Frac(Dec) * 60))
    End Function

End Module
