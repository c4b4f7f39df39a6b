Imports System.Reflection
Imports System.Threading

''' <summary>
''' Test helpers: a program folder of its own (the build output and a database made from
''' Lunatlas.sql), the program run as its users run it (mono Lunatlas.exe, windows found and keys
''' sent with xdotool), or its code run on a UI thread of the test process.
''' </summary>
Public Module Programme

    Private ReadOnly Sortie As String = AppDomain.CurrentDomain.BaseDirectory

    ' A new folder holding Lunatlas.exe, its libraries, its pictures and a new Lunatlas.mdb.
    Public Function NouveauDossier(Optional AvecBase As Boolean = True) As String
        Dim D As String = Path.Combine(Path.GetTempPath(), "lunatlas-" & Guid.NewGuid().ToString("N"))
        Directory.CreateDirectory(D)
        For Each F As String In Directory.GetFiles(Sortie)
            If F.EndsWith(".dll") Or F.EndsWith(".exe") Or F.EndsWith(".config") Then File.Copy(F, Path.Combine(D, Path.GetFileName(F)))
        Next
        For Each R As String In {"Phases", "Images", "Cartes"}
            Directory.CreateDirectory(Path.Combine(D, R))
            For Each F As String In Directory.GetFiles(Path.Combine(Sortie, R))
                File.Copy(F, Path.Combine(D, R, Path.GetFileName(F)))
            Next
        Next
        If AvecBase Then Sqlite(Path.Combine(D, "Lunatlas.mdb"), File.ReadAllText(Path.Combine(Sortie, "Lunatlas.sql")))
        Return D
    End Function

    ' Runs SQL on a database file with the sqlite3 command; returns what it prints.
    Public Function Sqlite(Base As String, Sql As String) As String
        Dim P As New ProcessStartInfo("sqlite3", """" & Base & """") With {
            .RedirectStandardInput = True, .RedirectStandardOutput = True, .UseShellExecute = False}
        Using Pr As Process = Process.Start(P)
            Pr.StandardInput.Write(Sql)
            Pr.StandardInput.Close()
            Dim Texte As String = Pr.StandardOutput.ReadToEnd()
            Pr.WaitForExit()
            Return Texte.Trim()
        End Using
    End Function

    Private ReadOnly Lances As New Dictionary(Of Process, String)

    ' Starts mono Lunatlas.exe in its folder, as its users do. A program left running in another
    ' folder by a failed test is stopped first: a second instance would be refused.
    Public Function Lance(Dossier As String) As Process
        For Each Ancien In Lances.Where(Function(L) L.Value <> Dossier AndAlso Not L.Key.HasExited).ToList()
            Ancien.Key.Kill()
            Ancien.Key.WaitForExit()
        Next
        Dim P As New ProcessStartInfo("mono", "Lunatlas.exe") With {.WorkingDirectory = Dossier, .UseShellExecute = False}
        P.EnvironmentVariables("MONO_IOMAP") = "all"
        Dim Pr As Process = Process.Start(P)
        Lances.Add(Pr, Dossier)
        Return Pr
    End Function

    Private Function Xdotool(Arguments As String) As String
        Dim P As New ProcessStartInfo("xdotool", Arguments) With {.RedirectStandardOutput = True, .RedirectStandardError = True, .UseShellExecute = False}
        Using Pr As Process = Process.Start(P)
            Dim Texte As String = Pr.StandardOutput.ReadToEnd()
            Pr.WaitForExit()
            Return Texte.Trim()
        End Using
    End Function

    ' The visible windows whose whole title matches Titre (a regular expression, case counts).
    Private Function Fenetres(Titre As String) As IEnumerable(Of String)
        Return Xdotool("search --onlyvisible --name ""^" & Titre & "$""").Split({ControlChars.Lf}, StringSplitOptions.RemoveEmptyEntries).
            Where(Function(Id) Text.RegularExpressions.Regex.IsMatch(Xdotool("getwindowname " & Id), "^" & Titre & "$"))
    End Function

    ' The first such window, waited for up to Secondes.
    Public Function Fenetre(Titre As String, Optional Secondes As Integer = 30) As String
        Dim Fin As Date = Now.AddSeconds(Secondes)
        Do
            Dim Id As String = Fenetres(Titre).FirstOrDefault()
            If Id IsNot Nothing Then Return Id
            Thread.Sleep(200)
        Loop While Now < Fin
        Throw New TimeoutException("No window " & Titre)
    End Function

    Public Function Attend(Titre As String, Secondes As Integer) As Boolean
        Try
            Fenetre(Titre, Secondes)
            Return True
        Catch E As TimeoutException
            Return False
        End Try
    End Function

    Public Function Existe(Titre As String) As Boolean
        Return Fenetres(Titre).Any()
    End Function

    ' Gives the window the keyboard and presses the keys (xdotool names: Escape, Return, ...).
    Public Sub Touche(Id As String, Touches As String)
        Xdotool("windowfocus --sync " & Id)
        Xdotool("key " & Touches)
    End Sub

    Public Sub Deplace(Id As String, X As Integer, Y As Integer)
        Xdotool("windowmove --sync " & Id & " " & X & " " & Y)
    End Sub

    ' A user's click on the window titled Titre (a control's window too).
    Public Sub Clique(Titre As String)
        Xdotool("mousemove --window " & Fenetre(Titre) & " 5 5 click 1")
    End Sub

    ' The message box's title on this machine: the program's assembly name.
    Public Const TitreMsg As String = "Lunatlas"

    ' Waits for a message box of the program, answers it with the keys given and waits until it
    ' has gone, so that the next box is not taken for it.
    Public Sub Repond(Touches As String, Optional Titre As String = TitreMsg)
        Dim Id As String = Fenetre(Titre)
        Touche(Id, Touches)
        Dim Fin As Date = Now.AddSeconds(10)
        While Fenetres(Titre).Contains(Id) AndAlso Now < Fin
            Thread.Sleep(100)
        End While
    End Sub

    Public Sub AttendFin(P As Process, Optional Secondes As Integer = 30)
        If Not P.WaitForExit(Secondes * 1000) Then
            P.Kill()
            Throw New TimeoutException("The program did not end")
        End If
    End Sub

    ' ---- The program's code in the test process ----

    ' Raises a control's protected event method (OnClick, OnMouseMove, ...) as a user's action would.
    Public Sub Leve(C As Control, Methode As String, E As EventArgs)
        C.GetType().GetMethod(Methode, BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(C, {E})
    End Sub

    Private Fil As Thread
    Private Porteur As Control

    ' Runs F on the program's UI thread, in the program folder, and waits for its result.
    Public Function SurUI(Of T)(F As Func(Of T)) As T
        Return CType(Porteur.Invoke(F), T)
    End Function

    Public Sub SurUI(A As Action)
        Porteur.Invoke(A)
    End Sub

    ''' <summary>
    ''' Starts the program's code in a new folder on a new UI thread, so that the forms'
    ''' default instances (kept per thread) are new: the database opened as
    ''' MyApplication.TestErr does, then the main form shown, which runs Initialisations.
    ''' Returns the folder.
    ''' </summary>
    Public Function Demarre(Optional Dossier As String = Nothing) As String
        Arrete()
        If Dossier Is Nothing Then Dossier = NouveauDossier()
        Dim Pret As New ManualResetEvent(False)
        Fil = New Thread(Sub()
                             Porteur = New Control()
                             Porteur.CreateControl()
                             Pret.Set()
                             Application.Run()
                         End Sub)
        Fil.SetApartmentState(ApartmentState.STA)
        Fil.IsBackground = True
        Fil.Start()
        Pret.WaitOne()
        SurUI(Sub()
                  Environment.CurrentDirectory = Dossier
                  Lunatlas.InitEnCours = True
                  Lunatlas.DB = New ADODB.Connection()
                  Lunatlas.DB.Open("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=Lunatlas.mdb")
                  Lunatlas.My.MyProject.Forms.FenMDI.Show()
              End Sub)
        Return Dossier
    End Function

    ' Hides the windows of the UI thread and closes the database. The thread is left to itself:
    ' ending it would dispose FenPrincipal, whose Disposed runs Quitter.
    Public Sub Arrete()
        If Fil Is Nothing Then Exit Sub
        SurUI(Sub()
                  For Each F As Form In Application.OpenForms.Cast(Of Form).ToList()
                      F.Hide()
                  Next
                  ' Sends the hides to X now: a parked thread would leave its windows on the screen.
                  Application.DoEvents()
                  If Lunatlas.DB IsNot Nothing Then Lunatlas.DB.Close()
                  Lunatlas.DB = Nothing
              End Sub)
        ' Parked, not left in its message loop: under Mono a second live UI thread takes the X
        ' events the next one waits for (ScrollBar.Value then hangs in XIfEvent).
        Porteur.BeginInvoke(Sub() Thread.Sleep(Timeout.Infinite))
        Fil = Nothing
    End Sub

    ''' <summary>
    ''' Answers the next message box with the button of that text ("Yes", "No", "OK") once it
    ''' shows; returns a function that gives its text once answered.
    ''' </summary>
    Public Function RepondMsg(Bouton As String) As Func(Of String)
        Dim Texte As String = Nothing
        Dim T As New System.Windows.Forms.Timer With {.Interval = 100}
        AddHandler T.Tick, Sub()
                               For Each F As Form In Application.OpenForms.Cast(Of Form).ToList()
                                   If F.GetType().Name = "MessageBoxForm" Then
                                       T.Stop()
                                       Texte = CStr(F.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(F))
                                       F.Controls.OfType(Of Button).First(Function(B) B.Text = Bouton).PerformClick()
                                       Exit For
                                   End If
                               Next
                           End Sub
        T.Start()
        Return Function() Texte
    End Function

    ' Runs A on the UI thread once the dialog of type D is shown (to use it, then close it).
    Public Sub Pendant(Of D As Form)(A As Action(Of D))
        Dim T As New System.Windows.Forms.Timer With {.Interval = 100}
        AddHandler T.Tick, Sub()
                               Dim F As D = Application.OpenForms.OfType(Of D).FirstOrDefault(Function(X) X.Visible)
                               If F Is Nothing Then Exit Sub
                               T.Stop()
                               A(F)
                           End Sub
        T.Start()
    End Sub
End Module
