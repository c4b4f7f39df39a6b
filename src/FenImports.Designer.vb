<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class FenImports
	Inherits System.Windows.Forms.Form

	<System.Diagnostics.DebuggerNonUserCode()> Protected Overrides Sub Dispose(ByVal Disposing As Boolean)
		If Disposing Then
			If Not components Is Nothing Then
				components.Dispose()
			End If
		End If
		MyBase.Dispose(Disposing)
	End Sub

	Private components As System.ComponentModel.IContainer
	Public ToolTip As System.Windows.Forms.ToolTip
	Public WithEvents ListeImages As System.Windows.Forms.ListBox
    Public WithEvents ListeSites As System.Windows.Forms.ListBox
    Public WithEvents ListeLangues As System.Windows.Forms.ListBox
    Public WithEvents ListeCartes As System.Windows.Forms.ListBox
	Public WithEvents _StatusBar_Panel1 As System.Windows.Forms.ToolStripStatusLabel
	Public WithEvents _StatusBar_Panel3 As System.Windows.Forms.ToolStripStatusLabel
	Public WithEvents ImpStatusBar As System.Windows.Forms.StatusStrip
	Public WithEvents ChkDelPhases As System.Windows.Forms.CheckBox
	Public WithEvents ChkDelTxtImages As System.Windows.Forms.CheckBox
	Public WithEvents ChkDelImages As System.Windows.Forms.CheckBox
	Public WithEvents ChkDelSites As System.Windows.Forms.CheckBox
	Public WithEvents ChkDelMessages As System.Windows.Forms.CheckBox
	Public WithEvents ChkDelCartes As System.Windows.Forms.CheckBox
	Public WithEvents ChkDelTxtPhases As System.Windows.Forms.CheckBox
	Public WithEvents BtnSites As System.Windows.Forms.Button
	Public WithEvents BtnMessages As System.Windows.Forms.Button
    Public WithEvents ListePhases As System.Windows.Forms.ListBox
	Public WithEvents BtnPhases As System.Windows.Forms.Button
	Public WithEvents ChkTxtImages As System.Windows.Forms.CheckBox
	Public WithEvents ChkImages As System.Windows.Forms.CheckBox
	Public WithEvents ChkSites As System.Windows.Forms.CheckBox
	Public WithEvents ChkMessages As System.Windows.Forms.CheckBox
	Public WithEvents ChkCartes As System.Windows.Forms.CheckBox
	Public WithEvents ChkTxtPhases As System.Windows.Forms.CheckBox
	Public WithEvents ChkPhases As System.Windows.Forms.CheckBox
	Public WithEvents LstExports As System.Windows.Forms.ComboBox
	Public WithEvents BtnOk As System.Windows.Forms.Button
	Public WithEvents TxtSupprime As System.Windows.Forms.Label
    Public WithEvents TxtExport As System.Windows.Forms.Label
    Public WithEvents TxtListe As System.Windows.Forms.Label
	Public WithEvents DefTxtImages As System.Windows.Forms.Label
	Public WithEvents DefImages As System.Windows.Forms.Label
	Public WithEvents DefSites As System.Windows.Forms.Label
	Public WithEvents DefMessages As System.Windows.Forms.Label
	Public WithEvents DefCartes As System.Windows.Forms.Label
	Public WithEvents DefTxtPhases As System.Windows.Forms.Label
	Public WithEvents DefPhases As System.Windows.Forms.Label
	Public WithEvents TxtTxtImages As System.Windows.Forms.Label
	Public WithEvents TxtImages As System.Windows.Forms.Label
	Public WithEvents TxtSites As System.Windows.Forms.Label
	Public WithEvents TxtMessages As System.Windows.Forms.Label
	Public WithEvents TxtCartes As System.Windows.Forms.Label
	Public WithEvents TxtTxtPhases As System.Windows.Forms.Label
	Public WithEvents TxtPhases As System.Windows.Forms.Label
	Public WithEvents TxtDate As System.Windows.Forms.Label
    Public WithEvents TxtExports As System.Windows.Forms.Label

	'REMARQUE : la procédure suivante est requise par le Concepteur Windows Form
	'Elle peut être modifiée à l'aide du Concepteur Windows Form.  
	'Ne la modifiez pas à l'aide de l'éditeur de code.
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
		Me.components = New System.ComponentModel.Container()
		Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FenImports))
		Me.ToolTip = New System.Windows.Forms.ToolTip(Me.components)
		Me.ListeImages = New System.Windows.Forms.ListBox()
		Me.ListeSites = New System.Windows.Forms.ListBox()
		Me.ListeLangues = New System.Windows.Forms.ListBox()
		Me.ListeCartes = New System.Windows.Forms.ListBox()
		Me.ImpStatusBar = New System.Windows.Forms.StatusStrip()
		Me._StatusBar_Panel1 = New System.Windows.Forms.ToolStripStatusLabel()
		Me.ProgressBar = New System.Windows.Forms.ToolStripProgressBar()
		Me._StatusBar_Panel3 = New System.Windows.Forms.ToolStripStatusLabel()
		Me.ToolStripStatusLabel1 = New System.Windows.Forms.ToolStripStatusLabel()
		Me.ChkDelPhases = New System.Windows.Forms.CheckBox()
		Me.ChkDelTxtImages = New System.Windows.Forms.CheckBox()
		Me.ChkDelImages = New System.Windows.Forms.CheckBox()
		Me.ChkDelSites = New System.Windows.Forms.CheckBox()
		Me.ChkDelMessages = New System.Windows.Forms.CheckBox()
		Me.ChkDelCartes = New System.Windows.Forms.CheckBox()
		Me.ChkDelTxtPhases = New System.Windows.Forms.CheckBox()
		Me.BtnSites = New System.Windows.Forms.Button()
		Me.BtnMessages = New System.Windows.Forms.Button()
		Me.ListePhases = New System.Windows.Forms.ListBox()
		Me.BtnPhases = New System.Windows.Forms.Button()
		Me.ChkTxtImages = New System.Windows.Forms.CheckBox()
		Me.ChkImages = New System.Windows.Forms.CheckBox()
		Me.ChkSites = New System.Windows.Forms.CheckBox()
		Me.ChkMessages = New System.Windows.Forms.CheckBox()
		Me.ChkCartes = New System.Windows.Forms.CheckBox()
		Me.ChkTxtPhases = New System.Windows.Forms.CheckBox()
		Me.ChkPhases = New System.Windows.Forms.CheckBox()
		Me.LstExports = New System.Windows.Forms.ComboBox()
		Me.BtnOk = New System.Windows.Forms.Button()
		Me.TxtSupprime = New System.Windows.Forms.Label()
		Me.TxtExport = New System.Windows.Forms.Label()
		Me.TxtListe = New System.Windows.Forms.Label()
		Me.DefTxtImages = New System.Windows.Forms.Label()
		Me.DefImages = New System.Windows.Forms.Label()
		Me.DefSites = New System.Windows.Forms.Label()
		Me.DefMessages = New System.Windows.Forms.Label()
		Me.DefCartes = New System.Windows.Forms.Label()
		Me.DefTxtPhases = New System.Windows.Forms.Label()
		Me.DefPhases = New System.Windows.Forms.Label()
		Me.TxtTxtImages = New System.Windows.Forms.Label()
		Me.TxtImages = New System.Windows.Forms.Label()
		Me.TxtSites = New System.Windows.Forms.Label()
		Me.TxtMessages = New System.Windows.Forms.Label()
		Me.TxtCartes = New System.Windows.Forms.Label()
		Me.TxtTxtPhases = New System.Windows.Forms.Label()
		Me.TxtPhases = New System.Windows.Forms.Label()
		Me.TxtDate = New System.Windows.Forms.Label()
		Me.TxtExports = New System.Windows.Forms.Label()
		Me.TxtDossierImpExp = New System.Windows.Forms.Label()
		Me.ChkDelParam = New System.Windows.Forms.CheckBox()
		Me.ChkParam = New System.Windows.Forms.CheckBox()
		Me.DefParam = New System.Windows.Forms.Label()
		Me.TxtParam = New System.Windows.Forms.Label()
		Me.ZoneCaract = New System.Windows.Forms.GroupBox()
		Me.BtnCartes = New System.Windows.Forms.Button()
		Me.BtnImages = New System.Windows.Forms.Button()
		Me.ZoneListes = New System.Windows.Forms.GroupBox()
		Me.BtnImport = New System.Windows.Forms.Button()
		Me.ImpStatusBar.SuspendLayout()
		Me.ZoneCaract.SuspendLayout()
		Me.ZoneListes.SuspendLayout()
		Me.SuspendLayout()
		'
		'ToolTip
		'
		Me.ToolTip.IsBalloon = True
		'
		'ListeImages
		'
		Me.ListeImages.BackColor = System.Drawing.SystemColors.Window
		Me.ListeImages.Cursor = System.Windows.Forms.Cursors.Default
		Me.ListeImages.ForeColor = System.Drawing.SystemColors.WindowText
		Me.ListeImages.Location = New System.Drawing.Point(10, 35)
		Me.ListeImages.Name = "ListeImages"
		Me.ListeImages.SelectionMode = System.Windows.Forms.SelectionMode.MultiExtended
		Me.ListeImages.Size = New System.Drawing.Size(110, 329)
		Me.ListeImages.Sorted = True
		Me.ListeImages.TabIndex = 5
		Me.ListeImages.Visible = False
		'
		'ListeSites
		'
		Me.ListeSites.BackColor = System.Drawing.SystemColors.Window
		Me.ListeSites.Cursor = System.Windows.Forms.Cursors.Default
		Me.ListeSites.ForeColor = System.Drawing.SystemColors.WindowText
		Me.ListeSites.Location = New System.Drawing.Point(10, 35)
		Me.ListeSites.Name = "ListeSites"
		Me.ListeSites.SelectionMode = System.Windows.Forms.SelectionMode.MultiExtended
		Me.ListeSites.Size = New System.Drawing.Size(110, 329)
		Me.ListeSites.Sorted = True
		Me.ListeSites.TabIndex = 4
		Me.ListeSites.Visible = False
		'
		'ListeLangues
		'
		Me.ListeLangues.BackColor = System.Drawing.SystemColors.Window
		Me.ListeLangues.Cursor = System.Windows.Forms.Cursors.Default
		Me.ListeLangues.ForeColor = System.Drawing.SystemColors.WindowText
		Me.ListeLangues.Location = New System.Drawing.Point(10, 35)
		Me.ListeLangues.Name = "ListeLangues"
		Me.ListeLangues.SelectionMode = System.Windows.Forms.SelectionMode.MultiExtended
		Me.ListeLangues.Size = New System.Drawing.Size(110, 329)
		Me.ListeLangues.Sorted = True
		Me.ListeLangues.TabIndex = 3
		Me.ListeLangues.Visible = False
		'
		'ListeCartes
		'
		Me.ListeCartes.BackColor = System.Drawing.SystemColors.Window
		Me.ListeCartes.Cursor = System.Windows.Forms.Cursors.Default
		Me.ListeCartes.ForeColor = System.Drawing.SystemColors.WindowText
		Me.ListeCartes.Location = New System.Drawing.Point(10, 35)
		Me.ListeCartes.Name = "ListeCartes"
		Me.ListeCartes.SelectionMode = System.Windows.Forms.SelectionMode.MultiExtended
		Me.ListeCartes.Size = New System.Drawing.Size(110, 329)
		Me.ListeCartes.Sorted = True
		Me.ListeCartes.TabIndex = 2
		Me.ListeCartes.Visible = False
		'
		'ImpStatusBar
		'
		Me.ImpStatusBar.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me._StatusBar_Panel1, Me.ProgressBar, Me._StatusBar_Panel3, Me.ToolStripStatusLabel1})
		Me.ImpStatusBar.Location = New System.Drawing.Point(0, 488)
		Me.ImpStatusBar.Name = "ImpStatusBar"
		Me.ImpStatusBar.Size = New System.Drawing.Size(465, 22)
		Me.ImpStatusBar.SizingGrip = False
		Me.ImpStatusBar.TabIndex = 8
		'
		'_StatusBar_Panel1
		'
		Me._StatusBar_Panel1.AutoSize = False
		Me._StatusBar_Panel1.Margin = New System.Windows.Forms.Padding(0)
		Me._StatusBar_Panel1.Name = "_StatusBar_Panel1"
		Me._StatusBar_Panel1.Size = New System.Drawing.Size(170, 22)
		'
		'ProgressBar
		'
		Me.ProgressBar.AutoSize = False
		Me.ProgressBar.Margin = New System.Windows.Forms.Padding(1, 6, 1, 3)
		Me.ProgressBar.Name = "ProgressBar"
		Me.ProgressBar.Size = New System.Drawing.Size(140, 13)
		'
		'_StatusBar_Panel3
		'
		Me._StatusBar_Panel3.AutoSize = False
		Me._StatusBar_Panel3.BorderStyle = System.Windows.Forms.Border3DStyle.SunkenOuter
		Me._StatusBar_Panel3.Margin = New System.Windows.Forms.Padding(0)
		Me._StatusBar_Panel3.Name = "_StatusBar_Panel3"
		Me._StatusBar_Panel3.Size = New System.Drawing.Size(150, 22)
		'
		'ToolStripStatusLabel1
		'
		Me.ToolStripStatusLabel1.Name = "ToolStripStatusLabel1"
		Me.ToolStripStatusLabel1.Size = New System.Drawing.Size(13, 17)
		Me.ToolStripStatusLabel1.Text = "--"
		'
		'ChkDelPhases
		'
		Me.ChkDelPhases.BackColor = System.Drawing.SystemColors.Control
		Me.ChkDelPhases.Cursor = System.Windows.Forms.Cursors.Default
		Me.ChkDelPhases.Enabled = False
		Me.ChkDelPhases.ForeColor = System.Drawing.SystemColors.ControlText
		Me.ChkDelPhases.Location = New System.Drawing.Point(180, 130)
		Me.ChkDelPhases.Name = "ChkDelPhases"
		Me.ChkDelPhases.Size = New System.Drawing.Size(17, 13)
		Me.ChkDelPhases.TabIndex = 14
		Me.ChkDelPhases.UseVisualStyleBackColor = False
		'
		'ChkDelTxtImages
		'
		Me.ChkDelTxtImages.BackColor = System.Drawing.SystemColors.Control
		Me.ChkDelTxtImages.Cursor = System.Windows.Forms.Cursors.Default
		Me.ChkDelTxtImages.ForeColor = System.Drawing.SystemColors.ControlText
		Me.ChkDelTxtImages.Location = New System.Drawing.Point(180, 290)
		Me.ChkDelTxtImages.Name = "ChkDelTxtImages"
		Me.ChkDelTxtImages.Size = New System.Drawing.Size(17, 13)
		Me.ChkDelTxtImages.TabIndex = 33
		Me.ChkDelTxtImages.UseVisualStyleBackColor = False
		'
		'ChkDelImages
		'
		Me.ChkDelImages.BackColor = System.Drawing.SystemColors.Control
		Me.ChkDelImages.Cursor = System.Windows.Forms.Cursors.Default
		Me.ChkDelImages.ForeColor = System.Drawing.SystemColors.ControlText
		Me.ChkDelImages.Location = New System.Drawing.Point(180, 250)
		Me.ChkDelImages.Name = "ChkDelImages"
		Me.ChkDelImages.Size = New System.Drawing.Size(17, 13)
		Me.ChkDelImages.TabIndex = 28
		Me.ChkDelImages.UseVisualStyleBackColor = False
		'
		'ChkDelSites
		'
		Me.ChkDelSites.BackColor = System.Drawing.SystemColors.Control
		Me.ChkDelSites.Cursor = System.Windows.Forms.Cursors.Default
		Me.ChkDelSites.ForeColor = System.Drawing.SystemColors.ControlText
		Me.ChkDelSites.Location = New System.Drawing.Point(180, 330)
		Me.ChkDelSites.Name = "ChkDelSites"
		Me.ChkDelSites.Size = New System.Drawing.Size(17, 13)
		Me.ChkDelSites.TabIndex = 37
		Me.ChkDelSites.UseVisualStyleBackColor = False
		'
		'ChkDelMessages
		'
		Me.ChkDelMessages.BackColor = System.Drawing.SystemColors.Control
		Me.ChkDelMessages.Cursor = System.Windows.Forms.Cursors.Default
		Me.ChkDelMessages.ForeColor = System.Drawing.SystemColors.ControlText
		Me.ChkDelMessages.Location = New System.Drawing.Point(180, 50)
		Me.ChkDelMessages.Name = "ChkDelMessages"
		Me.ChkDelMessages.Size = New System.Drawing.Size(17, 13)
		Me.ChkDelMessages.TabIndex = 5
		Me.ChkDelMessages.UseVisualStyleBackColor = False
		'
		'ChkDelCartes
		'
		Me.ChkDelCartes.BackColor = System.Drawing.SystemColors.Control
		Me.ChkDelCartes.Cursor = System.Windows.Forms.Cursors.Default
		Me.ChkDelCartes.ForeColor = System.Drawing.SystemColors.ControlText
		Me.ChkDelCartes.Location = New System.Drawing.Point(180, 210)
		Me.ChkDelCartes.Name = "ChkDelCartes"
		Me.ChkDelCartes.Size = New System.Drawing.Size(17, 13)
		Me.ChkDelCartes.TabIndex = 23
		Me.ChkDelCartes.UseVisualStyleBackColor = False
		'
		'ChkDelTxtPhases
		'
		Me.ChkDelTxtPhases.BackColor = System.Drawing.SystemColors.Control
		Me.ChkDelTxtPhases.Cursor = System.Windows.Forms.Cursors.Default
		Me.ChkDelTxtPhases.ForeColor = System.Drawing.SystemColors.ControlText
		Me.ChkDelTxtPhases.Location = New System.Drawing.Point(180, 170)
		Me.ChkDelTxtPhases.Name = "ChkDelTxtPhases"
		Me.ChkDelTxtPhases.Size = New System.Drawing.Size(17, 13)
		Me.ChkDelTxtPhases.TabIndex = 19
		Me.ChkDelTxtPhases.UseVisualStyleBackColor = False
		'
		'BtnSites
		'
		Me.BtnSites.BackColor = System.Drawing.SystemColors.Control
		Me.BtnSites.Cursor = System.Windows.Forms.Cursors.Default
		Me.BtnSites.ForeColor = System.Drawing.SystemColors.ControlText
		Me.BtnSites.Location = New System.Drawing.Point(230, 324)
		Me.BtnSites.Name = "BtnSites"
		Me.BtnSites.Size = New System.Drawing.Size(50, 25)
		Me.BtnSites.TabIndex = 38
		Me.BtnSites.Text = "lst"
		Me.BtnSites.UseVisualStyleBackColor = False
		Me.BtnSites.Visible = False
		'
		'BtnMessages
		'
		Me.BtnMessages.BackColor = System.Drawing.SystemColors.Control
		Me.BtnMessages.Cursor = System.Windows.Forms.Cursors.Default
		Me.BtnMessages.ForeColor = System.Drawing.SystemColors.ControlText
		Me.BtnMessages.Location = New System.Drawing.Point(230, 44)
		Me.BtnMessages.Name = "BtnMessages"
		Me.BtnMessages.Size = New System.Drawing.Size(50, 25)
		Me.BtnMessages.TabIndex = 6
		Me.BtnMessages.Text = "lst"
		Me.BtnMessages.UseVisualStyleBackColor = False
		Me.BtnMessages.Visible = False
		'
		'ListePhases
		'
		Me.ListePhases.BackColor = System.Drawing.SystemColors.Window
		Me.ListePhases.Cursor = System.Windows.Forms.Cursors.Default
		Me.ListePhases.ForeColor = System.Drawing.SystemColors.WindowText
		Me.ListePhases.Location = New System.Drawing.Point(10, 35)
		Me.ListePhases.Name = "ListePhases"
		Me.ListePhases.SelectionMode = System.Windows.Forms.SelectionMode.MultiExtended
		Me.ListePhases.Size = New System.Drawing.Size(110, 329)
		Me.ListePhases.Sorted = True
		Me.ListePhases.TabIndex = 1
		Me.ListePhases.Visible = False
		'
		'BtnPhases
		'
		Me.BtnPhases.BackColor = System.Drawing.SystemColors.Control
		Me.BtnPhases.Cursor = System.Windows.Forms.Cursors.Default
		Me.BtnPhases.ForeColor = System.Drawing.SystemColors.ControlText
		Me.BtnPhases.Location = New System.Drawing.Point(230, 124)
		Me.BtnPhases.Name = "BtnPhases"
		Me.BtnPhases.Size = New System.Drawing.Size(50, 25)
		Me.BtnPhases.TabIndex = 15
		Me.BtnPhases.Text = "lst"
		Me.BtnPhases.UseVisualStyleBackColor = False
		Me.BtnPhases.Visible = False
		'
		'ChkTxtImages
		'
		Me.ChkTxtImages.BackColor = System.Drawing.SystemColors.Control
		Me.ChkTxtImages.Cursor = System.Windows.Forms.Cursors.Default
		Me.ChkTxtImages.ForeColor = System.Drawing.SystemColors.ControlText
		Me.ChkTxtImages.Location = New System.Drawing.Point(120, 290)
		Me.ChkTxtImages.Name = "ChkTxtImages"
		Me.ChkTxtImages.Size = New System.Drawing.Size(17, 13)
		Me.ChkTxtImages.TabIndex = 32
		Me.ChkTxtImages.UseVisualStyleBackColor = False
		'
		'ChkImages
		'
		Me.ChkImages.BackColor = System.Drawing.SystemColors.Control
		Me.ChkImages.Cursor = System.Windows.Forms.Cursors.Default
		Me.ChkImages.ForeColor = System.Drawing.SystemColors.ControlText
		Me.ChkImages.Location = New System.Drawing.Point(120, 250)
		Me.ChkImages.Name = "ChkImages"
		Me.ChkImages.Size = New System.Drawing.Size(17, 13)
		Me.ChkImages.TabIndex = 27
		Me.ChkImages.UseVisualStyleBackColor = False
		'
		'ChkSites
		'
		Me.ChkSites.BackColor = System.Drawing.SystemColors.Control
		Me.ChkSites.Cursor = System.Windows.Forms.Cursors.Default
		Me.ChkSites.ForeColor = System.Drawing.SystemColors.ControlText
		Me.ChkSites.Location = New System.Drawing.Point(120, 330)
		Me.ChkSites.Name = "ChkSites"
		Me.ChkSites.Size = New System.Drawing.Size(17, 13)
		Me.ChkSites.TabIndex = 36
		Me.ChkSites.UseVisualStyleBackColor = False
		'
		'ChkMessages
		'
		Me.ChkMessages.BackColor = System.Drawing.SystemColors.Control
		Me.ChkMessages.Cursor = System.Windows.Forms.Cursors.Default
		Me.ChkMessages.ForeColor = System.Drawing.SystemColors.ControlText
		Me.ChkMessages.Location = New System.Drawing.Point(120, 50)
		Me.ChkMessages.Name = "ChkMessages"
		Me.ChkMessages.Size = New System.Drawing.Size(17, 13)
		Me.ChkMessages.TabIndex = 4
		Me.ChkMessages.UseVisualStyleBackColor = False
		'
		'ChkCartes
		'
		Me.ChkCartes.BackColor = System.Drawing.SystemColors.Control
		Me.ChkCartes.Cursor = System.Windows.Forms.Cursors.Default
		Me.ChkCartes.ForeColor = System.Drawing.SystemColors.ControlText
		Me.ChkCartes.Location = New System.Drawing.Point(120, 210)
		Me.ChkCartes.Name = "ChkCartes"
		Me.ChkCartes.Size = New System.Drawing.Size(17, 13)
		Me.ChkCartes.TabIndex = 22
		Me.ChkCartes.UseVisualStyleBackColor = False
		'
		'ChkTxtPhases
		'
		Me.ChkTxtPhases.BackColor = System.Drawing.SystemColors.Control
		Me.ChkTxtPhases.Cursor = System.Windows.Forms.Cursors.Default
		Me.ChkTxtPhases.ForeColor = System.Drawing.SystemColors.ControlText
		Me.ChkTxtPhases.Location = New System.Drawing.Point(120, 170)
		Me.ChkTxtPhases.Name = "ChkTxtPhases"
		Me.ChkTxtPhases.Size = New System.Drawing.Size(17, 13)
		Me.ChkTxtPhases.TabIndex = 18
		Me.ChkTxtPhases.UseVisualStyleBackColor = False
		'
		'ChkPhases
		'
		Me.ChkPhases.BackColor = System.Drawing.SystemColors.Control
		Me.ChkPhases.Cursor = System.Windows.Forms.Cursors.Default
		Me.ChkPhases.ForeColor = System.Drawing.SystemColors.ControlText
		Me.ChkPhases.Location = New System.Drawing.Point(120, 130)
		Me.ChkPhases.Name = "ChkPhases"
		Me.ChkPhases.Size = New System.Drawing.Size(17, 13)
		Me.ChkPhases.TabIndex = 13
		Me.ChkPhases.UseVisualStyleBackColor = False
		'
		'LstExports
		'
		Me.LstExports.BackColor = System.Drawing.SystemColors.Window
		Me.LstExports.Cursor = System.Windows.Forms.Cursors.Default
		Me.LstExports.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
		Me.LstExports.ForeColor = System.Drawing.SystemColors.WindowText
		Me.LstExports.Location = New System.Drawing.Point(126, 55)
		Me.LstExports.Name = "LstExports"
		Me.LstExports.Size = New System.Drawing.Size(213, 21)
		Me.LstExports.TabIndex = 0
		'
		'BtnOk
		'
		Me.BtnOk.BackColor = System.Drawing.SystemColors.Control
		Me.BtnOk.Cursor = System.Windows.Forms.Cursors.Default
		Me.BtnOk.DialogResult = System.Windows.Forms.DialogResult.Cancel
		Me.BtnOk.ForeColor = System.Drawing.SystemColors.ControlText
		Me.BtnOk.Image = My.Resources.IcoQuitte
		Me.BtnOk.Location = New System.Drawing.Point(391, 43)
		Me.BtnOk.Name = "BtnOk"
		Me.BtnOk.Size = New System.Drawing.Size(65, 33)
		Me.BtnOk.TabIndex = 2
		Me.BtnOk.UseVisualStyleBackColor = False
		'
		'TxtSupprime
		'
		Me.TxtSupprime.BackColor = System.Drawing.SystemColors.Control
		Me.TxtSupprime.Cursor = System.Windows.Forms.Cursors.Default
		Me.TxtSupprime.ForeColor = System.Drawing.SystemColors.ControlText
		Me.TxtSupprime.Location = New System.Drawing.Point(158, 20)
		Me.TxtSupprime.Name = "TxtSupprime"
		Me.TxtSupprime.Size = New System.Drawing.Size(65, 17)
		Me.TxtSupprime.TabIndex = 1
		Me.TxtSupprime.Text = "sup"
		Me.TxtSupprime.TextAlign = System.Drawing.ContentAlignment.TopCenter
		'
		'TxtExport
		'
		Me.TxtExport.BackColor = System.Drawing.SystemColors.Control
		Me.TxtExport.Cursor = System.Windows.Forms.Cursors.Default
		Me.TxtExport.ForeColor = System.Drawing.SystemColors.ControlText
		Me.TxtExport.Location = New System.Drawing.Point(94, 20)
		Me.TxtExport.Name = "TxtExport"
		Me.TxtExport.Size = New System.Drawing.Size(65, 17)
		Me.TxtExport.TabIndex = 0
		Me.TxtExport.Text = "imp"
		Me.TxtExport.TextAlign = System.Drawing.ContentAlignment.TopCenter
		'
		'TxtListe
		'
		Me.TxtListe.BackColor = System.Drawing.SystemColors.Control
		Me.TxtListe.Cursor = System.Windows.Forms.Cursors.Default
		Me.TxtListe.ForeColor = System.Drawing.SystemColors.ControlText
		Me.TxtListe.Location = New System.Drawing.Point(15, 16)
		Me.TxtListe.Name = "TxtListe"
		Me.TxtListe.Size = New System.Drawing.Size(105, 17)
		Me.TxtListe.TabIndex = 0
		Me.TxtListe.TextAlign = System.Drawing.ContentAlignment.TopCenter
		'
		'DefTxtImages
		'
		Me.DefTxtImages.BackColor = System.Drawing.SystemColors.Control
		Me.DefTxtImages.Cursor = System.Windows.Forms.Cursors.Default
		Me.DefTxtImages.ForeColor = System.Drawing.SystemColors.ControlText
		Me.DefTxtImages.Location = New System.Drawing.Point(30, 310)
		Me.DefTxtImages.Name = "DefTxtImages"
		Me.DefTxtImages.Size = New System.Drawing.Size(137, 17)
		Me.DefTxtImages.TabIndex = 31
		'
		'DefImages
		'
		Me.DefImages.BackColor = System.Drawing.SystemColors.Control
		Me.DefImages.Cursor = System.Windows.Forms.Cursors.Default
		Me.DefImages.ForeColor = System.Drawing.SystemColors.ControlText
		Me.DefImages.Location = New System.Drawing.Point(30, 270)
		Me.DefImages.Name = "DefImages"
		Me.DefImages.Size = New System.Drawing.Size(137, 17)
		Me.DefImages.TabIndex = 26
		'
		'DefSites
		'
		Me.DefSites.BackColor = System.Drawing.SystemColors.Control
		Me.DefSites.Cursor = System.Windows.Forms.Cursors.Default
		Me.DefSites.ForeColor = System.Drawing.SystemColors.ControlText
		Me.DefSites.Location = New System.Drawing.Point(30, 350)
		Me.DefSites.Name = "DefSites"
		Me.DefSites.Size = New System.Drawing.Size(137, 17)
		Me.DefSites.TabIndex = 35
		'
		'DefMessages
		'
		Me.DefMessages.BackColor = System.Drawing.SystemColors.Control
		Me.DefMessages.Cursor = System.Windows.Forms.Cursors.Default
		Me.DefMessages.ForeColor = System.Drawing.SystemColors.ControlText
		Me.DefMessages.Location = New System.Drawing.Point(30, 70)
		Me.DefMessages.Name = "DefMessages"
		Me.DefMessages.Size = New System.Drawing.Size(137, 17)
		Me.DefMessages.TabIndex = 3
		'
		'DefCartes
		'
		Me.DefCartes.BackColor = System.Drawing.SystemColors.Control
		Me.DefCartes.Cursor = System.Windows.Forms.Cursors.Default
		Me.DefCartes.ForeColor = System.Drawing.SystemColors.ControlText
		Me.DefCartes.Location = New System.Drawing.Point(30, 230)
		Me.DefCartes.Name = "DefCartes"
		Me.DefCartes.Size = New System.Drawing.Size(137, 17)
		Me.DefCartes.TabIndex = 21
		'
		'DefTxtPhases
		'
		Me.DefTxtPhases.BackColor = System.Drawing.SystemColors.Control
		Me.DefTxtPhases.Cursor = System.Windows.Forms.Cursors.Default
		Me.DefTxtPhases.ForeColor = System.Drawing.SystemColors.ControlText
		Me.DefTxtPhases.Location = New System.Drawing.Point(30, 190)
		Me.DefTxtPhases.Name = "DefTxtPhases"
		Me.DefTxtPhases.Size = New System.Drawing.Size(137, 17)
		Me.DefTxtPhases.TabIndex = 17
		'
		'DefPhases
		'
		Me.DefPhases.BackColor = System.Drawing.SystemColors.Control
		Me.DefPhases.Cursor = System.Windows.Forms.Cursors.Default
		Me.DefPhases.ForeColor = System.Drawing.SystemColors.ControlText
		Me.DefPhases.Location = New System.Drawing.Point(30, 150)
		Me.DefPhases.Name = "DefPhases"
		Me.DefPhases.Size = New System.Drawing.Size(137, 17)
		Me.DefPhases.TabIndex = 12
		'
		'TxtTxtImages
		'
		Me.TxtTxtImages.BackColor = System.Drawing.SystemColors.Control
		Me.TxtTxtImages.Cursor = System.Windows.Forms.Cursors.Default
		Me.TxtTxtImages.ForeColor = System.Drawing.SystemColors.ControlText
		Me.TxtTxtImages.Location = New System.Drawing.Point(10, 290)
		Me.TxtTxtImages.Name = "TxtTxtImages"
		Me.TxtTxtImages.Size = New System.Drawing.Size(96, 17)
		Me.TxtTxtImages.TabIndex = 30
		Me.TxtTxtImages.Text = "TxtImg"
		'
		'TxtImages
		'
		Me.TxtImages.BackColor = System.Drawing.SystemColors.Control
		Me.TxtImages.Cursor = System.Windows.Forms.Cursors.Default
		Me.TxtImages.ForeColor = System.Drawing.SystemColors.ControlText
		Me.TxtImages.Location = New System.Drawing.Point(10, 250)
		Me.TxtImages.Name = "TxtImages"
		Me.TxtImages.Size = New System.Drawing.Size(96, 17)
		Me.TxtImages.TabIndex = 25
		Me.TxtImages.Text = "Img"
		'
		'TxtSites
		'
		Me.TxtSites.BackColor = System.Drawing.SystemColors.Control
		Me.TxtSites.Cursor = System.Windows.Forms.Cursors.Default
		Me.TxtSites.ForeColor = System.Drawing.SystemColors.ControlText
		Me.TxtSites.Location = New System.Drawing.Point(10, 330)
		Me.TxtSites.Name = "TxtSites"
		Me.TxtSites.Size = New System.Drawing.Size(96, 17)
		Me.TxtSites.TabIndex = 34
		Me.TxtSites.Text = "Sit."
		'
		'TxtMessages
		'
		Me.TxtMessages.BackColor = System.Drawing.SystemColors.Control
		Me.TxtMessages.Cursor = System.Windows.Forms.Cursors.Default
		Me.TxtMessages.ForeColor = System.Drawing.SystemColors.ControlText
		Me.TxtMessages.Location = New System.Drawing.Point(10, 50)
		Me.TxtMessages.Name = "TxtMessages"
		Me.TxtMessages.Size = New System.Drawing.Size(96, 17)
		Me.TxtMessages.TabIndex = 2
		Me.TxtMessages.Text = "Mess."
		'
		'TxtCartes
		'
		Me.TxtCartes.BackColor = System.Drawing.SystemColors.Control
		Me.TxtCartes.Cursor = System.Windows.Forms.Cursors.Default
		Me.TxtCartes.ForeColor = System.Drawing.SystemColors.ControlText
		Me.TxtCartes.Location = New System.Drawing.Point(10, 210)
		Me.TxtCartes.Name = "TxtCartes"
		Me.TxtCartes.Size = New System.Drawing.Size(96, 17)
		Me.TxtCartes.TabIndex = 20
		Me.TxtCartes.Text = "Car."
		'
		'TxtTxtPhases
		'
		Me.TxtTxtPhases.BackColor = System.Drawing.SystemColors.Control
		Me.TxtTxtPhases.Cursor = System.Windows.Forms.Cursors.Default
		Me.TxtTxtPhases.ForeColor = System.Drawing.SystemColors.ControlText
		Me.TxtTxtPhases.Location = New System.Drawing.Point(10, 170)
		Me.TxtTxtPhases.Name = "TxtTxtPhases"
		Me.TxtTxtPhases.Size = New System.Drawing.Size(96, 17)
		Me.TxtTxtPhases.TabIndex = 16
		Me.TxtTxtPhases.Text = "Txt/Ph."
		'
		'TxtPhases
		'
		Me.TxtPhases.BackColor = System.Drawing.SystemColors.Control
		Me.TxtPhases.Cursor = System.Windows.Forms.Cursors.Default
		Me.TxtPhases.ForeColor = System.Drawing.SystemColors.ControlText
		Me.TxtPhases.Location = New System.Drawing.Point(10, 130)
		Me.TxtPhases.Name = "TxtPhases"
		Me.TxtPhases.Size = New System.Drawing.Size(96, 13)
		Me.TxtPhases.TabIndex = 11
		Me.TxtPhases.Text = "Ph."
		'
		'TxtDate
		'
		Me.TxtDate.BackColor = System.Drawing.SystemColors.Control
		Me.TxtDate.Cursor = System.Windows.Forms.Cursors.Default
		Me.TxtDate.ForeColor = System.Drawing.SystemColors.ControlText
		Me.TxtDate.Location = New System.Drawing.Point(156, 80)
		Me.TxtDate.Name = "TxtDate"
		Me.TxtDate.Size = New System.Drawing.Size(153, 17)
		Me.TxtDate.TabIndex = 5
		Me.TxtDate.TextAlign = System.Drawing.ContentAlignment.TopCenter
		'
		'TxtExports
		'
		Me.TxtExports.BackColor = System.Drawing.SystemColors.Control
		Me.TxtExports.Cursor = System.Windows.Forms.Cursors.Default
		Me.TxtExports.ForeColor = System.Drawing.SystemColors.ControlText
		Me.TxtExports.Location = New System.Drawing.Point(126, 30)
		Me.TxtExports.Name = "TxtExports"
		Me.TxtExports.Size = New System.Drawing.Size(213, 13)
		Me.TxtExports.TabIndex = 4
		Me.TxtExports.Text = "nom"
		Me.TxtExports.TextAlign = System.Drawing.ContentAlignment.TopCenter
		'
		'TxtDossierImpExp
		'
		Me.TxtDossierImpExp.BackColor = System.Drawing.SystemColors.Control
		Me.TxtDossierImpExp.Cursor = System.Windows.Forms.Cursors.Default
		Me.TxtDossierImpExp.ForeColor = System.Drawing.SystemColors.ControlText
		Me.TxtDossierImpExp.Location = New System.Drawing.Point(10, 10)
		Me.TxtDossierImpExp.Name = "TxtDossierImpExp"
		Me.TxtDossierImpExp.Size = New System.Drawing.Size(444, 20)
		Me.TxtDossierImpExp.TabIndex = 3
		Me.TxtDossierImpExp.Text = "Dossier"
		Me.TxtDossierImpExp.TextAlign = System.Drawing.ContentAlignment.TopCenter
		'
		'ChkDelParam
		'
		Me.ChkDelParam.BackColor = System.Drawing.SystemColors.Control
		Me.ChkDelParam.Cursor = System.Windows.Forms.Cursors.Default
		Me.ChkDelParam.Enabled = False
		Me.ChkDelParam.ForeColor = System.Drawing.SystemColors.ControlText
		Me.ChkDelParam.Location = New System.Drawing.Point(180, 90)
		Me.ChkDelParam.Name = "ChkDelParam"
		Me.ChkDelParam.Size = New System.Drawing.Size(17, 13)
		Me.ChkDelParam.TabIndex = 10
		Me.ChkDelParam.UseVisualStyleBackColor = False
		'
		'ChkParam
		'
		Me.ChkParam.BackColor = System.Drawing.SystemColors.Control
		Me.ChkParam.Cursor = System.Windows.Forms.Cursors.Default
		Me.ChkParam.ForeColor = System.Drawing.SystemColors.ControlText
		Me.ChkParam.Location = New System.Drawing.Point(120, 90)
		Me.ChkParam.Name = "ChkParam"
		Me.ChkParam.Size = New System.Drawing.Size(17, 13)
		Me.ChkParam.TabIndex = 9
		Me.ChkParam.UseVisualStyleBackColor = False
		'
		'DefParam
		'
		Me.DefParam.BackColor = System.Drawing.SystemColors.Control
		Me.DefParam.Cursor = System.Windows.Forms.Cursors.Default
		Me.DefParam.ForeColor = System.Drawing.SystemColors.ControlText
		Me.DefParam.Location = New System.Drawing.Point(30, 110)
		Me.DefParam.Name = "DefParam"
		Me.DefParam.Size = New System.Drawing.Size(137, 17)
		Me.DefParam.TabIndex = 8
		'
		'TxtParam
		'
		Me.TxtParam.BackColor = System.Drawing.SystemColors.Control
		Me.TxtParam.Cursor = System.Windows.Forms.Cursors.Default
		Me.TxtParam.ForeColor = System.Drawing.SystemColors.ControlText
		Me.TxtParam.Location = New System.Drawing.Point(10, 90)
		Me.TxtParam.Name = "TxtParam"
		Me.TxtParam.Size = New System.Drawing.Size(96, 17)
		Me.TxtParam.TabIndex = 7
		Me.TxtParam.Text = "param"
		'
		'ZoneCaract
		'
		Me.ZoneCaract.Controls.Add(Me.BtnCartes)
		Me.ZoneCaract.Controls.Add(Me.BtnImages)
		Me.ZoneCaract.Controls.Add(Me.ChkDelParam)
		Me.ZoneCaract.Controls.Add(Me.ChkParam)
		Me.ZoneCaract.Controls.Add(Me.DefParam)
		Me.ZoneCaract.Controls.Add(Me.TxtParam)
		Me.ZoneCaract.Controls.Add(Me.ChkDelPhases)
		Me.ZoneCaract.Controls.Add(Me.ChkDelTxtImages)
		Me.ZoneCaract.Controls.Add(Me.ChkDelImages)
		Me.ZoneCaract.Controls.Add(Me.ChkDelSites)
		Me.ZoneCaract.Controls.Add(Me.ChkDelMessages)
		Me.ZoneCaract.Controls.Add(Me.ChkDelCartes)
		Me.ZoneCaract.Controls.Add(Me.ChkDelTxtPhases)
		Me.ZoneCaract.Controls.Add(Me.DefTxtImages)
		Me.ZoneCaract.Controls.Add(Me.BtnSites)
		Me.ZoneCaract.Controls.Add(Me.BtnMessages)
		Me.ZoneCaract.Controls.Add(Me.BtnPhases)
		Me.ZoneCaract.Controls.Add(Me.ChkTxtImages)
		Me.ZoneCaract.Controls.Add(Me.ChkImages)
		Me.ZoneCaract.Controls.Add(Me.ChkSites)
		Me.ZoneCaract.Controls.Add(Me.ChkMessages)
		Me.ZoneCaract.Controls.Add(Me.ChkCartes)
		Me.ZoneCaract.Controls.Add(Me.ChkTxtPhases)
		Me.ZoneCaract.Controls.Add(Me.ChkPhases)
		Me.ZoneCaract.Controls.Add(Me.TxtSupprime)
		Me.ZoneCaract.Controls.Add(Me.TxtExport)
		Me.ZoneCaract.Controls.Add(Me.DefImages)
		Me.ZoneCaract.Controls.Add(Me.DefSites)
		Me.ZoneCaract.Controls.Add(Me.DefMessages)
		Me.ZoneCaract.Controls.Add(Me.DefCartes)
		Me.ZoneCaract.Controls.Add(Me.DefTxtPhases)
		Me.ZoneCaract.Controls.Add(Me.DefPhases)
		Me.ZoneCaract.Controls.Add(Me.TxtTxtImages)
		Me.ZoneCaract.Controls.Add(Me.TxtImages)
		Me.ZoneCaract.Controls.Add(Me.TxtSites)
		Me.ZoneCaract.Controls.Add(Me.TxtMessages)
		Me.ZoneCaract.Controls.Add(Me.TxtCartes)
		Me.ZoneCaract.Controls.Add(Me.TxtTxtPhases)
		Me.ZoneCaract.Controls.Add(Me.TxtPhases)
		Me.ZoneCaract.Enabled = False
		Me.ZoneCaract.Location = New System.Drawing.Point(10, 100)
		Me.ZoneCaract.Name = "ZoneCaract"
		Me.ZoneCaract.Size = New System.Drawing.Size(304, 379)
		Me.ZoneCaract.TabIndex = 6
		Me.ZoneCaract.TabStop = False
		'
		'BtnCartes
		'
		Me.BtnCartes.Location = New System.Drawing.Point(230, 204)
		Me.BtnCartes.Name = "BtnCartes"
		Me.BtnCartes.Size = New System.Drawing.Size(50, 25)
		Me.BtnCartes.TabIndex = 24
		Me.BtnCartes.Text = "lst"
		Me.BtnCartes.UseVisualStyleBackColor = True
		'
		'BtnImages
		'
		Me.BtnImages.Location = New System.Drawing.Point(230, 244)
		Me.BtnImages.Name = "BtnImages"
		Me.BtnImages.Size = New System.Drawing.Size(50, 25)
		Me.BtnImages.TabIndex = 29
		Me.BtnImages.Text = "lst"
		Me.BtnImages.UseVisualStyleBackColor = True
		'
		'ZoneListes
		'
		Me.ZoneListes.Controls.Add(Me.TxtListe)
		Me.ZoneListes.Controls.Add(Me.ListePhases)
		Me.ZoneListes.Controls.Add(Me.ListeCartes)
		Me.ZoneListes.Controls.Add(Me.ListeImages)
		Me.ZoneListes.Controls.Add(Me.ListeLangues)
		Me.ZoneListes.Controls.Add(Me.ListeSites)
		Me.ZoneListes.Location = New System.Drawing.Point(325, 100)
		Me.ZoneListes.Name = "ZoneListes"
		Me.ZoneListes.Size = New System.Drawing.Size(131, 378)
		Me.ZoneListes.TabIndex = 7
		Me.ZoneListes.TabStop = False
		'
		'BtnImport
		'
		Me.BtnImport.Enabled = False
		Me.BtnImport.Location = New System.Drawing.Point(13, 43)
		Me.BtnImport.Name = "BtnImport"
		Me.BtnImport.Size = New System.Drawing.Size(65, 33)
		Me.BtnImport.TabIndex = 1
		Me.BtnImport.Text = "imp"
		Me.BtnImport.UseVisualStyleBackColor = True
		'
		'FenImports
		'
		Me.BackColor = System.Drawing.SystemColors.Control
		Me.CancelButton = Me.BtnOk
		Me.ClientSize = New System.Drawing.Size(465, 510)
		Me.ControlBox = False
		Me.Controls.Add(Me.BtnImport)
		Me.Controls.Add(Me.ZoneListes)
		Me.Controls.Add(Me.ZoneCaract)
		Me.Controls.Add(Me.TxtDossierImpExp)
		Me.Controls.Add(Me.ImpStatusBar)
		Me.Controls.Add(Me.LstExports)
		Me.Controls.Add(Me.BtnOk)
		Me.Controls.Add(Me.TxtDate)
		Me.Controls.Add(Me.TxtExports)
		Me.Cursor = System.Windows.Forms.Cursors.Default
		Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
		Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
		Me.KeyPreview = True
		Me.Location = New System.Drawing.Point(3, 22)
		Me.MaximizeBox = False
		Me.MinimizeBox = False
		Me.Name = "FenImports"
		Me.ShowInTaskbar = False
		Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
		Me.Text = "imp"
		Me.ImpStatusBar.ResumeLayout(False)
		Me.ImpStatusBar.PerformLayout()
		Me.ZoneCaract.ResumeLayout(False)
		Me.ZoneListes.ResumeLayout(False)
		Me.ResumeLayout(False)
		Me.PerformLayout()
	End Sub

	Public WithEvents TxtDossierImpExp As System.Windows.Forms.Label
	Public WithEvents ChkDelParam As System.Windows.Forms.CheckBox
	Public WithEvents ChkParam As System.Windows.Forms.CheckBox
	Public WithEvents DefParam As System.Windows.Forms.Label
	Public WithEvents TxtParam As System.Windows.Forms.Label
	Friend WithEvents ZoneCaract As System.Windows.Forms.GroupBox
	Friend WithEvents ZoneListes As System.Windows.Forms.GroupBox
	Friend WithEvents BtnImages As System.Windows.Forms.Button
	Friend WithEvents BtnCartes As System.Windows.Forms.Button
	Friend WithEvents BtnImport As System.Windows.Forms.Button
	Friend WithEvents ProgressBar As System.Windows.Forms.ToolStripProgressBar
	Friend WithEvents ToolStripStatusLabel1 As System.Windows.Forms.ToolStripStatusLabel
End Class
