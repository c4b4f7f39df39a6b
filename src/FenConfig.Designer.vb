<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FenConfig
#Region "Approvisionnement - Code généré par le Concepteur Windows Form "
    <System.Diagnostics.DebuggerNonUserCode()> Public Sub New()
        MyBase.New()
        'Cet appel est requis par le Concepteur Windows Form.
        InitializeComponent()
    End Sub
    'La méthode substituée Dispose du formulaire pour nettoyer la liste des composants.
    <System.Diagnostics.DebuggerNonUserCode()> Protected Overloads Overrides Sub Dispose(ByVal Disposing As Boolean)
        If Disposing Then
            If Not components Is Nothing Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(Disposing)
    End Sub
    'Requise par le Concepteur Windows Form
    Private components As System.ComponentModel.IContainer
    Public ToolTip As System.Windows.Forms.ToolTip
    Public WithEvents BtnRecup As System.Windows.Forms.Button
    Public WithEvents ZoneRecup As System.Windows.Forms.GroupBox
    Public WithEvents BtnImport As System.Windows.Forms.Button
    Public WithEvents BtnExport As System.Windows.Forms.Button
    Public WithEvents ListeAuteurs As System.Windows.Forms.ComboBox
    Public WithEvents ZoneAuteurs As System.Windows.Forms.GroupBox
    Public WithEvents BtnCartes As System.Windows.Forms.Button
    Public WithEvents BtnTxtImages As System.Windows.Forms.Button
    Public WithEvents BtnImages As System.Windows.Forms.Button
    Public WithEvents BtnPhases As System.Windows.Forms.Button
    Public WithEvents BtnTxtPhases As System.Windows.Forms.Button
    Public WithEvents BtnSites As System.Windows.Forms.Button
    Public WithEvents BtnMessages As System.Windows.Forms.Button
    Public WithEvents BtnAuteurs As System.Windows.Forms.Button
    Public WithEvents ZoneGestion As System.Windows.Forms.GroupBox
    Public WithEvents BtnAffSites As System.Windows.Forms.Button
    Public WithEvents BtnCouverture As System.Windows.Forms.Button
    Public WithEvents ZoneCouverture As System.Windows.Forms.GroupBox
    Public WithEvents ZoneMajData As System.Windows.Forms.GroupBox
    Public WithEvents ListeIncDec As System.Windows.Forms.ComboBox
    Public WithEvents ZoneIncDec As System.Windows.Forms.GroupBox
    Public WithEvents ListeLangues As System.Windows.Forms.ComboBox
    Public WithEvents ZoneLangue As System.Windows.Forms.GroupBox
    Public WithEvents ListePointeurs As System.Windows.Forms.ComboBox
    Public WithEvents ZoneSouris As System.Windows.Forms.GroupBox
    'REMARQUE : la procédure suivante est requise par le Concepteur Windows Form
    'Elle peut être modifiée à l'aide du Concepteur Windows Form.  
    'Ne la modifiez pas à l'aide de l'éditeur de code.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FenConfig))
        Me.ToolTip = New System.Windows.Forms.ToolTip(Me.components)
        Me.ZoneAuteurs = New System.Windows.Forms.GroupBox()
        Me.ListeAuteurs = New System.Windows.Forms.ComboBox()
        Me.ZoneIncDec = New System.Windows.Forms.GroupBox()
        Me.ListeIncDec = New System.Windows.Forms.ComboBox()
        Me.ZoneLangue = New System.Windows.Forms.GroupBox()
        Me.ListeLangues = New System.Windows.Forms.ComboBox()
        Me.ZoneSouris = New System.Windows.Forms.GroupBox()
        Me.ListePointeurs = New System.Windows.Forms.ComboBox()
        Me.ZoneAffFen = New System.Windows.Forms.GroupBox()
        Me.ChkLimitesFen = New System.Windows.Forms.CheckBox()
        Me.LstModeMDI = New System.Windows.Forms.ComboBox()
        Me.ZoneMajData = New System.Windows.Forms.GroupBox()
        Me.DefDateMajData = New System.Windows.Forms.DateTimePicker()
        Me.ZoneRecup = New System.Windows.Forms.GroupBox()
        Me.BtnRecup = New System.Windows.Forms.Button()
        Me.BtnImport = New System.Windows.Forms.Button()
        Me.BtnExport = New System.Windows.Forms.Button()
        Me.ZoneGestion = New System.Windows.Forms.GroupBox()
        Me.BtnIcones = New System.Windows.Forms.Button()
        Me.BtnCouleurs = New System.Windows.Forms.Button()
        Me.BtnCartes = New System.Windows.Forms.Button()
        Me.BtnTxtImages = New System.Windows.Forms.Button()
        Me.BtnImages = New System.Windows.Forms.Button()
        Me.BtnPhases = New System.Windows.Forms.Button()
        Me.BtnTxtPhases = New System.Windows.Forms.Button()
        Me.BtnSites = New System.Windows.Forms.Button()
        Me.BtnMessages = New System.Windows.Forms.Button()
        Me.BtnAuteurs = New System.Windows.Forms.Button()
        Me.ZoneCouverture = New System.Windows.Forms.GroupBox()
        Me.BtnAffSites = New System.Windows.Forms.Button()
        Me.BtnCouverture = New System.Windows.Forms.Button()
        Me.ZoneReInit = New System.Windows.Forms.GroupBox()
        Me.BtnReInit = New System.Windows.Forms.Button()
        Me.ZoneQuitte = New System.Windows.Forms.GroupBox()
        Me.BtnOk = New System.Windows.Forms.Button()
        Me.ZoneAuteurs.SuspendLayout()
        Me.ZoneIncDec.SuspendLayout()
        Me.ZoneLangue.SuspendLayout()
        Me.ZoneSouris.SuspendLayout()
        Me.ZoneAffFen.SuspendLayout()
        Me.ZoneMajData.SuspendLayout()
        Me.ZoneRecup.SuspendLayout()
        Me.ZoneGestion.SuspendLayout()
        Me.ZoneCouverture.SuspendLayout()
        Me.ZoneReInit.SuspendLayout()
        Me.ZoneQuitte.SuspendLayout()
        Me.SuspendLayout()
        '
        'ToolTip
        '
        Me.ToolTip.IsBalloon = True
        '
        'ZoneAuteurs
        '
        Me.ZoneAuteurs.BackColor = System.Drawing.SystemColors.Control
        Me.ZoneAuteurs.Controls.Add(Me.ListeAuteurs)
        Me.ZoneAuteurs.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ZoneAuteurs.Location = New System.Drawing.Point(351, 86)
        Me.ZoneAuteurs.Name = "ZoneAuteurs"
        Me.ZoneAuteurs.Padding = New System.Windows.Forms.Padding(0)
        Me.ZoneAuteurs.Size = New System.Drawing.Size(137, 70)
        Me.ZoneAuteurs.TabIndex = 3
        Me.ZoneAuteurs.TabStop = False
        Me.ZoneAuteurs.Text = "auteur"
        Me.ToolTip.SetToolTip(Me.ZoneAuteurs, "zzzz")
        '
        'ListeAuteurs
        '
        Me.ListeAuteurs.BackColor = System.Drawing.SystemColors.Window
        Me.ListeAuteurs.Cursor = System.Windows.Forms.Cursors.Default
        Me.ListeAuteurs.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ListeAuteurs.ForeColor = System.Drawing.SystemColors.WindowText
        Me.ListeAuteurs.Location = New System.Drawing.Point(8, 25)
        Me.ListeAuteurs.Name = "ListeAuteurs"
        Me.ListeAuteurs.Size = New System.Drawing.Size(121, 24)
        Me.ListeAuteurs.Sorted = True
        Me.ListeAuteurs.TabIndex = 0
        '
        'ZoneIncDec
        '
        Me.ZoneIncDec.BackColor = System.Drawing.SystemColors.Control
        Me.ZoneIncDec.Controls.Add(Me.ListeIncDec)
        Me.ZoneIncDec.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ZoneIncDec.Location = New System.Drawing.Point(351, 162)
        Me.ZoneIncDec.Name = "ZoneIncDec"
        Me.ZoneIncDec.Padding = New System.Windows.Forms.Padding(0)
        Me.ZoneIncDec.Size = New System.Drawing.Size(137, 70)
        Me.ZoneIncDec.TabIndex = 5
        Me.ZoneIncDec.TabStop = False
        Me.ZoneIncDec.Text = "step"
        Me.ToolTip.SetToolTip(Me.ZoneIncDec, "zzzz")
        '
        'ListeIncDec
        '
        Me.ListeIncDec.BackColor = System.Drawing.SystemColors.Window
        Me.ListeIncDec.Cursor = System.Windows.Forms.Cursors.Default
        Me.ListeIncDec.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ListeIncDec.ForeColor = System.Drawing.SystemColors.WindowText
        Me.ListeIncDec.Location = New System.Drawing.Point(19, 25)
        Me.ListeIncDec.Name = "ListeIncDec"
        Me.ListeIncDec.Size = New System.Drawing.Size(102, 24)
        Me.ListeIncDec.TabIndex = 0
        '
        'ZoneLangue
        '
        Me.ZoneLangue.BackColor = System.Drawing.SystemColors.Control
        Me.ZoneLangue.Controls.Add(Me.ListeLangues)
        Me.ZoneLangue.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ZoneLangue.Location = New System.Drawing.Point(208, 86)
        Me.ZoneLangue.Name = "ZoneLangue"
        Me.ZoneLangue.Padding = New System.Windows.Forms.Padding(0)
        Me.ZoneLangue.Size = New System.Drawing.Size(137, 70)
        Me.ZoneLangue.TabIndex = 2
        Me.ZoneLangue.TabStop = False
        Me.ZoneLangue.Text = "langue"
        Me.ToolTip.SetToolTip(Me.ZoneLangue, "zzzz")
        '
        'ListeLangues
        '
        Me.ListeLangues.BackColor = System.Drawing.SystemColors.Window
        Me.ListeLangues.Cursor = System.Windows.Forms.Cursors.Default
        Me.ListeLangues.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ListeLangues.ForeColor = System.Drawing.SystemColors.WindowText
        Me.ListeLangues.Location = New System.Drawing.Point(16, 25)
        Me.ListeLangues.Name = "ListeLangues"
        Me.ListeLangues.Size = New System.Drawing.Size(102, 24)
        Me.ListeLangues.Sorted = True
        Me.ListeLangues.TabIndex = 0
        '
        'ZoneSouris
        '
        Me.ZoneSouris.BackColor = System.Drawing.SystemColors.Control
        Me.ZoneSouris.Controls.Add(Me.ListePointeurs)
        Me.ZoneSouris.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ZoneSouris.Location = New System.Drawing.Point(208, 162)
        Me.ZoneSouris.Name = "ZoneSouris"
        Me.ZoneSouris.Padding = New System.Windows.Forms.Padding(0)
        Me.ZoneSouris.Size = New System.Drawing.Size(137, 70)
        Me.ZoneSouris.TabIndex = 4
        Me.ZoneSouris.TabStop = False
        Me.ZoneSouris.Text = "souris"
        Me.ToolTip.SetToolTip(Me.ZoneSouris, "zzzz")
        '
        'ListePointeurs
        '
        Me.ListePointeurs.BackColor = System.Drawing.SystemColors.Window
        Me.ListePointeurs.Cursor = System.Windows.Forms.Cursors.Default
        Me.ListePointeurs.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ListePointeurs.ForeColor = System.Drawing.SystemColors.WindowText
        Me.ListePointeurs.Location = New System.Drawing.Point(8, 25)
        Me.ListePointeurs.Name = "ListePointeurs"
        Me.ListePointeurs.Size = New System.Drawing.Size(121, 24)
        Me.ListePointeurs.TabIndex = 0
        '
        'ZoneAffFen
        '
        Me.ZoneAffFen.BackColor = System.Drawing.SystemColors.Control
        Me.ZoneAffFen.Controls.Add(Me.ChkLimitesFen)
        Me.ZoneAffFen.Controls.Add(Me.LstModeMDI)
        Me.ZoneAffFen.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ZoneAffFen.Location = New System.Drawing.Point(208, 10)
        Me.ZoneAffFen.Name = "ZoneAffFen"
        Me.ZoneAffFen.Padding = New System.Windows.Forms.Padding(0)
        Me.ZoneAffFen.Size = New System.Drawing.Size(280, 70)
        Me.ZoneAffFen.TabIndex = 1
        Me.ZoneAffFen.TabStop = False
        Me.ZoneAffFen.Text = "fenetres"
        Me.ToolTip.SetToolTip(Me.ZoneAffFen, "zzzz")
        '
        'ChkLimitesFen
        '
        Me.ChkLimitesFen.AutoSize = True
        Me.ChkLimitesFen.CheckAlign = System.Drawing.ContentAlignment.BottomLeft
        Me.ChkLimitesFen.Location = New System.Drawing.Point(16, 16)
        Me.ChkLimitesFen.Name = "ChkLimitesFen"
        Me.ChkLimitesFen.Size = New System.Drawing.Size(89, 21)
        Me.ChkLimitesFen.TabIndex = 1
        Me.ChkLimitesFen.Text = "limitesfen"
        Me.ChkLimitesFen.UseVisualStyleBackColor = True
        '
        'LstModeMDI
        '
        Me.LstModeMDI.BackColor = System.Drawing.SystemColors.Window
        Me.LstModeMDI.Cursor = System.Windows.Forms.Cursors.Default
        Me.LstModeMDI.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.LstModeMDI.DropDownWidth = 200
        Me.LstModeMDI.ForeColor = System.Drawing.SystemColors.WindowText
        Me.LstModeMDI.Location = New System.Drawing.Point(16, 39)
        Me.LstModeMDI.Name = "LstModeMDI"
        Me.LstModeMDI.Size = New System.Drawing.Size(190, 24)
        Me.LstModeMDI.TabIndex = 0
        '
        'ZoneMajData
        '
        Me.ZoneMajData.BackColor = System.Drawing.SystemColors.Control
        Me.ZoneMajData.Controls.Add(Me.DefDateMajData)
        Me.ZoneMajData.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ZoneMajData.Location = New System.Drawing.Point(208, 238)
        Me.ZoneMajData.Name = "ZoneMajData"
        Me.ZoneMajData.Padding = New System.Windows.Forms.Padding(0)
        Me.ZoneMajData.Size = New System.Drawing.Size(137, 70)
        Me.ZoneMajData.TabIndex = 6
        Me.ZoneMajData.TabStop = False
        Me.ZoneMajData.Text = "maj"
        '
        'DefDateMajData
        '
        Me.DefDateMajData.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.DefDateMajData.Location = New System.Drawing.Point(16, 25)
        Me.DefDateMajData.Name = "DefDateMajData"
        Me.DefDateMajData.Size = New System.Drawing.Size(102, 22)
        Me.DefDateMajData.TabIndex = 0
        '
        'ZoneRecup
        '
        Me.ZoneRecup.BackColor = System.Drawing.SystemColors.Control
        Me.ZoneRecup.Controls.Add(Me.BtnRecup)
        Me.ZoneRecup.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ZoneRecup.Location = New System.Drawing.Point(351, 238)
        Me.ZoneRecup.Name = "ZoneRecup"
        Me.ZoneRecup.Padding = New System.Windows.Forms.Padding(0)
        Me.ZoneRecup.Size = New System.Drawing.Size(137, 70)
        Me.ZoneRecup.TabIndex = 7
        Me.ZoneRecup.TabStop = False
        Me.ZoneRecup.Text = "recup"
        '
        'BtnRecup
        '
        Me.BtnRecup.BackColor = System.Drawing.SystemColors.Control
        Me.BtnRecup.Cursor = System.Windows.Forms.Cursors.Default
        Me.BtnRecup.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BtnRecup.Location = New System.Drawing.Point(32, 20)
        Me.BtnRecup.Name = "BtnRecup"
        Me.BtnRecup.Size = New System.Drawing.Size(73, 35)
        Me.BtnRecup.TabIndex = 0
        Me.BtnRecup.Text = "nett"
        Me.BtnRecup.UseVisualStyleBackColor = False
        '
        'BtnImport
        '
        Me.BtnImport.BackColor = System.Drawing.SystemColors.Control
        Me.BtnImport.Cursor = System.Windows.Forms.Cursors.Default
        Me.BtnImport.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BtnImport.Location = New System.Drawing.Point(101, 247)
        Me.BtnImport.Name = "BtnImport"
        Me.BtnImport.Size = New System.Drawing.Size(73, 35)
        Me.BtnImport.TabIndex = 11
        Me.BtnImport.Text = "imp"
        Me.BtnImport.UseVisualStyleBackColor = False
        '
        'BtnExport
        '
        Me.BtnExport.BackColor = System.Drawing.SystemColors.Control
        Me.BtnExport.Cursor = System.Windows.Forms.Cursors.Default
        Me.BtnExport.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BtnExport.Location = New System.Drawing.Point(17, 247)
        Me.BtnExport.Name = "BtnExport"
        Me.BtnExport.Size = New System.Drawing.Size(73, 35)
        Me.BtnExport.TabIndex = 10
        Me.BtnExport.Text = "exp"
        Me.BtnExport.UseVisualStyleBackColor = False
        '
        'ZoneGestion
        '
        Me.ZoneGestion.BackColor = System.Drawing.SystemColors.Control
        Me.ZoneGestion.Controls.Add(Me.BtnIcones)
        Me.ZoneGestion.Controls.Add(Me.BtnExport)
        Me.ZoneGestion.Controls.Add(Me.BtnImport)
        Me.ZoneGestion.Controls.Add(Me.BtnCouleurs)
        Me.ZoneGestion.Controls.Add(Me.BtnCartes)
        Me.ZoneGestion.Controls.Add(Me.BtnTxtImages)
        Me.ZoneGestion.Controls.Add(Me.BtnImages)
        Me.ZoneGestion.Controls.Add(Me.BtnPhases)
        Me.ZoneGestion.Controls.Add(Me.BtnTxtPhases)
        Me.ZoneGestion.Controls.Add(Me.BtnSites)
        Me.ZoneGestion.Controls.Add(Me.BtnMessages)
        Me.ZoneGestion.Controls.Add(Me.BtnAuteurs)
        Me.ZoneGestion.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ZoneGestion.Location = New System.Drawing.Point(10, 10)
        Me.ZoneGestion.Name = "ZoneGestion"
        Me.ZoneGestion.Padding = New System.Windows.Forms.Padding(0)
        Me.ZoneGestion.Size = New System.Drawing.Size(191, 298)
        Me.ZoneGestion.TabIndex = 0
        Me.ZoneGestion.TabStop = False
        Me.ZoneGestion.Text = "gestion"
        '
        'BtnIcones
        '
        Me.BtnIcones.BackColor = System.Drawing.SystemColors.Control
        Me.BtnIcones.Cursor = System.Windows.Forms.Cursors.Default
        Me.BtnIcones.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BtnIcones.Location = New System.Drawing.Point(101, 202)
        Me.BtnIcones.Name = "BtnIcones"
        Me.BtnIcones.Size = New System.Drawing.Size(73, 35)
        Me.BtnIcones.TabIndex = 9
        Me.BtnIcones.Text = "icones"
        Me.BtnIcones.UseVisualStyleBackColor = False
        '
        'BtnCouleurs
        '
        Me.BtnCouleurs.BackColor = System.Drawing.SystemColors.Control
        Me.BtnCouleurs.Cursor = System.Windows.Forms.Cursors.Default
        Me.BtnCouleurs.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BtnCouleurs.Location = New System.Drawing.Point(101, 157)
        Me.BtnCouleurs.Name = "BtnCouleurs"
        Me.BtnCouleurs.Size = New System.Drawing.Size(73, 35)
        Me.BtnCouleurs.TabIndex = 7
        Me.BtnCouleurs.Text = "couleurs"
        Me.BtnCouleurs.UseVisualStyleBackColor = False
        '
        'BtnCartes
        '
        Me.BtnCartes.BackColor = System.Drawing.SystemColors.Control
        Me.BtnCartes.Cursor = System.Windows.Forms.Cursors.Default
        Me.BtnCartes.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BtnCartes.Location = New System.Drawing.Point(17, 112)
        Me.BtnCartes.Name = "BtnCartes"
        Me.BtnCartes.Size = New System.Drawing.Size(73, 35)
        Me.BtnCartes.TabIndex = 4
        Me.BtnCartes.Text = "cartes"
        Me.BtnCartes.UseVisualStyleBackColor = False
        '
        'BtnTxtImages
        '
        Me.BtnTxtImages.BackColor = System.Drawing.SystemColors.Control
        Me.BtnTxtImages.Cursor = System.Windows.Forms.Cursors.Default
        Me.BtnTxtImages.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BtnTxtImages.Location = New System.Drawing.Point(101, 67)
        Me.BtnTxtImages.Name = "BtnTxtImages"
        Me.BtnTxtImages.Size = New System.Drawing.Size(73, 35)
        Me.BtnTxtImages.TabIndex = 3
        Me.BtnTxtImages.Text = "txtimages"
        Me.BtnTxtImages.UseVisualStyleBackColor = False
        '
        'BtnImages
        '
        Me.BtnImages.BackColor = System.Drawing.SystemColors.Control
        Me.BtnImages.Cursor = System.Windows.Forms.Cursors.Default
        Me.BtnImages.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BtnImages.Location = New System.Drawing.Point(17, 67)
        Me.BtnImages.Name = "BtnImages"
        Me.BtnImages.Size = New System.Drawing.Size(73, 35)
        Me.BtnImages.TabIndex = 2
        Me.BtnImages.Text = "images"
        Me.BtnImages.UseVisualStyleBackColor = False
        '
        'BtnPhases
        '
        Me.BtnPhases.BackColor = System.Drawing.SystemColors.Control
        Me.BtnPhases.Cursor = System.Windows.Forms.Cursors.Default
        Me.BtnPhases.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BtnPhases.Location = New System.Drawing.Point(17, 22)
        Me.BtnPhases.Name = "BtnPhases"
        Me.BtnPhases.Size = New System.Drawing.Size(73, 35)
        Me.BtnPhases.TabIndex = 0
        Me.BtnPhases.Text = "phase"
        Me.BtnPhases.UseVisualStyleBackColor = False
        '
        'BtnTxtPhases
        '
        Me.BtnTxtPhases.BackColor = System.Drawing.SystemColors.Control
        Me.BtnTxtPhases.Cursor = System.Windows.Forms.Cursors.Default
        Me.BtnTxtPhases.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BtnTxtPhases.Location = New System.Drawing.Point(101, 22)
        Me.BtnTxtPhases.Name = "BtnTxtPhases"
        Me.BtnTxtPhases.Size = New System.Drawing.Size(73, 35)
        Me.BtnTxtPhases.TabIndex = 1
        Me.BtnTxtPhases.Text = "txt-ph"
        Me.BtnTxtPhases.UseVisualStyleBackColor = False
        '
        'BtnSites
        '
        Me.BtnSites.BackColor = System.Drawing.SystemColors.Control
        Me.BtnSites.Cursor = System.Windows.Forms.Cursors.Default
        Me.BtnSites.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BtnSites.Location = New System.Drawing.Point(101, 112)
        Me.BtnSites.Name = "BtnSites"
        Me.BtnSites.Size = New System.Drawing.Size(73, 35)
        Me.BtnSites.TabIndex = 5
        Me.BtnSites.Text = "site"
        Me.BtnSites.UseVisualStyleBackColor = False
        '
        'BtnMessages
        '
        Me.BtnMessages.BackColor = System.Drawing.SystemColors.Control
        Me.BtnMessages.Cursor = System.Windows.Forms.Cursors.Default
        Me.BtnMessages.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BtnMessages.Location = New System.Drawing.Point(17, 202)
        Me.BtnMessages.Name = "BtnMessages"
        Me.BtnMessages.Size = New System.Drawing.Size(73, 35)
        Me.BtnMessages.TabIndex = 8
        Me.BtnMessages.Text = "mess"
        Me.BtnMessages.UseVisualStyleBackColor = False
        '
        'BtnAuteurs
        '
        Me.BtnAuteurs.BackColor = System.Drawing.SystemColors.Control
        Me.BtnAuteurs.Cursor = System.Windows.Forms.Cursors.Default
        Me.BtnAuteurs.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BtnAuteurs.Location = New System.Drawing.Point(17, 157)
        Me.BtnAuteurs.Name = "BtnAuteurs"
        Me.BtnAuteurs.Size = New System.Drawing.Size(73, 35)
        Me.BtnAuteurs.TabIndex = 6
        Me.BtnAuteurs.Text = "aut"
        Me.BtnAuteurs.UseVisualStyleBackColor = False
        '
        'ZoneCouverture
        '
        Me.ZoneCouverture.BackColor = System.Drawing.SystemColors.Control
        Me.ZoneCouverture.Controls.Add(Me.BtnAffSites)
        Me.ZoneCouverture.Controls.Add(Me.BtnCouverture)
        Me.ZoneCouverture.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ZoneCouverture.Location = New System.Drawing.Point(10, 314)
        Me.ZoneCouverture.Name = "ZoneCouverture"
        Me.ZoneCouverture.Padding = New System.Windows.Forms.Padding(0)
        Me.ZoneCouverture.Size = New System.Drawing.Size(191, 70)
        Me.ZoneCouverture.TabIndex = 8
        Me.ZoneCouverture.TabStop = False
        Me.ZoneCouverture.Text = "couverture"
        '
        'BtnAffSites
        '
        Me.BtnAffSites.BackColor = System.Drawing.SystemColors.Control
        Me.BtnAffSites.Cursor = System.Windows.Forms.Cursors.Default
        Me.BtnAffSites.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BtnAffSites.Location = New System.Drawing.Point(17, 20)
        Me.BtnAffSites.Name = "BtnAffSites"
        Me.BtnAffSites.Size = New System.Drawing.Size(73, 35)
        Me.BtnAffSites.TabIndex = 0
        Me.BtnAffSites.Text = "sit"
        Me.BtnAffSites.UseVisualStyleBackColor = False
        '
        'BtnCouverture
        '
        Me.BtnCouverture.BackColor = System.Drawing.SystemColors.Control
        Me.BtnCouverture.Cursor = System.Windows.Forms.Cursors.Default
        Me.BtnCouverture.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BtnCouverture.Location = New System.Drawing.Point(101, 20)
        Me.BtnCouverture.Name = "BtnCouverture"
        Me.BtnCouverture.Size = New System.Drawing.Size(73, 35)
        Me.BtnCouverture.TabIndex = 1
        Me.BtnCouverture.Text = "aff"
        Me.BtnCouverture.UseVisualStyleBackColor = False
        '
        'ZoneReInit
        '
        Me.ZoneReInit.Controls.Add(Me.BtnReInit)
        Me.ZoneReInit.Location = New System.Drawing.Point(208, 314)
        Me.ZoneReInit.Name = "ZoneReInit"
        Me.ZoneReInit.Size = New System.Drawing.Size(137, 70)
        Me.ZoneReInit.TabIndex = 9
        Me.ZoneReInit.TabStop = False
        Me.ZoneReInit.Text = "reinit"
        '
        'BtnReInit
        '
        Me.BtnReInit.BackColor = System.Drawing.SystemColors.Control
        Me.BtnReInit.Cursor = System.Windows.Forms.Cursors.Default
        Me.BtnReInit.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BtnReInit.Location = New System.Drawing.Point(32, 18)
        Me.BtnReInit.Name = "BtnReInit"
        Me.BtnReInit.Size = New System.Drawing.Size(73, 35)
        Me.BtnReInit.TabIndex = 0
        Me.BtnReInit.Text = "reinit"
        Me.BtnReInit.UseVisualStyleBackColor = False
        '
        'ZoneQuitte
        '
        Me.ZoneQuitte.Controls.Add(Me.BtnOk)
        Me.ZoneQuitte.Location = New System.Drawing.Point(351, 314)
        Me.ZoneQuitte.Name = "ZoneQuitte"
        Me.ZoneQuitte.Size = New System.Drawing.Size(137, 70)
        Me.ZoneQuitte.TabIndex = 10
        Me.ZoneQuitte.TabStop = False
        '
        'BtnOk
        '
        Me.BtnOk.BackColor = System.Drawing.SystemColors.Control
        Me.BtnOk.Cursor = System.Windows.Forms.Cursors.Default
        Me.BtnOk.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.BtnOk.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BtnOk.Image = My.Resources.Resources.IcoQuitte
        Me.BtnOk.Location = New System.Drawing.Point(32, 19)
        Me.BtnOk.Name = "BtnOk"
        Me.BtnOk.Size = New System.Drawing.Size(73, 35)
        Me.BtnOk.TabIndex = 10
        Me.BtnOk.UseVisualStyleBackColor = False
        '
        'FenConfig
        '
        Me.AcceptButton = Me.BtnOk
        Me.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.CancelButton = Me.BtnOk
        Me.ClientSize = New System.Drawing.Size(512, 431)
        Me.ControlBox = False
        Me.Controls.Add(Me.ZoneAffFen)
        Me.Controls.Add(Me.ZoneQuitte)
        Me.Controls.Add(Me.ZoneIncDec)
        Me.Controls.Add(Me.ZoneMajData)
        Me.Controls.Add(Me.ZoneReInit)
        Me.Controls.Add(Me.ZoneRecup)
        Me.Controls.Add(Me.ZoneAuteurs)
        Me.Controls.Add(Me.ZoneGestion)
        Me.Controls.Add(Me.ZoneCouverture)
        Me.Controls.Add(Me.ZoneLangue)
        Me.Controls.Add(Me.ZoneSouris)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.Location = New System.Drawing.Point(3, 22)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FenConfig"
        Me.Opacity = 0R
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "config appli"
        Me.ZoneAuteurs.ResumeLayout(False)
        Me.ZoneIncDec.ResumeLayout(False)
        Me.ZoneLangue.ResumeLayout(False)
        Me.ZoneSouris.ResumeLayout(False)
        Me.ZoneAffFen.ResumeLayout(False)
        Me.ZoneAffFen.PerformLayout()
        Me.ZoneMajData.ResumeLayout(False)
        Me.ZoneRecup.ResumeLayout(False)
        Me.ZoneGestion.ResumeLayout(False)
        Me.ZoneCouverture.ResumeLayout(False)
        Me.ZoneReInit.ResumeLayout(False)
        Me.ZoneQuitte.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents DefDateMajData As System.Windows.Forms.DateTimePicker
    Friend WithEvents ZoneReInit As System.Windows.Forms.GroupBox
    Public WithEvents BtnReInit As System.Windows.Forms.Button
    Public WithEvents BtnCouleurs As Windows.Forms.Button
    Public WithEvents BtnIcones As Windows.Forms.Button
    Public WithEvents ZoneAffFen As Windows.Forms.GroupBox
    Public WithEvents LstModeMDI As Windows.Forms.ComboBox
    Friend WithEvents ZoneQuitte As Windows.Forms.GroupBox
    Public WithEvents BtnOk As Windows.Forms.Button
    Friend WithEvents ChkLimitesFen As Windows.Forms.CheckBox
#End Region
End Class
