Imports Fen = Lunatlas.My.MyProject

' The About window and the language, the configuration window
' and the window modes, the messages editor, colours and fonts, the toolbar icons, help.
Public Class ReglagesTests

    ' A program folder whose texts tell their number and language (F12, E12), with a second author.
    Private Shared Function Dossier() As String
        ' NouveauDossier builds a fresh folder with a database made from Lunatlas.sql. The two
        ' statements after it then make every assertion readable by message number and language.
        Dim D As String = NouveauDossier()
        ' Every message becomes its language letter plus its number, so message 23 reads "F23" in
        ' French and "E23" in English. Author row 1, Dupont Jean, gives the author filter and the
        ' authors list a second entry to pick.
        Sqlite(Base(D), "Update Messages Set Francais = 'F' || Num, English = 'E' || Num; Insert Into Auteurs Values (1, 'Dupont', 'Jean');")
        Return D
    End Function

    Private Shared Function Base(D As String) As String
        Return Path.Combine(D, "Lunatlas.mdb")
    End Function

    ''' <summary>
    ''' Reads the file through sqlite3, not through the program, so it sees only what
    ''' SauvegardeParam has written. A missing row gives an empty string, since Sqlite trims the
    ''' output.
    ''' </summary>
    Private Shared Function Parametre(D As String, Num As Integer) As String
        Return Sqlite(Base(D), "Select Parametre From Parametres Where Num = " & Num & ";")
    End Function

    <Fact>
    Public Sub AboutShowsVersionAndDate_ItsLanguageChangesEveryWindow_ShowAtStartComesBack()
        ' Demarre shows the main form on a new UI thread and returns the folder, which later
        ' restarts reuse.
        Dim D As String = Demarre(Dossier())
        Try
            Dim Lu As String = Nothing
            ' Pendant polls every 100 ms on the UI thread for a visible FenVersion. lblMaJImg is
            ' read before and after the language switch, so the third part shows that the switch
            ' applies while the dialog is still open.
            Pendant(Of FenVersion)(Sub(F)
                                       Lu = F.lblVersion.Text & "|" & F.lblMaJImg.Text
                                       F.ListeLangues.SelectedItem = "English"
                                       F.ChkVersionDebut.Checked = True
                                       Lu &= "|" & F.lblMaJImg.Text
                                       ' OK closes the dialog, and the BtnVersion click below
                                       ' returns only after this. The assertion on Lu right after
                                       ' SurUI relies on that.
                                       F.BtnOK.PerformClick()
                                   End Sub)
            SurUI(Sub()
                      Fen.Forms.FenConfig.Show()
                      Fen.Forms.FenPrincipal.BtnVersion.PerformClick()
                  End Sub)
            ' The version label is message 23 followed by 3.0.0. Message 164 with its date is read
            ' first in French, then in English.
            Assert.Equal("F23 3.0.0|F164 : 01/01/2025|E164 : 01/01/2025", Lu)
            Dim FC As FenConfig = SurUI(Function() Fen.Forms.FenConfig)
            ' Every window has switched: the Quit tooltip is E1, FenConfig's title is E2, the
            ' first column of the sites list is E17 and the window mode is E431. The language list
            ' shows English and the increment list holds 9 entries.
            Assert.Equal("E1 E2 E17 E431 English 9", SurUI(Function() Fen.Forms.FenPrincipal.ToolTip.GetToolTip(Fen.Forms.FenPrincipal.BtnQuitte) & " " &
                FC.Text & " " & Fen.Forms.FenSites.ListeSites.Columns(0).Text & " " & FC.LstModeMDI.Text & " " & FC.ListeLangues.Text & " " & FC.ListeIncDec.Items.Count))
            ' Until SauvegardeParam runs, Parametres in the file still holds the old values.
            SurUI(Sub() SauvegardeParam())
            ' Row 15 holds the language name, and row 620 holds -1, Jet's True, after
            ' ChkVersionDebut was checked.
            Assert.Equal("English -1", Parametre(D, 15) & " " & Parametre(D, 620))
            Dim Montree As Boolean = False
            ' Armed before the restart, so an About window that opens by itself at start sets
            ' Montree and is closed.
            Pendant(Of FenVersion)(Sub(F)
                                       Montree = True
                                       F.BtnOK.PerformClick()
                                   End Sub)
            ' Same folder: Demarre calls Arrete, then opens the forms again from the saved
            ' settings.
            Demarre(D)
            Assert.True(Montree)
        Finally
            ' Runs even after a failure, so windows are hidden and the database is closed before
            ' the next test's Demarre.
            Arrete()
        End Try
    End Sub

    <Fact>
    Public Sub ConfigurationSettingsTakeEffectAtOnceAndSurviveANewStart()
        Dim D As String = Demarre(Dossier())
        Try
            Dim FC As FenConfig = SurUI(Function() Fen.Forms.FenConfig)
            ' All of this happens on the UI thread in one call, so no setting's handler runs
            ' before FC is shown.
            SurUI(Sub()
                      FC.Show()
                      FC.ListeIncDec.SelectedItem = "50"
                      FC.ListePointeurs.SelectedItem = "F95"
                      FC.ListeAuteurs.SelectedIndex = FC.ListeAuteurs.FindString("Dupont")
                      FC.DefDateMajData.Value = New Date(2024, 3, 15)
                      FC.ChkLimitesFen.Checked = False
                      FC.Left = 1000
                  End Sub)
            ' Built as a function so the same reading can be taken again after the restart. It
            ' covers the increment, SizeAll cursors on the three pictures from the F95 pointer,
            ' the author filter, the data date and LimitesFen.
            Dim Lu As Func(Of String) = Function() SurUI(Function() TailleIncDec & " " & Fen.Forms.FenPhases.ImgLune.Cursor.Equals(Cursors.SizeAll) & Fen.Forms.FenImages.PictImage.Cursor.Equals(Cursors.SizeAll) &
                Fen.Forms.FenCartes.PictCarte.Cursor.Equals(Cursors.SizeAll) & " " & FiltreAuteur & " " & CDate(DateMajData).ToString("yyyy-MM-dd") & " " & LimitesFen)
            ' The 1 is the Num of the Dupont row inserted by Dossier.
            Assert.Equal("50 TrueTrueTrue 1 2024-03-15 False", Lu())
            Assert.Equal(1000, SurUI(Function() FC.Left))
            ' The authors button's tooltip joins message 231 with the chosen author's first name
            ' and surname.
            Assert.Equal("F231 : Jean Dupont", SurUI(Function() Fen.Forms.FenPrincipal.ToolTip.GetToolTip(Fen.Forms.FenPrincipal.BtnAuteurs)))
            SurUI(Sub() SauvegardeParam())
            ' The new UI thread has new default form instances, so FC is fetched again below.
            Demarre(D)
            Assert.Equal("50 TrueTrueTrue 1 2024-03-15 False", Lu())
            FC = SurUI(Function() Fen.Forms.FenConfig)
            ' Substring(0, 11) keeps "Dupont Jean" only, so anything the list item shows after the
            ' name is not compared.
            Assert.Equal("50 F95 Dupont Jean", SurUI(Function() FC.ListeIncDec.Text & " " & FC.ListePointeurs.Text & " " & FC.ListeAuteurs.Text.Substring(0, 11)))
        Finally
            Arrete()
        End Try
    End Sub

    ' The mode chosen in the list is saved as Quit saves it; the next start puts the windows in the
    ' container (1 maximised, 2 sizable) or leaves them separate (0).
    <Fact>
    Public Sub WindowModeChosenAppliesAtTheNextStart()
        Dim D As String = Demarre(Dossier())
        Try
            ' The order 1, 2, 0 leaves the last start with separate windows.
            For Each Mode As Integer In {1, 2, 0}
                ' Armed before the change: a message box shows during the SurUI call below, and
                ' the timer answers it with OK so the call can return.
                Dim Message As Func(Of String) = RepondMsg("OK")
                SurUI(Sub()
                          Fen.Forms.FenConfig.Show()
                          Fen.Forms.FenConfig.LstModeMDI.SelectedIndex = Mode
                          SauvegardeParam()
                      End Sub)
                ' Message() gives the text captured when the box was answered, or Nothing if no
                ' box came.
                Assert.Equal("F434", Message())
                Demarre(D)
                ' For mode 1 the expected string is "1 TrueTrue None". For mode 0 it is "0
                ' FalseFalse Sizable", because FenMDI's border is then left as it was.
                Assert.Equal(Mode & " " & (Mode <> 0) & (Mode <> 0) & " " & {"Sizable", "None", "Sizable"}(Mode),
                             SurUI(Function() ModeMDI & " " & (Fen.Forms.FenPrincipal.MdiParent Is Fen.Forms.FenMDI) & (Fen.Forms.FenPhases.MdiParent Is Fen.Forms.FenMDI) & " " & Fen.Forms.FenMDI.FormBorderStyle.ToString))
                ' The container is visible only in modes that put windows in it.
                Assert.Equal(Mode <> 0, SurUI(Function() Fen.Forms.FenMDI.Visible))
            Next
        Finally
            Arrete()
        End Try
    End Sub

    ''' <summary>
    ''' Reads what is on the screen, not the picture's Image, so the window must be shown and
    ''' uncovered. PointToScreen runs on the UI thread, and the copy runs on the test thread.
    ''' </summary>
    Private Shared Function Pixel(Pict As Control, X As Integer, Y As Integer) As Color
        Using B As New Bitmap(1, 1)
            Using G As Graphics = Graphics.FromImage(B)
                G.CopyFromScreen(SurUI(Function() Pict.PointToScreen(New Point(X, Y))), Point.Empty, New Size(1, 1))
            End Using
            Return B.GetPixel(0, 0)
        End Using
    End Function

    ' Image coverage fills the zone of each image; sites draws each site in the colour of its
    ' kind: primary with images lime, primary without red, secondary without orange.
    <Fact>
    Public Sub CoverageAndSitesAreDrawnOnThePhasePicture()
        Demarre(Dossier())
        Try
            Dim Lune As PictureBox = SurUI(Function() Fen.Forms.FenPhases.ImgLune)
            Dim R As Rectangle
            SurUI(Sub()
                      Fen.Forms.FenConfig.Show()
                      Fen.Forms.FenConfig.BtnCouverture.PerformClick()
                      ' CalculRectangulaire fills R, on the phase picture, from these four
                      ' coordinates.
                      CalculRectangulaire(-23.1, 12.6, -20.1, 9.6, R)
                  End Sub)
            ' The pixel checked is a quarter of the way into R, away from its edges.
            Assert.Equal(Color.LightBlue.ToArgb(), Pixel(Lune, R.X + R.Width \ 4, R.Y + R.Height \ 4).ToArgb())
            SurUI(Sub() Fen.Forms.FenConfig.BtnAffSites.PerformClick())
            ' Each entry holds two coordinates and the colour its site must be drawn in.
            For Each Site As Object() In New Object()() {New Object() {-20.1, 9.6, Color.Lime}, New Object() {-11.4, -43.3, Color.Red}, New Object() {-18.9, 9.5, Color.Orange}}
                Dim P As Point = SurUI(Function()
                                           ' TransCoord leaves its result in TmpX and TmpY.
                                           ' Subtracting ImgLuneLeft and ImgLuneTop makes the
                                           ' point relative to the picture, as Pixel expects.
                                           TransCoord(Site(0), Site(1))
                                           Return New Point(CInt(TmpX - ImgLuneLeft), CInt(TmpY - ImgLuneTop))
                                       End Function)
                Assert.Equal(CType(Site(2), Color).ToArgb(), Pixel(Lune, P.X, P.Y).ToArgb())
            Next
        Finally
            Arrete()
        End Try
    End Sub

    <Fact>
    Public Sub RecupCleaningMovesAPictureThatNoRowNames()
        Dim D As String = Demarre(Dossier())
        Try
            ' A copy of an existing picture under a name that no row of the database uses.
            File.Copy(Path.Combine(D, "Images", "Image1.jpg"), Path.Combine(D, "Images", "Orphelin.jpg"))
            Dim Message As Func(Of String) = RepondMsg("OK")
            SurUI(Sub()
                      Fen.Forms.FenConfig.Show()
                      Fen.Forms.FenConfig.BtnRecup.PerformClick()
                  End Sub)
            ' One box reports per folder, in the order Phases, Cartes, Images, how many files went
            ' to Recup. Only Orphelin.jpg moves.
            Assert.Equal("0 F268 Recup\Phases\" & vbCrLf & "0 F268 Recup\Cartes\" & vbCrLf & "1 F268 Recup\Images\", Message())
            Assert.True(File.Exists(Path.Combine(D, "Recup", "Images", "Orphelin.jpg")))
            ' Image1.jpg, which a row names, stays where it was.
            Assert.Equal({"Image1.jpg"}, Directory.GetFiles(Path.Combine(D, "Images")).Select(AddressOf Path.GetFileName))
        Finally
            Arrete()
        End Try
    End Sub

    ' The program run as its users run it, since the reset ends it. No is the default answer.
    <Fact>
    Public Sub ResetAsksPutsTheDefaultsBackAndQuits()
        Dim D As String = Dossier()
        ' Rows 530 and 140 are moved off their defaults and BtnAide is hidden, so the reset has
        ' something to put back in both tables.
        Sqlite(Base(D), "Update Parametres Set Parametre = '-1' Where Num = 530; Update Parametres Set Parametre = '50' Where Num = 140; Update Icones Set Visible = 0 Where Icone = 'BtnAide';")
        ' Lance runs mono Lunatlas.exe in its own process, so the program can end without ending
        ' the test process.
        Dim P As Process = Lance(D)
        Try
            ' Clicks the window titled F45; the file comment on Clique says a control's window
            ' counts too.
            Clique("F45")
            ' shift+Tab moves from the default No to Yes, and Return presses it. Repond waits
            ' until the box is gone before the next one is awaited.
            Repond("shift+Tab Return")
            Repond("Return")
            ' Fails after 30 seconds if the program has not ended by itself.
            AttendFin(P)
        Finally
            If Not P.HasExited Then P.Kill()
        End Try
        ' Once the program has ended, no row of Parametres differs from its Defaut, and BtnAide is
        ' visible again (-1).
        Assert.Equal("0 -1", Sqlite(Base(D), "Select Count(*) From Parametres Where Parametre <> Defaut;") & " " & Sqlite(Base(D), "Select Visible From Icones Where Icone = 'BtnAide';"))
    End Sub

    ' Runs A once a dialog of the framework (colour, font, input box) shows, then closes it with
    ' OK, or with the button given.
    Private Shared Sub Dialogue(A As Action(Of Form), Optional Bouton As DialogResult = DialogResult.OK)
        ' Created inside a Pendant callback, so its ticks run on the UI thread while the dialog's
        ' modal loop pumps messages.
        Dim T As New Timer With {.Interval = 100}
        AddHandler T.Tick, Sub()
                               ' Takes the first visible form whose type name is DialogForm or
                               ' Form.
                               Dim F As Form = Application.OpenForms.Cast(Of Form).FirstOrDefault(Function(X) X.Visible And (X.GetType().Name = "DialogForm" Or X.GetType().Name = "Form"))
                               If F Is Nothing Then Exit Sub
                               T.Stop()
                               A(F)
                               ' Setting DialogResult closes the modal dialog and makes its
                               ' ShowDialog return that result.
                               F.DialogResult = Bouton
                           End Sub
        T.Start()
    End Sub

    ' Palette entry 3 is the colour of the image texts; the font of the image texts. The fonts
    ' are of the first family the font dialog lists: a list scrolled while it shows can leave
    ' Mono waiting for an X event that the idle UI threads of the earlier tests took.
    <Fact>
    Public Sub PaletteColourAndImageFontAreUsedAndSurviveANewStart()
        Dim D As String = Dossier()
        ' Ordered by name, so the same family is chosen on every run. It is written to row 280
        ' before the start.
        Dim Famille As FontFamily = FontFamily.Families.OrderBy(Function(F) F.Name).First()
        Sqlite(Base(D), "Update Parametres Set Parametre = '" & Famille.Name & "' Where Num = 280;")
        Demarre(D)
        Try
            Dim Police As Font = Nothing
            Dim Lu As String = Nothing
            Pendant(Of FenCouleurs)(Sub(F)
                                        F.C_3.Checked = True
                                        ' Each Dialogue is armed just before the click that opens
                                        ' its dialog. Its tick sets ChoixCouleur or ChoixPolice,
                                        ' then closes the dialog.
                                        Dialogue(Sub(C) F.ChoixCouleur.Color = Color.FromArgb(10, 20, 30))
                                        F.BtnPalette.PerformClick()
                                        Dialogue(Sub(C) F.ChoixPolice.Font = New Font(Famille, 8, FontStyle.Bold))
                                        F.BtnPoliceImages.PerformClick()
                                        ' Kept so that the form, the globals and the values after
                                        ' the restart can all be compared with this font.
                                        Police = F.ChoixPolice.Font
                                        ' A colour or a font chosen, then Cancel: nothing changes.
                                        Dialogue(Sub(C) F.ChoixCouleur.Color = Color.Red, DialogResult.Cancel)
                                        F.BtnPalette.PerformClick()
                                        Dialogue(Sub(C) F.ChoixPolice.Font = New Font(Famille, 20), DialogResult.Cancel)
                                        F.BtnPoliceImages.PerformClick()
                                        ' Read after both cancels, so the expected colour 10, 20,
                                        ' 30 and the kept font show that Cancel changed nothing.
                                        Lu = F.TextesImages.ForeColor.ToArgb() & " " & F.TexteImages.Font.Equals(Police)
                                        F.BtnOk.PerformClick()
                                    End Sub)
            SurUI(Sub()
                      Fen.Forms.FenConfig.Show()
                      Fen.Forms.FenConfig.BtnCouleurs.PerformClick()
                  End Sub)
            Dim Attendu As String = Color.FromArgb(10, 20, 30).ToArgb() & " True"
            Assert.Equal(Attendu, Lu)
            ' Couleurs holds OLE colours, which FromOle turns back into a Color. PoliceImg is
            ' compared by name, size and style, not by Font.Equals.
            Dim Vu As Func(Of String) = Function() SurUI(Function() ColorTranslator.FromOle(Couleurs(CouleurTextesImages)).ToArgb() & " " & (PoliceImg.Name = Police.Name And PoliceImg.Size = 8 And PoliceImg.Style = FontStyle.Bold))
            Assert.Equal(Attendu, Vu())
            SurUI(Sub() SauvegardeParam())
            ' Reads the saved palette and font back from the file through a new start.
            Demarre(D)
            Assert.Equal(Attendu, Vu())
        Finally
            Arrete()
        End Try
    End Sub

    <Fact>
    Public Sub IconsHideAndCloseUp_MoveBySwapping_QuitStays_CancelRestores_OkSaves()
        Dim D As String = Demarre(Dossier())
        Try
            Dim FP As FenPrincipal = SurUI(Function() Fen.Forms.FenPrincipal)
            ' For Version, Aide and InfoBulles gives "TabIndex:Left", or "-" when hidden. At start
            ' the reading is "1:41 2:74 3:107".
            Dim Cases As Func(Of String) = Function() String.Join(" ", {FP.BtnVersion, FP.BtnAide, FP.BtnInfoBulles}.Select(Function(B) If(B.Visible, B.TabIndex & ":" & B.Left, "-")))
            Dim Vu As New List(Of String)
            Dim Essai As Action(Of FenIcones) = Sub(F)
                                                    ' ChkVisible is read before any icon is selected;
                                                    ' the expected first entry is False.
                                                    Vu.Add(F.ChkVisible.Enabled.ToString())
                                                    F.BtnSelectDroite.PerformClick()
                                                    ' Moving right swaps the icon with its neighbour:
                                                    ' Version takes 2:74 and Aide takes 1:41.
                                                    F.BtnDeplDroite.PerformClick()
                                                    Vu.Add(Cases())
                                                    ' OnClick is raised as a user's click would, which
                                                    ' hides Version. Aide and InfoBulles then close up
                                                    ' to 1:41 and 2:74.
                                                    Leve(F.ChkVisible, "OnClick", EventArgs.Empty)
                                                    Vu.Add(Cases())
                                                End Sub
            Pendant(Of FenIcones)(Sub(F)
                                      Essai(F)
                                      ' Cancel puts back the layout seen at start.
                                      F.BtnAnnule.PerformClick()
                                      Vu.Add(Cases())
                                      F.Close()
                                  End Sub)
            SurUI(Sub()
                      Fen.Forms.FenConfig.Show()
                      Fen.Forms.FenConfig.BtnIcones.PerformClick()
                  End Sub)
            ' The four readings in order: the box's state, after the swap, after hiding, and after
            ' Cancel.
            Assert.Equal({"False", "2:74 1:41 3:107", "- 1:41 2:74", "1:41 2:74 3:107"}, Vu)
            Pendant(Of FenIcones)(Sub(F)
                                      Essai(F)
                                      F.BtnOk.PerformClick()
                                  End Sub)
            SurUI(Sub() Fen.Forms.FenConfig.BtnIcones.PerformClick())
            ' Version is saved hidden (0) at index 34, and Aide visible (-1) at index 1.
            Assert.Equal("0|34 -1|1", Sqlite(Base(D), "Select Visible, [Index] From Icones Where Icone = 'BtnVersion'; Select Visible, [Index] From Icones Where Icone = 'BtnAide';").Replace(vbLf, " "))
            Demarre(D)
            FP = SurUI(Function() Fen.Forms.FenPrincipal)
            ' FP is fetched again because the restarted thread has new form instances; the saved
            ' layout is what shows.
            Assert.Equal("- 1:41 2:74", SurUI(Cases))
        Finally
            Arrete()
        End Try
    End Sub

    ' Message 1 is the tooltip of Quit; "pleine" is in the messages 5 and 300 only.
    <Fact>
    Public Sub MessagesEditor_EditSearchAddRowsCreateALanguage()
        Dim D As String = Dossier()
        ' The language is set to English, and "pleine" is placed in an English text and a French
        ' text in different cases. The search must therefore ignore case and look in both
        ' languages.
        Sqlite(Base(D), "Update Parametres Set Parametre = 'English' Where Num = 15; Update Messages Set English = 'Lune pleine' Where Num = 5; Update Messages Set Francais = 'PLEINE lune' Where Num = 300;")
        Demarre(D)
        Try
            Dim Vu As New List(Of Integer)
            Pendant(Of FenMessages)(Sub(F)
                                        ' Message 1 is chosen, and its list row is focused and
                                        ' clicked as a user would, before "Sortir" is written to
                                        ' it.
                                        F.LstNum.Value = 1
                                        F.Messages.FocusedItem = F.Messages.Items(1)
                                        Leve(F.Messages, "OnClick", EventArgs.Empty)
                                        F.Texte.Text = "Sortir"
                                        F.BtnModifier.PerformClick()
                                        F.Texte.Text = "Pleine"
                                        ' Three searches give 5, 300, then 5 again: the search
                                        ' goes back to the start after the last match.
                                        For I As Integer = 1 To 3
                                            F.BtnRechercher.PerformClick()
                                            Vu.Add(F.LstNum.Value)
                                        Next
                                        ' With no count after it, "$$$ajout" adds one row.
                                        For Each Ajout As String In {"$$$ajout2", "$$$ajout"}
                                            F.Texte.Text = Ajout
                                            F.BtnModifier.PerformClick()
                                            Vu.Add(F.LstNum.Value)
                                        Next
                                        ' Yes answers the question that BtnCreer asks, and
                                        ' Dialogue types Deutsch into the input box that follows.
                                        RepondMsg("Yes")
                                        Dialogue(Sub(B) B.Controls.OfType(Of TextBox).First().Text = "Deutsch")
                                        F.BtnCreer.PerformClick()
                                        ' The language rows are new: Modify waits for one to be chosen.
                                        F.Texte.Text = "Sortie"
                                        F.BtnModifier.PerformClick()
                                        F.BtnOk.PerformClick()
                                    End Sub)
            ' Both timers poll until their own window shows: the About window opens and closes
            ' first, then the editor opens from FenConfig.
            Pendant(Of FenVersion)(Sub(F) F.BtnOK.PerformClick())
            SurUI(Sub() Fen.Forms.FenPrincipal.BtnVersion.PerformClick())
            SurUI(Sub()
                      Fen.Forms.FenConfig.Show()
                      Fen.Forms.FenConfig.BtnMessages.PerformClick()
                  End Sub)
            Assert.Equal({5, 300, 5, 440, 441}, Vu)
            Assert.Equal("Sortir", SurUI(Function() Fen.Forms.FenPrincipal.ToolTip.GetToolTip(Fen.Forms.FenPrincipal.BtnQuitte)))
            ' The three added rows read "-" in each language, so the last one is 441. Row 1 keeps
            ' F1, takes Sortir in English and Deutsch, and does not get the later "Sortie".
            Assert.Equal("441|-|-|- F1|Sortir|Sortir", Sqlite(Base(D), "Select Max(Num), Francais, English, Deutsch From Messages;") & " " & Sqlite(Base(D), "Select Francais, English, Deutsch From Messages Where Num = 1;"))
            Dim Langues As String = Nothing
            Pendant(Of FenVersion)(Sub(F)
                                       ' Joined in the list's own order.
                                       Langues = String.Join(" ", F.ListeLangues.Items.Cast(Of String))
                                       F.BtnOK.PerformClick()
                                   End Sub)
            SurUI(Sub() Fen.Forms.FenPrincipal.BtnVersion.PerformClick())
            Assert.Equal("Deutsch English Francais", Langues)
            ' FenConfig's list is sorted before comparing, so only its content is checked.
            Assert.Equal("Deutsch English Francais", SurUI(Function() String.Join(" ", Fen.Forms.FenConfig.ListeLangues.Items.Cast(Of String).OrderBy(Function(L) L))))
        Finally
            Arrete()
        End Try
    End Sub

    ' F1 looks for the PDF reader through Windows' shell32, not to be had here: its own message.
    <Fact>
    Public Sub HelpEndsInItsOwnMessage()
        Demarre(Dossier())
        Try
            Dim Message As Func(Of String) = RepondMsg("OK")
            ' Passes the F1 key to ActionTouche as if it came from FenPhases.
            SurUI(Sub() ActionTouche(New KeyEventArgs(Keys.F1), "FenPhases"))
            ' The box names the product's English PDF, followed by message 435.
            Assert.Equal(SurUI(Function() Fen.Application.Info.ProductName) & "_English.pdf : F435", Message())
        Finally
            Arrete()
        End Try
    End Sub

End Class
