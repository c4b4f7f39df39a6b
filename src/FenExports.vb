' Exports chosen parts of the database into a new folder, named by the user, under RepImpExp. A
' descriptor file records the option picked in each group, each category gets its own CRLF text
' file of Sep-joined fields, and phase, map and image pictures are copied into subfolders.
' BtnExport_Click creates the folders, writes the descriptor and runs the Export routines in a
' fixed order, each adding its count to the report shown in FenRapport at the end. ExportSites
' must run before the text exports, because ExporteSite reads the site files it created and
' appends only the sites not yet in them. The selection lists filled at load end each item with a
' record number, which the selection branches cut back out with Mid to build their queries.
Imports ADODB
Imports System.IO

Friend Class FenExports
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Count of primary sites written in the current export, by ExportSites and by each site
    ''' ExporteSite appends; it is zeroed at the start of ExportSites because the form keeps it
    ''' between exports.
    ''' </summary>
    Dim NbrSitesPrim As Integer
    ''' <summary>
    ''' Same count for secondary sites, that is sites whose SitePri is not zero.
    ''' </summary>
    Dim NbrSitesSec As Integer

    '------------------------------------------------------
    ' Gère les touches de fonction
    '------------------------------------------------------
    Private Sub Fen_KeyDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown
        ActionTouche(eventArgs, MyBase.Name)
    End Sub

    '==========================================================
    '       Export
    '==========================================================
    Private Sub BtnExport_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles BtnExport.Click
        ' The wait cursor is put back at the end whether the export succeeds, fails or stops on an
        ' existing folder.
        Cursor.Current = Cursors.WaitCursor
        With My.Computer.FileSystem
            Try
                ' An export never writes into an existing folder. A name already in use only
                ' brings up the message below.
                ' Mono's DirectoryExists misses a relative path with only \ separators: given from the current folder.
                If .DirectoryExists(CurDir() & "\" & RepImpExp & NomExport.Text) = False Then
                    ' The relative path resolves against the current folder, the same folder
                    ' checked just above. Subfolders are made only for the three categories whose
                    ' pictures are copied, since the copies in ExportPhases, ExportCartes and
                    ' ExportImages write into them.
                    .CreateDirectory(RepImpExp & NomExport.Text)
                    If OptPhasesRien.Checked = False Then .CreateDirectory(RepImpExp & NomExport.Text & "\" & RepPhases)
                    If OptCartesRien.Checked = False Then .CreateDirectory(RepImpExp & NomExport.Text & "\" & RepCartes)
                    If OptImagesRien.Checked = False Then .CreateDirectory(RepImpExp & NomExport.Text & "\" & RepImages)
                    ' The descriptor is written before any data. It starts with three header
                    ' lines: the title with the assembly name, VersionImpExp, then the current
                    ' date and time. Each group follows as a heading line and the checked option
                    ' as a code, spaces and its label. Codes follow the option: 1 for Rien, 2 for
                    ' Tous, 3 for Sel, 5 and 6 for primary and secondary sites, 7 for by author, 8
                    ' for texts of the exported images, 4 for a ticked sites box.
                    Dim FichierInfo As StreamWriter = .OpenTextFileWriter(RepImpExp & NomExport.Text & "\" & NomImpExp & ExtImpExp, False)
                    ' Mono ends WriteLine with vbLf: the .exp lines end with vbCrLf as on Windows (the import splits on it).
                    FichierInfo.NewLine = vbCrLf
                    FichierInfo.WriteLine(Msg(234) & " " & My.Application.Info.AssemblyName)
                    FichierInfo.WriteLine(VersionImpExp)
                    FichierInfo.WriteLine(Now)
                    FichierInfo.WriteLine(Msg(172))
                    ' A group with no checked option leaves its heading without a code line, which
                    ' shifts every later line of the descriptor.
                    If OptMessagesRien.Checked = True Then FichierInfo.WriteLine("1   " & Msg(244))
                    If OptMessagesTous.Checked = True Then FichierInfo.WriteLine("2   " & Msg(245))
                    If OptMessagesSel.Checked = True Then FichierInfo.WriteLine("3   " & Msg(246))
                    FichierInfo.WriteLine(Msg(44))
                    If OptParamRien.Checked = True Then FichierInfo.WriteLine("1   " & Msg(244))
                    If OptParamTous.Checked = True Then FichierInfo.WriteLine("2   " & Msg(245))
                    FichierInfo.WriteLine(Msg(195))
                    If OptPhasesRien.Checked = True Then FichierInfo.WriteLine("1   " & Msg(244))
                    If OptPhasesTous.Checked = True Then FichierInfo.WriteLine("2   " & Msg(245))
                    If OptPhasesSel.Checked = True Then FichierInfo.WriteLine("3  " & Msg(246))
                    FichierInfo.WriteLine(Msg(174) & "/" & Msg(195))
                    If OptTxtPhasesRien.Checked = True Then FichierInfo.WriteLine("1   " & Msg(244))
                    If OptTxtPhasesTous.Checked = True Then FichierInfo.WriteLine("2   " & Msg(245))
                    ' The sites box writes one line either way, code 4 or an empty line, so the
                    ' text-phase block keeps the same number of lines.
                    If ChkSitesPhases.CheckState = CheckState.Checked Then FichierInfo.WriteLine("4   " & Msg(250))
                    If ChkSitesPhases.CheckState <> CheckState.Checked Then FichierInfo.WriteLine("")
                    FichierInfo.WriteLine(Msg(229))
                    If OptCartesRien.Checked = True Then FichierInfo.WriteLine("1   " & Msg(244))
                    If OptCartesTous.Checked = True Then FichierInfo.WriteLine("2   " & Msg(245))
                    If OptCartesSel.Checked = True Then FichierInfo.WriteLine("3   " & Msg(246))
                    FichierInfo.WriteLine(Msg(160))
                    If OptImagesRien.Checked = True Then FichierInfo.WriteLine("1   " & Msg(244))
                    If OptImagesTous.Checked = True Then FichierInfo.WriteLine("2   " & Msg(245))
                    If OptImagesAuteur.Checked = True Then FichierInfo.WriteLine("7   " & Msg(247))
                    If OptImagesSel.Checked = True Then FichierInfo.WriteLine("3   " & Msg(246))
                    FichierInfo.WriteLine(Msg(174) & "/" & Msg(160))
                    If OptTxtImagesRien.Checked Then FichierInfo.WriteLine("1   " & Msg(244))
                    If OptTxtImagesTous.Checked Then FichierInfo.WriteLine("2   " & Msg(245))
                    If OptTxtImagesImg.Checked Then FichierInfo.WriteLine("8   " & Msg(160))
                    ' Same fixed-length rule for the image-text block.
                    If ChkSitesImages.CheckState = CheckState.Checked Then FichierInfo.WriteLine("4   " & Msg(250))
                    If ChkSitesImages.CheckState <> CheckState.Checked Then FichierInfo.WriteLine("")
                    FichierInfo.WriteLine(Msg(189))
                    If OptSitesRien.Checked = True Then FichierInfo.WriteLine("1   " & Msg(244))
                    If OptSitesTous.Checked = True Then FichierInfo.WriteLine("2   " & Msg(245))
                    If OptSitesPri.Checked = True Then FichierInfo.WriteLine("5   " & Msg(248))
                    If OptSitesSec.Checked = True Then FichierInfo.WriteLine("6   " & Msg(249))
                    If OptSitesSel.Checked = True Then FichierInfo.WriteLine("3   " & Msg(246))
                    FichierInfo.Close()
                    ' The title bar gets the folder and version on one line, and the report body
                    ' starts with them on separate lines; each Export routine then appends its own
                    ' count line.
                    FenRapport.Text = Msg(234) & " : " & RepImpExp & NomExport.Text & " - " & VersionImpExp
                    FenRapport.Rapport.Text = Msg(234) & " : " & RepImpExp & NomExport.Text & vbCrLf & VersionImpExp & vbCrLf & vbCrLf
                    ' Order matters: ExportSites creates the site files before ExportTxtPhases and
                    ' ExportTxtImages append to them, and ExportImages with Tous selects every
                    ' image before ExportTxtImages reads that selection.
                    ExportMessages()
                    ExportParametres()
                    ExportPhases()
                    ExportCartes()
                    ExportImages()
                    ExportSites()
                    ExportTxtPhases()
                    ExportTxtImages()
                    ' These totals include the sites ExporteSite added for texts, so they are
                    ' reported after all steps rather than inside ExportSites.
                    If NbrSitesPrim > 0 Then FenRapport.Rapport.Text &= Msg(189) & " " & Msg(248) & vbTab & NbrSitesPrim & vbCrLf
                    If NbrSitesSec > 0 Then FenRapport.Rapport.Text &= Msg(189) & " " & Msg(249) & vbTab & NbrSitesSec & vbCrLf
                    ' Progress and status are reset before the modal report opens, so the form
                    ' shows no leftover progress while it waits.
                    ProgressBar.Value = 0
                    StatusBar.Items(0).Text = Msg(254)
                    StatusBar.Items(2).Text = ""
                    FenRapport.ShowDialog()
                Else
                    ' The folder already exists, so nothing is written.
                    MsgBox(Msg(251) & " " & Msg(253), MsgBoxStyle.Exclamation)
                End If
            Catch ex As Exception
                ' A failure in any step stops the remaining ones. The folder and the files already
                ' written stay on disk, so the existence check makes the next attempt need another
                ' name.
                MsgBox(Msg(255) & " : " & ex.Message, MsgBoxStyle.Critical)
            End Try
        End With
        ' Cleared here too, so a failure does not leave the last record name in the status bar.
        StatusBar.Items(2).Text = ""
        Cursor.Current = Cursors.Default
    End Sub

    ' Messages
    Private Sub ExportMessages()
        If OptMessagesRien.Checked = False Then
            StatusBar.Items(0).Text = Msg(172)
            StatusBar.Refresh()
            FenRapport.Rapport.Text &= Msg(172) & vbCrLf
            ' Messages lists the exported language names, one per line in list order; each listed
            ' name also gets a Messages_ file of its own from ExportLangue.
            Dim FichierMessages As StreamWriter = My.Computer.FileSystem.OpenTextFileWriter(RepImpExp & NomExport.Text & "\Messages" & ExtImpExp, False)
            FichierMessages.NewLine = vbCrLf ' Mono
            Dim I As Integer
            ' Tous takes every language in the list, whether shown or not; Sel takes only the
            ' highlighted ones. With Sel and nothing highlighted, the Messages file is created
            ' empty.
            If OptMessagesTous.Checked = True Then
                For I = 0 To ListeLangues.Items.Count - 1
                    ExportLangue(ListeLangues.Items.Item(I).ToString)
                    ' WriteLine of the item object writes its ToString, the same name passed to
                    ' ExportLangue.
                    FichierMessages.WriteLine(ListeLangues.Items.Item(I))
                Next
            End If
            If OptMessagesSel.Checked = True Then
                For I = 0 To ListeLangues.Items.Count - 1
                    If ListeLangues.GetSelected(I) = True Then
                        ExportLangue(ListeLangues.Items.Item(I).ToString)
                        FichierMessages.WriteLine(ListeLangues.Items.Item(I))
                    End If
                Next
            End If
            FichierMessages.Close()
            FenRapport.Rapport.Text &= vbCrLf
        End If
    End Sub

    Private Sub ExportLangue(ByVal L As String)
        ' Shows the language being written and adds it, indented by a tab, under the messages
        ' heading of the report.
        StatusBar.Items(2).Text = L
        StatusBar.Refresh()
        FenRapport.Rapport.Text &= vbTab & L & vbCrLf
        Dim FichierMessage As StreamWriter = My.Computer.FileSystem.OpenTextFileWriter(RepImpExp & NomExport.Text & "\Messages_" & L & ExtImpExp, False)
        FichierMessage.NewLine = vbCrLf ' Mono
        Dim DbColl As New Recordset
        ' The language name goes into the SQL as a column name; the list holds the Messages field
        ' names read at load, so each name matches a column. One value per row is written with no
        ' key, so line N of every language file comes from the same row as long as the rows come
        ' back in the same order.
        DbColl.Open("Select " & L & " From Messages", DB, ADODB.CursorTypeEnum.adOpenStatic, ADODB.LockTypeEnum.adLockOptimistic)
        Do Until DbColl.EOF()
            FichierMessage.WriteLine(DbColl.Fields(0).Value)
            DbColl.MoveNext()
        Loop
        DbColl.Close()
        FichierMessage.Close()
    End Sub

    ' Parametres
    Private Sub ExportParametres()
        ' Parameters have only two options, so anything but Tous skips both files.
        If OptParamTous.Checked = True Then
            StatusBar.Items(0).Text = Msg(44)
            StatusBar.Refresh()
            Dim DbParam As New Recordset
            Dim FichierParam As StreamWriter = My.Computer.FileSystem.OpenTextFileWriter(RepImpExp & NomExport.Text & "\Parametres" & ExtImpExp, False)
            FichierParam.NewLine = vbCrLf ' Mono
            ' A static cursor lets RecordCount give the real row count for the report before the
            ' loop starts.
            DbParam.Open("Select * From Parametres", DB, ADODB.CursorTypeEnum.adOpenStatic, ADODB.LockTypeEnum.adLockOptimistic)
            FenRapport.Rapport.Text &= Msg(44) & vbTab & DbParam.RecordCount & vbCrLf
            Do Until DbParam.EOF()
                ' One line per parameter: Num, Parametre, Defaut and Commentaire joined by Sep; a
                ' Null field becomes an empty string through DBNull.ToString.
                FichierParam.WriteLine(DbParam.Fields("Num").Value.ToString & Sep & DbParam.Fields("Parametre").Value.ToString & Sep & DbParam.Fields("Defaut").Value.ToString & Sep & DbParam.Fields("Commentaire").Value.ToString)
                DbParam.MoveNext()
            Loop
            DbParam.Close()
            FichierParam.Close()
            StatusBar.Items(0).Text = Msg(317)
            StatusBar.Refresh()
            ' The same writer variable and recordset are reused for the icon table once both have
            ' been closed.
            FichierParam = My.Computer.FileSystem.OpenTextFileWriter(RepImpExp & NomExport.Text & "\Icones" & ExtImpExp, False)
            FichierParam.NewLine = vbCrLf ' Mono
            DbParam.Open("Select * From Icones", DB, ADODB.CursorTypeEnum.adOpenStatic, ADODB.LockTypeEnum.adLockOptimistic)
            FenRapport.Rapport.Text &= Msg(317) & vbTab & vbTab & DbParam.RecordCount & vbCrLf
            Do Until DbParam.EOF()
                ' One line per icon: Icone, Index, Visible and IndexDefaut.
                FichierParam.WriteLine(DbParam.Fields("Icone").Value.ToString & Sep & DbParam.Fields("Index").Value.ToString & Sep & DbParam.Fields("Visible").Value.ToString & Sep & DbParam.Fields("IndexDefaut").Value.ToString)
                DbParam.MoveNext()
            Loop
            DbParam.Close()
            FichierParam.Close()
        End If
    End Sub

    ' Phases
    Private Sub ExportPhases()
        ' Tous walks the whole Phases table and Sel looks up each highlighted list item; both
        ' write the same line layout and copy the picture.
        If OptPhasesRien.Checked = False Then
            StatusBar.Items(0).Text = Msg(195)
            StatusBar.Refresh()
            Dim FichierPhases As StreamWriter = My.Computer.FileSystem.OpenTextFileWriter(RepImpExp & NomExport.Text & "\Phases" & ExtImpExp, False)
            FichierPhases.NewLine = vbCrLf ' Mono
            Dim DbPhases As Recordset
            Dim NbrImages As Integer
            If OptPhasesTous.Checked = True Then
                DbPhases = New Recordset
                DbPhases.Open("Phases", DB, ADODB.CursorTypeEnum.adOpenStatic, ADODB.LockTypeEnum.adLockOptimistic)
                ' NbrImages feeds both the progress bar and the count line of the report.
                NbrImages = DbPhases.RecordCount
                ProgressBar.Maximum = NbrImages
                ProgressBar.Value = 0
                Do Until DbPhases.EOF()
                    ProgressBar.Value += 1
                    StatusBar.Items(2).Text = DbPhases.Fields("NomImg").Value.ToString
                    StatusBar.Refresh()
                    ' Nine Sep-joined fields; the last one is the text NomAuteur gives for the
                    ' author number in mode 2, not the number itself.
                    FichierPhases.WriteLine(DbPhases.Fields("Jour").Value.ToString & Sep & DbPhases.Fields("NomImg").Value.ToString & Sep & DbPhases.Fields("DiamLune").Value.ToString & Sep & DbPhases.Fields("MargeHaute").Value.ToString & Sep & DbPhases.Fields("MargeGauche").Value.ToString & Sep & DbPhases.Fields("Phase").Value.ToString & Sep & DbPhases.Fields("LibraX").Value.ToString & Sep & DbPhases.Fields("LibraY").Value.ToString & Sep & NomAuteur(CInt(DbPhases.Fields("Auteur").Value), 2))
                    ' Copies the picture from the RepPhases folder under the current folder into
                    ' the subfolder of the same name in the export, overwriting any copy.
                    My.Computer.FileSystem.CopyFile(RepPhases & DbPhases.Fields("NomImg").Value.ToString & ExtImages, RepImpExp & NomExport.Text & "\" & RepPhases & DbPhases.Fields("NomImg").Value.ToString & ExtImages, True)
                    DbPhases.MoveNext()
                Loop
                DbPhases.Close()
            End If
            If OptPhasesSel.Checked = True Then
                NbrImages = ListePhases.SelectedItems.Count
                ProgressBar.Maximum = NbrImages
                ProgressBar.Value = 0
                Dim I As Integer
                For I = 0 To ListePhases.SelectedItems.Count - 1
                    DbPhases = New Recordset
                    ' List items were built as the two-digit day, " - ", then the image name, so
                    ' the first two characters are the day: "07 - name" gives Where Jour = 07.
                    DbPhases.Open("Select * From Phases Where Jour = " & Mid(ListePhases.SelectedItems.Item(I).ToString, 1, 2), DB, ADODB.CursorTypeEnum.adOpenStatic, ADODB.LockTypeEnum.adLockOptimistic)
                    ProgressBar.Value = I
                    StatusBar.Items(2).Text = DbPhases.Fields("NomImg").Value.ToString
                    StatusBar.Refresh()
                    FichierPhases.WriteLine(DbPhases.Fields("Jour").Value.ToString & Sep & DbPhases.Fields("NomImg").Value.ToString & Sep & DbPhases.Fields("DiamLune").Value.ToString & Sep & DbPhases.Fields("MargeHaute").Value.ToString & Sep & DbPhases.Fields("MargeGauche").Value.ToString & Sep & DbPhases.Fields("Phase").Value.ToString & Sep & DbPhases.Fields("LibraX").Value.ToString & Sep & DbPhases.Fields("LibraY").Value.ToString & Sep & NomAuteur(CInt(DbPhases.Fields("Auteur").Value), 2))
                    My.Computer.FileSystem.CopyFile(RepPhases & DbPhases.Fields("NomImg").Value.ToString & ExtImages, RepImpExp & NomExport.Text & "\" & RepPhases & DbPhases.Fields("NomImg").Value.ToString & ExtImages, True)
                    DbPhases.Close()
                Next
            End If
            FichierPhases.Close()
            ' With Sel and nothing highlighted, the file is empty and the count reads 0.
            FenRapport.Rapport.Text &= Msg(195) & vbTab & vbTab & NbrImages & vbCrLf
        End If
    End Sub

    ' TxtPhases
    Private Sub ExportTxtPhases()
        If OptTxtPhasesRien.Checked = False Then
            StatusBar.Items(0).Text = Msg(174) & " / " & Msg(195)
            StatusBar.Refresh()
            ' One line per row of ListeTextesPhases: Nom, then Type.
            Dim FichierTxtPhases As StreamWriter = My.Computer.FileSystem.OpenTextFileWriter(RepImpExp & NomExport.Text & "\TextesPhases" & ExtImpExp, False)
            FichierTxtPhases.NewLine = vbCrLf ' Mono
            Dim DbTxt As New Recordset
            DbTxt.Open("ListeTextesPhases", DB, ADODB.CursorTypeEnum.adOpenStatic, ADODB.LockTypeEnum.adLockOptimistic)
            FenRapport.Rapport.Text &= Msg(174) & " / " & Msg(195) & vbTab & DbTxt.RecordCount & vbCrLf
            Do Until DbTxt.EOF
                ' The status bar shows the site the text belongs to, as NomSite renders it in mode
                ' 2.
                StatusBar.Items(2).Text = NomSite(CInt(DbTxt.Fields("NumSite").Value), 2)
                StatusBar.Refresh()
                FichierTxtPhases.WriteLine(DbTxt.Fields("Nom").Value.ToString & Sep & DbTxt.Fields("Type").Value.ToString)
                ' With the sites box ticked, the site of each text is appended to the matching
                ' site file unless it is already there; this relies on ExportSites having created
                ' both files earlier in the run.
                If ChkSitesPhases.CheckState = CheckState.Checked Then ExporteSite(CInt(DbTxt.Fields("NumSite").Value))
                DbTxt.MoveNext()
            Loop
            DbTxt.Close()
            FichierTxtPhases.Close()
        End If
    End Sub

    ' Cartes
    Private Sub ExportCartes()
        If OptCartesRien.Checked = False Then
            StatusBar.Items(0).Text = Msg(229)
            StatusBar.Refresh()
            ' Same two branches as phases, keyed on Num instead of Jour.
            Dim FichierCartes As StreamWriter = My.Computer.FileSystem.OpenTextFileWriter(RepImpExp & NomExport.Text & "\Cartes" & ExtImpExp, False)
            FichierCartes.NewLine = vbCrLf ' Mono
            Dim DbCartes As Recordset
            Dim NbrImages As Integer
            If OptCartesTous.Checked = True Then
                DbCartes = New Recordset
                DbCartes.Open("Cartes", DB, ADODB.CursorTypeEnum.adOpenStatic, ADODB.LockTypeEnum.adLockOptimistic)
                NbrImages = DbCartes.RecordCount
                ProgressBar.Maximum = NbrImages
                ProgressBar.Value = 0
                Do Until DbCartes.EOF()
                    ProgressBar.Value += 1
                    StatusBar.Items(2).Text = DbCartes.Fields("NomImg").Value.ToString
                    StatusBar.Refresh()
                    ' Ten fields: Num, NomImg, XC, YC, X, Y, Gauche, Droite, Haut and Bas.
                    FichierCartes.WriteLine(DbCartes.Fields("Num").Value.ToString & Sep & DbCartes.Fields("NomImg").Value.ToString & Sep & DbCartes.Fields("XC").Value.ToString & Sep & DbCartes.Fields("YC").Value.ToString & Sep & DbCartes.Fields("X").Value.ToString & Sep & DbCartes.Fields("Y").Value.ToString & Sep & DbCartes.Fields("Gauche").Value.ToString & Sep & DbCartes.Fields("Droite").Value.ToString & Sep & DbCartes.Fields("Haut").Value.ToString & Sep & DbCartes.Fields("Bas").Value.ToString)
                    My.Computer.FileSystem.CopyFile(RepCartes & DbCartes.Fields("NomImg").Value.ToString & ExtImages, RepImpExp & NomExport.Text & "\" & RepCartes & DbCartes.Fields("NomImg").Value.ToString & ExtImages, True)
                    DbCartes.MoveNext()
                Loop
                DbCartes.Close()
            End If
            If OptCartesSel.Checked = True Then
                NbrImages = ListeCartes.SelectedItems.Count
                ProgressBar.Maximum = NbrImages
                ProgressBar.Value = 0
                Dim I As Integer
                For I = 0 To ListeCartes.SelectedItems.Count - 1
                    DbCartes = New ADODB.Recordset
                    ' Map items start with Num on two digits, so "03 - name" gives Where Num = 03.
                    DbCartes.Open("Select * From Cartes Where Num = " & Mid(ListeCartes.SelectedItems.Item(I).ToString, 1, 2), DB, ADODB.CursorTypeEnum.adOpenStatic, ADODB.LockTypeEnum.adLockOptimistic)
                    ProgressBar.Value = I
                    StatusBar.Items(2).Text = DbCartes.Fields("NomImg").Value.ToString
                    StatusBar.Refresh()
                    FichierCartes.WriteLine(DbCartes.Fields("Num").Value.ToString & Sep & DbCartes.Fields("NomImg").Value.ToString & Sep & DbCartes.Fields("XC").Value.ToString & Sep & DbCartes.Fields("YC").Value.ToString & Sep & DbCartes.Fields("X").Value.ToString & Sep & DbCartes.Fields("Y").Value.ToString & Sep & DbCartes.Fields("Gauche").Value.ToString & Sep & DbCartes.Fields("Droite").Value.ToString & Sep & DbCartes.Fields("Haut").Value.ToString & Sep & DbCartes.Fields("Bas").Value.ToString)
                    My.Computer.FileSystem.CopyFile(RepCartes & DbCartes.Fields("NomImg").Value.ToString & ExtImages, RepImpExp & NomExport.Text & "\" & RepCartes & DbCartes.Fields("NomImg").Value.ToString & ExtImages)
                    DbCartes.Close()
                Next
            End If
            FichierCartes.Close()
            FenRapport.Rapport.Text &= Msg(229) & vbTab & vbTab & NbrImages & vbCrLf
        End If
    End Sub

    ' Sites
    Private Sub ExportSites()
        ' Both counters restart here for each export, before any site is written by this routine
        ' or by ExporteSite.
        NbrSitesPrim = 0
        NbrSitesSec = 0
        If OptSitesRien.Checked = False Then
            ' Tous writes both files from their filtered queries and keeps the row counts
            ' returned.
            If OptSitesTous.Checked = True Then
                NbrSitesPrim = ExportSiteReq("SitesPrimaires")
                NbrSitesSec = ExportSiteReq("SitesSecondaires")
            End If
            If OptSitesPri.Checked = True Then NbrSitesPrim = ExportSiteReq("SitesPrimaires")
            If OptSitesSec.Checked = True Then NbrSitesSec = ExportSiteReq("SitesSecondaires")
            ' A free selection may mix both kinds of site, so both files are opened here and each
            ' site goes to one of them by its SitePri.
            If OptSitesSel.Checked = True Then
                StatusBar.Items(0).Text = Msg(189)
                StatusBar.Refresh()
                Dim DbSite As Recordset
                Dim FichierSitesPri As StreamWriter = My.Computer.FileSystem.OpenTextFileWriter(RepImpExp & NomExport.Text & "\SitesPrimaires" & ExtImpExp, False)
                FichierSitesPri.NewLine = vbCrLf ' Mono
                Dim FichierSitesSec As StreamWriter = My.Computer.FileSystem.OpenTextFileWriter(RepImpExp & NomExport.Text & "\SitesSecondaires" & ExtImpExp, False)
                FichierSitesSec.NewLine = vbCrLf ' Mono
                ProgressBar.Maximum = ListeSites.SelectedItems.Count
                ProgressBar.Value = 0
                For I As Integer = 0 To ListeSites.SelectedItems.Count - 1
                    DbSite = New Recordset
                    ' Site items end with 50 spaces and the number on four digits, and Mid from
                    ' Length-4 keeps the last five characters. For a 60-character item it starts
                    ' at position 56 and gives " 0123", so the query reads Where Num =  0123.
                    DbSite.Open("Select * From Sites Where Num = " & Mid(ListeSites.SelectedItems.Item(I).ToString, ListeSites.SelectedItems.Item(I).ToString.Length - 4), DB, ADODB.CursorTypeEnum.adOpenStatic, ADODB.LockTypeEnum.adLockOptimistic)
                    ProgressBar.Value = I
                    StatusBar.Items(2).Text = NomSiteComplet(DbSite)
                    StatusBar.Refresh()
                    ' SitePri 0 marks a primary site, the same test ExportSiteReq uses in SQL.
                    If Val(DbSite.Fields("SitePri").Value) = 0 Then
                        ' The line starts with Nom, the NomSite mode 3 text for SitePri and Type,
                        ' with no Sep between them; ExporteSite rebuilds this same prefix to
                        ' detect duplicates.
                        FichierSitesPri.WriteLine(DbSite.Fields("Nom").Value.ToString & NomSite(CInt(DbSite.Fields("SitePri").Value), 3) & DbSite.Fields("Type").Value.ToString & Sep & DbSite.Fields("CoordX").Value.ToString & Sep & DbSite.Fields("CoordY").Value.ToString & Sep & DbSite.Fields("Taille").Value.ToString & Sep & DbSite.Fields("AffType").Value.ToString & Sep & DbSite.Fields("Article").Value.ToString)
                        NbrSitesPrim += 1
                    Else
                        FichierSitesSec.WriteLine(DbSite.Fields("Nom").Value.ToString & NomSite(CInt(DbSite.Fields("SitePri").Value), 3) & DbSite.Fields("Type").Value.ToString & Sep & DbSite.Fields("CoordX").Value.ToString & Sep & DbSite.Fields("CoordY").Value.ToString & Sep & DbSite.Fields("Taille").Value.ToString & Sep & DbSite.Fields("AffType").Value.ToString & Sep & DbSite.Fields("Article").Value.ToString)
                        NbrSitesSec += 1
                    End If
                    DbSite.Close()
                Next
                FichierSitesPri.Close()
                FichierSitesSec.Close()
            End If
        End If
        ' A site file that the choice above did not write is still created, empty, when either
        ' "sites" box is ticked. ExporteSite reads both files before appending and needs them.
        If ChkSitesImages.CheckState = CheckState.Checked Or ChkSitesPhases.CheckState = CheckState.Checked Then
            ' Opening in append mode creates a missing file and leaves an existing one as it is.
            Dim FichierSitesPri As StreamWriter = My.Computer.FileSystem.OpenTextFileWriter(RepImpExp & NomExport.Text & "\SitesPrimaires" & ExtImpExp, True)
            FichierSitesPri.Close()
            Dim FichierSitesSec As StreamWriter = My.Computer.FileSystem.OpenTextFileWriter(RepImpExp & NomExport.Text & "\SitesSecondaires" & ExtImpExp, True)
            FichierSitesSec.Close()
        End If
    End Sub

    ''' <summary>
    ''' Writes every site of one kind to the file NomFich and returns how many there were. Any name
    ''' other than SitesPrimaires selects secondary sites, those with SitePri &lt;&gt; 0.
    ''' </summary>
    Private Function ExportSiteReq(ByVal NomFich As String) As Integer
        Dim Signe As String
        Dim DbSite As New Recordset
        If NomFich = "SitesPrimaires" Then
            StatusBar.Items(0).Text = Msg(189) & " " & Msg(248)
            Signe = "="
        Else
            StatusBar.Items(0).Text = Msg(189) & " " & Msg(249)
            Signe = "<>"
        End If
        StatusBar.Refresh()
        DbSite.Open("Select * From Sites Where SitePri " & Signe & " 0", DB, ADODB.CursorTypeEnum.adOpenStatic, ADODB.LockTypeEnum.adLockOptimistic)
        ' The return value is set from the static cursor's count before the loop and also sizes
        ' the progress bar.
        ExportSiteReq = DbSite.RecordCount()
        ProgressBar.Maximum = ExportSiteReq
        ProgressBar.Value = 0
        ' Overwrites any file of this name, so it must run before ExporteSite appends to it.
        Dim FichierSites As StreamWriter = My.Computer.FileSystem.OpenTextFileWriter(RepImpExp & NomExport.Text & "\" & NomFich & ExtImpExp, False)
        FichierSites.NewLine = vbCrLf ' Mono
        Do Until DbSite.EOF()
            ProgressBar.Value += 1
            StatusBar.Items(2).Text = NomSiteComplet(DbSite)
            StatusBar.Refresh()
            ' Same layout as the selection branch of ExportSites: the key prefix, then CoordX,
            ' CoordY, Taille, AffType and Article.
            FichierSites.WriteLine(DbSite.Fields("Nom").Value.ToString & NomSite(CInt(DbSite.Fields("SitePri").Value), 3) & DbSite.Fields("Type").Value.ToString & Sep & DbSite.Fields("CoordX").Value.ToString & Sep & DbSite.Fields("CoordY").Value.ToString & Sep & DbSite.Fields("Taille").Value.ToString & Sep & DbSite.Fields("AffType").Value.ToString & Sep & DbSite.Fields("Article").Value.ToString)
            DbSite.MoveNext()
        Loop
        DbSite.Close()
        FichierSites.Close()
    End Function

    ' Images
    Private Sub ExportImages()
        If OptImagesRien.Checked = False Then
            StatusBar.Items(0).Text = Msg(160)
            StatusBar.Refresh()
            ' Images can be chosen three ways: all of them, the highlighted items, or every image
            ' of the highlighted authors. Each way writes the same twelve-field line and copies
            ' the picture.
            Dim FichierImages As StreamWriter = My.Computer.FileSystem.OpenTextFileWriter(RepImpExp & NomExport.Text & "\Images" & ExtImpExp, False)
            FichierImages.NewLine = vbCrLf ' Mono
            Dim DbImages As Recordset
            Dim NbrImages As Integer
            If OptImagesTous.Checked = True Then
                DbImages = New Recordset
                DbImages.Open("Images", DB, ADODB.CursorTypeEnum.adOpenStatic, ADODB.LockTypeEnum.adLockOptimistic)
                NbrImages = DbImages.RecordCount
                ProgressBar.Maximum = NbrImages
                ProgressBar.Value = 0
                Do Until DbImages.EOF()
                    ProgressBar.Value += 1
                    StatusBar.Items(2).Text = DbImages.Fields("NomImg").Value.ToString
                    StatusBar.Refresh()
                    ' The author is written as NomAuteur text in mode 2, between Phase and
                    ' Remarque.
                    FichierImages.WriteLine(DbImages.Fields("NomImg").Value.ToString & Sep & DbImages.Fields("XC").Value.ToString & Sep & DbImages.Fields("YC").Value.ToString & Sep & DbImages.Fields("X").Value.ToString & Sep & DbImages.Fields("Y").Value.ToString & Sep & DbImages.Fields("Phase").Value.ToString & Sep & NomAuteur(CInt(DbImages.Fields("Auteur").Value), 2) & Sep & DbImages.Fields("Remarque").Value.ToString & Sep & DbImages.Fields("EchXA").Value.ToString & Sep & DbImages.Fields("EchXB").Value.ToString & Sep & DbImages.Fields("EchY").Value.ToString & Sep & DbImages.Fields("EchLong").Value.ToString)
                    My.Computer.FileSystem.CopyFile(RepImages & DbImages.Fields("NomImg").Value.ToString & ExtImages, RepImpExp & NomExport.Text & "\" & RepImages & DbImages.Fields("NomImg").Value.ToString & ExtImages, True)
                    DbImages.MoveNext()
                Loop
                DbImages.Close()

                ' Selecting every item lets ExportTxtImages use the list selection for both Tous
                ' and Sel; the selection stays visible in the list afterwards.
                For I As Integer = 0 To ListeImages.Items.Count - 1
                    ListeImages.SetSelected(I, True)
                Next I
            End If
            If OptImagesSel.Checked = True Then
                NbrImages = ListeImages.SelectedItems.Count
                ProgressBar.Maximum = NbrImages
                ProgressBar.Value = 0
                Dim I As Integer
                ' Image items end with the number on four digits after 50 spaces, so the last five
                ' characters give the Num, as in the sites list.
                For I = 0 To NbrImages - 1
                    DbImages = New Recordset
                    DbImages.Open("Select * From Images Where Num = " & Mid(ListeImages.SelectedItems.Item(I).ToString, ListeImages.SelectedItems.Item(I).ToString.Length - 4), DB, ADODB.CursorTypeEnum.adOpenStatic, ADODB.LockTypeEnum.adLockOptimistic)

                    ProgressBar.Value = I
                    StatusBar.Items(2).Text = DbImages.Fields("NomImg").Value.ToString
                    StatusBar.Refresh()
                    FichierImages.WriteLine(DbImages.Fields("NomImg").Value.ToString & Sep & DbImages.Fields("XC").Value.ToString & Sep & DbImages.Fields("YC").Value.ToString & Sep & DbImages.Fields("X").Value.ToString & Sep & DbImages.Fields("Y").Value.ToString & Sep & DbImages.Fields("Phase").Value.ToString & Sep & NomAuteur(CInt(DbImages.Fields("Auteur").Value), 2) & Sep & DbImages.Fields("Remarque").Value.ToString & Sep & DbImages.Fields("EchXA").Value.ToString & Sep & DbImages.Fields("EchXB").Value.ToString & Sep & DbImages.Fields("EchY").Value.ToString & Sep & DbImages.Fields("EchLong").Value.ToString)
                    My.Computer.FileSystem.CopyFile(RepImages & DbImages.Fields("NomImg").Value.ToString & ExtImages, RepImpExp & NomExport.Text & "\" & RepImages & DbImages.Fields("NomImg").Value.ToString & ExtImages, True)
                    DbImages.Close()
                Next I
            End If
            If OptImagesAuteur.Checked = True Then
                NbrImages = 0
                ' Each highlighted author is queried in turn; NbrImages adds up all their images,
                ' while the progress bar restarts for each author.
                For I As Integer = 0 To ListeAuteurs.SelectedItems.Count - 1
                    DbImages = New Recordset
                    ' Author items end with the number on three digits, so Mid from Length-3 gives
                    ' one space and the digits, for example " 012".
                    DbImages.Open("Select * From Images Where Auteur = " & Mid(ListeAuteurs.SelectedItems.Item(I).ToString, ListeAuteurs.SelectedItems.Item(I).ToString.Length - 3), DB, ADODB.CursorTypeEnum.adOpenStatic, ADODB.LockTypeEnum.adLockOptimistic)
                    NbrImages += DbImages.RecordCount
                    ProgressBar.Maximum = DbImages.RecordCount
                    ProgressBar.Value = 0
                    Do Until DbImages.EOF
                        ProgressBar.Value += 1
                        StatusBar.Items(2).Text = DbImages.Fields("NomImg").Value.ToString
                        StatusBar.Refresh()
                        FichierImages.WriteLine(DbImages.Fields("NomImg").Value.ToString & Sep & DbImages.Fields("XC").Value.ToString & Sep & DbImages.Fields("YC").Value.ToString & Sep & DbImages.Fields("X").Value.ToString & Sep & DbImages.Fields("Y").Value.ToString & Sep & DbImages.Fields("Phase").Value.ToString & Sep & NomAuteur(CInt(DbImages.Fields("Auteur").Value), 2) & Sep & DbImages.Fields("Remarque").Value.ToString & Sep & DbImages.Fields("EchXA").Value.ToString & Sep & DbImages.Fields("EchXB").Value.ToString & Sep & DbImages.Fields("EchY").Value.ToString & Sep & DbImages.Fields("EchLong").Value.ToString)
                        My.Computer.FileSystem.CopyFile(RepImages & DbImages.Fields("NomImg").Value.ToString & ExtImages, RepImpExp & NomExport.Text & "\" & RepImages & DbImages.Fields("NomImg").Value.ToString & ExtImages)
                        DbImages.MoveNext()
                    Loop
                    DbImages.Close()
                Next I
            End If
            FichierImages.Close()
            ' The count covers whichever branch ran; it stays 0 when Sel or by author has nothing
            ' highlighted.
            FenRapport.Rapport.Text &= Msg(160) & vbTab & vbTab & NbrImages & vbCrLf
        End If
    End Sub

    ' TxtImages
    Private Sub ExportTxtImages()
        Dim NbrTextes As Integer = 0
        If OptTxtImagesRien.Checked = False Then
            StatusBar.Items(0).Text = Msg(174) & " / " & Msg(160)
            StatusBar.Refresh()
            ' All results go into this one file: TraitementExportTxtImages appends to the writer
            ' passed in and returns its row count.
            Dim FichierTxtImages As StreamWriter = My.Computer.FileSystem.OpenTextFileWriter(RepImpExp & NomExport.Text & "\TextesImages" & ExtImpExp, False)
            FichierTxtImages.NewLine = vbCrLf ' Mono
            ' Tous exports every row of ListeImagesParSite, whichever images were exported.
            If OptTxtImagesTous.Checked = True Then NbrTextes = TraitementExportTxtImages("ListeImagesParSite", FichierTxtImages)
            If OptTxtImagesImg.Checked = True Then
                ' Texts of the exported images follow the image list selection, for Sel and also
                ' for Tous, because ExportImages has just selected every item; with no images
                ' exported, no texts are written.
                If OptImagesSel.Checked = True Or OptImagesTous.Checked = True Then
                    For I As Integer = 0 To ListeImages.SelectedItems.Count - 1
                        ' One query per image; the last five characters of the item hold its
                        ' four-digit number.
                        NbrTextes += TraitementExportTxtImages("Select * From ListeImagesParSite Where NumImg = " & Mid(ListeImages.SelectedItems.Item(I).ToString, ListeImages.SelectedItems.Item(I).ToString.Length - 4), FichierTxtImages)
                    Next
                End If
                If OptImagesAuteur.Checked = True Then
                    For I As Integer = 0 To ListeAuteurs.SelectedItems.Count - 1
                        ' Here the last five characters of an author item are two padding spaces
                        ' and the three-digit number, which the query reads as the same number
                        ' ExportImages uses.
                        NbrTextes += TraitementExportTxtImages("Select * From ListeImagesParSite Where Auteur = " & Mid(ListeAuteurs.SelectedItems.Item(I).ToString, ListeAuteurs.SelectedItems.Item(I).ToString.Length - 4), FichierTxtImages)
                    Next
                End If
            End If
            FichierTxtImages.Close()
            ' NbrTextes sums the rows of every query run.
            FenRapport.Rapport.Text &= Msg(174) & " / " & Msg(160) & vbTab & NbrTextes & vbCrLf
        End If
    End Sub

    ''' <summary>
    ''' Runs Req, writes one line per row to Fich and returns the row count; the caller opens and
    ''' closes Fich.
    ''' </summary>
    Private Function TraitementExportTxtImages(ByVal Req As String, ByVal Fich As StreamWriter) As Integer
        Dim DbTxt As New Recordset
        DbTxt.Open(Req, DB, ADODB.CursorTypeEnum.adOpenStatic, ADODB.LockTypeEnum.adLockOptimistic)
        ProgressBar.Maximum = DbTxt.RecordCount
        ProgressBar.Value = 0
        Do While DbTxt.EOF = False
            ProgressBar.Value += 1
            StatusBar.Items(2).Text = DbTxt.Fields("NomImg").Value.ToString
            StatusBar.Refresh()
            ' Line layout: NomImg, then the site key prefix (Nom, NomSite mode 3 of SitePri,
            ' Type), then CoordX and CoordY.
            Fich.WriteLine(DbTxt.Fields("NomImg").Value.ToString & Sep & DbTxt.Fields("Nom").Value.ToString & NomSite(CInt(DbTxt.Fields("SitePri").Value), 3) & DbTxt.Fields("Type").Value.ToString & Sep & DbTxt.Fields("CoordX").Value.ToString & Sep & DbTxt.Fields("CoordY").Value.ToString)
            ' The Site field, not SitePri, names the site pulled into the site files.
            If ChkSitesImages.CheckState = CheckState.Checked Then ExporteSite(CInt(DbTxt.Fields("Site").Value))
            DbTxt.MoveNext()
        Loop
        ' The static cursor keeps its count after reaching EOF, so the function returns it just
        ' before Close.
        TraitementExportTxtImages = DbTxt.RecordCount
        DbTxt.Close()
    End Function

    ' Export site
    Private Sub ExporteSite(ByVal NumSite As Integer)
        ' Appends one site to the primary or secondary site file unless a line for it is already
        ' there, and counts it in NbrSitesPrim or NbrSitesSec.
        Dim DbSite As New Recordset
        Dim Trouve As Boolean = False
        DbSite.Open("Select * From Sites Where Num = " & NumSite, DB, ADODB.CursorTypeEnum.adOpenStatic, ADODB.LockTypeEnum.adLockOptimistic)
        ' C is the same prefix that ExportSiteReq and ExportSites write at the start of each site
        ' line, so comparing it finds a site whichever routine wrote it.
        Dim C As String = DbSite.Fields("Nom").Value.ToString & NomSite(CInt(DbSite.Fields("SitePri").Value), 3) & DbSite.Fields("Type").Value.ToString
        Dim F As String

        If CInt(DbSite.Fields("SitePri").Value) = 0 Then F = "\SitesPrimaires" Else F = "\SitesSecondaires"

        ' The whole file is read again on each call, so a site appended earlier in the same run is
        ' found too. Splitting on vbCrLf works because every writer here sets NewLine to vbCrLf.
        Dim Tableau() As String = Split(My.Computer.FileSystem.ReadAllText(RepImpExp & NomExport.Text & F & ExtImpExp), vbCrLf)
        For I As Integer = 0 To Tableau.Length - 1
            ' Only the first C.Length characters of each line are compared; the coordinate fields
            ' after them are ignored.
            If C = Mid(Tableau(I), 1, C.Length) Then
                Trouve = True
                Exit For
            End If
        Next
        If Trouve = False Then
            Dim FSite As StreamWriter = My.Computer.FileSystem.OpenTextFileWriter(RepImpExp & NomExport.Text & F & ExtImpExp, True)
            FSite.NewLine = vbCrLf ' Mono
            FSite.WriteLine(C & Sep & DbSite.Fields("CoordX").Value.ToString & Sep & DbSite.Fields("CoordY").Value.ToString & Sep & DbSite.Fields("Taille").Value.ToString & Sep & DbSite.Fields("AffType").Value.ToString & Sep & DbSite.Fields("Article").Value.ToString)
            FSite.Close()
            ' These increments add to the totals ExportSites set, which is why the report prints
            ' them after all steps.
            If CInt(DbSite.Fields("SitePri").Value) = 0 Then NbrSitesPrim += 1 Else NbrSitesSec += 1
        End If
        DbSite.Close()
    End Sub

    '==========================================================
    '       Init
    '==========================================================
    Private Sub BtnOk_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles BtnOk.Click
        ' The position is kept in FenExportLeft and FenExportTop, so the next opening of the form
        ' appears at the same place.
        FenExportLeft = Left
        FenExportTop = Top
        Dispose()
    End Sub

    ' Chargement
    Private Sub FenExport_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        Cursor.Current = Cursors.WaitCursor

        ' Restores the position saved by BtnOk_Click.
        Left = FenExportLeft
        Top = FenExportTop

        ' Every caption and tooltip is taken from Msg, so the form follows the current language.
        Text = Msg(234)

        ' Str
        ToolTip.Active = InfoBulles
        ToolTip.SetToolTip(BtnOk, Msg(274))
        BtnExport.Text = Msg(234)
        ToolTip.SetToolTip(BtnExport, Msg(346))
        ZoneMessages.Text = Msg(172)
        OptMessagesRien.Text = Msg(244)
        ToolTip.SetToolTip(OptMessagesRien, Msg(340))
        OptMessagesTous.Text = Msg(245)
        ToolTip.SetToolTip(OptMessagesTous, Msg(339))
        OptMessagesSel.Text = Msg(246)
        ToolTip.SetToolTip(OptMessagesSel, Msg(341))
        ZoneParam.Text = Msg(44)
        OptParamRien.Text = Msg(244)
        ToolTip.SetToolTip(OptParamRien, Msg(340))
        OptParamTous.Text = Msg(245)
        ToolTip.SetToolTip(OptParamTous, Msg(339))
        ZonePhases.Text = Msg(195)
        OptPhasesRien.Text = Msg(244)
        ToolTip.SetToolTip(OptPhasesRien, Msg(340))
        OptPhasesTous.Text = Msg(245)
        ToolTip.SetToolTip(OptPhasesTous, Msg(339))
        OptPhasesSel.Text = Msg(246)
        ToolTip.SetToolTip(OptPhasesSel, Msg(341))
        ZoneTxtPhases.Text = Msg(174) & " / " & Msg(195)
        OptTxtPhasesRien.Text = Msg(244)
        ToolTip.SetToolTip(OptTxtPhasesRien, Msg(340))
        OptTxtPhasesTous.Text = Msg(245)
        ToolTip.SetToolTip(OptTxtPhasesTous, Msg(339))
        ChkSitesPhases.Text = Msg(250)
        ToolTip.SetToolTip(ChkSitesPhases, Msg(342))
        ZoneCartes.Text = Msg(229)
        OptCartesRien.Text = Msg(244)
        ToolTip.SetToolTip(OptCartesRien, Msg(340))
        OptCartesTous.Text = Msg(245)
        ToolTip.SetToolTip(OptCartesTous, Msg(339))
        OptCartesSel.Text = Msg(246)
        ToolTip.SetToolTip(OptCartesSel, Msg(341))
        ZoneSites.Text = Msg(189)
        OptSitesRien.Text = Msg(244)
        ToolTip.SetToolTip(OptSitesRien, Msg(340))
        OptSitesTous.Text = Msg(245)
        ToolTip.SetToolTip(OptSitesTous, Msg(339))
        OptSitesSel.Text = Msg(246)
        ToolTip.SetToolTip(OptSitesSel, Msg(341))
        OptSitesPri.Text = Msg(248)
        ToolTip.SetToolTip(OptSitesPri, Msg(345) & " " & Msg(248))
        OptSitesSec.Text = Msg(249)
        ToolTip.SetToolTip(OptSitesSec, Msg(345) & " " & Msg(249))
        ZoneImages.Text = Msg(160)
        OptImagesRien.Text = Msg(244)
        ToolTip.SetToolTip(OptImagesRien, Msg(340))
        OptImagesTous.Text = Msg(245)
        ToolTip.SetToolTip(OptImagesTous, Msg(339))
        OptImagesSel.Text = Msg(246)
        ToolTip.SetToolTip(OptImagesSel, Msg(341))
        OptImagesAuteur.Text = Msg(247)
        ToolTip.SetToolTip(OptImagesAuteur, Msg(343))
        ZoneTxtImages.Text = Msg(174) & " / " & Msg(160)
        ChkSitesImages.Text = Msg(250)
        ToolTip.SetToolTip(ChkSitesImages, Msg(342))
        OptTxtImagesRien.Text = Msg(244)
        ToolTip.SetToolTip(OptTxtImagesRien, Msg(340))
        OptTxtImagesTous.Text = Msg(245)
        ToolTip.SetToolTip(OptTxtImagesTous, Msg(339))
        OptTxtImagesImg.Text = Msg(160)
        ToolTip.SetToolTip(OptTxtImagesImg, Msg(344))
        TxtNomExport.Text = Msg(251)
        ToolTip.SetToolTip(NomExport, Msg(251))
        ZoneGenerale.Text = Msg(331)
        BtnRien.Text = Msg(335)
        ToolTip.SetToolTip(BtnRien, Msg(333))
        BtnTous.Text = Msg(334)
        ToolTip.SetToolTip(BtnTous, Msg(332))
        ' Shows the export folder as the current folder plus RepImpExp, which is where
        ' BtnExport_Click creates the new folder.
        TxtDossierImpExp.Text = CurDir() & "\" & RepImpExp
        ToolTip.SetToolTip(TxtDossierImpExp, Msg(336))

        ' Listes
        Dim DbInit As New Recordset
        ' Phases
        DbInit.Open("Phases", DB, ADODB.CursorTypeEnum.adOpenStatic, ADODB.LockTypeEnum.adLockOptimistic)
        Do Until DbInit.EOF()
            ' The two-digit day at the start of each item is what ExportPhases reads back with Mid
            ' from position 1 for two characters.
            ListePhases.Items.Add(Format(DbInit.Fields("Jour").Value, "00") & " - " & DbInit.Fields("NomImg").Value.ToString)
            DbInit.MoveNext()
        Loop
        DbInit.Close()
        ' The first entry is preselected when the table has rows (images or maps may have none yet),
        ' and the same holds for the lists below.
        If ListePhases.Items.Count > 0 Then ListePhases.Text = ListePhases.Items(0).ToString
        ' Cartes
        DbInit.Open("Cartes", DB, ADODB.CursorTypeEnum.adOpenStatic, ADODB.LockTypeEnum.adLockOptimistic)
        Do Until DbInit.EOF()
            ' Same two-digit prefix, read back by ExportCartes.
            ListeCartes.Items.Add(Format(DbInit.Fields("Num").Value, "00") & " - " & DbInit.Fields("NomImg").Value.ToString)
            DbInit.MoveNext()
        Loop
        DbInit.Close()
        If ListeCartes.Items.Count > 0 Then ListeCartes.Text = ListeCartes.Items(0).ToString
        ' Sites
        DbInit.Open("Sites", DB, ADODB.CursorTypeEnum.adOpenStatic, ADODB.LockTypeEnum.adLockOptimistic)
        Do Until DbInit.EOF()
            ' The number goes last, on four digits after 50 spaces; ExportSites reads back the
            ' last five characters of the item.
            ListeSites.Items.Add(NomSiteComplet(DbInit) & Space(50) & Format(DbInit.Fields("Num").Value, "0000"))
            DbInit.MoveNext()
        Loop
        DbInit.Close()
        If ListeSites.Items.Count > 0 Then ListeSites.Text = ListeSites.Items(0).ToString
        ' Images
        DbInit.Open("Images", DB, ADODB.CursorTypeEnum.adOpenStatic, ADODB.LockTypeEnum.adLockOptimistic)
        Do Until DbInit.EOF()
            ' Same layout as the sites list, read back by ExportImages and ExportTxtImages.
            ListeImages.Items.Add(DbInit.Fields("NomImg").Value.ToString & Space(50) & Format(DbInit.Fields("Num").Value, "0000"))
            DbInit.MoveNext()
        Loop
        DbInit.Close()
        If ListeImages.Items.Count > 0 Then ListeImages.Text = ListeImages.Items(0).ToString
        ' Auteurs
        DbInit.Open("Auteurs", DB, ADODB.CursorTypeEnum.adOpenStatic, ADODB.LockTypeEnum.adLockOptimistic)
        Do Until DbInit.EOF()
            ' Each item is the name, the first letter of the first name, 50 spaces and the number
            ' on three digits, read back by ExportImages and ExportTxtImages.
            ListeAuteurs.Items.Add(DbInit.Fields("Nom").Value.ToString & " " & Mid(DbInit.Fields("Prenom").Value.ToString, 1, 1) & Space(50) & Format(DbInit.Fields("Num").Value, "000"))
            DbInit.MoveNext()
        Loop
        DbInit.Close()
        If ListeAuteurs.Items.Count > 0 Then ListeAuteurs.Text = ListeAuteurs.Items(0).ToString
        ' Langues
        DbInit.Open("Messages", DB, ADODB.CursorTypeEnum.adOpenStatic, ADODB.LockTypeEnum.adLockOptimistic)
        ' Languages are the column names of Messages from the second column on; the first column
        ' is not offered.
        For I As Integer = 1 To DbInit.Fields.Count - 1
            ListeLangues.Items.Add(DbInit.Fields(I).Name)
        Next
        DbInit.Close()
        ' Highlights the current language if it is in the list.
        ListeLangues.Text = Langue

        Cursor.Current = Cursors.Default
    End Sub

    ' cache les listes
    Private Sub CacheListes()
        ' All lists share the ZoneListes area and only one is shown at a time; hiding a list keeps
        ' its selection, which the export still reads.
        ListePhases.Visible = False
        ListeCartes.Visible = False
        ListeSites.Visible = False
        ListeImages.Visible = False
        ListeAuteurs.Visible = False
        ListeLangues.Visible = False
        ZoneListes.Text = ""
    End Sub

    Private Sub NomExport_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles NomExport.TextChanged
        ' An empty name leaves the button disabled, since the export folder would then be
        ' RepImpExp itself.
        BtnExport.Enabled = (NomExport.Text <> "")
    End Sub

    Public Sub NomExport_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles NomExport.KeyPress
        ' Only ASCII digits and letters, _, -, $, . and Backspace get through, so typed names stay
        ' usable as folder names; any other key is replaced by Chr(0) and marked handled, so it is
        ' dropped.
        Dim KeyAscii As Integer = Asc(eventArgs.KeyChar)
        Select Case Chr(KeyAscii)
            Case "0" To "9", "A" To "Z", "a" To "z", "_", "-", "$", "."
            Case Chr(Keys.Back)
            Case Else
                KeyAscii = 0
        End Select
        eventArgs.KeyChar = Chr(KeyAscii)
        If KeyAscii = 0 Then
            eventArgs.Handled = True
        End If
    End Sub

    ''' <summary>
    ''' Each group's click handler hides all lists and shows its own list only when its Sel option
    ''' is checked.
    ''' </summary>
    Private Sub ZoneMessagesActions(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles OptMessagesRien.Click, OptMessagesSel.Click, OptMessagesTous.Click
        CacheListes()
        If OptMessagesSel.Checked Then
            ZoneListes.Text = Msg(172)
            ListeLangues.Visible = True
        End If
    End Sub

    ''' <summary>
    ''' The text-phase options are wired here too, so clicking them hides any list that is shown.
    ''' </summary>
    Private Sub ZonePhasesActions(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles OptPhasesRien.Click, OptPhasesSel.Click, OptPhasesTous.Click, OptTxtPhasesRien.Click, OptTxtPhasesTous.Click
        CacheListes()
        If OptPhasesSel.Checked Then
            ZoneListes.Text = Msg(195)
            ListePhases.Visible = True
        End If
    End Sub

    Private Sub ZoneCartesActions(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles OptCartesRien.Click, OptCartesSel.Click, OptCartesTous.Click
        CacheListes()
        If OptCartesSel.Checked Then
            ZoneListes.Text = Msg(229)
            ListeCartes.Visible = True
        End If
    End Sub

    Private Sub ZoneSitesActions(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles OptSitesRien.Click, OptSitesSel.Click, OptSitesTous.Click, OptSitesPri.Click, OptSitesSec.Click
        CacheListes()
        If OptSitesSel.Checked Then
            ZoneListes.Text = Msg(189)
            ListeSites.Visible = True
        End If
    End Sub

    ''' <summary>
    ''' By author shows the authors list instead of the images list; the text-image options only
    ''' hide the lists.
    ''' </summary>
    Private Sub ZoneImagesActions(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles OptImagesRien.Click, OptImagesSel.Click, OptImagesTous.Click, OptImagesAuteur.Click, OptTxtImagesRien.Click, OptTxtImagesTous.Click, OptTxtImagesImg.Click
        CacheListes()
        If OptImagesSel.Checked Then
            ZoneListes.Text = Msg(160)
            ListeImages.Visible = True
        ElseIf OptImagesAuteur.Checked = True Then
            ZoneListes.Text = Msg(157)
            ListeAuteurs.Visible = True
        End If
    End Sub

    ''' <summary>
    ''' Parameters have no list, so a click only hides whatever list was shown.
    ''' </summary>
    Private Sub ZoneParamActions(sender As Object, e As EventArgs) Handles OptParamRien.Click, OptParamTous.Click
        CacheListes()
    End Sub


    ''' <summary>
    ''' Setting Checked from code does not raise Click, so the lists are hidden explicitly; the two
    ''' sites boxes are left as they are.
    ''' </summary>
    Private Sub BtnTous_Click(sender As Object, e As EventArgs) Handles BtnTous.Click
        CacheListes()
        OptMessagesTous.Checked = True
        OptParamTous.Checked = True
        OptPhasesTous.Checked = True
        OptTxtPhasesTous.Checked = True
        OptImagesTous.Checked = True
        OptTxtImagesTous.Checked = True
        OptCartesTous.Checked = True
        OptSitesTous.Checked = True
    End Sub

    ''' <summary>
    ''' Same as BtnTous_Click, with every group set to its Rien option.
    ''' </summary>
    Private Sub BtnRien_Click(sender As Object, e As EventArgs) Handles BtnRien.Click
        CacheListes()
        OptMessagesRien.Checked = True
        OptParamRien.Checked = True
        OptPhasesRien.Checked = True
        OptTxtPhasesRien.Checked = True
        OptImagesRien.Checked = True
        OptTxtImagesRien.Checked = True
        OptCartesRien.Checked = True
        OptSitesRien.Checked = True
    End Sub
End Class
