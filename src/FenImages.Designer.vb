<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FenImages
	Inherits System.Windows.Forms.Form
#Region "Windows Form Designer generated code "
	<System.Diagnostics.DebuggerNonUserCode()> Public Sub New()
		MyBase.New()
		'This call is required by the Windows Form Designer.
		InitializeComponent()
	End Sub
	'Form overrides dispose to clean up the component list.
	<System.Diagnostics.DebuggerNonUserCode()> Protected Overloads Overrides Sub Dispose(ByVal Disposing As Boolean)
		If Disposing Then
			If Not components Is Nothing Then
				components.Dispose()
			End If
		End If
		MyBase.Dispose(Disposing)
	End Sub
	'Required by the Windows Form Designer
	Private components As System.ComponentModel.IContainer
	Public ToolTip As System.Windows.Forms.ToolTip
	Public WithEvents TimerClignotement As System.Windows.Forms.Timer
	Public WithEvents PictImage As System.Windows.Forms.PictureBox
	'NOTE: The following procedure is required by the Windows Form Designer
	'It can be modified using the Windows Form Designer.
	'Do not modify it using the code editor.
	<System.Diagnostics.DebuggerStepThrough()> _
	Private Sub InitializeComponent()
		Me.components = New System.ComponentModel.Container()
		Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FenImages))
		Me.ToolTip = New System.Windows.Forms.ToolTip(Me.components)
		Me.TimerClignotement = New System.Windows.Forms.Timer(Me.components)
		Me.PictImage = New System.Windows.Forms.PictureBox()
		Me.LibH = New System.Windows.Forms.Label()
		Me.LibB = New System.Windows.Forms.Label()
		Me.LibD = New System.Windows.Forms.Label()
		Me.LibG = New System.Windows.Forms.Label()
		Me.BarrEtatImages = New System.Windows.Forms.StatusStrip()
		Me.MenuContexte = New System.Windows.Forms.ContextMenuStrip(Me.components)
		Me.MenuAide = New System.Windows.Forms.ToolStripMenuItem()
		Me.MenuTouches = New System.Windows.Forms.ToolStripMenuItem()
		Me.MenuEphemerides = New System.Windows.Forms.ToolStripMenuItem()
		Me.MenuInfoBulles = New System.Windows.Forms.ToolStripMenuItem()
		Me.MenuTextes = New System.Windows.Forms.ToolStripMenuItem()
		Me.MenuTailleTextesPlus = New System.Windows.Forms.ToolStripMenuItem()
		Me.MenuTailleTextesMoins = New System.Windows.Forms.ToolStripMenuItem()
		Me.MenuClignotement = New System.Windows.Forms.ToolStripMenuItem()
		Me.MenuCouleurs = New System.Windows.Forms.ToolStripMenuItem()
		Me.MenuCouleursTextesImages = New System.Windows.Forms.ToolStripMenuItem()
		Me.MenuCouleursTextesPhases = New System.Windows.Forms.ToolStripMenuItem()
		Me.MenuCouleursCadreImages = New System.Windows.Forms.ToolStripMenuItem()
		Me.MenuCouleursCadreCartes = New System.Windows.Forms.ToolStripMenuItem()
		Me.MenuCouleursSite = New System.Windows.Forms.ToolStripMenuItem()
		Me.MenuCouleursTraits = New System.Windows.Forms.ToolStripMenuItem()
		Me.MenuCouleursTourLune = New System.Windows.Forms.ToolStripMenuItem()
		Me.MenuTaille = New System.Windows.Forms.ToolStripMenuItem()
		Me.MenuTailleMax = New System.Windows.Forms.ToolStripMenuItem()
		Me.MenuTaille100 = New System.Windows.Forms.ToolStripMenuItem()
		Me.MenuTaille50 = New System.Windows.Forms.ToolStripMenuItem()
		Me.MenuTaillePlus = New System.Windows.Forms.ToolStripMenuItem()
		Me.MenuTailleMoins = New System.Windows.Forms.ToolStripMenuItem()
		Me.MenuMiroir = New System.Windows.Forms.ToolStripMenuItem()
		Me.MenuMiroirVertical = New System.Windows.Forms.ToolStripMenuItem()
		Me.MenuMiroirHorizontal = New System.Windows.Forms.ToolStripMenuItem()
		Me.MenuImages = New System.Windows.Forms.ToolStripMenuItem()
		Me.MenuImagesPremiere = New System.Windows.Forms.ToolStripMenuItem()
		Me.MenuImagesSuivante = New System.Windows.Forms.ToolStripMenuItem()
		Me.MenuImagesPrecedente = New System.Windows.Forms.ToolStripMenuItem()
		Me.MenuImagesDerniere = New System.Windows.Forms.ToolStripMenuItem()
		Me.MenuMasquage = New System.Windows.Forms.ToolStripMenuItem()
		Me._BarrEtat_Panel1 = New System.Windows.Forms.ToolStripStatusLabel()
		Me._BarrEtat_Panel2 = New System.Windows.Forms.ToolStripStatusLabel()
		Me._BarrEtat_Panel3 = New System.Windows.Forms.ToolStripStatusLabel()
		Me._BarrEtat_Panel4 = New System.Windows.Forms.ToolStripStatusLabel()
		Me._BarrEtat_Panel5 = New System.Windows.Forms.ToolStripStatusLabel()
		CType(Me.PictImage, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.BarrEtatImages.SuspendLayout()
		Me.MenuContexte.SuspendLayout()
		Me.SuspendLayout()
		'
		'ToolTip
		'
		Me.ToolTip.IsBalloon = True
		'
		'TimerClignotement
		'
		Me.TimerClignotement.Enabled = True
		Me.TimerClignotement.Interval = 500
		'
		'PictImage
		'
		Me.PictImage.BackColor = System.Drawing.SystemColors.Control
		Me.PictImage.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		Me.PictImage.Cursor = System.Windows.Forms.Cursors.Default
		Me.PictImage.ForeColor = System.Drawing.SystemColors.ControlText
		Me.PictImage.Location = New System.Drawing.Point(10, 10)
		Me.PictImage.Name = "PictImage"
		Me.PictImage.Size = New System.Drawing.Size(337, 337)
		Me.PictImage.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
		Me.PictImage.TabIndex = 1
		Me.PictImage.TabStop = False
		'
		'LibH
		'
		Me.LibH.AutoSize = True
		Me.LibH.BackColor = System.Drawing.Color.Transparent
		Me.LibH.Cursor = System.Windows.Forms.Cursors.Default
		Me.LibH.Font = New System.Drawing.Font("Arial", 6.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.LibH.ForeColor = System.Drawing.Color.Black
		Me.LibH.Location = New System.Drawing.Point(22, 22)
		Me.LibH.Name = "LibH"
		Me.LibH.Size = New System.Drawing.Size(12, 13)
		Me.LibH.TabIndex = 0
		Me.LibH.Text = "x"
		Me.LibH.TextAlign = System.Drawing.ContentAlignment.TopCenter
		'
		'LibB
		'
		Me.LibB.AutoSize = True
		Me.LibB.BackColor = System.Drawing.Color.Transparent
		Me.LibB.Cursor = System.Windows.Forms.Cursors.Default
		Me.LibB.Font = New System.Drawing.Font("Arial", 6.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.LibB.ForeColor = System.Drawing.Color.Black
		Me.LibB.Location = New System.Drawing.Point(22, 48)
		Me.LibB.Name = "LibB"
		Me.LibB.Size = New System.Drawing.Size(12, 13)
		Me.LibB.TabIndex = 1
		Me.LibB.Text = "x"
		Me.LibB.TextAlign = System.Drawing.ContentAlignment.TopCenter
		'
		'LibD
		'
		Me.LibD.AutoSize = True
		Me.LibD.BackColor = System.Drawing.Color.Transparent
		Me.LibD.Cursor = System.Windows.Forms.Cursors.Default
		Me.LibD.Font = New System.Drawing.Font("Arial", 6.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.LibD.ForeColor = System.Drawing.Color.Black
		Me.LibD.Location = New System.Drawing.Point(22, 101)
		Me.LibD.Name = "LibD"
		Me.LibD.Size = New System.Drawing.Size(12, 13)
		Me.LibD.TabIndex = 3
		Me.LibD.Text = "x"
		Me.LibD.TextAlign = System.Drawing.ContentAlignment.TopCenter
		'
		'LibG
		'
		Me.LibG.AutoSize = True
		Me.LibG.BackColor = System.Drawing.Color.Transparent
		Me.LibG.Cursor = System.Windows.Forms.Cursors.Default
		Me.LibG.Font = New System.Drawing.Font("Arial", 6.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.LibG.ForeColor = System.Drawing.Color.Black
		Me.LibG.Location = New System.Drawing.Point(22, 74)
		Me.LibG.Name = "LibG"
		Me.LibG.Size = New System.Drawing.Size(12, 13)
		Me.LibG.TabIndex = 2
		Me.LibG.Text = "x"
		Me.LibG.TextAlign = System.Drawing.ContentAlignment.TopCenter
		'
		'BarrEtatImages
		'
		Me.BarrEtatImages.ContextMenuStrip = Me.MenuContexte
		Me.BarrEtatImages.ImageScalingSize = New System.Drawing.Size(20, 20)
		Me.BarrEtatImages.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me._BarrEtat_Panel1, Me._BarrEtat_Panel2, Me._BarrEtat_Panel3, Me._BarrEtat_Panel4, Me._BarrEtat_Panel5})
		Me.BarrEtatImages.Location = New System.Drawing.Point(0, 358)
		Me.BarrEtatImages.Name = "BarrEtatImages"
		Me.BarrEtatImages.Size = New System.Drawing.Size(357, 22)
		Me.BarrEtatImages.SizingGrip = False
		Me.BarrEtatImages.TabIndex = 4
		'
		'MenuContexte
		'
		Me.MenuContexte.ImageScalingSize = New System.Drawing.Size(20, 20)
		Me.MenuContexte.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MenuAide, Me.MenuTouches, Me.MenuEphemerides, Me.MenuInfoBulles, Me.MenuTextes, Me.MenuTailleTextesPlus, Me.MenuTailleTextesMoins, Me.MenuClignotement, Me.MenuCouleurs, Me.MenuTaille, Me.MenuMiroir, Me.MenuImages, Me.MenuMasquage})
		Me.MenuContexte.Name = "ContextMenuStrip1"
		Me.MenuContexte.Size = New System.Drawing.Size(207, 342)
		'
		'MenuAide
		'
		Me.MenuAide.Image = CType(resources.GetObject("MenuAide.Image"), System.Drawing.Image)
		Me.MenuAide.Name = "MenuAide"
		Me.MenuAide.ShortcutKeys = CType(System.Windows.Forms.Keys.F1, System.Windows.Forms.Keys)
		Me.MenuAide.Size = New System.Drawing.Size(206, 26)
		Me.MenuAide.Text = "aide"
		'
		'MenuTouches
		'
		Me.MenuTouches.Name = "MenuTouches"
		Me.MenuTouches.ShortcutKeys = CType((System.Windows.Forms.Keys.Shift Or System.Windows.Forms.Keys.F1), System.Windows.Forms.Keys)
		Me.MenuTouches.Size = New System.Drawing.Size(206, 26)
		Me.MenuTouches.Text = "touches"
		'
		'MenuEphemerides
		'
		Me.MenuEphemerides.Image = CType(resources.GetObject("MenuEphemerides.Image"), System.Drawing.Image)
		Me.MenuEphemerides.Name = "MenuEphemerides"
		Me.MenuEphemerides.ShortcutKeyDisplayString = ""
		Me.MenuEphemerides.ShortcutKeys = System.Windows.Forms.Keys.F2
		Me.MenuEphemerides.Size = New System.Drawing.Size(206, 26)
		Me.MenuEphemerides.Text = "informations"
		'
		'MenuInfoBulles
		'
		Me.MenuInfoBulles.Image = My.Resources.Resources.IcoBulles_1
		Me.MenuInfoBulles.Name = "MenuInfoBulles"
		Me.MenuInfoBulles.ShortcutKeys = CType((System.Windows.Forms.Keys.Shift Or System.Windows.Forms.Keys.F2), System.Windows.Forms.Keys)
		Me.MenuInfoBulles.Size = New System.Drawing.Size(206, 26)
		Me.MenuInfoBulles.Text = "infobulles"
		'
		'MenuTextes
		'
		Me.MenuTextes.Image = My.Resources.Resources.IcoTextesImages_1
		Me.MenuTextes.Name = "MenuTextes"
		Me.MenuTextes.ShortcutKeyDisplayString = ""
		Me.MenuTextes.ShortcutKeys = System.Windows.Forms.Keys.F5
		Me.MenuTextes.Size = New System.Drawing.Size(206, 26)
		Me.MenuTextes.Text = "textes"
		'
		'MenuTailleTextesPlus
		'
		Me.MenuTailleTextesPlus.Image = My.Resources.Resources.IcoTextePlus
		Me.MenuTailleTextesPlus.Name = "MenuTailleTextesPlus"
		Me.MenuTailleTextesPlus.ShortcutKeys = CType((System.Windows.Forms.Keys.Shift Or System.Windows.Forms.Keys.F5), System.Windows.Forms.Keys)
		Me.MenuTailleTextesPlus.Size = New System.Drawing.Size(206, 26)
		Me.MenuTailleTextesPlus.Text = "carplus"
		'
		'MenuTailleTextesMoins
		'
		Me.MenuTailleTextesMoins.Image = My.Resources.Resources.IcoTexteMoins
		Me.MenuTailleTextesMoins.Name = "MenuTailleTextesMoins"
		Me.MenuTailleTextesMoins.ShortcutKeys = CType((System.Windows.Forms.Keys.Shift Or System.Windows.Forms.Keys.F6), System.Windows.Forms.Keys)
		Me.MenuTailleTextesMoins.Size = New System.Drawing.Size(206, 26)
		Me.MenuTailleTextesMoins.Text = "carmoins"
		'
		'MenuClignotement
		'
		Me.MenuClignotement.Name = "MenuClignotement"
		Me.MenuClignotement.ShortcutKeyDisplayString = ""
		Me.MenuClignotement.ShortcutKeys = System.Windows.Forms.Keys.F6
		Me.MenuClignotement.Size = New System.Drawing.Size(206, 26)
		Me.MenuClignotement.Text = "clignotement"
		'
		'MenuCouleurs
		'
		Me.MenuCouleurs.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MenuCouleursTextesImages, Me.MenuCouleursTextesPhases, Me.MenuCouleursCadreImages, Me.MenuCouleursCadreCartes, Me.MenuCouleursSite, Me.MenuCouleursTraits, Me.MenuCouleursTourLune})
		Me.MenuCouleurs.Name = "MenuCouleurs"
		Me.MenuCouleurs.ShortcutKeyDisplayString = ""
		Me.MenuCouleurs.Size = New System.Drawing.Size(206, 26)
		Me.MenuCouleurs.Text = "couleurs"
		'
		'MenuCouleursTextesImages
		'
		Me.MenuCouleursTextesImages.Image = CType(resources.GetObject("MenuCouleursTextesImages.Image"), System.Drawing.Image)
		Me.MenuCouleursTextesImages.Name = "MenuCouleursTextesImages"
		Me.MenuCouleursTextesImages.ShortcutKeyDisplayString = ""
		Me.MenuCouleursTextesImages.ShortcutKeys = System.Windows.Forms.Keys.F9
		Me.MenuCouleursTextesImages.Size = New System.Drawing.Size(210, 26)
		Me.MenuCouleursTextesImages.Text = "textes images"
		'
		'MenuCouleursTextesPhases
		'
		Me.MenuCouleursTextesPhases.Image = CType(resources.GetObject("MenuCouleursTextesPhases.Image"), System.Drawing.Image)
		Me.MenuCouleursTextesPhases.Name = "MenuCouleursTextesPhases"
		Me.MenuCouleursTextesPhases.ShortcutKeyDisplayString = ""
		Me.MenuCouleursTextesPhases.ShortcutKeys = System.Windows.Forms.Keys.F10
		Me.MenuCouleursTextesPhases.Size = New System.Drawing.Size(210, 26)
		Me.MenuCouleursTextesPhases.Text = "textes phases"
		'
		'MenuCouleursCadreImages
		'
		Me.MenuCouleursCadreImages.Image = My.Resources.Resources.IcoCouleurs_3
		Me.MenuCouleursCadreImages.Name = "MenuCouleursCadreImages"
		Me.MenuCouleursCadreImages.ShortcutKeyDisplayString = ""
		Me.MenuCouleursCadreImages.ShortcutKeys = System.Windows.Forms.Keys.F11
		Me.MenuCouleursCadreImages.Size = New System.Drawing.Size(210, 26)
		Me.MenuCouleursCadreImages.Text = "cadre images"
		'
		'MenuCouleursCadreCartes
		'
		Me.MenuCouleursCadreCartes.Image = My.Resources.Resources.IcoCouleurs_4
		Me.MenuCouleursCadreCartes.Name = "MenuCouleursCadreCartes"
		Me.MenuCouleursCadreCartes.ShortcutKeyDisplayString = ""
		Me.MenuCouleursCadreCartes.ShortcutKeys = System.Windows.Forms.Keys.F12
		Me.MenuCouleursCadreCartes.Size = New System.Drawing.Size(210, 26)
		Me.MenuCouleursCadreCartes.Text = "cadre cartes"
		'
		'MenuCouleursSite
		'
		Me.MenuCouleursSite.Image = My.Resources.Resources.IcoCouleurs_5
		Me.MenuCouleursSite.Name = "MenuCouleursSite"
		Me.MenuCouleursSite.ShortcutKeyDisplayString = ""
		Me.MenuCouleursSite.ShortcutKeys = CType((System.Windows.Forms.Keys.Shift Or System.Windows.Forms.Keys.F9), System.Windows.Forms.Keys)
		Me.MenuCouleursSite.Size = New System.Drawing.Size(210, 26)
		Me.MenuCouleursSite.Text = "site"
		'
		'MenuCouleursTraits
		'
		Me.MenuCouleursTraits.Image = My.Resources.Resources.IcoCouleurs_6
		Me.MenuCouleursTraits.Name = "MenuCouleursTraits"
		Me.MenuCouleursTraits.ShortcutKeyDisplayString = ""
		Me.MenuCouleursTraits.ShortcutKeys = CType((System.Windows.Forms.Keys.Shift Or System.Windows.Forms.Keys.F10), System.Windows.Forms.Keys)
		Me.MenuCouleursTraits.Size = New System.Drawing.Size(210, 26)
		Me.MenuCouleursTraits.Text = "traits"
		'
		'MenuCouleursTourLune
		'
		Me.MenuCouleursTourLune.Image = My.Resources.Resources.IcoCouleurs_7
		Me.MenuCouleursTourLune.Name = "MenuCouleursTourLune"
		Me.MenuCouleursTourLune.ShortcutKeys = CType((System.Windows.Forms.Keys.Shift Or System.Windows.Forms.Keys.F11), System.Windows.Forms.Keys)
		Me.MenuCouleursTourLune.Size = New System.Drawing.Size(210, 26)
		Me.MenuCouleursTourLune.Text = "tour lune"
		'
		'MenuTaille
		'
		Me.MenuTaille.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MenuTailleMax, Me.MenuTaille100, Me.MenuTaille50, Me.MenuTaillePlus, Me.MenuTailleMoins})
		Me.MenuTaille.Name = "MenuTaille"
		Me.MenuTaille.Size = New System.Drawing.Size(206, 26)
		Me.MenuTaille.Text = "taille"
		'
		'MenuTailleMax
		'
		Me.MenuTailleMax.Image = CType(resources.GetObject("MenuTailleMax.Image"), System.Drawing.Image)
		Me.MenuTailleMax.Name = "MenuTailleMax"
		Me.MenuTailleMax.ShortcutKeyDisplayString = "/"
		Me.MenuTailleMax.Size = New System.Drawing.Size(139, 26)
		Me.MenuTailleMax.Text = "Max"
		'
		'MenuTaille100
		'
		Me.MenuTaille100.Image = CType(resources.GetObject("MenuTaille100.Image"), System.Drawing.Image)
		Me.MenuTaille100.Name = "MenuTaille100"
		Me.MenuTaille100.ShortcutKeyDisplayString = "*"
		Me.MenuTaille100.Size = New System.Drawing.Size(139, 26)
		Me.MenuTaille100.Text = "100 %"
		'
		'MenuTaille50
		'
		Me.MenuTaille50.Image = CType(resources.GetObject("MenuTaille50.Image"), System.Drawing.Image)
		Me.MenuTaille50.Name = "MenuTaille50"
		Me.MenuTaille50.ShortcutKeyDisplayString = "."
		Me.MenuTaille50.Size = New System.Drawing.Size(139, 26)
		Me.MenuTaille50.Text = "50 %"
		'
		'MenuTaillePlus
		'
		Me.MenuTaillePlus.Image = CType(resources.GetObject("MenuTaillePlus.Image"), System.Drawing.Image)
		Me.MenuTaillePlus.Name = "MenuTaillePlus"
		Me.MenuTaillePlus.ShortcutKeyDisplayString = "+"
		Me.MenuTaillePlus.Size = New System.Drawing.Size(139, 26)
		Me.MenuTaillePlus.Text = "Plus"
		'
		'MenuTailleMoins
		'
		Me.MenuTailleMoins.Image = CType(resources.GetObject("MenuTailleMoins.Image"), System.Drawing.Image)
		Me.MenuTailleMoins.Name = "MenuTailleMoins"
		Me.MenuTailleMoins.ShortcutKeyDisplayString = "-"
		Me.MenuTailleMoins.Size = New System.Drawing.Size(139, 26)
		Me.MenuTailleMoins.Text = "Moins"
		'
		'MenuMiroir
		'
		Me.MenuMiroir.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MenuMiroirVertical, Me.MenuMiroirHorizontal})
		Me.MenuMiroir.Name = "MenuMiroir"
		Me.MenuMiroir.Size = New System.Drawing.Size(206, 26)
		Me.MenuMiroir.Text = "miroir"
		'
		'MenuMiroirVertical
		'
		Me.MenuMiroirVertical.Image = CType(resources.GetObject("MenuMiroirVertical.Image"), System.Drawing.Image)
		Me.MenuMiroirVertical.Name = "MenuMiroirVertical"
		Me.MenuMiroirVertical.ShortcutKeyDisplayString = ""
		Me.MenuMiroirVertical.ShortcutKeys = System.Windows.Forms.Keys.F3
		Me.MenuMiroirVertical.Size = New System.Drawing.Size(178, 26)
		Me.MenuMiroirVertical.Text = "Vertical"
		'
		'MenuMiroirHorizontal
		'
		Me.MenuMiroirHorizontal.Image = CType(resources.GetObject("MenuMiroirHorizontal.Image"), System.Drawing.Image)
		Me.MenuMiroirHorizontal.Name = "MenuMiroirHorizontal"
		Me.MenuMiroirHorizontal.ShortcutKeyDisplayString = ""
		Me.MenuMiroirHorizontal.ShortcutKeys = System.Windows.Forms.Keys.F4
		Me.MenuMiroirHorizontal.Size = New System.Drawing.Size(178, 26)
		Me.MenuMiroirHorizontal.Text = "Horizontal"
		'
		'MenuImages
		'
		Me.MenuImages.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MenuImagesPremiere, Me.MenuImagesSuivante, Me.MenuImagesPrecedente, Me.MenuImagesDerniere})
		Me.MenuImages.Name = "MenuImages"
		Me.MenuImages.Size = New System.Drawing.Size(206, 26)
		Me.MenuImages.Text = "images"
		'
		'MenuImagesPremiere
		'
		Me.MenuImagesPremiere.Image = CType(resources.GetObject("MenuImagesPremiere.Image"), System.Drawing.Image)
		Me.MenuImagesPremiere.Name = "MenuImagesPremiere"
		Me.MenuImagesPremiere.ShortcutKeyDisplayString = ""
		Me.MenuImagesPremiere.Size = New System.Drawing.Size(158, 26)
		Me.MenuImagesPremiere.Text = "Première"
		'
		'MenuImagesSuivante
		'
		Me.MenuImagesSuivante.Image = CType(resources.GetObject("MenuImagesSuivante.Image"), System.Drawing.Image)
		Me.MenuImagesSuivante.Name = "MenuImagesSuivante"
		Me.MenuImagesSuivante.ShortcutKeyDisplayString = ""
		Me.MenuImagesSuivante.Size = New System.Drawing.Size(158, 26)
		Me.MenuImagesSuivante.Text = "Suivante"
		'
		'MenuImagesPrecedente
		'
		Me.MenuImagesPrecedente.Image = CType(resources.GetObject("MenuImagesPrecedente.Image"), System.Drawing.Image)
		Me.MenuImagesPrecedente.Name = "MenuImagesPrecedente"
		Me.MenuImagesPrecedente.ShortcutKeyDisplayString = ""
		Me.MenuImagesPrecedente.Size = New System.Drawing.Size(158, 26)
		Me.MenuImagesPrecedente.Text = "Précédente"
		'
		'MenuImagesDerniere
		'
		Me.MenuImagesDerniere.Image = My.Resources.Resources.IcoFlecheBas
		Me.MenuImagesDerniere.Name = "MenuImagesDerniere"
		Me.MenuImagesDerniere.Size = New System.Drawing.Size(158, 26)
		Me.MenuImagesDerniere.Text = "dernière"
		'
		'MenuMasquage
		'
		Me.MenuMasquage.Image = My.Resources.Resources.IcoImages_2
		Me.MenuMasquage.Name = "MenuMasquage"
		Me.MenuMasquage.ShortcutKeyDisplayString = "Esc"
		Me.MenuMasquage.Size = New System.Drawing.Size(206, 26)
		Me.MenuMasquage.Text = "Masquage"
		'
		'_BarrEtat_Panel1
		'
		Me._BarrEtat_Panel1.AutoSize = False
		Me._BarrEtat_Panel1.BorderStyle = System.Windows.Forms.Border3DStyle.SunkenOuter
		Me._BarrEtat_Panel1.Margin = New System.Windows.Forms.Padding(0, 4, 0, 0)
		Me._BarrEtat_Panel1.Name = "_BarrEtat_Panel1"
		Me._BarrEtat_Panel1.Size = New System.Drawing.Size(50, 18)
		Me._BarrEtat_Panel1.Text = "CX"
		'
		'_BarrEtat_Panel2
		'
		Me._BarrEtat_Panel2.AutoSize = False
		Me._BarrEtat_Panel2.BorderStyle = System.Windows.Forms.Border3DStyle.SunkenOuter
		Me._BarrEtat_Panel2.Margin = New System.Windows.Forms.Padding(0, 4, 0, 0)
		Me._BarrEtat_Panel2.Name = "_BarrEtat_Panel2"
		Me._BarrEtat_Panel2.Size = New System.Drawing.Size(50, 18)
		Me._BarrEtat_Panel2.Text = "CY"
		'
		'_BarrEtat_Panel3
		'
		Me._BarrEtat_Panel3.AutoSize = False
		Me._BarrEtat_Panel3.BorderStyle = System.Windows.Forms.Border3DStyle.SunkenOuter
		Me._BarrEtat_Panel3.Margin = New System.Windows.Forms.Padding(0, 4, 0, 0)
		Me._BarrEtat_Panel3.Name = "_BarrEtat_Panel3"
		Me._BarrEtat_Panel3.Size = New System.Drawing.Size(167, 18)
		Me._BarrEtat_Panel3.Spring = True
		'
		'_BarrEtat_Panel4
		'
		Me._BarrEtat_Panel4.AutoSize = False
		Me._BarrEtat_Panel4.BorderStyle = System.Windows.Forms.Border3DStyle.SunkenOuter
		Me._BarrEtat_Panel4.Margin = New System.Windows.Forms.Padding(0, 4, 0, 0)
		Me._BarrEtat_Panel4.Name = "_BarrEtat_Panel4"
		Me._BarrEtat_Panel4.Size = New System.Drawing.Size(41, 18)
		Me._BarrEtat_Panel4.Text = "Zoom"
		Me._BarrEtat_Panel4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
		'
		'_BarrEtat_Panel5
		'
		Me._BarrEtat_Panel5.AutoSize = False
		Me._BarrEtat_Panel5.BorderStyle = System.Windows.Forms.Border3DStyle.SunkenOuter
		Me._BarrEtat_Panel5.Margin = New System.Windows.Forms.Padding(0, 4, 0, 0)
		Me._BarrEtat_Panel5.Name = "_BarrEtat_Panel5"
		Me._BarrEtat_Panel5.Size = New System.Drawing.Size(34, 18)
		Me._BarrEtat_Panel5.Text = "Num"
		Me._BarrEtat_Panel5.TextAlign = System.Drawing.ContentAlignment.MiddleRight
		'
		'FenImages
		'
		Me.BackColor = System.Drawing.SystemColors.Control
		Me.ClientSize = New System.Drawing.Size(357, 380)
		Me.ControlBox = False
		Me.Controls.Add(Me.BarrEtatImages)
		Me.Controls.Add(Me.PictImage)
		Me.Controls.Add(Me.LibH)
		Me.Controls.Add(Me.LibB)
		Me.Controls.Add(Me.LibG)
		Me.Controls.Add(Me.LibD)
		Me.Cursor = System.Windows.Forms.Cursors.Default
		Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
		Me.KeyPreview = True
		Me.Location = New System.Drawing.Point(3, 22)
		Me.MaximizeBox = False
		Me.MinimizeBox = False
		Me.Name = "FenImages"
		Me.Opacity = 0R
		Me.ShowInTaskbar = False
		Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
		Me.Text = "Détail"
		CType(Me.PictImage, System.ComponentModel.ISupportInitialize).EndInit()
		Me.BarrEtatImages.ResumeLayout(False)
		Me.BarrEtatImages.PerformLayout()
		Me.MenuContexte.ResumeLayout(False)
		Me.ResumeLayout(False)
		Me.PerformLayout()

	End Sub
	Public WithEvents LibH As System.Windows.Forms.Label
	Public WithEvents LibB As System.Windows.Forms.Label
	Public WithEvents LibD As System.Windows.Forms.Label
	Public WithEvents LibG As System.Windows.Forms.Label
	Public WithEvents BarrEtatImages As System.Windows.Forms.StatusStrip
	Public WithEvents _BarrEtat_Panel1 As System.Windows.Forms.ToolStripStatusLabel
	Public WithEvents _BarrEtat_Panel2 As System.Windows.Forms.ToolStripStatusLabel
	Public WithEvents _BarrEtat_Panel3 As System.Windows.Forms.ToolStripStatusLabel
	Public WithEvents _BarrEtat_Panel4 As System.Windows.Forms.ToolStripStatusLabel
	Public WithEvents _BarrEtat_Panel5 As System.Windows.Forms.ToolStripStatusLabel
	Friend WithEvents MenuContexte As System.Windows.Forms.ContextMenuStrip
	Friend WithEvents MenuTextes As System.Windows.Forms.ToolStripMenuItem
	Friend WithEvents MenuTaille As System.Windows.Forms.ToolStripMenuItem
	Friend WithEvents MenuTaillePlus As System.Windows.Forms.ToolStripMenuItem
	Friend WithEvents MenuTailleMoins As System.Windows.Forms.ToolStripMenuItem
	Friend WithEvents MenuTaille50 As System.Windows.Forms.ToolStripMenuItem
	Friend WithEvents MenuTaille100 As System.Windows.Forms.ToolStripMenuItem
	Friend WithEvents MenuTailleMax As System.Windows.Forms.ToolStripMenuItem
	Friend WithEvents MenuImages As System.Windows.Forms.ToolStripMenuItem
	Friend WithEvents MenuImagesPrecedente As System.Windows.Forms.ToolStripMenuItem
	Friend WithEvents MenuImagesSuivante As System.Windows.Forms.ToolStripMenuItem
	Friend WithEvents MenuMasquage As System.Windows.Forms.ToolStripMenuItem
	Friend WithEvents MenuClignotement As System.Windows.Forms.ToolStripMenuItem
	Friend WithEvents MenuImagesPremiere As System.Windows.Forms.ToolStripMenuItem
	Friend WithEvents MenuEphemerides As System.Windows.Forms.ToolStripMenuItem
	Friend WithEvents MenuMiroir As System.Windows.Forms.ToolStripMenuItem
	Friend WithEvents MenuMiroirVertical As System.Windows.Forms.ToolStripMenuItem
	Friend WithEvents MenuMiroirHorizontal As System.Windows.Forms.ToolStripMenuItem
	Friend WithEvents MenuAide As System.Windows.Forms.ToolStripMenuItem
	Friend WithEvents MenuCouleurs As System.Windows.Forms.ToolStripMenuItem
	Friend WithEvents MenuCouleursTextesImages As System.Windows.Forms.ToolStripMenuItem
	Friend WithEvents MenuCouleursTextesPhases As System.Windows.Forms.ToolStripMenuItem
	Friend WithEvents MenuCouleursCadreImages As System.Windows.Forms.ToolStripMenuItem
	Friend WithEvents MenuCouleursCadreCartes As System.Windows.Forms.ToolStripMenuItem
	Friend WithEvents MenuCouleursSite As System.Windows.Forms.ToolStripMenuItem
	Friend WithEvents MenuCouleursTraits As System.Windows.Forms.ToolStripMenuItem
	Friend WithEvents MenuCouleursTourLune As System.Windows.Forms.ToolStripMenuItem
	Friend WithEvents MenuInfoBulles As System.Windows.Forms.ToolStripMenuItem
	Friend WithEvents MenuImagesDerniere As System.Windows.Forms.ToolStripMenuItem
	Friend WithEvents MenuTailleTextesMoins As System.Windows.Forms.ToolStripMenuItem
	Friend WithEvents MenuTailleTextesPlus As System.Windows.Forms.ToolStripMenuItem
	Friend WithEvents MenuTouches As System.Windows.Forms.ToolStripMenuItem
#End Region 
End Class
