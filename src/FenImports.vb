''' <summary>
''' Imports data from an export subfolder of RepImpExp into the open database. Choosing a folder in
''' LstExports reads its header file to enable, tick and describe one checkbox per category and to
''' fill the selection lists. BtnImport then backs up the database file and runs the ticked Import
''' routines in a fixed order, and each routine appends its counts to FenRapport.Rapport. The
''' class-level counters are shared between routines: ImportSites stores in NbrTPS and NbrTIS how
''' many text rows it wiped, so the later text routines and ImportImages skip a second deletion, and
''' VerifTextePhase reads NbrTPS and NbrTPA at the end. Every export file is read whole, split on
''' vbCrLf with the last element after the final line break skipped, and each line is split on Sep
''' into positional fields.
''' </summary>
Friend Class FenImports
	
	''' <summary>
	''' Indent put in front of each count line of the report.
	''' </summary>
	Const Esp As String = "      "
	''' <summary>
	''' Number of authors created by ChercheAuteur during one import, printed in the summary of
	''' BtnImport_Click.
	''' </summary>
	Dim NbrAut As Integer
	''' <summary>
	''' Site counters set by ImportSites: NbrSS rows wiped from Sites, NbrSPA and NbrSPM primary
	''' sites added and updated, NbrSSA and NbrSSM secondary sites added and updated, NbrSSI
	''' secondary lines skipped because their primary was not found. BtnOk_Click also reads them.
	''' </summary>
	Dim NbrSSA, NbrSPA, NbrSS, NbrSPM, NbrSSM, NbrSSI As Integer
	''' <summary>
	''' Text counters: NbrTPS and NbrTIS rows wiped from TextesPhases and TextesImages, NbrTPA and
	''' NbrTPI phase texts added and skipped, NbrTIA and NbrTIM image texts added and updated. A
	''' nonzero NbrTPS or NbrTIS also tells later routines that the table was already emptied in
	''' this run.
	''' </summary>
	Dim NbrTIA, NbrTIM, NbrTPS, NbrTPI, NbrTIS, NbrTPA As Integer
	''' <summary>
	''' Only assigned in this class, in FenImport_Load, from Langue.
	''' </summary>
	Dim LangueSelect As String
	
	Private Sub Fen_KeyDown(ByVal eventSender As Object, ByVal eventArgs As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
		' Key presses go to the shared ActionTouche together with the form name.
		ActionTouche(eventArgs, Me.Name)
	End Sub
	
	'
	'import
	'sauvegarde la base courante
	'
	Private Sub BtnImport_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles BtnImport.Click
		Dim TxtRapport As TextBox
		
		Cursor.Current = System.Windows.Forms.Cursors.WaitCursor
		
		' The database file is copied into RepRecup, overwriting any earlier copy, before any
		' import step changes it; the report opens with the path of that copy.
		Compression()
		
		My.Computer.FileSystem.CopyFile(My.Application.Info.AssemblyName & ".mdb", RepRecup & My.Application.Info.AssemblyName & ".mdb", True)
		' Every import routine below sends its commands and recordsets through this DB connection.
		DB.Open("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & My.Application.Info.AssemblyName & ".mdb")
		
		' All counters are reset so that the report covers only this run, and so that NbrTPS and
		' NbrTIS left from an earlier click do not make the text routines skip their deletion.
		NbrAut = 0
		NbrSS = 0
		NbrSSA = 0
		NbrSPA = 0
		NbrSPM = 0
		NbrSSM = 0
		NbrSSI = 0
		NbrTIA = 0
		NbrTIM = 0
		NbrTIS = 0
		NbrTPI = 0
		NbrTPA = 0
		NbrTPS = 0
		
		FenRapport.Text = Msg(242)
		FenRapport.Rapport.Text = Msg(418) & " " & RepRecup & My.Application.Info.AssemblyName & ".mdb" & vbCrLf & vbCrLf
		
		' The order matters: ImportSites runs before ImportImages, ImportTxtPhases and
		' ImportTxtImages, so a site wipe records its text deletions first and the text routines
		' find sites by name. ImportImages runs before ImportTxtImages, which looks up image
		' numbers in the Images table.
		If ChkMessages.CheckState = System.Windows.Forms.CheckState.Checked Then ImportMessages()
		
		' Parameters and icons are both imported under the single ChkParam checkbox.
		If ChkParam.CheckState = System.Windows.Forms.CheckState.Checked Then
			ImportParametres()
			ImportIcones()
		End If
		
		If ChkPhases.CheckState = System.Windows.Forms.CheckState.Checked Then ImportPhases()
		
		If ChkCartes.CheckState = System.Windows.Forms.CheckState.Checked Then ImportCartes()
		
		If ChkSites.CheckState = System.Windows.Forms.CheckState.Checked Then ImportSites()
		
		If ChkImages.CheckState = System.Windows.Forms.CheckState.Checked Then ImportImages()
		
		If ChkTxtPhases.CheckState = System.Windows.Forms.CheckState.Checked Then ImportTxtPhases()
		
		If ChkTxtImages.CheckState = System.Windows.Forms.CheckState.Checked Then ImportTxtImages()
		
		' DateMajData becomes today only when a data category was imported; messages and
		' parameters alone leave it unchanged.
		If ChkPhases.CheckState = System.Windows.Forms.CheckState.Checked Or ChkCartes.CheckState = System.Windows.Forms.CheckState.Checked Or ChkSites.CheckState = System.Windows.Forms.CheckState.Checked Or ChkImages.CheckState = System.Windows.Forms.CheckState.Checked Or ChkTxtPhases.CheckState = System.Windows.Forms.CheckState.Checked Or ChkTxtImages.CheckState = System.Windows.Forms.CheckState.Checked Then DateMajData = Today
		
		' Runs on every import, whatever is ticked; it only acts when phase texts were wiped and
		' none were added back.
		VerifTextePhase()
		
		'bilan
		TxtRapport = FenRapport.Rapport
		' The site block appears only if some site counter is nonzero. Its parts are the wiped
		' count, the primary sites (updated, added) and the secondary sites (updated, added,
		' skipped).
		If NbrSS + NbrSPA + NbrSPM + NbrSSM + NbrSSA + NbrSSI > 0 Then
			TxtRapport.Text = TxtRapport.Text & Msg(189) & vbCrLf
			If NbrSS > 0 Then TxtRapport.Text = TxtRapport.Text & Esp & NbrSS & vbTab & Msg(271) & vbCrLf
			If NbrSPA + NbrSPM > 0 Then TxtRapport.Text = TxtRapport.Text & "  " & Msg(248) & vbCrLf & Esp & NbrSPM & vbTab & Msg(269) & vbCrLf & Esp & NbrSPA & vbTab & Msg(270) & vbCrLf
			If NbrSSM + NbrSSA + NbrSSI > 0 Then TxtRapport.Text = TxtRapport.Text & "  " & Msg(249) & vbCrLf & Esp & NbrSSM & vbTab & Msg(269) & vbCrLf & Esp & NbrSSA & vbTab & Msg(270) & vbCrLf & Esp & NbrSSI & vbTab & Msg(272) & vbCrLf & vbCrLf
		End If
		' Authors created by ChercheAuteur during the Phases or Images import.
		If NbrAut > 0 Then TxtRapport.Text = TxtRapport.Text & Msg(157) & vbCrLf & Esp & NbrAut & vbTab & Msg(270) & vbCrLf & vbCrLf
		
		ImpStatusBar.Items(0).text = Msg(267)
		ImpStatusBar.Items(2).text = ""
		Refresh()
		' Clean-up of the three image folders, one NettoyeImg call each; the progress bar runs
		' from 0 to 3 in step with them, and each result is written before its folder path.
		ProgressBar.Maximum = 3
		TxtRapport.Text = TxtRapport.Text & Msg(268) & " " & RepRecup & vbCrLf
		ProgressBar.Value = 0
		TxtRapport.Text = TxtRapport.Text & Esp & NettoyeImg(RepPhases, "Phases") & vbTab & RepPhases & vbCrLf
		ProgressBar.Value = 1
		TxtRapport.Text = TxtRapport.Text & Esp & NettoyeImg(RepCartes, "Cartes") & vbTab & RepCartes & vbCrLf
		ProgressBar.Value = 2
		TxtRapport.Text = TxtRapport.Text & Esp & NettoyeImg(RepImages, "Images") & vbTab & RepImages & vbCrLf
		ProgressBar.Value = 3
		
		ImpStatusBar.Items(0).text = Msg(259)
		ImpStatusBar.Items(2).text = ""
		ProgressBar.Value = 0
		Cursor.Current = System.Windows.Forms.Cursors.Default
		' The report is shown modally once the import and the clean-up are done.
		FenRapport.ShowDialog()
	End Sub
	
	''' <summary>
	''' Messages holds one column per language after field 0, which is never treated as a language
	''' because every loop starts at index 1. The routine can drop every language column, then
	''' imports each language listed in the export's Messages file and selected in ListeLangues,
	''' adding its column if missing.
	''' </summary>
	Private Sub ImportMessages()
		Dim LibMsg As String
		Dim RecMsg As ADODB.Recordset
		Dim SrcMsg() As String
		Dim SrcLibMsg() As String
		Dim NumF, i, iLib As Integer
        Dim TxtRapport As TextBox

        ImpStatusBar.Items(0).text = Msg(172)
		
		TxtRapport = FenRapport.Rapport
        TxtRapport.Text = TxtRapport.Text & Msg(172) & vbCrLf
		
		RecMsg = New ADODB.Recordset
		' Columns are dropped only when ChkDelMessages is ticked, at least one language is
		' selected and the user answers Yes.
		If ChkDelMessages.CheckState = System.Windows.Forms.CheckState.Checked And ListeLangues.SelectedItems.Count > 0 Then
			If MsgBox(Msg(261), MsgBoxStyle.Question + MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
				RecMsg.Open("Messages", DB, ADODB.CursorTypeEnum.adOpenStatic, ADODB.LockTypeEnum.adLockOptimistic)
				' The names are collected first and the recordset is closed before the ALTER TABLE
				' commands run. With three fields, NumF = 3, so the columns at indices 1 and 2 are
				' dropped and field 0 stays.
				NumF = RecMsg.Fields.Count
				Dim NomsCol(NumF - 1) As String
				For i = 1 To NumF - 1
					NomsCol(i) = RecMsg.Fields(i).Name
				Next 
				RecMsg.Close()
				For i = 1 To NumF - 1
                    TxtRapport.Text = TxtRapport.Text & vbTab & NomsCol(i) & vbTab & Msg(271) & vbCrLf
                    DB.Execute("Alter Table Messages Drop Column " & NomsCol(i))
				Next 
			End If
		End If
		
		' The Messages file lists one language name per line; only names also selected in
		' ListeLangues are imported.
		SrcLibMsg = Split(My.Computer.FileSystem.ReadAllText(RepImpExp & LstExports.Text & "\Messages" & ExtImpExp), vbCrLf)
		For iLib = 0 To SrcLibMsg.Length - 2
			LibMsg = SrcLibMsg(iLib)
			If TrouveEnListe(ListeLangues, LibMsg) Then
				'ajout colonne
				ImpStatusBar.Items(2).text = LibMsg
				Refresh()
				' NumLangue returns 0 when no column has that name, so a new Text(255) column is
				' added and reported as added; an existing column is reported as updated.
				If NumLangue(LibMsg) = 0 Then
					DB.Execute("ALTER TABLE Messages ADD [" & LibMsg & "] Text(255);")
					TxtRapport.Text = TxtRapport.Text & vbTab & LibMsg & vbTab & Msg(270) & vbCrLf
				Else
					TxtRapport.Text = TxtRapport.Text & vbTab & LibMsg & vbTab & Msg(269) & vbCrLf
				End If
				SrcMsg = Split(My.Computer.FileSystem.ReadAllText(RepImpExp & LstExports.Text & "\Messages_" & LibMsg & ExtImpExp), vbCrLf)
				RecMsg.Open("Messages", DB, ADODB.CursorTypeEnum.adOpenStatic, ADODB.LockTypeEnum.adLockOptimistic)
                ' Line i of Messages_<language> is written into the i-th record of Messages. The
                ' file is matched to the records by position, not by a key, so its line order must
                ' follow the record order of the table.
                For i = 0 To SrcMsg.Length - 2
                    RecMsg.Fields(LibMsg).Value = SrcMsg(i)
					RecMsg.Update()
					RecMsg.MoveNext()
				Next 
				RecMsg.Close()
			End If
		Next 
        TxtRapport.Text = TxtRapport.Text & vbCrLf
		' If the current language Langue no longer has a column, for example after the columns
		' were dropped, the first language column (field 1) becomes the current language.
		If NumLangue(Langue) = 0 Then
			RecMsg.Open("Messages", DB, ADODB.CursorTypeEnum.adOpenStatic, ADODB.LockTypeEnum.adLockOptimistic)
			Langue = RecMsg.Fields(1).Name
			RecMsg.Close()
		End If
		
		' Messages are read again and the labels and the configuration form are refreshed, so the
		' new texts appear at once.
		LectureMessages()
		MajEtiqu()
		FenConfig.FenConfigInit()
	End Sub

    Private Sub ListeLangues_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ListeLangues.SelectedIndexChanged
        ' ChkDelMessages is usable only while at least one language is selected; it is also
        ' unticked when disabled, so no tick stays on a control the user cannot change.
        If ListeLangues.SelectedItems.Count > 0 Then
            ChkDelMessages.Enabled = True
        Else
            ChkDelMessages.Enabled = False
            ChkDelMessages.Checked = False
        End If
    End Sub

    Private Sub ChkMessages_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ChkMessages.CheckedChanged
        ' Deleting languages only makes sense when messages are imported, so ChkDelMessages
        ' follows ChkMessages and is unticked when messages are off.
        If ChkMessages.Checked Then
            ChkDelMessages.Enabled = True
        Else
            ChkDelMessages.Enabled = False
            ChkDelMessages.Checked = False
        End If
    End Sub

    ''' <summary>
    ''' Returns the field index of the Messages column named ChLangue, scanning from index 1, or 0
    ''' when no column has that name; callers treat 0 as the language being absent.
    ''' </summary>
    Private Function NumLangue(ByVal ChLangue As String) As Integer
		Dim RecMsg As ADODB.Recordset
		Dim i As Integer
		
		NumLangue = 0
		RecMsg = New ADODB.Recordset
		RecMsg.Open("Messages", DB, ADODB.CursorTypeEnum.adOpenStatic, ADODB.LockTypeEnum.adLockOptimistic)
		For i = 1 To RecMsg.Fields.Count - 1
			If RecMsg.Fields(i).Name = ChLangue Then NumLangue = i
		Next 
		RecMsg.Close()
	End Function
	
	''' <summary>
	''' The Parametres table is emptied before the file is read. Each line then becomes a new row,
	''' so after an error in the Try block the table holds only the rows inserted before it.
	''' </summary>
	Private Sub ImportParametres()
		Dim Parametre() As String
		Dim SrcExport() As String
		Dim RecImp As New ADODB.Recordset
		Dim NbrEnr, i As Integer
		
		ImpStatusBar.Items(0).text = Msg(44)
		DB.Execute("Delete * From Parametres")
		Try
			SrcExport = Split(My.Computer.FileSystem.ReadAllText(RepImpExp & LstExports.Text & "\Parametres" & ExtImpExp), vbCrLf)
			' NbrEnr is the number of lines before the final line break: a text of two lines each
			' ending in vbCrLf splits into three elements, so NbrEnr = 2 and indices 0 and 1 are
			' read.
			NbrEnr = SrcExport.Length - 1
			ProgressBar.Maximum = NbrEnr
			For i = 0 To NbrEnr - 1
				Parametre = Split(SrcExport(i), Sep)
				ImpStatusBar.Items(2).text = Parametre(0)
				ProgressBar.Value = i
				Refresh()
				' A recordset is opened, given one new row and closed for each line.
				RecImp.Open("Parametres", DB, ADODB.CursorTypeEnum.adOpenStatic, ADODB.LockTypeEnum.adLockOptimistic)
				RecImp.AddNew()
				' The fields are, in order, Num, Parametre, Defaut and Commentaire; a first field
				' that is not numeric makes CInt raise, which ends the loop in the Catch.
				RecImp.Fields("Num").Value = CInt(Parametre(0))
				RecImp.Fields("Parametre").Value = Parametre(1)
				RecImp.Fields("Defaut").Value = Parametre(2)
				RecImp.Fields("Commentaire").Value = Parametre(3)
				RecImp.Update()
				RecImp.Close()
			Next 
		Catch excep As Exception
            MsgBox(Msg(44) & " : " & excep.Message, MsgBoxStyle.Critical)
		End Try
		
		' Parameters are read again from the table. The report gives NbrEnr, the number of lines
		' in the file.
		LectureParam()
		With FenRapport
            .Rapport.Text = .Rapport.Text & Msg(44) & vbCrLf & Esp & NbrEnr & " " & Msg(269) & vbCrLf & vbCrLf
		End With
	End Sub
	
	''' <summary>
	''' Same pattern as ImportParametres for the Icones table, with fields Icone, Index, Visible and
	''' IndexDefaut; afterwards the icons are reloaded and the main window is laid out again with
	''' them.
	''' </summary>
	Private Sub ImportIcones()
        Dim Icone() As String
        Dim SrcExport() As String
        Dim RecImp As New ADODB.Recordset
        Dim NbrEnr, i As Integer

        ImpStatusBar.Items(0).text = Msg(317)
        DB.Execute("Delete * From Icones")
        Try
            SrcExport = Split(My.Computer.FileSystem.ReadAllText(RepImpExp & LstExports.Text & "\Icones" & ExtImpExp), vbCrLf)
            NbrEnr = SrcExport.Length - 1
            ProgressBar.Maximum = NbrEnr
            For i = 0 To NbrEnr - 1
                Icone = Split(SrcExport(i), Sep)
                ImpStatusBar.Items(2).text = Icone(0)
                ProgressBar.Value = i
                Refresh()
                RecImp.Open("Icones", DB, ADODB.CursorTypeEnum.adOpenStatic, ADODB.LockTypeEnum.adLockOptimistic)
                RecImp.AddNew()
                RecImp.Fields("Icone").Value = Icone(0)
                RecImp.Fields("Index").Value = CInt(Icone(1))
                RecImp.Fields("Visible").Value = Icone(2)
                RecImp.Fields("IndexDefaut").Value = CInt(Icone(3))
                RecImp.Update()
                RecImp.Close()
            Next
        Catch excep As Exception
            MsgBox(Msg(317) & " : " & excep.Message, MsgBoxStyle.Critical)
        End Try
        LectureIcones()
        FenPrincipal.OrgaFenPrincipal()
        With FenRapport
            .Rapport.Text = .Rapport.Text & Msg(317) & vbCrLf & Esp & NbrEnr & " " & Msg(269) & vbCrLf & vbCrLf
        End With
    End Sub

    ''' <summary>
    ''' Only updates Phases rows already present, found by Jour equal to the first field; no row is
    ''' ever added. Fields 1 to 7 give image name, moon diameter, margins, phase and libration, and
    ''' fields 8 and 9 give the author.
    ''' </summary>
    Private Sub ImportPhases()
		Dim Phase() As String
		Dim RecImp As New ADODB.Recordset
        Dim SrcExport() As String
        Dim NbrEnr As Integer

		ImpStatusBar.Items(0).text = Msg(195)
		Try
			SrcExport = Split(My.Computer.FileSystem.ReadAllText(RepImpExp & LstExports.Text & "\Phases" & ExtImpExp), vbCrLf)
			NbrEnr = 0
			ProgressBar.Maximum = SrcExport.Length
            For i = 0 To SrcExport.Length - 2
                Phase = Split(SrcExport(i), Sep)
                ' A line is imported only if its label, built the same way as in
                ' ChargeListePhases, is selected, and if DansDossier finds that the image name
                ' stays inside RepPhases. For example "7" and "Lune" give the label "07 Lune".
                If TrouveEnListe(ListePhases, Format(CInt(Phase(0)), "00") & " " & Phase(1)) AndAlso DansDossier(RepPhases, Phase(1) & ExtImages) Then
                    ImpStatusBar.Items(2).text = Phase(1)
                    ProgressBar.Value = i
                    Refresh()
                    'copier le fichier
                    Try
                        ' The image comes from the same relative RepPhases path inside the export
                        ' folder. A failed copy is shown but the row is still updated; NbrEnr
                        ' counts only the copies that worked.
                        My.Computer.FileSystem.CopyFile(RepImpExp & LstExports.Text & "\" & RepPhases & Phase(1) & ExtImages, RepPhases & Phase(1) & ExtImages, True)
                        NbrEnr = NbrEnr + 1
                    Catch excep As Exception
                        MsgBox(RepPhases & Phase(1) & ExtImages & " - " & excep.Message, MsgBoxStyle.OkOnly)
                    End Try
                    RecImp.Open("Select * From Phases Where Jour = " & CInt(Phase(0)), DB, ADODB.CursorTypeEnum.adOpenStatic, ADODB.LockTypeEnum.adLockOptimistic)
                    RecImp.Fields("NomImg").Value = Phase(1)
                    RecImp.Fields("DiamLune").Value = Phase(2)
                    RecImp.Fields("MargeHaute").Value = Phase(3)
                    RecImp.Fields("MargeGauche").Value = Phase(4)
                    RecImp.Fields("Phase").Value = Phase(5)
                    RecImp.Fields("LibraX").Value = Phase(6)
                    RecImp.Fields("LibraY").Value = Phase(7)
                    ' Author "0" means no author; any other value is looked up by last name and
                    ' first name, and ChercheAuteur creates the author when it is missing.
                    If Phase(8) = "0" Then
                        RecImp.Fields("Auteur").Value = "0"
                    Else
                        RecImp.Fields("Auteur").Value = ChercheAuteur(Phase(8), Phase(9))
                    End If
                    RecImp.Update()
                    RecImp.Close()
                End If
            Next

		Catch excep As Exception
            MsgBox(Msg(195) & " : " & excep.Message, MsgBoxStyle.Critical)
		End Try

		With FenRapport
			.Rapport.Text = .Rapport.Text & Msg(195) & vbCrLf & Esp & NbrEnr & " " & Msg(269) & vbCrLf & vbCrLf
		End With
	End Sub
	
	''' <summary>
	''' Imports map records into Cartes. When the wipe is confirmed, SupprimeJpg first moves the
	''' image of every listed map into RepRecup, and then the table is emptied; without a wipe
	''' NombreJpg stays 0 in the report.
	''' </summary>
	Private Sub ImportCartes()
        Dim Carte() As String
        Dim RecImp As ADODB.Recordset
        Dim NumCarte As Integer
        Dim NombreJpg, NbrAjout, NbrModif As Integer
        Dim SrcExport() As String

        ImpStatusBar.Items(0).text = Msg(229)

        If ChkDelCartes.CheckState = System.Windows.Forms.CheckState.Checked Then
            If MsgBox(Msg(260), MsgBoxStyle.YesNo + MsgBoxStyle.Question) = MsgBoxResult.Yes Then
                ImpStatusBar.Items(2).text = Msg(338)
                Refresh()
                NombreJpg = SupprimeJpg("Cartes", RepCartes)
                DB.Execute("Delete * From Cartes")
            End If
        End If

        NbrAjout = 0
        NbrModif = 0
        Try
            RecImp = New ADODB.Recordset
            SrcExport = Split(My.Computer.FileSystem.ReadAllText(RepImpExp & LstExports.Text & "\Cartes" & ExtImpExp), vbCrLf)
            ProgressBar.Maximum = SrcExport.Length
            For i = 0 To SrcExport.Length - 2
                Carte = Split(SrcExport(i), Sep)
                NumCarte = CInt(Carte(0))
                ' The selection label is "two-digit number, space, name", as built by
                ' ChargeListeCartes, and the image name must stay inside RepCartes.
                If TrouveEnListe(ListeCartes, Format(NumCarte, "00") & " " & Carte(1)) AndAlso DansDossier(RepCartes, Carte(1) & ExtImages) Then
                    ImpStatusBar.Items(2).text = Carte(1)
                    ProgressBar.Value = i
                    Refresh()
                    'copier le fichier
					Try
                        My.Computer.FileSystem.CopyFile(RepImpExp & LstExports.Text & "\" & RepCartes & Carte(1) & ExtImages, RepCartes & Carte(1) & ExtImages, True)
					Catch excep As Exception 
                        MsgBox(RepCartes & Carte(1) & ExtImages & " - " & excep.Message, MsgBoxStyle.OkOnly)
					End Try
                    ' Upsert on Num: when no row has that number one is added and counted as
                    ' added, otherwise the row is counted as updated. Fields 1 to 9 then overwrite
                    ' the name, centre, position and the four bounds.
                    RecImp.Open("Select * From Cartes Where Num = " & NumCarte, DB, ADODB.CursorTypeEnum.adOpenStatic, ADODB.LockTypeEnum.adLockOptimistic)
                    If RecImp.RecordCount = 0 Then
                        RecImp.AddNew()
                        RecImp.Fields("Num").Value = NumCarte
                        NbrAjout = NbrAjout + 1
                    Else
                        NbrModif = NbrModif + 1
                    End If
                    RecImp.Fields("NomImg").Value = Carte(1)
                    RecImp.Fields("XC").Value = Carte(2)
                    RecImp.Fields("YC").Value = Carte(3)
                    RecImp.Fields("X").Value = Carte(4)
                    RecImp.Fields("Y").Value = Carte(5)
                    RecImp.Fields("Gauche").Value = Carte(6)
					RecImp.Fields("Droite").Value = Carte(7)
					RecImp.Fields("Haut").Value = Carte(8)
					RecImp.Fields("Bas").Value = Carte(9)
                    RecImp.Update()
                    RecImp.Close()
                End If
            Next

            ' CarteAct.Num takes the number of the last line parsed, selected or not; with an
            ' empty file it stays 0.
            CarteAct.Num = NumCarte

        Catch excep As Exception
            ' The error box shows message 255 instead of the exception text.
            MsgBox(Msg(229) & " : " & Msg(255), MsgBoxStyle.Critical)
        End Try

        With FenRapport
            .Rapport.Text = .Rapport.Text & Msg(229) & vbCrLf
            .Rapport.Text = .Rapport.Text & Esp & NombreJpg & vbTab & Msg(271) & vbCrLf
            .Rapport.Text = .Rapport.Text & Esp & NbrModif & vbTab & Msg(269) & vbCrLf
            .Rapport.Text = .Rapport.Text & Esp & NbrAjout & vbTab & Msg(270) & vbCrLf & vbCrLf
        End With
    End Sub
	
	''' <summary>
	''' Imports primary and then secondary sites. A confirmed wipe first counts and empties
	''' TextesPhases, TextesImages and Sites, because text rows store site numbers that the wipe
	''' would leave pointing at nothing; the counts go into NbrTPS, NbrTIS and NbrSS.
	''' </summary>
	Private Sub ImportSites()
        Dim NomSite, TypePrim As String
        Dim Site() As String
        Dim RecImp As New ADODB.Recordset
        Dim SrcExport() As String
        Dim NumPri As Integer
		
		ImpStatusBar.Items(0).text = Msg(189)
		
		If ChkDelSites.CheckState = System.Windows.Forms.CheckState.Checked Then
			If MsgBox(Msg(262) & vbCrLf & Msg(264) & vbCrLf & Msg(265), MsgBoxStyle.Question + MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
				ImpStatusBar.Items(2).text = Msg(338)
				Refresh()
				RecImp.Open("TextesPhases", DB, ADODB.CursorTypeEnum.adOpenStatic, ADODB.LockTypeEnum.adLockOptimistic)
				NbrTPS = RecImp.RecordCount
				RecImp.Close()
				DB.Execute("Delete * From TextesPhases")
				RecImp.Open("TextesImages", DB, ADODB.CursorTypeEnum.adOpenStatic, ADODB.LockTypeEnum.adLockOptimistic)
				NbrTIS = RecImp.RecordCount
				RecImp.Close()
				DB.Execute("Delete * From TextesImages")
				RecImp.Open("Sites", DB, ADODB.CursorTypeEnum.adOpenStatic, ADODB.LockTypeEnum.adLockOptimistic)
				NbrSS = RecImp.RecordCount
				RecImp.Close()
				DB.Execute("Delete * From Sites")
			End If
		End If
		
		' Lecture des sites primaires
		NbrSPA = 0
		NbrSPM = 0
		Try
			' Each of the two site files is optional; when one is missing its section is skipped
			' and its counters stay 0.
			If My.Computer.FileSystem.FileExists(CurDir() & "\" & RepImpExp & LstExports.Text & "\SitesPrimaires" & ExtImpExp) Then ' Mono
				ImpStatusBar.Items(0).text = Msg(189) & "  " & Msg(248)
				SrcExport = Split(My.Computer.FileSystem.ReadAllText(RepImpExp & LstExports.Text & "\SitesPrimaires" & ExtImpExp), vbCrLf)
				ProgressBar.Maximum = SrcExport.Length
				For i = 0 To SrcExport.Length - 2
					ProgressBar.Value = i
					Site = Split(SrcExport(i), Sep)
					' A first field with a positive numeric value is a Msg index used as the
					' displayed name (for example "12" shows Msg(12)), but the database always
					' stores the raw field.
					If Val(Site(0)) > 0 Then
						NomSite = Msg(CInt(Site(0)))
					Else
						NomSite = Site(0)
					End If
                    If TrouveEnListe(ListeSites, NomSite) Then
                        ImpStatusBar.Items(2).text = NomSite
                        ' A primary site is identified by its stored name and type. A new row gets
                        ' its number from RecLibre, and SitePri "0" marks the row as primary.
                        RecImp.Open("Select * From Sites Where Nom = '" & Replace(Site(0), "'", "''") & "' And Type = " & CInt(Site(3)), DB, ADODB.CursorTypeEnum.adOpenStatic, ADODB.LockTypeEnum.adLockOptimistic)
                        If RecImp.RecordCount = 0 Then
                            RecImp.AddNew()
                            RecImp.Fields("Num").Value = RecLibre("Sites")
                            RecImp.Fields("Nom").Value = Site(0)
                            RecImp.Fields("Type").Value = Site(3)
                            NbrSPA += 1
                        Else
                            NbrSPM += 1
                        End If
                        RecImp.Fields("SitePri").Value = "0"
                        RecImp.Fields("CoordX").Value = Site(4)
                        RecImp.Fields("CoordY").Value = Site(5)
                        RecImp.Fields("Taille").Value = Site(6)
                        RecImp.Fields("AffType").Value = Site(7)
                        RecImp.Fields("Article").Value = Site(8)
                        RecImp.Update()
                        RecImp.Close()
                    End If
                    Refresh()
				Next 
			End If
			' Lecture des sites secondaires
			NbrSSA = 0
			NbrSSM = 0
			NbrSSI = 0
			' In a secondary line, fields 1 and 2 give the name and type of its primary site, and
			' field 1 also forms the first half of the list label.
			If My.Computer.FileSystem.FileExists(CurDir() & "\" & RepImpExp & LstExports.Text & "\SitesSecondaires" & ExtImpExp) Then ' Mono
				ImpStatusBar.Items(0).text = Msg(189) & "  " & Msg(249)
				ImpStatusBar.Items(1).text = ""
				SrcExport = Split(My.Computer.FileSystem.ReadAllText(RepImpExp & LstExports.Text & "\SitesSecondaires" & ExtImpExp), vbCrLf)
				ProgressBar.Maximum = SrcExport.Length
                For i = 0 To SrcExport.Length - 2
                    ProgressBar.Value = i
                    Site = Split(SrcExport(i), Sep)
                    If Val(Site(0)) > 0 Then
                        NomSite = Msg(CInt(Site(0)))
                    Else
                        NomSite = Site(0)
                    End If
                    If Val(Site(1)) <> 0 Then
                        TypePrim = Msg(CInt(Site(1)))
                    Else
                        TypePrim = Site(1)
                    End If
                    ' This label, the primary's name then the secondary's name, is built the same
                    ' way as in AjouteListeSites, so a selected entry matches here.
                    If TrouveEnListe(ListeSites, TypePrim & " " & NomSite) Then
                        ImpStatusBar.Items(2).text = TypePrim & " " & NomSite
                        Refresh()
                        ' NumPri is 0 when the primary is not in Sites, for example when it was
                        ' not selected or not imported; the secondary is then counted as skipped.
                        NumPri = CherchePrim(Site(1), Site(2))
                        If NumPri <> 0 Then
                            ' A secondary site is matched on name, type and parent number, so the
                            ' same name may exist under different primaries.
                            RecImp.Open("Select * From Sites Where Nom = '" & Replace(Site(0), "'", "''") & "' And Type = " & CInt(Site(3)) & " And SitePri = " & NumPri, DB, ADODB.CursorTypeEnum.adOpenStatic, ADODB.LockTypeEnum.adLockOptimistic)
                            If RecImp.RecordCount = 0 Then
                                RecImp.AddNew()
                                RecImp.Fields("Num").Value = RecLibre("Sites")
                                RecImp.Fields("Nom").Value = Site(0)
                                RecImp.Fields("Type").Value = Site(3)
                                RecImp.Fields("SitePri").Value = NumPri
                                NbrSSA = NbrSSA + 1
                            Else
                                NbrSSM = NbrSSM + 1
                            End If
                            RecImp.Fields("CoordX").Value = Site(4)
                            RecImp.Fields("CoordY").Value = Site(5)
                            RecImp.Fields("Taille").Value = Site(6)
                            RecImp.Fields("AffType").Value = Site(7)
                            RecImp.Fields("Article").Value = Site(8)
                            RecImp.Update()
                            RecImp.Close()
                        Else
                            NbrSSI = NbrSSI + 1
                        End If
                    End If
					Refresh()
				Next 
			End If
		Catch excep As Exception
            MsgBox(Msg(189) & " : " & Msg(255) & " - " & excep.Message, MsgBoxStyle.Critical)
		End Try
	End Sub
	
	''' <summary>
	''' Returns the Num of the first Sites row with that name and type, or 0 when none exists.
	''' SitePri is not tested, and the text routines also use it to resolve sites.
	''' </summary>
	Private Function CherchePrim(ByVal Nom As String, ByVal TypeP As String) As Integer
		Dim Rec As New ADODB.Recordset
		Rec.Open("Select * From Sites Where Nom = '" & Replace(Nom, "'", "''") & "' And Type = " & CInt(TypeP), DB, ADODB.CursorTypeEnum.adOpenStatic, ADODB.LockTypeEnum.adLockOptimistic)
		If Rec.EOF Then
			CherchePrim = 0
		Else
			CherchePrim = Rec.Fields("Num").Value
		End If
		Rec.Close()
	End Function
	
	''' <summary>
	''' Imports image records. A confirmed wipe moves the image files to RepRecup, counts
	''' TextesImages only if ImportSites did not already do so (NbrTIS = 0), then empties
	''' TextesImages and Images.
	''' </summary>
	Private Sub ImportImages()
        Dim Image() As String
        Dim RecImp As New ADODB.Recordset
        Dim SrcExport() As String
        Dim NombreJpg, NbrAjout, NbrModif As Integer

        ImpStatusBar.Items(0).text = Msg(160)

        If ChkDelImages.CheckState = System.Windows.Forms.CheckState.Checked Then
            If MsgBox(Msg(263) & vbCrLf & Msg(265), MsgBoxStyle.Question + MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
                ImpStatusBar.Items(2).text = Msg(338)
                Refresh()
                NombreJpg = SupprimeJpg("Images", RepImages)
                If NbrTIS = 0 Then
                    RecImp.Open("TextesImages", DB, ADODB.CursorTypeEnum.adOpenStatic, ADODB.LockTypeEnum.adLockOptimistic)
                    NbrTIS = RecImp.RecordCount
                    RecImp.Close()
                End If
                DB.Execute("Delete * From TextesImages")
                DB.Execute("Delete * From Images")
            End If
        End If

        NbrAjout = 0
        NbrModif = 0
        Try
            SrcExport = Split(My.Computer.FileSystem.ReadAllText(RepImpExp & LstExports.Text & "\Images" & ExtImpExp), vbCrLf)
            ProgressBar.Maximum = SrcExport.Length
            For i = 0 To SrcExport.Length - 2
                Image = Split(SrcExport(i), Sep)
                ' The image name in field 0 is both the list label and the key, and the file must
                ' stay inside RepImages.
                If TrouveEnListe(ListeImages, Image(0)) AndAlso DansDossier(RepImages, Image(0) & ExtImages) Then
                    ImpStatusBar.Items(2).text = Image(0)
                    ProgressBar.Value = i
                    Refresh()
                    'copier le fichier
                    Try
                        My.Computer.FileSystem.CopyFile(RepImpExp & LstExports.Text & "\" & RepImages & Image(0) & ExtImages, RepImages & Image(0) & ExtImages, True)
                    Catch excep As Exception
                        MsgBox(RepImages & Image(0) & ExtImages & " - " & excep.Message, MsgBoxStyle.OkOnly)
                    End Try
                    ' Upsert on NomImg: a new row gets its number from RecLibre. The other fields
                    ' are overwritten in both cases.
                    RecImp.Open("Select * From Images Where NomImg = '" & Replace(Image(0), "'", "''") & "'", DB, ADODB.CursorTypeEnum.adOpenStatic, ADODB.LockTypeEnum.adLockOptimistic)
                    If RecImp.RecordCount = 0 Then
                        RecImp.AddNew()
                        RecImp.Fields("Num").Value = RecLibre("Images")
                        RecImp.Fields("NomImg").Value = Image(0)
                        NbrAjout += 1
                    Else
                        NbrModif = NbrModif + 1
                    End If
                    RecImp.Fields("XC").Value = Image(1)
                    RecImp.Fields("YC").Value = Image(2)
                    RecImp.Fields("X").Value = Image(3)
                    RecImp.Fields("Y").Value = Image(4)
                    RecImp.Fields("Phase").Value = Image(5)
                    ' Same author rule as ImportPhases, with last name and first name in fields 6
                    ' and 7.
                    If Image(6) = "0" Then
                        RecImp.Fields("Auteur").Value = "0"
                    Else
                        RecImp.Fields("Auteur").Value = ChercheAuteur(Image(6), Image(7))
                    End If
                    RecImp.Fields("Remarque").Value = Image(8)
                    RecImp.Fields("EchXA").Value = Image(9)
                    RecImp.Fields("EchXB").Value = Image(10)
                    RecImp.Fields("EchY").Value = Image(11)
                    RecImp.Fields("EchLong").Value = Image(12)
                    RecImp.Update()
                    RecImp.Close()
                End If
            Next
        Catch excep As Exception
            MsgBox(Msg(160) & " : " & Msg(255), MsgBoxStyle.Critical)
        End Try

        With FenRapport
            .Rapport.Text = .Rapport.Text & Msg(160) & vbCrLf
            .Rapport.Text = .Rapport.Text & Esp & NombreJpg & vbTab & Msg(271) & vbCrLf
            .Rapport.Text = .Rapport.Text & Esp & NbrModif & vbTab & Msg(269) & vbCrLf
            .Rapport.Text = .Rapport.Text & Esp & NbrAjout & vbTab & Msg(270) & vbCrLf & vbCrLf
        End With
    End Sub
	
	''' <summary>
	''' Adds one TextesPhases row for each site named in the file that exists in Sites and has no
	''' row yet; rows already present are left as they are.
	''' </summary>
	Private Sub ImportTxtPhases()
		Dim Site() As String
		Dim SrcExport() As String
		Dim Num As Integer
		Dim RecImp As New ADODB.Recordset
		
		ImpStatusBar.Items(0).text = Msg(174) & "/" & Msg(195)
		
		If ChkDelTxtPhases.CheckState = System.Windows.Forms.CheckState.Checked Then
			' When ImportSites already emptied TextesPhases, NbrTPS is nonzero and no second
			' deletion or question is made.
			If NbrTPS = 0 Then
				' Or evaluates both sides, so the question is always shown; when ChkDelTxtPhases
				' is disabled, because ChkDelSites forced it, the table is emptied whatever the
				' answer.
				If MsgBox(Msg(264), MsgBoxStyle.Question + MsgBoxStyle.YesNo) = MsgBoxResult.Yes Or Not ChkDelTxtPhases.Enabled Then
					RecImp.Open("TextesPhases", DB, ADODB.CursorTypeEnum.adOpenStatic, ADODB.LockTypeEnum.adLockOptimistic)
					NbrTPS = RecImp.RecordCount
					RecImp.Close()
					DB.Execute("Delete * From TextesPhases")
				End If
			End If
		End If
		
		NbrTPI = 0
		NbrTPA = 0
		SrcExport = Split(My.Computer.FileSystem.ReadAllText(RepImpExp & LstExports.Text & "\TextesPhases" & ExtImpExp), vbCrLf)

        ProgressBar.Maximum = SrcExport.Length
        For i = 0 To SrcExport.Length - 2
            Site = Split(SrcExport(i), Sep)
            ImpStatusBar.Items(2).text = Site(0)
            ProgressBar.Value = i
            Refresh()
            ' Each line gives a site name and type resolved through CherchePrim; 0 means no such
            ' site, and the line is counted as skipped.
            Num = CherchePrim(Site(0), Site(1))

            If Num = 0 Then
                NbrTPI += 1
            Else
                RecImp.Open("Select * From TextesPhases Where NumSite = " & Num, DB, ADODB.CursorTypeEnum.adOpenStatic, ADODB.LockTypeEnum.adLockOptimistic)
                If RecImp.RecordCount = 0 Then
                    RecImp.AddNew()
                    RecImp.Fields("NumSite").Value = Num
                    NbrTPA += 1
                    RecImp.Update()
                End If
                RecImp.Close()
            End If
        Next

        With FenRapport
            .Rapport.Text = .Rapport.Text & Msg(174) & " / " & Msg(195) & vbCrLf
            .Rapport.Text = .Rapport.Text & Esp & NbrTPS & vbTab & Msg(271) & vbCrLf
            .Rapport.Text = .Rapport.Text & Esp & NbrTPA & vbTab & Msg(270) & vbCrLf
            .Rapport.Text = .Rapport.Text & Esp & NbrTPI & vbTab & Msg(272) & vbCrLf & vbCrLf
        End With
    End Sub
	
	''' <summary>
	''' Returns the Num of the site with that name, parent number and type, or 0 when none exists.
	''' </summary>
	Private Function ChercheSecond(ByVal Nom As String, ByVal SitePri As Integer, ByVal TypeS As Integer) As Integer
		Dim Rec As New ADODB.Recordset
		Rec.Open("Select * From Sites Where Nom = '" & Replace(Nom, "'", "''") & "' And SitePri = " & SitePri & " And Type = " & TypeS, DB, ADODB.CursorTypeEnum.adOpenStatic, ADODB.LockTypeEnum.adLockOptimistic)
		If Rec.EOF Then
			ChercheSecond = 0
		Else
			ChercheSecond = Rec.Fields("Num").Value
		End If
		Rec.Close()
	End Function
	
	''' <summary>
	''' For each line the image is found by name in field 0. The site is resolved from fields 1 to 4
	''' and the coordinates in fields 5 and 6 are stored through MaJTexteImage. NbrTII counts only
	''' this run's skipped lines, while NbrTIA and NbrTIM are class counters raised inside
	''' MaJTexteImage.
	''' </summary>
	Private Sub ImportTxtImages()
		Dim Site() As String
		Dim SitePri As Integer
		Dim NumImg, SiteA As Integer
		Dim SrcExport() As String
        Dim NbrTII As Integer
        Dim j As Integer
		Dim RecImp As New ADODB.Recordset
		
		ImpStatusBar.Items(0).text = Msg(174) & "/" & Msg(160)
		
		If ChkDelTxtImages.CheckState = System.Windows.Forms.CheckState.Checked Then
			' TextesImages is not emptied again, and the user is not asked, when ImportSites or
			' ImportImages already did so in this run.
			If NbrTIS = 0 Then
				If MsgBox(Msg(265), MsgBoxStyle.Question + MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
					RecImp.Open("TextesImages", DB, ADODB.CursorTypeEnum.adOpenStatic, ADODB.LockTypeEnum.adLockOptimistic)
					NbrTIS = RecImp.RecordCount
					RecImp.Close()
					DB.Execute("Delete * From TextesImages")
				End If
			End If
		End If
		
		NbrTII = 0
		Try
			SrcExport = Split(My.Computer.FileSystem.ReadAllText(RepImpExp & LstExports.Text & "\TextesImages" & ExtImpExp), vbCrLf)

            ProgressBar.Maximum = SrcExport.Length
            For j = 0 To SrcExport.Length - 2
                Site = Split(SrcExport(j), Sep)
                ImpStatusBar.Items(2).text = Site(0)
                ProgressBar.Value = j
                Refresh()
                RecImp.Open("Select * From Images Where NomImg = '" & Replace(Site(0), "'", "''") & "'", DB, ADODB.CursorTypeEnum.adOpenStatic, ADODB.LockTypeEnum.adLockOptimistic)
                If RecImp.EOF Then
                    NumImg = 0
                Else
                    NumImg = RecImp.Fields("Num").Value
                End If
                RecImp.Close()

                ' A line whose image is not in Images is skipped; Images must therefore be
                ' imported first for new images.
                If NumImg = 0 Then
                    NbrTII = NbrTII + 1
                Else
                    ' Field 2 set to "0" means the text belongs to a primary site, named by field
                    ' 1 with type field 4. Otherwise fields 2 and 3 find the primary, and the
                    ' secondary is searched under it.
                    If Site(2) = "0" Then
                        SiteA = CherchePrim(Site(1), Site(4))
                    Else
                        SitePri = CherchePrim(Site(2), Site(3))
                        SiteA = ChercheSecond(Site(1), SitePri, CInt(Site(4)))
                    End If
                    If SiteA = 0 Then
                        NbrTII = NbrTII + 1
                    Else
                        MaJTexteImage(NumImg, SiteA, CInt(Site(5)), CInt(Site(6)))
                    End If
                End If
            Next
        Catch excep As Exception
            MsgBox(Msg(174) & "/" & Msg(160) & " : " & Msg(255), MsgBoxStyle.Critical)
        End Try

        With FenRapport
            .Rapport.Text = .Rapport.Text & Msg(174) & " / " & Msg(160) & vbCrLf
            .Rapport.Text = .Rapport.Text & Esp & NbrTIS & vbTab & Msg(271) & vbCrLf
            .Rapport.Text = .Rapport.Text & Esp & NbrTIM & vbTab & Msg(269) & vbCrLf
            .Rapport.Text = .Rapport.Text & Esp & NbrTIA & vbTab & Msg(270) & vbCrLf
            .Rapport.Text = .Rapport.Text & Esp & NbrTII & vbTab & Msg(272) & vbCrLf & vbCrLf
        End With
    End Sub

    ''' <summary>
    ''' Upsert in TextesImages keyed by the image and site numbers. A missing pair is added and
    ''' counted in NbrTIA, an existing one in NbrTIM, and the coordinates are written in both cases.
    ''' </summary>
    Private Sub MaJTexteImage(ByVal NumImg As Integer, ByVal SiteA As Integer, ByVal X As Integer, ByVal Y As Integer)
        Dim RecImp As New ADODB.Recordset

        RecImp.Open("Select * From TextesImages Where NumImg = " & NumImg & " And Site = " & SiteA, DB, ADODB.CursorTypeEnum.adOpenStatic, ADODB.LockTypeEnum.adLockOptimistic)
        If RecImp.RecordCount = 0 Then
            RecImp.AddNew()
            RecImp.Fields("Site").Value = SiteA
            RecImp.Fields("NumImg").Value = NumImg
            NbrTIA = NbrTIA + 1
        Else
            NbrTIM = NbrTIM + 1
        End If
        RecImp.Fields("CoordX").Value = X
        RecImp.Fields("CoordY").Value = Y
        RecImp.Update()
        RecImp.Close()
    End Sub
	
	Private Sub BtnOk_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles BtnOk.Click
		Cursor = System.Windows.Forms.Cursors.WaitCursor
		' Sites are read again so that the rest of the program sees the imported sites.
		If NbrSSA + NbrSPA + NbrSS + NbrSPM + NbrSSM + NbrSSI > 0 Then LectureSites()
		LectureSites()
		
        ' The position is saved in FenImportLeft and FenImportTop, which FenImport_Load reads back
        ' the next time the form opens.
        FenImportLeft = Left
        FenImportTop = Top
		
		Cursor = System.Windows.Forms.Cursors.Default
		Close()
		Dispose()
	End Sub
	
	''' <summary>
	''' True when one of the selected items of Liste has exactly the text Nom. With nothing selected
	''' it returns False, so each import routine that checks it skips every line.
	''' </summary>
	Private Function TrouveEnListe(ByRef Liste As System.Windows.Forms.ListBox, ByVal Nom As String) As Boolean
		Dim i As Integer
		
		TrouveEnListe = False
		For i = 0 To Liste.SelectedItems.Count - 1
			If Liste.SelectedItems(i).ToString = Nom Then
				TrouveEnListe = True
				Exit For
			End If
		Next 
	End Function
	
	''' <summary>
	''' True only when Nom, combined with Dossier, resolves to a full path inside Dossier. For
	''' example "..\x.jpg" resolves to the parent folder and gives False, and any exception from
	''' GetFullPath also gives False.
	''' </summary>
	Private Function DansDossier(ByVal Dossier As String, ByVal Nom As String) As Boolean
		Try
			' Mono: \ is no separator for GetFullPath; both parts take the system's separator.
			Dossier = Dossier.Replace("\"c, IO.Path.DirectorySeparatorChar)
			Nom = Nom.Replace("\"c, IO.Path.DirectorySeparatorChar)
			Dim Base As String = IO.Path.GetFullPath(Dossier)
			' The trailing separator stops a sibling folder with a longer name from matching: base
			' "C:\img\" does not prefix "C:\img2\a.jpg", while "C:\img" would.
			If Not Base.EndsWith(IO.Path.DirectorySeparatorChar.ToString) Then Base &= IO.Path.DirectorySeparatorChar
			Dim Chemin As String = IO.Path.GetFullPath(IO.Path.Combine(Dossier, Nom))
			Return Chemin.StartsWith(Base, StringComparison.OrdinalIgnoreCase)
		Catch
			Return False
		End Try
	End Function
	
	''' <summary>
	''' Fills ListeLangues from the export's Messages file and selects every language. Each
	''' SetSelected raises SelectedIndexChanged, which enables ChkDelMessages;
	''' LstExports_SelectedIndexChanged sets that checkbox again right after this call.
	''' </summary>
	Private Sub ChargeListeLangues()
		Dim SrcLibMsg() As String
		Dim i As Integer
		
		ListeLangues.Items.Clear()
		
		If My.Computer.FileSystem.FileExists(CurDir() & "\" & RepImpExp & LstExports.Text & "\Messages" & ExtImpExp) Then ' Mono
			SrcLibMsg = Split(My.Computer.FileSystem.ReadAllText(RepImpExp & LstExports.Text & "\Messages" & ExtImpExp), vbCrLf)
            For i = 0 To SrcLibMsg.Length - 2
                ListeLangues.Items.Add(SrcLibMsg(i))
            Next
            For i = ListeLangues.Items.Count - 1 To 0 Step -1
                ListeLangues.SetSelected(i, True)
            Next
		End If
	End Sub
	
	''' <summary>
	''' Labels are "two-digit day, space, name"; for example "7" and "Lune" give "07 Lune", the form
	''' that ImportPhases compares against. All entries start selected.
	''' </summary>
	Private Sub ChargeListePhases()
		Dim Phase() As String
        Dim SrcRead() As String
		Dim i As Integer
		
		ListePhases.Items.Clear()
		
		If My.Computer.FileSystem.FileExists(CurDir() & "\" & RepImpExp & LstExports.Text & "\Phases" & ExtImpExp) Then ' Mono
            SrcRead = Split(My.Computer.FileSystem.ReadAllText(RepImpExp & LstExports.Text & "\Phases" & ExtImpExp), vbCrLf)
            For i = 0 To SrcRead.Length - 2
                Phase = Split(SrcRead(i), Sep)
                ListePhases.Items.Add(Format(CInt(Phase(0)), "00") & " " & Phase(1))
            Next
            For i = ListePhases.Items.Count - 1 To 0 Step -1
                ListePhases.SetSelected(i, True)
            Next
        End If
	End Sub
	
	''' <summary>
	''' Same label format as for phases, the one ImportCartes compares against. Selecting every
	''' entry leaves ChkDelCartes enabled through ListeCartes_SelectedIndexChanged.
	''' </summary>
	Private Sub ChargeListeCartes()
        Dim Carte() As String
		Dim SrcRead() As String
		Dim i As Integer
		
		ListeCartes.Items.Clear()
		
		If My.Computer.FileSystem.FileExists(CurDir() & "\" & RepImpExp & LstExports.Text & "\Cartes" & ExtImpExp) Then ' Mono
            SrcRead = Split(My.Computer.FileSystem.ReadAllText(RepImpExp & LstExports.Text & "\Cartes" & ExtImpExp), vbCrLf)
            For i = 0 To SrcRead.Length - 2
                Carte = Split(SrcRead(i), Sep)
                ListeCartes.Items.Add(Format(CInt(Carte(0)), "00") & " " & Carte(1))
            Next
            For i = ListeCartes.Items.Count - 1 To 0 Step -1
                ListeCartes.SetSelected(i, True)
            Next
        End If
    End Sub
	
	''' <summary>
	''' Images are listed by their bare name, the key used by ImportImages; all start selected, so
	''' ChkDelImages stays enabled.
	''' </summary>
	Private Sub ChargeListeImages()
        Dim Image() As String
		Dim SrcRead() As String
		Dim i As Integer
		
		ListeImages.Items.Clear()
		
		If My.Computer.FileSystem.FileExists(CurDir() & "\" & RepImpExp & LstExports.Text & "\Images" & ExtImpExp) Then ' Mono
            SrcRead = Split(My.Computer.FileSystem.ReadAllText(RepImpExp & LstExports.Text & "\Images" & ExtImpExp), vbCrLf)
            For i = 0 To SrcRead.Length - 2
                Image = Split(SrcRead(i), Sep)
                ListeImages.Items.Add(Image(0))
            Next
            For i = ListeImages.Items.Count - 1 To 0 Step -1
                ListeImages.SetSelected(i, True)
            Next
        End If
	End Sub
	
	''' <summary>
	''' Primary sites are listed first and then secondary sites, in one list; selecting all leaves
	''' ChkDelSites enabled.
	''' </summary>
	Private Sub ChargeListeSites()
        ListeSites.Items.Clear()

        AjouteListeSites("\SitesPrimaires")
        AjouteListeSites("\SitesSecondaires")

        For i = ListeSites.Items.Count - 1 To 0 Step -1
            ListeSites.SetSelected(i, True)
        Next
    End Sub
	
	''' <summary>
	''' Builds each label from field 0 and field 1, each turned into Msg(n) when numeric. Field 1
	''' set to "0" marks a primary and gives field 0 alone. Otherwise the label is field 1, a space,
	''' then field 0, for example "Port;Nord" gives "Nord Port", which is the label ImportSites
	''' compares against.
	''' </summary>
	Private Sub AjouteListeSites(ByVal FichSites As String)
        Dim Site() As String
        Dim SrcRead() As String
        Dim NomSite, TypePrim As String
        
        If My.Computer.FileSystem.FileExists(CurDir() & "\" & RepImpExp & LstExports.Text & FichSites & ExtImpExp) Then ' Mono
            SrcRead = Split(My.Computer.FileSystem.ReadAllText(RepImpExp & LstExports.Text & FichSites & ExtImpExp), vbCrLf)
            For i = 0 To SrcRead.Length - 2
                Site = Split(SrcRead(i), Sep)
                TypePrim = Site(0)
                If Val(TypePrim) <> 0 Then TypePrim = Msg(CInt(TypePrim))
                NomSite = Site(1)
                If NomSite <> "0" Then
                    If Val(NomSite) <> 0 Then
                        NomSite = Msg(CInt(NomSite)) & " " & TypePrim
                    Else
                        NomSite = NomSite & " " & TypePrim
                    End If
                Else
                    NomSite = TypePrim
                End If
                ListeSites.Items.Add(NomSite)
            Next
        End If
    End Sub
	
	''' <summary>
	''' The list buttons share one area: TxtListe takes the category title and only the chosen list
	''' stays visible.
	''' </summary>
	Private Sub BtnPhases_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles BtnPhases.Click
		TxtListe.text = Msg(195)
		CacheListes()
		ListePhases.Visible = True
	End Sub
	
	Private Sub BtnCartes_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles BtnCartes.Click
		TxtListe.text = Msg(229)
		CacheListes()
		ListeCartes.Visible = True
	End Sub
	
	Private Sub BtnMessages_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles BtnMessages.Click
		TxtListe.text = Msg(172)
		CacheListes()
		ListeLangues.Visible = True
	End Sub
	
	Private Sub BtnImages_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnImages.Click
		TxtListe.text = Msg(160)
		CacheListes()
		ListeImages.Visible = True
	End Sub
	
	Private Sub BtnSites_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles BtnSites.Click
		TxtListe.text = Msg(189)
		CacheListes()
		ListeSites.Visible = True
	End Sub
	
	''' <summary>
	''' Hides every selection list before one is shown.
	''' </summary>
	Private Sub CacheListes()
		ListePhases.Visible = False
		ListeCartes.Visible = False
		ListeLangues.Visible = False
		ListeSites.Visible = False
		ListeImages.Visible = False
	End Sub
	
	Private Sub ChkDelImages_CheckStateChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles ChkDelImages.CheckStateChanged
		' Wiping Images or Sites already empties TextesImages in the import routines, so while
		' either is ticked the image-text wipe is forced on and locked. When both are off it is
		' unticked and enabled only if image texts are imported.
		If ChkDelImages.CheckState = System.Windows.Forms.CheckState.Checked Then
			ChkDelTxtImages.Enabled = False
			ChkDelTxtImages.CheckState = System.Windows.Forms.CheckState.Checked
		Else
			If ChkDelSites.CheckState = System.Windows.Forms.CheckState.Checked Then
				ChkDelTxtImages.Enabled = False
				ChkDelTxtImages.CheckState = System.Windows.Forms.CheckState.Checked
			Else
				ChkDelTxtImages.Enabled = (ChkTxtImages.CheckState = System.Windows.Forms.CheckState.Checked)
				ChkDelTxtImages.CheckState = System.Windows.Forms.CheckState.Unchecked
			End If
		End If
	End Sub
	
	Private Sub ChkDelSites_CheckStateChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles ChkDelSites.CheckStateChanged
		' A site wipe also empties both text tables, so both text-wipe boxes are forced on and
		' locked. When it is turned off, the image-text box still stays locked if ChkDelImages is
		' ticked.
		If ChkDelSites.CheckState = System.Windows.Forms.CheckState.Checked Then
			ChkDelTxtImages.Enabled = False
			ChkDelTxtImages.CheckState = System.Windows.Forms.CheckState.Checked
			ChkDelTxtPhases.Enabled = False
			ChkDelTxtPhases.CheckState = System.Windows.Forms.CheckState.Checked
		Else
			ChkDelTxtPhases.Enabled = (ChkTxtPhases.CheckState = System.Windows.Forms.CheckState.Checked)
			ChkDelTxtPhases.CheckState = System.Windows.Forms.CheckState.Unchecked
			If ChkDelImages.CheckState = System.Windows.Forms.CheckState.Checked Then
				ChkDelTxtImages.Enabled = False
				ChkDelTxtImages.CheckState = System.Windows.Forms.CheckState.Checked
			Else
				ChkDelTxtImages.Enabled = (ChkTxtImages.CheckState = System.Windows.Forms.CheckState.Checked)
				ChkDelTxtImages.CheckState = System.Windows.Forms.CheckState.Unchecked
			End If
		End If
	End Sub
	
	''' <summary>
	''' Restores the saved position, sets every caption and tooltip from Msg, and lists the
	''' subfolders of RepImpExp in LstExports. The first folder becomes the current entry, and a
	''' warning is shown when there is none.
	''' </summary>
	Private Sub FenImport_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
		Dim i As Integer
		
        Left = FenImportLeft
        Top = FenImportTop
        Text = Msg(242)

		ToolTip.Active = InfoBulles
		
		ToolTip.SetToolTip(LstExports, Msg(252))
        TxtExports.Text = Msg(252)
		
		TxtDossierImpExp.Text = CurDir() & "\" & RepImpExp
		ToolTip.SetToolTip(TxtDossierImpExp, Msg(336))
		ToolTip.SetToolTip(BtnOk, Msg(274))
		BtnImport.text = Msg(242)
		ToolTip.SetToolTip(BtnImport, Msg(350))
		BtnPhases.text = Msg(257)
		ToolTip.SetToolTip(BtnPhases, Msg(351) & " " & Msg(195))
		BtnCartes.text = Msg(257)
		ToolTip.SetToolTip(BtnCartes, Msg(351) & " " & Msg(229))
		BtnMessages.text = Msg(257)
		ToolTip.SetToolTip(BtnMessages, Msg(351) & " " & Msg(175))
		BtnSites.text = Msg(257)
		ToolTip.SetToolTip(BtnSites, Msg(351) & " " & Msg(189))
		BtnImages.text = Msg(257)
		ToolTip.SetToolTip(BtnImages, Msg(351) & " " & Msg(160))
		
		ToolTip.SetToolTip(ChkDelCartes, Msg(352))
		ToolTip.SetToolTip(ChkDelImages, Msg(352))
		ToolTip.SetToolTip(ChkDelMessages, Msg(352))
		ToolTip.SetToolTip(ChkDelSites, Msg(352))
		ToolTip.SetToolTip(ChkDelTxtImages, Msg(352))
		ToolTip.SetToolTip(ChkDelTxtPhases, Msg(352))
		ToolTip.SetToolTip(ChkCartes, Msg(353))
		ToolTip.SetToolTip(ChkImages, Msg(353))
		ToolTip.SetToolTip(ChkMessages, Msg(353))
		ToolTip.SetToolTip(ChkParam, Msg(353))
		ToolTip.SetToolTip(ChkPhases, Msg(353))
		ToolTip.SetToolTip(ChkSites, Msg(353))
		ToolTip.SetToolTip(ChkTxtImages, Msg(353))
		ToolTip.SetToolTip(ChkTxtPhases, Msg(353))
		
		TxtExport.text = Msg(258)
		TxtSupprime.text = Msg(170)
		TxtMessages.text = Msg(172)
		TxtParam.text = Msg(44)
		TxtPhases.text = Msg(195)
		TxtTxtPhases.text = Msg(174) & "/" & Msg(195)
		TxtCartes.text = Msg(229)
		TxtImages.text = Msg(160)
		TxtTxtImages.text = Msg(174) & "/" & Msg(160)
		TxtSites.text = Msg(189)
		
		For i = 0 To My.Computer.FileSystem.GetDirectories(RepImpExp).Count - 1
			LstExports.Items.Add(My.Computer.FileSystem.GetName(My.Computer.FileSystem.GetDirectories(RepImpExp)(i)))
		Next 
		If LstExports.Items.Count > 0 Then
			LstExports.Text = LstExports.Items(0).ToString
		Else
			MsgBox(Msg(256), MsgBoxStyle.Exclamation)
		End If
		LangueSelect = Langue
	End Sub
	
	Private Sub LstExports_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles LstExports.SelectedIndexChanged
		Dim SrcExport As String
		Dim FbExport As IO.StreamReader
		
		' Every category is first disabled, unticked and emptied, so that nothing from the
		' previously chosen folder remains if the header check fails.
		TxtDate.Text = ""
		BtnImport.Enabled = False
		
		ZoneCaract.Enabled = False
		ChkMessages.Enabled = False
		ChkMessages.CheckState = System.Windows.Forms.CheckState.Unchecked
		ChkDelMessages.Enabled = False
		ChkDelMessages.CheckState = System.Windows.Forms.CheckState.Unchecked
        BtnMessages.Visible = False
		ChkParam.Enabled = False
		ChkParam.CheckState = System.Windows.Forms.CheckState.Unchecked
		ChkPhases.Enabled = False
		ChkPhases.CheckState = System.Windows.Forms.CheckState.Unchecked
        BtnPhases.Visible = False
		ChkTxtPhases.Enabled = False
		ChkTxtPhases.CheckState = System.Windows.Forms.CheckState.Unchecked
		ChkDelTxtPhases.Enabled = False
		ChkDelTxtPhases.CheckState = System.Windows.Forms.CheckState.Unchecked
		ChkCartes.Enabled = False
		ChkCartes.CheckState = System.Windows.Forms.CheckState.Unchecked
		ChkDelCartes.Enabled = False
		ChkDelCartes.CheckState = System.Windows.Forms.CheckState.Unchecked
        BtnCartes.Visible = False
		ChkSites.Enabled = False
		ChkSites.CheckState = System.Windows.Forms.CheckState.Unchecked
		ChkDelSites.Enabled = False
		ChkDelSites.CheckState = System.Windows.Forms.CheckState.Unchecked
        BtnSites.Visible = False
		ChkImages.Enabled = False
		ChkImages.CheckState = System.Windows.Forms.CheckState.Unchecked
		ChkDelImages.Enabled = False
		ChkDelImages.CheckState = System.Windows.Forms.CheckState.Unchecked
        BtnImages.Visible = False
		ChkTxtImages.Enabled = False
		ChkTxtImages.CheckState = System.Windows.Forms.CheckState.Unchecked
		ChkDelTxtImages.Enabled = False
		ChkDelTxtImages.CheckState = System.Windows.Forms.CheckState.Unchecked
		CacheListes()
		DefMessages.text = ""
		DefParam.text = ""
		DefPhases.text = ""
		DefTxtPhases.text = ""
		DefCartes.text = ""
		DefSites.text = ""
		DefImages.text = ""
		DefTxtImages.text = ""
		TxtListe.text = ""
		
		' Mono's FileExists misses a relative path with only \ separators: given from the current folder.
		If Not My.Computer.FileSystem.FileExists(CurDir() & "\" & RepImpExp & LstExports.Text & "\" & NomImpExp & ExtImpExp) Then
			MsgBox(Msg(255), MsgBoxStyle.Critical)
		Else
			FbExport = My.Computer.FileSystem.OpenTextFileReader(RepImpExp & LstExports.Text & "\" & NomImpExp & ExtImpExp)
			SrcExport = FbExport.ReadLine
			' A version mismatch leaves the import button disabled and stops reading.
			If FbExport.ReadLine <> VersionImpExp Then 
				TxtDate.Text = Msg(337)
				MsgBox(Msg(337), MsgBoxStyle.Critical)
				FbExport.Close()
				Exit Sub
			End If
			BtnImport.Enabled = True
			ZoneCaract.Enabled = True
			TxtDate.Text = FbExport.ReadLine ' date
			SrcExport = FbExport.ReadLine
			SrcExport = FbExport.ReadLine
			
			ChargeListeLangues()
			' Code "1" disables a category and hides its list button. Messages codes "2" and "3"
			' tick it; ticking raises ChkMessages_CheckedChanged, which enables ChkDelMessages.
			ChkMessages.Enabled = Mid(SrcExport, 1, 1) <> "1"
			ChkDelMessages.Enabled = Mid(SrcExport, 1, 1) <> "1"
            BtnMessages.Visible = Mid(SrcExport, 1, 1) <> "1"
			Select Case Mid(SrcExport, 1, 1)
				Case "1"
					DefMessages.text = Msg(244)
				Case "2"
					DefMessages.text = Msg(245)
					ChkMessages.CheckState = System.Windows.Forms.CheckState.Checked
				Case "3"
					DefMessages.text = Msg(246)
					ChkMessages.CheckState = System.Windows.Forms.CheckState.Checked
			End Select
			SrcExport = FbExport.ReadLine
			SrcExport = FbExport.ReadLine
			ChkParam.Enabled = Mid(SrcExport, 1, 1) <> "1"
            Select Case Mid(SrcExport, 1, 1)
                Case "1"
                    DefParam.text = Msg(244)
                Case "2"
                    DefParam.text = Msg(245)
                    ChkParam.CheckState = System.Windows.Forms.CheckState.Checked
            End Select
            SrcExport = FbExport.ReadLine
			SrcExport = FbExport.ReadLine
			
			ChargeListePhases()
			ChkPhases.Enabled = Mid(SrcExport, 1, 1) <> "1"
			BtnPhases.Visible = Mid(SrcExport, 1, 1) <> "1"
            Select Case Mid(SrcExport, 1, 1)
                Case "1"
                    DefPhases.text = Msg(244)
                Case "2"
                    DefPhases.text = Msg(245)
                    ChkPhases.CheckState = System.Windows.Forms.CheckState.Checked
                Case "3"
                    DefPhases.text = Msg(246)
                    ChkPhases.CheckState = System.Windows.Forms.CheckState.Checked
            End Select
            SrcExport = FbExport.ReadLine
			SrcExport = FbExport.ReadLine
			ChkTxtPhases.Enabled = Mid(SrcExport, 1, 1) <> "1"
			ChkDelTxtPhases.Enabled = Mid(SrcExport, 1, 1) <> "1"
            ' For text categories, codes "1" and "2" consume one more line, and a "4" at its start
            ' appends message 250 to the description. Other codes read no extra line, so the
            ' following categories are read one line earlier.
            Select Case Mid(SrcExport, 1, 1)
                Case "1"
                    DefTxtPhases.text = Msg(244)
                    SrcExport = FbExport.ReadLine
                Case "2"
                    DefTxtPhases.text = Msg(245)
                    SrcExport = FbExport.ReadLine
                    If Mid(SrcExport, 1, 1) = "4" Then DefTxtPhases.text = DefTxtPhases.text & " - " & Msg(250)
                    ChkTxtPhases.CheckState = System.Windows.Forms.CheckState.Checked
            End Select
            SrcExport = FbExport.ReadLine
			SrcExport = FbExport.ReadLine
			
			ChargeListeCartes()
			ChkCartes.Enabled = Mid(SrcExport, 1, 1) <> "1"
			ChkDelCartes.Enabled = Mid(SrcExport, 1, 1) <> "1"
            BtnCartes.Visible = Mid(SrcExport, 1, 1) <> "1"
            Select Case Mid(SrcExport, 1, 1)
                Case "1"
                    DefCartes.text = Msg(244)
                Case "2"
                    DefCartes.text = Msg(245)
                    ChkCartes.CheckState = System.Windows.Forms.CheckState.Checked
                Case "3"
                    DefCartes.text = Msg(246)
                    ChkCartes.CheckState = System.Windows.Forms.CheckState.Checked
            End Select
            SrcExport = FbExport.ReadLine
			SrcExport = FbExport.ReadLine
			
			ChargeListeImages()
			ChkImages.Enabled = Mid(SrcExport, 1, 1) <> "1"
			ChkDelImages.Enabled = Mid(SrcExport, 1, 1) <> "1"
            BtnImages.Visible = Mid(SrcExport, 1, 1) <> "1"
            Select Case Mid(SrcExport, 1, 1)
                Case "1"
                    DefImages.text = Msg(244)
                Case "2"
                    DefImages.text = Msg(245)
                    ChkImages.CheckState = System.Windows.Forms.CheckState.Checked
                Case "3"
                    DefImages.text = Msg(246)
                    ChkImages.CheckState = System.Windows.Forms.CheckState.Checked
                ' Besides "2" and "3", code "7" also ticks images by default.
                Case "7"
                    DefImages.text = Msg(247)
                    ChkImages.CheckState = System.Windows.Forms.CheckState.Checked
            End Select
            SrcExport = FbExport.ReadLine
			SrcExport = FbExport.ReadLine
			ChkTxtImages.Enabled = Mid(SrcExport, 1, 1) <> "1"
			ChkDelTxtImages.Enabled = Mid(SrcExport, 1, 1) <> "1"
            Select Case Mid(SrcExport, 1, 1)
                Case "1"
                    DefTxtImages.text = Msg(244)
                    SrcExport = FbExport.ReadLine
                Case "2"
                    DefTxtImages.text = Msg(245)
                    SrcExport = FbExport.ReadLine
                    If Mid(SrcExport, 1, 1) = "4" Then DefTxtImages.text = DefTxtImages.text & " - " & Msg(250)
                    ChkTxtImages.CheckState = System.Windows.Forms.CheckState.Checked
                ' Code "8" ticks image texts and, like "2", reads the extra line.
                Case "8"
                    DefTxtImages.text = Msg(160)
                    SrcExport = FbExport.ReadLine
                    If Mid(SrcExport, 1, 1) = "4" Then DefTxtImages.text = DefTxtImages.text & " - " & Msg(250)
                    ChkTxtImages.CheckState = System.Windows.Forms.CheckState.Checked
            End Select
            SrcExport = FbExport.ReadLine
			SrcExport = FbExport.ReadLine
			
			ChargeListeSites()
			ChkSites.Enabled = Mid(SrcExport, 1, 1) <> "1"
			ChkDelSites.Enabled = Mid(SrcExport, 1, 1) <> "1"
            BtnSites.Visible = Mid(SrcExport, 1, 1) <> "1"
            Select Case Mid(SrcExport, 1, 1)
                Case "1"
                    DefSites.text = Msg(244)
                Case "2"
                    DefSites.text = Msg(245)
                    ChkSites.CheckState = System.Windows.Forms.CheckState.Checked
                Case "3"
                    DefSites.text = Msg(246)
                    ChkSites.CheckState = System.Windows.Forms.CheckState.Checked
                ' Codes "5" and "6" tick sites for export files holding only primary or only
                ' secondary sites.
                Case "5" ' primaire
                    DefSites.text = Msg(248)
                    ChkSites.CheckState = System.Windows.Forms.CheckState.Checked
                Case "6" ' secondaires
                    DefSites.text = Msg(249)
                    ChkSites.CheckState = System.Windows.Forms.CheckState.Checked
            End Select
            FbExport.Close()
		End If
	End Sub
	
	''' <summary>
	''' Scans Auteurs for a row whose last name and first name both match, and returns its Num. When
	''' there is no match, a new author is created with the first number n, counting from 1, for
	''' which NomAuteur(n, 1) returns Msg(228), and NbrAut is increased.
	''' </summary>
	Private Function ChercheAuteur(ByVal Nom As String, ByVal Prenom As String) As Integer
		Dim Rec As New ADODB.Recordset
		Dim Trouve As Boolean
		
		Trouve = False
		Rec.Open("Auteurs", DB, ADODB.CursorTypeEnum.adOpenStatic, ADODB.LockTypeEnum.adLockOptimistic)
		While Not Rec.EOF And Not Trouve
			If Rec.Fields("Nom").Value.ToString = Nom And Rec.Fields("Prenom").Value.ToString = Prenom Then
				Trouve = True
				ChercheAuteur = Rec.Fields("Num").Value
			Else
				Rec.MoveNext()
			End If
		End While
		If Not Trouve Then
			ChercheAuteur = 1
			Do While NomAuteur(ChercheAuteur, 1) <> Msg(228)
				ChercheAuteur = ChercheAuteur + 1
            Loop
            Rec.AddNew()
            Rec.Fields("Num").Value = ChercheAuteur
            Rec.Fields("Nom").Value = Nom
            Rec.Fields("Prenom").Value = Prenom
            Rec.Update()
            NbrAut = NbrAut + 1
        End If
        Rec.Close()
    End Function

    ''' <summary>
    ''' For each row of Table, moves Rep + NomImg + ExtImages to the same relative path under
    ''' RepRecup, overwriting any file there, and returns how many moves worked. Failed moves are
    ''' skipped silently; the rows themselves are not deleted here, the callers delete them.
    ''' </summary>
    Function SupprimeJpg(ByVal Table As String, ByVal Rep As String) As Integer
        Dim Rec As New ADODB.Recordset

        SupprimeJpg = 0
        Rec.Open(Table, DB, ADODB.CursorTypeEnum.adOpenStatic, ADODB.LockTypeEnum.adLockOptimistic)
        Do While Not Rec.EOF
            Try
                My.Computer.FileSystem.MoveFile(Rep & Rec.Fields("NomImg").Value.ToString & ExtImages, RepRecup & Rep & Rec.Fields("NomImg").Value.ToString & ExtImages, True)
                SupprimeJpg = SupprimeJpg + 1
            Catch
            End Try
            Rec.MoveNext()
        Loop
        Rec.Close()
    End Function

    Private Sub VerifTextePhase()
        'vérifie qu'un site est défini pour textephase
        Dim NumTaille, Tailmax As Integer
        Dim Rec As New ADODB.Recordset

        ' Acts only when phase texts were wiped and none added. One TextesPhases row is then
        ' created for the primary site with the largest Taille; with sizes 3, 7, 7 the first 7
        ' wins, and with no positive size NumTaille stays 0.
        If NbrTPS <> 0 And NbrTPA = 0 Then
            Tailmax = 0
            Rec.Open("Sites", DB, ADODB.CursorTypeEnum.adOpenStatic, ADODB.LockTypeEnum.adLockOptimistic)
            Do While Not Rec.EOF
                If Rec.Fields("SitePri").Value.ToString = "0" And CInt(Rec.Fields("Taille").Value) > Tailmax Then
                    Tailmax = Rec.Fields("Taille").Value
                    NumTaille = Rec.Fields("Num").Value
                End If
                Rec.MoveNext()
            Loop
            Rec.Close()
            Rec.Open("TextesPhases", DB, ADODB.CursorTypeEnum.adOpenStatic, ADODB.LockTypeEnum.adLockOptimistic)
            Rec.AddNew()
            Rec.Fields("NumSite").Value = NumTaille
            Rec.Update()
            Rec.Close()
            NbrTPA = NbrTPA + 1
        End If
    End Sub

	Private Sub ListeImages_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ListeImages.SelectedIndexChanged
		
		' A wipe deletes every row while only the selected items are imported back, so
		' ChkDelImages is allowed only while all images are selected; otherwise it is unticked and
		' disabled.
		If ListeImages.SelectedItems.Count < ListeImages.Items.Count Then
			ChkDelImages.Enabled = False
			ChkDelImages.Checked = False
		Else
			ChkDelImages.Enabled = True
		End If
		
	End Sub
	
	Private Sub ListeCartes_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ListeCartes.SelectedIndexChanged
		
		' Same rule for maps: wiping Cartes is allowed only while every map is selected.
		If ListeCartes.SelectedItems.Count < ListeCartes.Items.Count Then
			ChkDelCartes.Enabled = False
			ChkDelCartes.Checked = False
		Else
			ChkDelCartes.Enabled = True
		End If
		
	End Sub
	
	Private Sub ListeSites_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ListeSites.SelectedIndexChanged
		
		' Same rule for sites; unticking ChkDelSites here also raises its CheckStateChanged
		' handler, which unlocks the text-wipe boxes.
		If ListeSites.SelectedItems.Count < ListeSites.Items.Count Then
			ChkDelSites.Enabled = False
			ChkDelSites.Checked = False
		Else
			ChkDelSites.Enabled = True
		End If
		
	End Sub
End Class
