<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FenExports
#Region "Réalisation"
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overloads Overrides Sub Dispose(ByVal Disposing As Boolean)
        If Disposing Then
            If Not components Is Nothing Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(Disposing)
    End Sub

    Private components As System.ComponentModel.IContainer

    'REMARQUE : la procédure suivante est requise par le Concepteur Windows Form
    'Peut être modifiée à l'aide du Concepteur Windows Form.  
    'Ne la modifiez pas à l'aide de l'éditeur de code.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FenExports))
        Me.ToolTip = New System.Windows.Forms.ToolTip(Me.components)
        Me.ZoneTxtImages = New System.Windows.Forms.GroupBox()
        Me.ChkSitesImages = New System.Windows.Forms.CheckBox()
        Me.OptTxtImagesRien = New System.Windows.Forms.RadioButton()
        Me.OptTxtImagesTous = New System.Windows.Forms.RadioButton()
        Me.OptTxtImagesImg = New System.Windows.Forms.RadioButton()
        Me.ZoneTxtPhases = New System.Windows.Forms.GroupBox()
        Me.ChkSitesPhases = New System.Windows.Forms.CheckBox()
        Me.OptTxtPhasesTous = New System.Windows.Forms.RadioButton()
        Me.OptTxtPhasesRien = New System.Windows.Forms.RadioButton()
        Me.StatusBar = New System.Windows.Forms.StatusStrip()
        Me._StatusBar_Panel2 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ProgressBar = New System.Windows.Forms.ToolStripProgressBar()
        Me._StatusBar_Panel3 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ZoneMessages = New System.Windows.Forms.GroupBox()
        Me.OptMessagesRien = New System.Windows.Forms.RadioButton()
        Me.OptMessagesTous = New System.Windows.Forms.RadioButton()
        Me.OptMessagesSel = New System.Windows.Forms.RadioButton()
        Me.BtnOk = New System.Windows.Forms.Button()
        Me.NomExport = New System.Windows.Forms.TextBox()
        Me.ZoneListes = New System.Windows.Forms.GroupBox()
        Me.ListeLangues = New System.Windows.Forms.ListBox()
        Me.ListeAuteurs = New System.Windows.Forms.ListBox()
        Me.ListeImages = New System.Windows.Forms.ListBox()
        Me.ListeSites = New System.Windows.Forms.ListBox()
        Me.ListePhases = New System.Windows.Forms.ListBox()
        Me.ListeCartes = New System.Windows.Forms.ListBox()
        Me.BtnExport = New System.Windows.Forms.Button()
        Me.ZonePhases = New System.Windows.Forms.GroupBox()
        Me.OptPhasesSel = New System.Windows.Forms.RadioButton()
        Me.OptPhasesTous = New System.Windows.Forms.RadioButton()
        Me.OptPhasesRien = New System.Windows.Forms.RadioButton()
        Me.ZoneCartes = New System.Windows.Forms.GroupBox()
        Me.OptCartesSel = New System.Windows.Forms.RadioButton()
        Me.OptCartesTous = New System.Windows.Forms.RadioButton()
        Me.OptCartesRien = New System.Windows.Forms.RadioButton()
        Me.ZoneImages = New System.Windows.Forms.GroupBox()
        Me.OptImagesAuteur = New System.Windows.Forms.RadioButton()
        Me.OptImagesSel = New System.Windows.Forms.RadioButton()
        Me.OptImagesTous = New System.Windows.Forms.RadioButton()
        Me.OptImagesRien = New System.Windows.Forms.RadioButton()
        Me.ZoneSites = New System.Windows.Forms.GroupBox()
        Me.OptSitesSec = New System.Windows.Forms.RadioButton()
        Me.OptSitesPri = New System.Windows.Forms.RadioButton()
        Me.OptSitesSel = New System.Windows.Forms.RadioButton()
        Me.OptSitesTous = New System.Windows.Forms.RadioButton()
        Me.OptSitesRien = New System.Windows.Forms.RadioButton()
        Me.TxtNomExport = New System.Windows.Forms.Label()
        Me.ZoneParam = New System.Windows.Forms.GroupBox()
        Me.OptParamRien = New System.Windows.Forms.RadioButton()
        Me.OptParamTous = New System.Windows.Forms.RadioButton()
        Me.ZoneGenerale = New System.Windows.Forms.GroupBox()
        Me.BtnRien = New System.Windows.Forms.Button()
        Me.BtnTous = New System.Windows.Forms.Button()
        Me.TxtDossierImpExp = New System.Windows.Forms.Label()
        Me.ZoneTxtImages.SuspendLayout()
        Me.ZoneTxtPhases.SuspendLayout()
        Me.StatusBar.SuspendLayout()
        Me.ZoneMessages.SuspendLayout()
        Me.ZoneListes.SuspendLayout()
        Me.ZonePhases.SuspendLayout()
        Me.ZoneCartes.SuspendLayout()
        Me.ZoneImages.SuspendLayout()
        Me.ZoneSites.SuspendLayout()
        Me.ZoneParam.SuspendLayout()
        Me.ZoneGenerale.SuspendLayout()
        Me.SuspendLayout()
        'ToolTip
        Me.ToolTip.IsBalloon = True
        'ZoneTxtImages
        Me.ZoneTxtImages.BackColor = System.Drawing.SystemColors.Control
        Me.ZoneTxtImages.Controls.Add(Me.ChkSitesImages)
        Me.ZoneTxtImages.Controls.Add(Me.OptTxtImagesRien)
        Me.ZoneTxtImages.Controls.Add(Me.OptTxtImagesTous)
        Me.ZoneTxtImages.Controls.Add(Me.OptTxtImagesImg)
        Me.ZoneTxtImages.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ZoneTxtImages.Location = New System.Drawing.Point(342, 186)
        Me.ZoneTxtImages.Name = "ZoneTxtImages"
        Me.ZoneTxtImages.Padding = New System.Windows.Forms.Padding(0)
        Me.ZoneTxtImages.Size = New System.Drawing.Size(150, 105)
        Me.ZoneTxtImages.TabIndex = 10
        Me.ZoneTxtImages.TabStop = False
        Me.ZoneTxtImages.Text = "txtimages"
        'ChkSitesImages
        Me.ChkSitesImages.BackColor = System.Drawing.SystemColors.Control
        Me.ChkSitesImages.Cursor = System.Windows.Forms.Cursors.Default
        Me.ChkSitesImages.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ChkSitesImages.Location = New System.Drawing.Point(16, 80)
        Me.ChkSitesImages.Name = "ChkSitesImages"
        Me.ChkSitesImages.Size = New System.Drawing.Size(129, 22)
        Me.ChkSitesImages.TabIndex = 3
        Me.ChkSitesImages.Text = "sitesimages"
        Me.ChkSitesImages.UseVisualStyleBackColor = False
        'OptTxtImagesRien
        Me.OptTxtImagesRien.BackColor = System.Drawing.SystemColors.Control
        Me.OptTxtImagesRien.Checked = True
        Me.OptTxtImagesRien.Cursor = System.Windows.Forms.Cursors.Default
        Me.OptTxtImagesRien.ForeColor = System.Drawing.SystemColors.ControlText
        Me.OptTxtImagesRien.Location = New System.Drawing.Point(16, 20)
        Me.OptTxtImagesRien.Name = "OptTxtImagesRien"
        Me.OptTxtImagesRien.Size = New System.Drawing.Size(129, 17)
        Me.OptTxtImagesRien.TabIndex = 0
        Me.OptTxtImagesRien.TabStop = True
        Me.OptTxtImagesRien.Text = "rien"
        Me.OptTxtImagesRien.UseVisualStyleBackColor = False
        'OptTxtImagesTous
        Me.OptTxtImagesTous.BackColor = System.Drawing.SystemColors.Control
        Me.OptTxtImagesTous.Cursor = System.Windows.Forms.Cursors.Default
        Me.OptTxtImagesTous.ForeColor = System.Drawing.SystemColors.ControlText
        Me.OptTxtImagesTous.Location = New System.Drawing.Point(16, 40)
        Me.OptTxtImagesTous.Name = "OptTxtImagesTous"
        Me.OptTxtImagesTous.Size = New System.Drawing.Size(129, 17)
        Me.OptTxtImagesTous.TabIndex = 1
        Me.OptTxtImagesTous.TabStop = True
        Me.OptTxtImagesTous.Text = "tout"
        Me.OptTxtImagesTous.UseVisualStyleBackColor = False
        'OptTxtImagesImg
        Me.OptTxtImagesImg.BackColor = System.Drawing.SystemColors.Control
        Me.OptTxtImagesImg.Cursor = System.Windows.Forms.Cursors.Default
        Me.OptTxtImagesImg.ForeColor = System.Drawing.SystemColors.ControlText
        Me.OptTxtImagesImg.Location = New System.Drawing.Point(16, 60)
        Me.OptTxtImagesImg.Name = "OptTxtImagesImg"
        Me.OptTxtImagesImg.Size = New System.Drawing.Size(129, 17)
        Me.OptTxtImagesImg.TabIndex = 2
        Me.OptTxtImagesImg.TabStop = True
        Me.OptTxtImagesImg.Text = "img"
        Me.OptTxtImagesImg.UseVisualStyleBackColor = False
        'ZoneTxtPhases
        Me.ZoneTxtPhases.BackColor = System.Drawing.SystemColors.Control
        Me.ZoneTxtPhases.Controls.Add(Me.ChkSitesPhases)
        Me.ZoneTxtPhases.Controls.Add(Me.OptTxtPhasesTous)
        Me.ZoneTxtPhases.Controls.Add(Me.OptTxtPhasesRien)
        Me.ZoneTxtPhases.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ZoneTxtPhases.Location = New System.Drawing.Point(12, 326)
        Me.ZoneTxtPhases.Name = "ZoneTxtPhases"
        Me.ZoneTxtPhases.Padding = New System.Windows.Forms.Padding(0)
        Me.ZoneTxtPhases.Size = New System.Drawing.Size(150, 85)
        Me.ZoneTxtPhases.TabIndex = 7
        Me.ZoneTxtPhases.TabStop = False
        Me.ZoneTxtPhases.Text = "txtphases"
        'ChkSitesPhases
        Me.ChkSitesPhases.BackColor = System.Drawing.SystemColors.Control
        Me.ChkSitesPhases.Cursor = System.Windows.Forms.Cursors.Default
        Me.ChkSitesPhases.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ChkSitesPhases.Location = New System.Drawing.Point(16, 60)
        Me.ChkSitesPhases.Name = "ChkSitesPhases"
        Me.ChkSitesPhases.Size = New System.Drawing.Size(121, 20)
        Me.ChkSitesPhases.TabIndex = 2
        Me.ChkSitesPhases.Text = "sitephases"
        Me.ChkSitesPhases.UseVisualStyleBackColor = False
        'OptTxtPhasesTous
        Me.OptTxtPhasesTous.BackColor = System.Drawing.SystemColors.Control
        Me.OptTxtPhasesTous.Cursor = System.Windows.Forms.Cursors.Default
        Me.OptTxtPhasesTous.ForeColor = System.Drawing.SystemColors.ControlText
        Me.OptTxtPhasesTous.Location = New System.Drawing.Point(16, 40)
        Me.OptTxtPhasesTous.Name = "OptTxtPhasesTous"
        Me.OptTxtPhasesTous.Size = New System.Drawing.Size(129, 17)
        Me.OptTxtPhasesTous.TabIndex = 1
        Me.OptTxtPhasesTous.TabStop = True
        Me.OptTxtPhasesTous.Text = "tous"
        Me.OptTxtPhasesTous.UseVisualStyleBackColor = False
        'OptTxtPhasesRien
        Me.OptTxtPhasesRien.BackColor = System.Drawing.SystemColors.Control
        Me.OptTxtPhasesRien.Checked = True
        Me.OptTxtPhasesRien.Cursor = System.Windows.Forms.Cursors.Default
        Me.OptTxtPhasesRien.ForeColor = System.Drawing.SystemColors.ControlText
        Me.OptTxtPhasesRien.Location = New System.Drawing.Point(16, 20)
        Me.OptTxtPhasesRien.Name = "OptTxtPhasesRien"
        Me.OptTxtPhasesRien.Size = New System.Drawing.Size(129, 17)
        Me.OptTxtPhasesRien.TabIndex = 0
        Me.OptTxtPhasesRien.TabStop = True
        Me.OptTxtPhasesRien.Text = "rien"
        Me.OptTxtPhasesRien.UseVisualStyleBackColor = False
        'StatusBar
        Me.StatusBar.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me._StatusBar_Panel2, Me.ProgressBar, Me._StatusBar_Panel3})
        Me.StatusBar.Location = New System.Drawing.Point(0, 512)
        Me.StatusBar.Name = "StatusBar"
        Me.StatusBar.Size = New System.Drawing.Size(504, 27)
        Me.StatusBar.SizingGrip = False
        Me.StatusBar.TabIndex = 14
        '_StatusBar_Panel2
        Me._StatusBar_Panel2.AutoSize = False
        Me._StatusBar_Panel2.BorderStyle = System.Windows.Forms.Border3DStyle.SunkenOuter
        Me._StatusBar_Panel2.Margin = New System.Windows.Forms.Padding(0)
        Me._StatusBar_Panel2.Name = "_StatusBar_Panel2"
        Me._StatusBar_Panel2.Size = New System.Drawing.Size(174, 27)
        Me._StatusBar_Panel2.Spring = True
        'ProgressBar
        Me.ProgressBar.AutoSize = False
        Me.ProgressBar.Margin = New System.Windows.Forms.Padding(1, 6, 1, 3)
        Me.ProgressBar.Name = "ProgressBar"
        Me.ProgressBar.Size = New System.Drawing.Size(160, 18)
        '_StatusBar_Panel3
        Me._StatusBar_Panel3.AutoSize = False
        Me._StatusBar_Panel3.BorderStyle = System.Windows.Forms.Border3DStyle.SunkenOuter
        Me._StatusBar_Panel3.Margin = New System.Windows.Forms.Padding(0)
        Me._StatusBar_Panel3.Name = "_StatusBar_Panel3"
        Me._StatusBar_Panel3.Size = New System.Drawing.Size(153, 27)
        'ZoneMessages
        Me.ZoneMessages.BackColor = System.Drawing.SystemColors.Control
        Me.ZoneMessages.Controls.Add(Me.OptMessagesRien)
        Me.ZoneMessages.Controls.Add(Me.OptMessagesTous)
        Me.ZoneMessages.Controls.Add(Me.OptMessagesSel)
        Me.ZoneMessages.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ZoneMessages.Location = New System.Drawing.Point(12, 76)
        Me.ZoneMessages.Name = "ZoneMessages"
        Me.ZoneMessages.Padding = New System.Windows.Forms.Padding(0)
        Me.ZoneMessages.Size = New System.Drawing.Size(150, 85)
        Me.ZoneMessages.TabIndex = 4
        Me.ZoneMessages.TabStop = False
        Me.ZoneMessages.Text = "mess"
        'OptMessagesRien
        Me.OptMessagesRien.BackColor = System.Drawing.SystemColors.Control
        Me.OptMessagesRien.Checked = True
        Me.OptMessagesRien.Cursor = System.Windows.Forms.Cursors.Default
        Me.OptMessagesRien.ForeColor = System.Drawing.SystemColors.ControlText
        Me.OptMessagesRien.Location = New System.Drawing.Point(16, 20)
        Me.OptMessagesRien.Name = "OptMessagesRien"
        Me.OptMessagesRien.Size = New System.Drawing.Size(129, 17)
        Me.OptMessagesRien.TabIndex = 0
        Me.OptMessagesRien.TabStop = True
        Me.OptMessagesRien.Text = "rien"
        Me.OptMessagesRien.UseVisualStyleBackColor = False
        'OptMessagesTous
        Me.OptMessagesTous.BackColor = System.Drawing.SystemColors.Control
        Me.OptMessagesTous.Cursor = System.Windows.Forms.Cursors.Default
        Me.OptMessagesTous.ForeColor = System.Drawing.SystemColors.ControlText
        Me.OptMessagesTous.Location = New System.Drawing.Point(16, 40)
        Me.OptMessagesTous.Name = "OptMessagesTous"
        Me.OptMessagesTous.Size = New System.Drawing.Size(129, 17)
        Me.OptMessagesTous.TabIndex = 1
        Me.OptMessagesTous.TabStop = True
        Me.OptMessagesTous.Text = "tous"
        Me.OptMessagesTous.UseVisualStyleBackColor = False
        'OptMessagesSel
        Me.OptMessagesSel.BackColor = System.Drawing.SystemColors.Control
        Me.OptMessagesSel.Cursor = System.Windows.Forms.Cursors.Default
        Me.OptMessagesSel.ForeColor = System.Drawing.SystemColors.ControlText
        Me.OptMessagesSel.Location = New System.Drawing.Point(16, 60)
        Me.OptMessagesSel.Name = "OptMessagesSel"
        Me.OptMessagesSel.Size = New System.Drawing.Size(129, 17)
        Me.OptMessagesSel.TabIndex = 2
        Me.OptMessagesSel.TabStop = True
        Me.OptMessagesSel.Text = "sel"
        Me.OptMessagesSel.UseVisualStyleBackColor = False
        'BtnOk
        Me.BtnOk.BackColor = System.Drawing.SystemColors.Control
        Me.BtnOk.Cursor = System.Windows.Forms.Cursors.Default
        Me.BtnOk.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.BtnOk.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BtnOk.Image = My.Resources.Resources.IcoQuitte
        Me.BtnOk.Location = New System.Drawing.Point(419, 19)
        Me.BtnOk.Name = "BtnOk"
        Me.BtnOk.Size = New System.Drawing.Size(73, 35)
        Me.BtnOk.TabIndex = 3
        Me.BtnOk.UseVisualStyleBackColor = False
        'NomExport
        Me.NomExport.AcceptsReturn = True
        Me.NomExport.BackColor = System.Drawing.SystemColors.Window
        Me.NomExport.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.NomExport.ForeColor = System.Drawing.SystemColors.WindowText
        Me.NomExport.Location = New System.Drawing.Point(118, 50)
        Me.NomExport.MaxLength = 0
        Me.NomExport.Name = "NomExport"
        Me.NomExport.Size = New System.Drawing.Size(265, 20)
        Me.NomExport.TabIndex = 0
        Me.NomExport.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        'ZoneListes
        Me.ZoneListes.BackColor = System.Drawing.SystemColors.Control
        Me.ZoneListes.Controls.Add(Me.ListeLangues)
        Me.ZoneListes.Controls.Add(Me.ListeAuteurs)
        Me.ZoneListes.Controls.Add(Me.ListeImages)
        Me.ZoneListes.Controls.Add(Me.ListeSites)
        Me.ZoneListes.Controls.Add(Me.ListePhases)
        Me.ZoneListes.Controls.Add(Me.ListeCartes)
        Me.ZoneListes.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ZoneListes.Location = New System.Drawing.Point(172, 76)
        Me.ZoneListes.Name = "ZoneListes"
        Me.ZoneListes.Padding = New System.Windows.Forms.Padding(0)
        Me.ZoneListes.Size = New System.Drawing.Size(160, 425)
        Me.ZoneListes.TabIndex = 13
        Me.ZoneListes.TabStop = False
        'ListeLangues
        Me.ListeLangues.BackColor = System.Drawing.SystemColors.Window
        Me.ListeLangues.Cursor = System.Windows.Forms.Cursors.Default
        Me.ListeLangues.ForeColor = System.Drawing.SystemColors.WindowText
        Me.ListeLangues.Location = New System.Drawing.Point(10, 20)
        Me.ListeLangues.Name = "ListeLangues"
        Me.ListeLangues.SelectionMode = System.Windows.Forms.SelectionMode.MultiExtended
        Me.ListeLangues.Size = New System.Drawing.Size(140, 394)
        Me.ListeLangues.Sorted = True
        Me.ListeLangues.TabIndex = 5
        Me.ListeLangues.Visible = False
        'ListeAuteurs
        Me.ListeAuteurs.BackColor = System.Drawing.SystemColors.Window
        Me.ListeAuteurs.Cursor = System.Windows.Forms.Cursors.Default
        Me.ListeAuteurs.ForeColor = System.Drawing.SystemColors.WindowText
        Me.ListeAuteurs.Location = New System.Drawing.Point(10, 20)
        Me.ListeAuteurs.Name = "ListeAuteurs"
        Me.ListeAuteurs.SelectionMode = System.Windows.Forms.SelectionMode.MultiExtended
        Me.ListeAuteurs.Size = New System.Drawing.Size(140, 394)
        Me.ListeAuteurs.Sorted = True
        Me.ListeAuteurs.TabIndex = 4
        Me.ListeAuteurs.Visible = False
        'ListeImages
        Me.ListeImages.BackColor = System.Drawing.SystemColors.Window
        Me.ListeImages.Cursor = System.Windows.Forms.Cursors.Default
        Me.ListeImages.ForeColor = System.Drawing.SystemColors.WindowText
        Me.ListeImages.Location = New System.Drawing.Point(10, 20)
        Me.ListeImages.Name = "ListeImages"
        Me.ListeImages.SelectionMode = System.Windows.Forms.SelectionMode.MultiExtended
        Me.ListeImages.Size = New System.Drawing.Size(140, 394)
        Me.ListeImages.Sorted = True
        Me.ListeImages.TabIndex = 3
        Me.ListeImages.Visible = False
        'ListeSites
        Me.ListeSites.BackColor = System.Drawing.SystemColors.Window
        Me.ListeSites.Cursor = System.Windows.Forms.Cursors.Default
        Me.ListeSites.ForeColor = System.Drawing.SystemColors.WindowText
        Me.ListeSites.Location = New System.Drawing.Point(10, 20)
        Me.ListeSites.Name = "ListeSites"
        Me.ListeSites.SelectionMode = System.Windows.Forms.SelectionMode.MultiExtended
        Me.ListeSites.Size = New System.Drawing.Size(140, 394)
        Me.ListeSites.Sorted = True
        Me.ListeSites.TabIndex = 2
        Me.ListeSites.Visible = False
        'ListePhases
        Me.ListePhases.BackColor = System.Drawing.SystemColors.Window
        Me.ListePhases.Cursor = System.Windows.Forms.Cursors.Default
        Me.ListePhases.ForeColor = System.Drawing.SystemColors.WindowText
        Me.ListePhases.Location = New System.Drawing.Point(10, 20)
        Me.ListePhases.Name = "ListePhases"
        Me.ListePhases.SelectionMode = System.Windows.Forms.SelectionMode.MultiExtended
        Me.ListePhases.Size = New System.Drawing.Size(140, 394)
        Me.ListePhases.Sorted = True
        Me.ListePhases.TabIndex = 0
        Me.ListePhases.Visible = False
        'ListeCartes
        Me.ListeCartes.BackColor = System.Drawing.SystemColors.Window
        Me.ListeCartes.Cursor = System.Windows.Forms.Cursors.Default
        Me.ListeCartes.ForeColor = System.Drawing.SystemColors.WindowText
        Me.ListeCartes.Location = New System.Drawing.Point(10, 20)
        Me.ListeCartes.Name = "ListeCartes"
        Me.ListeCartes.SelectionMode = System.Windows.Forms.SelectionMode.MultiExtended
        Me.ListeCartes.Size = New System.Drawing.Size(140, 394)
        Me.ListeCartes.Sorted = True
        Me.ListeCartes.TabIndex = 1
        Me.ListeCartes.Visible = False
        'BtnExport
        Me.BtnExport.BackColor = System.Drawing.SystemColors.Control
        Me.BtnExport.Cursor = System.Windows.Forms.Cursors.Default
        Me.BtnExport.Enabled = False
        Me.BtnExport.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BtnExport.Location = New System.Drawing.Point(12, 19)
        Me.BtnExport.Name = "BtnExport"
        Me.BtnExport.Size = New System.Drawing.Size(73, 35)
        Me.BtnExport.TabIndex = 1
        Me.BtnExport.Text = "exp"
        Me.BtnExport.UseVisualStyleBackColor = False
        'ZonePhases
        Me.ZonePhases.BackColor = System.Drawing.SystemColors.Control
        Me.ZonePhases.Controls.Add(Me.OptPhasesSel)
        Me.ZonePhases.Controls.Add(Me.OptPhasesTous)
        Me.ZonePhases.Controls.Add(Me.OptPhasesRien)
        Me.ZonePhases.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ZonePhases.Location = New System.Drawing.Point(12, 236)
        Me.ZonePhases.Name = "ZonePhases"
        Me.ZonePhases.Padding = New System.Windows.Forms.Padding(0)
        Me.ZonePhases.Size = New System.Drawing.Size(150, 85)
        Me.ZonePhases.TabIndex = 6
        Me.ZonePhases.TabStop = False
        Me.ZonePhases.Text = "phase"
        'OptPhasesSel
        Me.OptPhasesSel.BackColor = System.Drawing.SystemColors.Control
        Me.OptPhasesSel.Cursor = System.Windows.Forms.Cursors.Default
        Me.OptPhasesSel.ForeColor = System.Drawing.SystemColors.ControlText
        Me.OptPhasesSel.Location = New System.Drawing.Point(16, 60)
        Me.OptPhasesSel.Name = "OptPhasesSel"
        Me.OptPhasesSel.Size = New System.Drawing.Size(129, 17)
        Me.OptPhasesSel.TabIndex = 2
        Me.OptPhasesSel.TabStop = True
        Me.OptPhasesSel.Text = "sel"
        Me.OptPhasesSel.UseVisualStyleBackColor = False
        'OptPhasesTous
        Me.OptPhasesTous.BackColor = System.Drawing.SystemColors.Control
        Me.OptPhasesTous.Cursor = System.Windows.Forms.Cursors.Default
        Me.OptPhasesTous.ForeColor = System.Drawing.SystemColors.ControlText
        Me.OptPhasesTous.Location = New System.Drawing.Point(16, 40)
        Me.OptPhasesTous.Name = "OptPhasesTous"
        Me.OptPhasesTous.Size = New System.Drawing.Size(129, 17)
        Me.OptPhasesTous.TabIndex = 1
        Me.OptPhasesTous.TabStop = True
        Me.OptPhasesTous.Text = "tout"
        Me.OptPhasesTous.UseVisualStyleBackColor = False
        'OptPhasesRien
        Me.OptPhasesRien.BackColor = System.Drawing.SystemColors.Control
        Me.OptPhasesRien.Checked = True
        Me.OptPhasesRien.Cursor = System.Windows.Forms.Cursors.Default
        Me.OptPhasesRien.ForeColor = System.Drawing.SystemColors.ControlText
        Me.OptPhasesRien.Location = New System.Drawing.Point(16, 20)
        Me.OptPhasesRien.Name = "OptPhasesRien"
        Me.OptPhasesRien.Size = New System.Drawing.Size(129, 17)
        Me.OptPhasesRien.TabIndex = 0
        Me.OptPhasesRien.TabStop = True
        Me.OptPhasesRien.Text = "rien"
        Me.OptPhasesRien.UseVisualStyleBackColor = False
        'ZoneCartes
        Me.ZoneCartes.BackColor = System.Drawing.SystemColors.Control
        Me.ZoneCartes.Controls.Add(Me.OptCartesSel)
        Me.ZoneCartes.Controls.Add(Me.OptCartesTous)
        Me.ZoneCartes.Controls.Add(Me.OptCartesRien)
        Me.ZoneCartes.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ZoneCartes.Location = New System.Drawing.Point(12, 416)
        Me.ZoneCartes.Name = "ZoneCartes"
        Me.ZoneCartes.Padding = New System.Windows.Forms.Padding(0)
        Me.ZoneCartes.Size = New System.Drawing.Size(150, 85)
        Me.ZoneCartes.TabIndex = 8
        Me.ZoneCartes.TabStop = False
        Me.ZoneCartes.Text = "carte"
        'OptCartesSel
        Me.OptCartesSel.BackColor = System.Drawing.SystemColors.Control
        Me.OptCartesSel.Cursor = System.Windows.Forms.Cursors.Default
        Me.OptCartesSel.ForeColor = System.Drawing.SystemColors.ControlText
        Me.OptCartesSel.Location = New System.Drawing.Point(16, 60)
        Me.OptCartesSel.Name = "OptCartesSel"
        Me.OptCartesSel.Size = New System.Drawing.Size(129, 17)
        Me.OptCartesSel.TabIndex = 2
        Me.OptCartesSel.TabStop = True
        Me.OptCartesSel.Text = "sel"
        Me.OptCartesSel.UseVisualStyleBackColor = False
        'OptCartesTous
        Me.OptCartesTous.BackColor = System.Drawing.SystemColors.Control
        Me.OptCartesTous.Cursor = System.Windows.Forms.Cursors.Default
        Me.OptCartesTous.ForeColor = System.Drawing.SystemColors.ControlText
        Me.OptCartesTous.Location = New System.Drawing.Point(16, 40)
        Me.OptCartesTous.Name = "OptCartesTous"
        Me.OptCartesTous.Size = New System.Drawing.Size(129, 17)
        Me.OptCartesTous.TabIndex = 1
        Me.OptCartesTous.TabStop = True
        Me.OptCartesTous.Text = "tous"
        Me.OptCartesTous.UseVisualStyleBackColor = False
        'OptCartesRien
        Me.OptCartesRien.BackColor = System.Drawing.SystemColors.Control
        Me.OptCartesRien.Checked = True
        Me.OptCartesRien.Cursor = System.Windows.Forms.Cursors.Default
        Me.OptCartesRien.ForeColor = System.Drawing.SystemColors.ControlText
        Me.OptCartesRien.Location = New System.Drawing.Point(16, 20)
        Me.OptCartesRien.Name = "OptCartesRien"
        Me.OptCartesRien.Size = New System.Drawing.Size(129, 17)
        Me.OptCartesRien.TabIndex = 0
        Me.OptCartesRien.TabStop = True
        Me.OptCartesRien.Text = "rien"
        Me.OptCartesRien.UseVisualStyleBackColor = False
        'ZoneImages
        Me.ZoneImages.BackColor = System.Drawing.SystemColors.Control
        Me.ZoneImages.Controls.Add(Me.OptImagesAuteur)
        Me.ZoneImages.Controls.Add(Me.OptImagesSel)
        Me.ZoneImages.Controls.Add(Me.OptImagesTous)
        Me.ZoneImages.Controls.Add(Me.OptImagesRien)
        Me.ZoneImages.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ZoneImages.Location = New System.Drawing.Point(342, 76)
        Me.ZoneImages.Name = "ZoneImages"
        Me.ZoneImages.Padding = New System.Windows.Forms.Padding(0)
        Me.ZoneImages.Size = New System.Drawing.Size(150, 105)
        Me.ZoneImages.TabIndex = 9
        Me.ZoneImages.TabStop = False
        Me.ZoneImages.Text = "img"
        'OptImagesAuteur
        Me.OptImagesAuteur.BackColor = System.Drawing.SystemColors.Control
        Me.OptImagesAuteur.Cursor = System.Windows.Forms.Cursors.Default
        Me.OptImagesAuteur.ForeColor = System.Drawing.SystemColors.ControlText
        Me.OptImagesAuteur.Location = New System.Drawing.Point(16, 80)
        Me.OptImagesAuteur.Name = "OptImagesAuteur"
        Me.OptImagesAuteur.Size = New System.Drawing.Size(129, 17)
        Me.OptImagesAuteur.TabIndex = 3
        Me.OptImagesAuteur.TabStop = True
        Me.OptImagesAuteur.Text = "aut"
        Me.OptImagesAuteur.UseVisualStyleBackColor = False
        'OptImagesSel
        Me.OptImagesSel.BackColor = System.Drawing.SystemColors.Control
        Me.OptImagesSel.Cursor = System.Windows.Forms.Cursors.Default
        Me.OptImagesSel.ForeColor = System.Drawing.SystemColors.ControlText
        Me.OptImagesSel.Location = New System.Drawing.Point(16, 60)
        Me.OptImagesSel.Name = "OptImagesSel"
        Me.OptImagesSel.Size = New System.Drawing.Size(129, 17)
        Me.OptImagesSel.TabIndex = 2
        Me.OptImagesSel.TabStop = True
        Me.OptImagesSel.Text = "sel"
        Me.OptImagesSel.UseVisualStyleBackColor = False
        'OptImagesTous
        Me.OptImagesTous.BackColor = System.Drawing.SystemColors.Control
        Me.OptImagesTous.Cursor = System.Windows.Forms.Cursors.Default
        Me.OptImagesTous.ForeColor = System.Drawing.SystemColors.ControlText
        Me.OptImagesTous.Location = New System.Drawing.Point(16, 40)
        Me.OptImagesTous.Name = "OptImagesTous"
        Me.OptImagesTous.Size = New System.Drawing.Size(129, 17)
        Me.OptImagesTous.TabIndex = 1
        Me.OptImagesTous.TabStop = True
        Me.OptImagesTous.Text = "tous"
        Me.OptImagesTous.UseVisualStyleBackColor = False
        'OptImagesRien
        Me.OptImagesRien.BackColor = System.Drawing.SystemColors.Control
        Me.OptImagesRien.Checked = True
        Me.OptImagesRien.Cursor = System.Windows.Forms.Cursors.Default
        Me.OptImagesRien.ForeColor = System.Drawing.SystemColors.ControlText
        Me.OptImagesRien.Location = New System.Drawing.Point(16, 20)
        Me.OptImagesRien.Name = "OptImagesRien"
        Me.OptImagesRien.Size = New System.Drawing.Size(129, 17)
        Me.OptImagesRien.TabIndex = 0
        Me.OptImagesRien.TabStop = True
        Me.OptImagesRien.Text = "rien"
        Me.OptImagesRien.UseVisualStyleBackColor = False
        'ZoneSites
        Me.ZoneSites.BackColor = System.Drawing.SystemColors.Control
        Me.ZoneSites.Controls.Add(Me.OptSitesSec)
        Me.ZoneSites.Controls.Add(Me.OptSitesPri)
        Me.ZoneSites.Controls.Add(Me.OptSitesSel)
        Me.ZoneSites.Controls.Add(Me.OptSitesTous)
        Me.ZoneSites.Controls.Add(Me.OptSitesRien)
        Me.ZoneSites.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ZoneSites.Location = New System.Drawing.Point(342, 296)
        Me.ZoneSites.Name = "ZoneSites"
        Me.ZoneSites.Padding = New System.Windows.Forms.Padding(0)
        Me.ZoneSites.Size = New System.Drawing.Size(150, 125)
        Me.ZoneSites.TabIndex = 11
        Me.ZoneSites.TabStop = False
        Me.ZoneSites.Text = "site"
        'OptSitesSec
        Me.OptSitesSec.BackColor = System.Drawing.SystemColors.Control
        Me.OptSitesSec.Cursor = System.Windows.Forms.Cursors.Default
        Me.OptSitesSec.ForeColor = System.Drawing.SystemColors.ControlText
        Me.OptSitesSec.Location = New System.Drawing.Point(16, 80)
        Me.OptSitesSec.Name = "OptSitesSec"
        Me.OptSitesSec.Size = New System.Drawing.Size(129, 17)
        Me.OptSitesSec.TabIndex = 3
        Me.OptSitesSec.TabStop = True
        Me.OptSitesSec.Text = "sec"
        Me.OptSitesSec.UseVisualStyleBackColor = False
        'OptSitesPri
        Me.OptSitesPri.BackColor = System.Drawing.SystemColors.Control
        Me.OptSitesPri.Cursor = System.Windows.Forms.Cursors.Default
        Me.OptSitesPri.ForeColor = System.Drawing.SystemColors.ControlText
        Me.OptSitesPri.Location = New System.Drawing.Point(16, 60)
        Me.OptSitesPri.Name = "OptSitesPri"
        Me.OptSitesPri.Size = New System.Drawing.Size(129, 17)
        Me.OptSitesPri.TabIndex = 2
        Me.OptSitesPri.TabStop = True
        Me.OptSitesPri.Text = "princ"
        Me.OptSitesPri.UseVisualStyleBackColor = False
        'OptSitesSel
        Me.OptSitesSel.BackColor = System.Drawing.SystemColors.Control
        Me.OptSitesSel.Cursor = System.Windows.Forms.Cursors.Default
        Me.OptSitesSel.ForeColor = System.Drawing.SystemColors.ControlText
        Me.OptSitesSel.Location = New System.Drawing.Point(16, 100)
        Me.OptSitesSel.Name = "OptSitesSel"
        Me.OptSitesSel.Size = New System.Drawing.Size(129, 17)
        Me.OptSitesSel.TabIndex = 4
        Me.OptSitesSel.TabStop = True
        Me.OptSitesSel.Text = "sel"
        Me.OptSitesSel.UseVisualStyleBackColor = False
        'OptSitesTous
        Me.OptSitesTous.BackColor = System.Drawing.SystemColors.Control
        Me.OptSitesTous.Cursor = System.Windows.Forms.Cursors.Default
        Me.OptSitesTous.ForeColor = System.Drawing.SystemColors.ControlText
        Me.OptSitesTous.Location = New System.Drawing.Point(16, 40)
        Me.OptSitesTous.Name = "OptSitesTous"
        Me.OptSitesTous.Size = New System.Drawing.Size(129, 17)
        Me.OptSitesTous.TabIndex = 1
        Me.OptSitesTous.TabStop = True
        Me.OptSitesTous.Text = "tous"
        Me.OptSitesTous.UseVisualStyleBackColor = False
        'OptSitesRien
        Me.OptSitesRien.BackColor = System.Drawing.SystemColors.Control
        Me.OptSitesRien.Checked = True
        Me.OptSitesRien.Cursor = System.Windows.Forms.Cursors.Default
        Me.OptSitesRien.ForeColor = System.Drawing.SystemColors.ControlText
        Me.OptSitesRien.Location = New System.Drawing.Point(16, 20)
        Me.OptSitesRien.Name = "OptSitesRien"
        Me.OptSitesRien.Size = New System.Drawing.Size(129, 17)
        Me.OptSitesRien.TabIndex = 0
        Me.OptSitesRien.TabStop = True
        Me.OptSitesRien.Text = "rien"
        Me.OptSitesRien.UseVisualStyleBackColor = False
        'TxtNomExport
        Me.TxtNomExport.BackColor = System.Drawing.SystemColors.Control
        Me.TxtNomExport.Cursor = System.Windows.Forms.Cursors.Default
        Me.TxtNomExport.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtNomExport.Location = New System.Drawing.Point(118, 30)
        Me.TxtNomExport.Name = "TxtNomExport"
        Me.TxtNomExport.Size = New System.Drawing.Size(265, 17)
        Me.TxtNomExport.TabIndex = 2
        Me.TxtNomExport.Text = "nom"
        Me.TxtNomExport.TextAlign = System.Drawing.ContentAlignment.TopCenter
        'ZoneParam
        Me.ZoneParam.BackColor = System.Drawing.SystemColors.Control
        Me.ZoneParam.Controls.Add(Me.OptParamRien)
        Me.ZoneParam.Controls.Add(Me.OptParamTous)
        Me.ZoneParam.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ZoneParam.Location = New System.Drawing.Point(12, 166)
        Me.ZoneParam.Name = "ZoneParam"
        Me.ZoneParam.Padding = New System.Windows.Forms.Padding(0)
        Me.ZoneParam.Size = New System.Drawing.Size(150, 65)
        Me.ZoneParam.TabIndex = 5
        Me.ZoneParam.TabStop = False
        Me.ZoneParam.Text = "param"
        'OptParamRien
        Me.OptParamRien.BackColor = System.Drawing.SystemColors.Control
        Me.OptParamRien.Checked = True
        Me.OptParamRien.Cursor = System.Windows.Forms.Cursors.Default
        Me.OptParamRien.ForeColor = System.Drawing.SystemColors.ControlText
        Me.OptParamRien.Location = New System.Drawing.Point(16, 20)
        Me.OptParamRien.Name = "OptParamRien"
        Me.OptParamRien.Size = New System.Drawing.Size(129, 17)
        Me.OptParamRien.TabIndex = 0
        Me.OptParamRien.TabStop = True
        Me.OptParamRien.Text = "rien"
        Me.OptParamRien.UseVisualStyleBackColor = False
        'OptParamTous
        Me.OptParamTous.BackColor = System.Drawing.SystemColors.Control
        Me.OptParamTous.Cursor = System.Windows.Forms.Cursors.Default
        Me.OptParamTous.ForeColor = System.Drawing.SystemColors.ControlText
        Me.OptParamTous.Location = New System.Drawing.Point(16, 40)
        Me.OptParamTous.Name = "OptParamTous"
        Me.OptParamTous.Size = New System.Drawing.Size(129, 17)
        Me.OptParamTous.TabIndex = 1
        Me.OptParamTous.TabStop = True
        Me.OptParamTous.Text = "tous"
        Me.OptParamTous.UseVisualStyleBackColor = False
        'ZoneGenerale
        Me.ZoneGenerale.Controls.Add(Me.BtnRien)
        Me.ZoneGenerale.Controls.Add(Me.BtnTous)
        Me.ZoneGenerale.Location = New System.Drawing.Point(342, 426)
        Me.ZoneGenerale.Name = "ZoneGenerale"
        Me.ZoneGenerale.Size = New System.Drawing.Size(150, 75)
        Me.ZoneGenerale.TabIndex = 12
        Me.ZoneGenerale.TabStop = False
        Me.ZoneGenerale.Text = "selection totale"
        'BtnRien
        Me.BtnRien.Location = New System.Drawing.Point(80, 30)
        Me.BtnRien.Name = "BtnRien"
        Me.BtnRien.Size = New System.Drawing.Size(50, 25)
        Me.BtnRien.TabIndex = 1
        Me.BtnRien.Text = "rien"
        Me.BtnRien.UseVisualStyleBackColor = True
        'BtnTous
        Me.BtnTous.Location = New System.Drawing.Point(20, 30)
        Me.BtnTous.Name = "BtnTous"
        Me.BtnTous.Size = New System.Drawing.Size(50, 25)
        Me.BtnTous.TabIndex = 0
        Me.BtnTous.Text = "tout"
        Me.BtnTous.UseVisualStyleBackColor = True
        'TxtDossierImpExp
        Me.TxtDossierImpExp.BackColor = System.Drawing.SystemColors.Control
        Me.TxtDossierImpExp.Cursor = System.Windows.Forms.Cursors.Default
        Me.TxtDossierImpExp.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtDossierImpExp.Location = New System.Drawing.Point(90, 10)
        Me.TxtDossierImpExp.Name = "TxtDossierImpExp"
        Me.TxtDossierImpExp.Size = New System.Drawing.Size(321, 20)
        Me.TxtDossierImpExp.TabIndex = 15
        Me.TxtDossierImpExp.Text = "dossier"
        Me.TxtDossierImpExp.TextAlign = System.Drawing.ContentAlignment.TopCenter
        'FenExports
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.CancelButton = Me.BtnOk
        Me.ClientSize = New System.Drawing.Size(504, 539)
        Me.ControlBox = False
        Me.Controls.Add(Me.TxtDossierImpExp)
        Me.Controls.Add(Me.ZoneGenerale)
        Me.Controls.Add(Me.ZoneParam)
        Me.Controls.Add(Me.ZoneTxtImages)
        Me.Controls.Add(Me.ZoneTxtPhases)
        Me.Controls.Add(Me.StatusBar)
        Me.Controls.Add(Me.ZoneMessages)
        Me.Controls.Add(Me.ZoneImages)
        Me.Controls.Add(Me.BtnOk)
        Me.Controls.Add(Me.NomExport)
        Me.Controls.Add(Me.ZoneListes)
        Me.Controls.Add(Me.BtnExport)
        Me.Controls.Add(Me.ZonePhases)
        Me.Controls.Add(Me.ZoneCartes)
        Me.Controls.Add(Me.ZoneSites)
        Me.Controls.Add(Me.TxtNomExport)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.Location = New System.Drawing.Point(5, 20)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FenExports"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "exp"
        Me.ZoneTxtImages.ResumeLayout(False)
        Me.ZoneTxtPhases.ResumeLayout(False)
        Me.StatusBar.ResumeLayout(False)
        Me.StatusBar.PerformLayout()
        Me.ZoneMessages.ResumeLayout(False)
        Me.ZoneListes.ResumeLayout(False)
        Me.ZonePhases.ResumeLayout(False)
        Me.ZoneCartes.ResumeLayout(False)
        Me.ZoneImages.ResumeLayout(False)
        Me.ZoneSites.ResumeLayout(False)
        Me.ZoneParam.ResumeLayout(False)
        Me.ZoneGenerale.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Public ToolTip As System.Windows.Forms.ToolTip
    Public WithEvents ChkSitesImages As System.Windows.Forms.CheckBox
    Public WithEvents OptTxtImagesRien As System.Windows.Forms.RadioButton
    Public WithEvents OptTxtImagesTous As System.Windows.Forms.RadioButton
    Public WithEvents OptTxtImagesImg As System.Windows.Forms.RadioButton
    Public WithEvents ZoneTxtImages As System.Windows.Forms.GroupBox
    Public WithEvents ChkSitesPhases As System.Windows.Forms.CheckBox
    Public WithEvents OptTxtPhasesTous As System.Windows.Forms.RadioButton
    Public WithEvents OptTxtPhasesRien As System.Windows.Forms.RadioButton
    Public WithEvents ZoneTxtPhases As System.Windows.Forms.GroupBox
    Public WithEvents _StatusBar_Panel2 As System.Windows.Forms.ToolStripStatusLabel
    Public WithEvents _StatusBar_Panel3 As System.Windows.Forms.ToolStripStatusLabel
    Public WithEvents StatusBar As System.Windows.Forms.StatusStrip
    Public WithEvents OptMessagesRien As System.Windows.Forms.RadioButton
    Public WithEvents OptMessagesTous As System.Windows.Forms.RadioButton
    Public WithEvents OptMessagesSel As System.Windows.Forms.RadioButton
    Public WithEvents ZoneMessages As System.Windows.Forms.GroupBox
    Public WithEvents BtnOk As System.Windows.Forms.Button
    Public WithEvents NomExport As System.Windows.Forms.TextBox
    Public WithEvents ListeLangues As System.Windows.Forms.ListBox
    Public WithEvents ListeAuteurs As System.Windows.Forms.ListBox
    Public WithEvents ListeImages As System.Windows.Forms.ListBox
    Public WithEvents ListeSites As System.Windows.Forms.ListBox
    Public WithEvents ListePhases As System.Windows.Forms.ListBox
    Public WithEvents ListeCartes As System.Windows.Forms.ListBox
    Public WithEvents ZoneListes As System.Windows.Forms.GroupBox
    Public WithEvents BtnExport As System.Windows.Forms.Button
    Public WithEvents OptPhasesSel As System.Windows.Forms.RadioButton
    Public WithEvents OptPhasesTous As System.Windows.Forms.RadioButton
    Public WithEvents OptPhasesRien As System.Windows.Forms.RadioButton
    Public WithEvents ZonePhases As System.Windows.Forms.GroupBox
    Public WithEvents OptCartesSel As System.Windows.Forms.RadioButton
    Public WithEvents OptCartesTous As System.Windows.Forms.RadioButton
    Public WithEvents OptCartesRien As System.Windows.Forms.RadioButton
    Public WithEvents ZoneCartes As System.Windows.Forms.GroupBox
    Public WithEvents OptImagesAuteur As System.Windows.Forms.RadioButton
    Public WithEvents OptImagesSel As System.Windows.Forms.RadioButton
    Public WithEvents OptImagesTous As System.Windows.Forms.RadioButton
    Public WithEvents OptImagesRien As System.Windows.Forms.RadioButton
    Public WithEvents ZoneImages As System.Windows.Forms.GroupBox
    Public WithEvents OptSitesSec As System.Windows.Forms.RadioButton
    Public WithEvents OptSitesPri As System.Windows.Forms.RadioButton
    Public WithEvents OptSitesSel As System.Windows.Forms.RadioButton
    Public WithEvents OptSitesTous As System.Windows.Forms.RadioButton
    Public WithEvents OptSitesRien As System.Windows.Forms.RadioButton
    Public WithEvents ZoneSites As System.Windows.Forms.GroupBox
    Public WithEvents TxtNomExport As System.Windows.Forms.Label
    Public WithEvents ZoneParam As System.Windows.Forms.GroupBox
    Public WithEvents OptParamRien As System.Windows.Forms.RadioButton
    Public WithEvents OptParamTous As System.Windows.Forms.RadioButton
    Friend WithEvents ZoneGenerale As System.Windows.Forms.GroupBox
    Friend WithEvents BtnRien As System.Windows.Forms.Button
    Friend WithEvents BtnTous As System.Windows.Forms.Button
    Friend WithEvents ProgressBar As System.Windows.Forms.ToolStripProgressBar
    Public WithEvents TxtDossierImpExp As System.Windows.Forms.Label
#End Region
End Class
