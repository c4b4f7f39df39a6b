<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FenPrincipal
#Region "Code généré par le Concepteur Windows Form "
	<System.Diagnostics.DebuggerNonUserCode()> Public Sub New()
		MyBase.New()
		'Cet appel est requis par le Concepeteur Windows Form.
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

	'Requise par le Concepeteur Windows Form
	Private components As System.ComponentModel.IContainer
	Public ToolTip As System.Windows.Forms.ToolTip
	Public WithEvents BtnAuteurs As Button
	Public WithEvents BtnCartes As Button
	Public WithEvents BtnAide As Button
	Public WithEvents BtnTaille50 As Button
	Public WithEvents BtnTaille100 As Button
	Public WithEvents BtnCouleurTextesPhases As Button
    Public WithEvents BtnTailleMax As Button
    Public WithEvents BtnVerti As Button
    Public WithEvents BtnHoriz As Button
    Public WithEvents BtnImages As Button
    Public WithEvents BtnConfig As Button
    Public WithEvents BtnQuitte As Button
    Public WithEvents BtnEphemerides As Button
    Public WithEvents BtnTaillePlus As Button
    Public WithEvents BtnTailleMoins As Button
    Public WithEvents BtnSites As Button
    Public WithEvents BtnChoixPhase As Button
    Public WithEvents BtnTextesImages As Button
    'NOTE: The following procedure is required by the Windows Form Designer
	'It can be modified using the Windows Form Designer.
	'Do not modify it using the code editor.
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FenPrincipal))
        Me.ToolTip = New System.Windows.Forms.ToolTip(Me.components)
        Me.BtnQuitte = New System.Windows.Forms.Button()
        Me.BtnVersion = New System.Windows.Forms.Button()
        Me.BtnAuteurs = New System.Windows.Forms.Button()
        Me.BtnCartes = New System.Windows.Forms.Button()
        Me.BtnAide = New System.Windows.Forms.Button()
        Me.BtnTaille50 = New System.Windows.Forms.Button()
        Me.BtnTaille100 = New System.Windows.Forms.Button()
        Me.BtnCouleurTextesPhases = New System.Windows.Forms.Button()
        Me.BtnTailleMax = New System.Windows.Forms.Button()
        Me.BtnVerti = New System.Windows.Forms.Button()
        Me.BtnHoriz = New System.Windows.Forms.Button()
        Me.BtnImages = New System.Windows.Forms.Button()
        Me.BtnConfig = New System.Windows.Forms.Button()
        Me.BtnEphemerides = New System.Windows.Forms.Button()
        Me.BtnTaillePlus = New System.Windows.Forms.Button()
        Me.BtnTailleMoins = New System.Windows.Forms.Button()
        Me.BtnSites = New System.Windows.Forms.Button()
        Me.BtnChoixPhase = New System.Windows.Forms.Button()
        Me.BtnTextesImages = New System.Windows.Forms.Button()
        Me.BtnCouleurCadreImages = New System.Windows.Forms.Button()
        Me.BtnTextesPhases = New System.Windows.Forms.Button()
        Me.BtnCouleurCadreCartes = New System.Windows.Forms.Button()
        Me.BtnCouleurTextesImages = New System.Windows.Forms.Button()
        Me.BtnCouleurSite = New System.Windows.Forms.Button()
        Me.BtnCouleurTraits = New System.Windows.Forms.Button()
        Me.BtnCouleurTourLune = New System.Windows.Forms.Button()
        Me.BtnInfoBulles = New System.Windows.Forms.Button()
        Me.BtnCercleLune = New System.Windows.Forms.Button()
        Me.BtnTextesPlus = New System.Windows.Forms.Button()
        Me.BtnTextesMoins = New System.Windows.Forms.Button()
        Me.BtnSiteClignote = New System.Windows.Forms.Button()
        Me.BtnHaut = New System.Windows.Forms.Button()
        Me.BtnBas = New System.Windows.Forms.Button()
        Me.BtnGauche = New System.Windows.Forms.Button()
        Me.BtnDroite = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'ToolTip
        '
        Me.ToolTip.IsBalloon = True
        '
        'BtnQuitte
        '
        Me.BtnQuitte.BackColor = System.Drawing.SystemColors.Control
        Me.BtnQuitte.Cursor = System.Windows.Forms.Cursors.Default
        Me.BtnQuitte.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.BtnQuitte.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BtnQuitte.Image = My.Resources.Resources.IcoQuitte
        Me.BtnQuitte.Location = New System.Drawing.Point(33, 2)
        Me.BtnQuitte.Name = "BtnQuitte"
        Me.BtnQuitte.Size = New System.Drawing.Size(30, 30)
        Me.BtnQuitte.TabIndex = 0
        Me.BtnQuitte.TabStop = False
        Me.BtnQuitte.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.BtnQuitte.UseVisualStyleBackColor = False
        '
        'BtnVersion
        '
        Me.BtnVersion.BackColor = System.Drawing.SystemColors.Control
        Me.BtnVersion.Cursor = System.Windows.Forms.Cursors.Default
        Me.BtnVersion.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BtnVersion.Image = My.Resources.Resources.IcoVersion
        Me.BtnVersion.Location = New System.Drawing.Point(65, 2)
        Me.BtnVersion.Name = "BtnVersion"
        Me.BtnVersion.Size = New System.Drawing.Size(30, 30)
        Me.BtnVersion.TabIndex = 1
        Me.BtnVersion.TabStop = False
        Me.BtnVersion.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.BtnVersion.UseVisualStyleBackColor = False
        '
        'BtnAuteurs
        '
        Me.BtnAuteurs.BackColor = System.Drawing.SystemColors.Control
        Me.BtnAuteurs.Cursor = System.Windows.Forms.Cursors.Default
        Me.BtnAuteurs.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BtnAuteurs.Image = My.Resources.Resources.IcoAuteurs_1
        Me.BtnAuteurs.Location = New System.Drawing.Point(225, 98)
        Me.BtnAuteurs.Name = "BtnAuteurs"
        Me.BtnAuteurs.Size = New System.Drawing.Size(30, 30)
        Me.BtnAuteurs.TabIndex = 27
        Me.BtnAuteurs.TabStop = False
        Me.BtnAuteurs.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.BtnAuteurs.UseVisualStyleBackColor = False
        '
        'BtnCartes
        '
        Me.BtnCartes.BackColor = System.Drawing.SystemColors.Control
        Me.BtnCartes.Cursor = System.Windows.Forms.Cursors.Default
        Me.BtnCartes.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BtnCartes.Image = My.Resources.Resources.IcoCartes_1
        Me.BtnCartes.Location = New System.Drawing.Point(193, 130)
        Me.BtnCartes.Name = "BtnCartes"
        Me.BtnCartes.Size = New System.Drawing.Size(30, 30)
        Me.BtnCartes.TabIndex = 33
        Me.BtnCartes.TabStop = False
        Me.BtnCartes.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.BtnCartes.UseVisualStyleBackColor = False
        '
        'BtnAide
        '
        Me.BtnAide.BackColor = System.Drawing.SystemColors.Control
        Me.BtnAide.Cursor = System.Windows.Forms.Cursors.Default
        Me.BtnAide.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BtnAide.Image = My.Resources.Resources.IcoAide
        Me.BtnAide.Location = New System.Drawing.Point(97, 2)
        Me.BtnAide.Name = "BtnAide"
        Me.BtnAide.Size = New System.Drawing.Size(30, 30)
        Me.BtnAide.TabIndex = 2
        Me.BtnAide.TabStop = False
        Me.BtnAide.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.BtnAide.UseVisualStyleBackColor = False
        '
        'BtnTaille50
        '
        Me.BtnTaille50.BackColor = System.Drawing.SystemColors.Control
        Me.BtnTaille50.Cursor = System.Windows.Forms.Cursors.Default
        Me.BtnTaille50.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BtnTaille50.Image = My.Resources.Resources.IcoTaille50
        Me.BtnTaille50.Location = New System.Drawing.Point(97, 98)
        Me.BtnTaille50.Name = "BtnTaille50"
        Me.BtnTaille50.Size = New System.Drawing.Size(30, 30)
        Me.BtnTaille50.TabIndex = 23
        Me.BtnTaille50.TabStop = False
        Me.BtnTaille50.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.BtnTaille50.UseVisualStyleBackColor = False
        '
        'BtnTaille100
        '
        Me.BtnTaille100.BackColor = System.Drawing.SystemColors.Control
        Me.BtnTaille100.Cursor = System.Windows.Forms.Cursors.Default
        Me.BtnTaille100.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BtnTaille100.Image = My.Resources.Resources.IcoTaille100
        Me.BtnTaille100.Location = New System.Drawing.Point(65, 98)
        Me.BtnTaille100.Name = "BtnTaille100"
        Me.BtnTaille100.Size = New System.Drawing.Size(30, 30)
        Me.BtnTaille100.TabIndex = 22
        Me.BtnTaille100.TabStop = False
        Me.BtnTaille100.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.BtnTaille100.UseVisualStyleBackColor = False
        '
        'BtnCouleurTextesPhases
        '
        Me.BtnCouleurTextesPhases.BackColor = System.Drawing.SystemColors.Control
        Me.BtnCouleurTextesPhases.Cursor = System.Windows.Forms.Cursors.Default
        Me.BtnCouleurTextesPhases.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BtnCouleurTextesPhases.Image = My.Resources.Resources.IcoCouleurs_1
        Me.BtnCouleurTextesPhases.Location = New System.Drawing.Point(33, 34)
        Me.BtnCouleurTextesPhases.Name = "BtnCouleurTextesPhases"
        Me.BtnCouleurTextesPhases.Size = New System.Drawing.Size(30, 30)
        Me.BtnCouleurTextesPhases.TabIndex = 7
        Me.BtnCouleurTextesPhases.TabStop = False
        Me.BtnCouleurTextesPhases.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.BtnCouleurTextesPhases.UseVisualStyleBackColor = False
        '
        'BtnTailleMax
        '
        Me.BtnTailleMax.BackColor = System.Drawing.SystemColors.Control
        Me.BtnTailleMax.Cursor = System.Windows.Forms.Cursors.Default
        Me.BtnTailleMax.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BtnTailleMax.Image = My.Resources.Resources.IcoTailleMax
        Me.BtnTailleMax.Location = New System.Drawing.Point(33, 98)
        Me.BtnTailleMax.Name = "BtnTailleMax"
        Me.BtnTailleMax.Size = New System.Drawing.Size(30, 30)
        Me.BtnTailleMax.TabIndex = 21
        Me.BtnTailleMax.TabStop = False
        Me.BtnTailleMax.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.BtnTailleMax.UseVisualStyleBackColor = False
        '
        'BtnVerti
        '
        Me.BtnVerti.BackColor = System.Drawing.SystemColors.Control
        Me.BtnVerti.Cursor = System.Windows.Forms.Cursors.Default
        Me.BtnVerti.Enabled = False
        Me.BtnVerti.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BtnVerti.Image = My.Resources.Resources.IcoMiroirVerti_1
        Me.BtnVerti.Location = New System.Drawing.Point(193, 66)
        Me.BtnVerti.Name = "BtnVerti"
        Me.BtnVerti.Size = New System.Drawing.Size(30, 30)
        Me.BtnVerti.TabIndex = 19
        Me.BtnVerti.TabStop = False
        Me.BtnVerti.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.BtnVerti.UseVisualStyleBackColor = False
        '
        'BtnHoriz
        '
        Me.BtnHoriz.BackColor = System.Drawing.SystemColors.Control
        Me.BtnHoriz.Cursor = System.Windows.Forms.Cursors.Default
        Me.BtnHoriz.Enabled = False
        Me.BtnHoriz.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BtnHoriz.Image = My.Resources.Resources.IcoMiroirHoriz_1
        Me.BtnHoriz.Location = New System.Drawing.Point(225, 66)
        Me.BtnHoriz.Name = "BtnHoriz"
        Me.BtnHoriz.Size = New System.Drawing.Size(30, 30)
        Me.BtnHoriz.TabIndex = 20
        Me.BtnHoriz.TabStop = False
        Me.BtnHoriz.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.BtnHoriz.UseVisualStyleBackColor = False
        '
        'BtnImages
        '
        Me.BtnImages.BackColor = System.Drawing.SystemColors.Control
        Me.BtnImages.Cursor = System.Windows.Forms.Cursors.Default
        Me.BtnImages.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BtnImages.Image = My.Resources.Resources.IcoImages_1
        Me.BtnImages.Location = New System.Drawing.Point(225, 130)
        Me.BtnImages.Name = "BtnImages"
        Me.BtnImages.Size = New System.Drawing.Size(30, 30)
        Me.BtnImages.TabIndex = 34
        Me.BtnImages.TabStop = False
        Me.BtnImages.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.BtnImages.UseVisualStyleBackColor = False
        '
        'BtnConfig
        '
        Me.BtnConfig.BackColor = System.Drawing.SystemColors.Control
        Me.BtnConfig.Cursor = System.Windows.Forms.Cursors.Default
        Me.BtnConfig.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BtnConfig.Image = My.Resources.Resources.IcoConfig
        Me.BtnConfig.Location = New System.Drawing.Point(193, 2)
        Me.BtnConfig.Name = "BtnConfig"
        Me.BtnConfig.Size = New System.Drawing.Size(30, 30)
        Me.BtnConfig.TabIndex = 5
        Me.BtnConfig.TabStop = False
        Me.BtnConfig.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.BtnConfig.UseVisualStyleBackColor = False
        '
        'BtnEphemerides
        '
        Me.BtnEphemerides.BackColor = System.Drawing.SystemColors.Control
        Me.BtnEphemerides.Cursor = System.Windows.Forms.Cursors.Default
        Me.BtnEphemerides.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BtnEphemerides.Image = My.Resources.Resources.IcoEphemerides
        Me.BtnEphemerides.Location = New System.Drawing.Point(161, 2)
        Me.BtnEphemerides.Name = "BtnEphemerides"
        Me.BtnEphemerides.Size = New System.Drawing.Size(30, 30)
        Me.BtnEphemerides.TabIndex = 4
        Me.BtnEphemerides.TabStop = False
        Me.BtnEphemerides.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.BtnEphemerides.UseVisualStyleBackColor = False
        '
        'BtnTaillePlus
        '
        Me.BtnTaillePlus.BackColor = System.Drawing.SystemColors.Control
        Me.BtnTaillePlus.Cursor = System.Windows.Forms.Cursors.Default
        Me.BtnTaillePlus.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BtnTaillePlus.Image = My.Resources.Resources.IcoTaillePlus
        Me.BtnTaillePlus.Location = New System.Drawing.Point(129, 98)
        Me.BtnTaillePlus.Name = "BtnTaillePlus"
        Me.BtnTaillePlus.Size = New System.Drawing.Size(30, 30)
        Me.BtnTaillePlus.TabIndex = 24
        Me.BtnTaillePlus.TabStop = False
        Me.BtnTaillePlus.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.BtnTaillePlus.UseVisualStyleBackColor = False
        '
        'BtnTailleMoins
        '
        Me.BtnTailleMoins.BackColor = System.Drawing.SystemColors.Control
        Me.BtnTailleMoins.Cursor = System.Windows.Forms.Cursors.Default
        Me.BtnTailleMoins.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BtnTailleMoins.Image = My.Resources.Resources.IcoTailleMoins
        Me.BtnTailleMoins.Location = New System.Drawing.Point(161, 98)
        Me.BtnTailleMoins.Name = "BtnTailleMoins"
        Me.BtnTailleMoins.Size = New System.Drawing.Size(30, 30)
        Me.BtnTailleMoins.TabIndex = 25
        Me.BtnTailleMoins.TabStop = False
        Me.BtnTailleMoins.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.BtnTailleMoins.UseVisualStyleBackColor = False
        '
        'BtnSites
        '
        Me.BtnSites.BackColor = System.Drawing.SystemColors.Control
        Me.BtnSites.Cursor = System.Windows.Forms.Cursors.Default
        Me.BtnSites.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BtnSites.Image = My.Resources.Resources.IcoSites_1
        Me.BtnSites.Location = New System.Drawing.Point(161, 130)
        Me.BtnSites.Name = "BtnSites"
        Me.BtnSites.Size = New System.Drawing.Size(30, 30)
        Me.BtnSites.TabIndex = 32
        Me.BtnSites.TabStop = False
        Me.BtnSites.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.BtnSites.UseVisualStyleBackColor = False
        '
        'BtnChoixPhase
        '
        Me.BtnChoixPhase.BackColor = System.Drawing.SystemColors.Control
        Me.BtnChoixPhase.Cursor = System.Windows.Forms.Cursors.Default
        Me.BtnChoixPhase.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BtnChoixPhase.Image = My.Resources.Resources.IcoPhases
        Me.BtnChoixPhase.Location = New System.Drawing.Point(225, 2)
        Me.BtnChoixPhase.Name = "BtnChoixPhase"
        Me.BtnChoixPhase.Size = New System.Drawing.Size(30, 30)
        Me.BtnChoixPhase.TabIndex = 6
        Me.BtnChoixPhase.TabStop = False
        Me.BtnChoixPhase.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.BtnChoixPhase.UseVisualStyleBackColor = False
        '
        'BtnTextesImages
        '
        Me.BtnTextesImages.BackColor = System.Drawing.SystemColors.Control
        Me.BtnTextesImages.Cursor = System.Windows.Forms.Cursors.Default
        Me.BtnTextesImages.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BtnTextesImages.Image = My.Resources.Resources.IcoTextesImages_1
        Me.BtnTextesImages.Location = New System.Drawing.Point(65, 66)
        Me.BtnTextesImages.Name = "BtnTextesImages"
        Me.BtnTextesImages.Size = New System.Drawing.Size(30, 30)
        Me.BtnTextesImages.TabIndex = 15
        Me.BtnTextesImages.TabStop = False
        Me.BtnTextesImages.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.BtnTextesImages.UseVisualStyleBackColor = False
        '
        'BtnCouleurCadreImages
        '
        Me.BtnCouleurCadreImages.BackColor = System.Drawing.SystemColors.Control
        Me.BtnCouleurCadreImages.Cursor = System.Windows.Forms.Cursors.Default
        Me.BtnCouleurCadreImages.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BtnCouleurCadreImages.Image = My.Resources.Resources.IcoCouleurs_3
        Me.BtnCouleurCadreImages.Location = New System.Drawing.Point(97, 34)
        Me.BtnCouleurCadreImages.Name = "BtnCouleurCadreImages"
        Me.BtnCouleurCadreImages.Size = New System.Drawing.Size(30, 30)
        Me.BtnCouleurCadreImages.TabIndex = 9
        Me.BtnCouleurCadreImages.TabStop = False
        Me.BtnCouleurCadreImages.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.BtnCouleurCadreImages.UseVisualStyleBackColor = False
        '
        'BtnTextesPhases
        '
        Me.BtnTextesPhases.BackColor = System.Drawing.SystemColors.Control
        Me.BtnTextesPhases.Cursor = System.Windows.Forms.Cursors.Default
        Me.BtnTextesPhases.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BtnTextesPhases.Image = My.Resources.Resources.IcoTextesPhases_3
        Me.BtnTextesPhases.Location = New System.Drawing.Point(33, 66)
        Me.BtnTextesPhases.Name = "BtnTextesPhases"
        Me.BtnTextesPhases.Size = New System.Drawing.Size(30, 30)
        Me.BtnTextesPhases.TabIndex = 14
        Me.BtnTextesPhases.TabStop = False
        Me.BtnTextesPhases.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.BtnTextesPhases.UseVisualStyleBackColor = False
        '
        'BtnCouleurCadreCartes
        '
        Me.BtnCouleurCadreCartes.BackColor = System.Drawing.SystemColors.Control
        Me.BtnCouleurCadreCartes.Cursor = System.Windows.Forms.Cursors.Default
        Me.BtnCouleurCadreCartes.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BtnCouleurCadreCartes.Image = My.Resources.Resources.IcoCouleurs_4
        Me.BtnCouleurCadreCartes.Location = New System.Drawing.Point(129, 34)
        Me.BtnCouleurCadreCartes.Name = "BtnCouleurCadreCartes"
        Me.BtnCouleurCadreCartes.Size = New System.Drawing.Size(30, 30)
        Me.BtnCouleurCadreCartes.TabIndex = 10
        Me.BtnCouleurCadreCartes.TabStop = False
        Me.BtnCouleurCadreCartes.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.BtnCouleurCadreCartes.UseVisualStyleBackColor = False
        '
        'BtnCouleurTextesImages
        '
        Me.BtnCouleurTextesImages.BackColor = System.Drawing.SystemColors.Control
        Me.BtnCouleurTextesImages.Cursor = System.Windows.Forms.Cursors.Default
        Me.BtnCouleurTextesImages.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BtnCouleurTextesImages.Image = My.Resources.Resources.IcoCouleurs_2
        Me.BtnCouleurTextesImages.Location = New System.Drawing.Point(65, 34)
        Me.BtnCouleurTextesImages.Name = "BtnCouleurTextesImages"
        Me.BtnCouleurTextesImages.Size = New System.Drawing.Size(30, 30)
        Me.BtnCouleurTextesImages.TabIndex = 8
        Me.BtnCouleurTextesImages.TabStop = False
        Me.BtnCouleurTextesImages.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.BtnCouleurTextesImages.UseVisualStyleBackColor = False
        '
        'BtnCouleurSite
        '
        Me.BtnCouleurSite.BackColor = System.Drawing.SystemColors.Control
        Me.BtnCouleurSite.Cursor = System.Windows.Forms.Cursors.Default
        Me.BtnCouleurSite.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BtnCouleurSite.Image = My.Resources.Resources.IcoCouleurs_5
        Me.BtnCouleurSite.Location = New System.Drawing.Point(161, 34)
        Me.BtnCouleurSite.Name = "BtnCouleurSite"
        Me.BtnCouleurSite.Size = New System.Drawing.Size(30, 30)
        Me.BtnCouleurSite.TabIndex = 11
        Me.BtnCouleurSite.TabStop = False
        Me.BtnCouleurSite.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.BtnCouleurSite.UseVisualStyleBackColor = False
        '
        'BtnCouleurTraits
        '
        Me.BtnCouleurTraits.BackColor = System.Drawing.SystemColors.Control
        Me.BtnCouleurTraits.Cursor = System.Windows.Forms.Cursors.Default
        Me.BtnCouleurTraits.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BtnCouleurTraits.Image = My.Resources.Resources.IcoCouleurs_6
        Me.BtnCouleurTraits.Location = New System.Drawing.Point(193, 34)
        Me.BtnCouleurTraits.Name = "BtnCouleurTraits"
        Me.BtnCouleurTraits.Size = New System.Drawing.Size(30, 30)
        Me.BtnCouleurTraits.TabIndex = 12
        Me.BtnCouleurTraits.TabStop = False
        Me.BtnCouleurTraits.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.BtnCouleurTraits.UseVisualStyleBackColor = False
        '
        'BtnCouleurTourLune
        '
        Me.BtnCouleurTourLune.BackColor = System.Drawing.SystemColors.Control
        Me.BtnCouleurTourLune.Cursor = System.Windows.Forms.Cursors.Default
        Me.BtnCouleurTourLune.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BtnCouleurTourLune.Image = My.Resources.Resources.IcoCouleurs_7
        Me.BtnCouleurTourLune.Location = New System.Drawing.Point(225, 34)
        Me.BtnCouleurTourLune.Name = "BtnCouleurTourLune"
        Me.BtnCouleurTourLune.Size = New System.Drawing.Size(30, 30)
        Me.BtnCouleurTourLune.TabIndex = 13
        Me.BtnCouleurTourLune.TabStop = False
        Me.BtnCouleurTourLune.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.BtnCouleurTourLune.UseVisualStyleBackColor = False
        '
        'BtnInfoBulles
        '
        Me.BtnInfoBulles.BackColor = System.Drawing.SystemColors.Control
        Me.BtnInfoBulles.Cursor = System.Windows.Forms.Cursors.Default
        Me.BtnInfoBulles.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BtnInfoBulles.Image = My.Resources.Resources.IcoBulles_1
        Me.BtnInfoBulles.Location = New System.Drawing.Point(129, 2)
        Me.BtnInfoBulles.Name = "BtnInfoBulles"
        Me.BtnInfoBulles.Size = New System.Drawing.Size(30, 30)
        Me.BtnInfoBulles.TabIndex = 3
        Me.BtnInfoBulles.TabStop = False
        Me.BtnInfoBulles.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.BtnInfoBulles.UseVisualStyleBackColor = False
        '
        'BtnCercleLune
        '
        Me.BtnCercleLune.BackColor = System.Drawing.SystemColors.Control
        Me.BtnCercleLune.Cursor = System.Windows.Forms.Cursors.Default
        Me.BtnCercleLune.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BtnCercleLune.Image = My.Resources.Resources.IcoCercleLune_1
        Me.BtnCercleLune.Location = New System.Drawing.Point(193, 98)
        Me.BtnCercleLune.Name = "BtnCercleLune"
        Me.BtnCercleLune.Size = New System.Drawing.Size(30, 30)
        Me.BtnCercleLune.TabIndex = 26
        Me.BtnCercleLune.TabStop = False
        Me.BtnCercleLune.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.BtnCercleLune.UseVisualStyleBackColor = False
        '
        'BtnTextesPlus
        '
        Me.BtnTextesPlus.BackColor = System.Drawing.SystemColors.Control
        Me.BtnTextesPlus.Cursor = System.Windows.Forms.Cursors.Default
        Me.BtnTextesPlus.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BtnTextesPlus.Image = My.Resources.Resources.IcoTextePlus
        Me.BtnTextesPlus.Location = New System.Drawing.Point(129, 66)
        Me.BtnTextesPlus.Name = "BtnTextesPlus"
        Me.BtnTextesPlus.Size = New System.Drawing.Size(30, 30)
        Me.BtnTextesPlus.TabIndex = 17
        Me.BtnTextesPlus.TabStop = False
        Me.BtnTextesPlus.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.BtnTextesPlus.UseVisualStyleBackColor = False
        '
        'BtnTextesMoins
        '
        Me.BtnTextesMoins.BackColor = System.Drawing.SystemColors.Control
        Me.BtnTextesMoins.Cursor = System.Windows.Forms.Cursors.Default
        Me.BtnTextesMoins.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BtnTextesMoins.Image = My.Resources.Resources.IcoTexteMoins
        Me.BtnTextesMoins.Location = New System.Drawing.Point(161, 66)
        Me.BtnTextesMoins.Name = "BtnTextesMoins"
        Me.BtnTextesMoins.Size = New System.Drawing.Size(30, 30)
        Me.BtnTextesMoins.TabIndex = 18
        Me.BtnTextesMoins.TabStop = False
        Me.BtnTextesMoins.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.BtnTextesMoins.UseVisualStyleBackColor = False
        '
        'BtnSiteClignote
        '
        Me.BtnSiteClignote.BackColor = System.Drawing.SystemColors.Control
        Me.BtnSiteClignote.Cursor = System.Windows.Forms.Cursors.Default
        Me.BtnSiteClignote.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BtnSiteClignote.Image = My.Resources.Resources.IcoTextesCligno_1
        Me.BtnSiteClignote.Location = New System.Drawing.Point(97, 66)
        Me.BtnSiteClignote.Name = "BtnSiteClignote"
        Me.BtnSiteClignote.Size = New System.Drawing.Size(30, 30)
        Me.BtnSiteClignote.TabIndex = 16
        Me.BtnSiteClignote.TabStop = False
        Me.BtnSiteClignote.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.BtnSiteClignote.UseVisualStyleBackColor = False
        '
        'BtnHaut
        '
        Me.BtnHaut.BackColor = System.Drawing.SystemColors.Control
        Me.BtnHaut.Cursor = System.Windows.Forms.Cursors.Default
        Me.BtnHaut.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BtnHaut.Image = My.Resources.Resources.IcoFlecheHaut
        Me.BtnHaut.Location = New System.Drawing.Point(33, 130)
        Me.BtnHaut.Name = "BtnHaut"
        Me.BtnHaut.Size = New System.Drawing.Size(30, 30)
        Me.BtnHaut.TabIndex = 28
        Me.BtnHaut.TabStop = False
        Me.BtnHaut.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.BtnHaut.UseVisualStyleBackColor = False
        '
        'BtnBas
        '
        Me.BtnBas.BackColor = System.Drawing.SystemColors.Control
        Me.BtnBas.Cursor = System.Windows.Forms.Cursors.Default
        Me.BtnBas.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BtnBas.Image = My.Resources.Resources.IcoFlecheBas
        Me.BtnBas.Location = New System.Drawing.Point(65, 130)
        Me.BtnBas.Name = "BtnBas"
        Me.BtnBas.Size = New System.Drawing.Size(30, 30)
        Me.BtnBas.TabIndex = 29
        Me.BtnBas.TabStop = False
        Me.BtnBas.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.BtnBas.UseVisualStyleBackColor = False
        '
        'BtnGauche
        '
        Me.BtnGauche.BackColor = System.Drawing.SystemColors.Control
        Me.BtnGauche.Cursor = System.Windows.Forms.Cursors.Default
        Me.BtnGauche.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BtnGauche.Image = My.Resources.Resources.IcoFlecheGauche
        Me.BtnGauche.Location = New System.Drawing.Point(97, 130)
        Me.BtnGauche.Name = "BtnGauche"
        Me.BtnGauche.Size = New System.Drawing.Size(30, 30)
        Me.BtnGauche.TabIndex = 30
        Me.BtnGauche.TabStop = False
        Me.BtnGauche.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.BtnGauche.UseVisualStyleBackColor = False
        '
        'BtnDroite
        '
        Me.BtnDroite.BackColor = System.Drawing.SystemColors.Control
        Me.BtnDroite.Cursor = System.Windows.Forms.Cursors.Default
        Me.BtnDroite.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BtnDroite.Image = My.Resources.Resources.IcoFlecheDroite
        Me.BtnDroite.Location = New System.Drawing.Point(129, 130)
        Me.BtnDroite.Name = "BtnDroite"
        Me.BtnDroite.Size = New System.Drawing.Size(30, 30)
        Me.BtnDroite.TabIndex = 31
        Me.BtnDroite.TabStop = False
        Me.BtnDroite.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.BtnDroite.UseVisualStyleBackColor = False
        '
        'FenPrincipal
        '
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.CancelButton = Me.BtnQuitte
        Me.ClientSize = New System.Drawing.Size(287, 181)
        Me.ControlBox = False
        Me.Controls.Add(Me.BtnDroite)
        Me.Controls.Add(Me.BtnGauche)
        Me.Controls.Add(Me.BtnBas)
        Me.Controls.Add(Me.BtnHaut)
        Me.Controls.Add(Me.BtnSiteClignote)
        Me.Controls.Add(Me.BtnTextesMoins)
        Me.Controls.Add(Me.BtnTextesPlus)
        Me.Controls.Add(Me.BtnCercleLune)
        Me.Controls.Add(Me.BtnInfoBulles)
        Me.Controls.Add(Me.BtnCouleurTourLune)
        Me.Controls.Add(Me.BtnCouleurTraits)
        Me.Controls.Add(Me.BtnCouleurSite)
        Me.Controls.Add(Me.BtnCouleurTextesImages)
        Me.Controls.Add(Me.BtnCouleurCadreCartes)
        Me.Controls.Add(Me.BtnTextesPhases)
        Me.Controls.Add(Me.BtnCouleurCadreImages)
        Me.Controls.Add(Me.BtnVersion)
        Me.Controls.Add(Me.BtnAuteurs)
        Me.Controls.Add(Me.BtnCartes)
        Me.Controls.Add(Me.BtnAide)
        Me.Controls.Add(Me.BtnTaille50)
        Me.Controls.Add(Me.BtnTaille100)
        Me.Controls.Add(Me.BtnCouleurTextesPhases)
        Me.Controls.Add(Me.BtnTailleMax)
        Me.Controls.Add(Me.BtnVerti)
        Me.Controls.Add(Me.BtnHoriz)
        Me.Controls.Add(Me.BtnImages)
        Me.Controls.Add(Me.BtnConfig)
        Me.Controls.Add(Me.BtnQuitte)
        Me.Controls.Add(Me.BtnEphemerides)
        Me.Controls.Add(Me.BtnTaillePlus)
        Me.Controls.Add(Me.BtnTailleMoins)
        Me.Controls.Add(Me.BtnSites)
        Me.Controls.Add(Me.BtnChoixPhase)
        Me.Controls.Add(Me.BtnTextesImages)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.SizableToolWindow
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.Location = New System.Drawing.Point(3, 22)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FenPrincipal"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "LunAtlas"
        Me.ResumeLayout(False)

    End Sub
    Public WithEvents BtnVersion As System.Windows.Forms.Button
    Public WithEvents BtnCouleurCadreImages As System.Windows.Forms.Button
    Public WithEvents BtnTextesPhases As System.Windows.Forms.Button
    Public WithEvents BtnCouleurCadreCartes As System.Windows.Forms.Button
    Public WithEvents BtnCouleurTextesImages As System.Windows.Forms.Button
    Public WithEvents BtnCouleurSite As System.Windows.Forms.Button
    Public WithEvents BtnCouleurTraits As System.Windows.Forms.Button
    Public WithEvents BtnCouleurTourLune As System.Windows.Forms.Button
    Public WithEvents BtnInfoBulles As System.Windows.Forms.Button
    Public WithEvents BtnCercleLune As System.Windows.Forms.Button
    Public WithEvents BtnTextesPlus As System.Windows.Forms.Button
    Public WithEvents BtnTextesMoins As System.Windows.Forms.Button
    Public WithEvents BtnSiteClignote As System.Windows.Forms.Button
    Public WithEvents BtnHaut As System.Windows.Forms.Button
    Public WithEvents BtnBas As System.Windows.Forms.Button
    Public WithEvents BtnGauche As System.Windows.Forms.Button
    Public WithEvents BtnDroite As System.Windows.Forms.Button
#End Region
End Class
