<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FenPhases
    Inherits System.Windows.Forms.Form

    'Form remplace la méthode Dispose pour nettoyer la liste des composants.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal Disposing As Boolean)
        If Disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(Disposing)
    End Sub
    'Requise par le Concepteur Windows Form
    Private components As System.ComponentModel.IContainer
    Public ToolTip As System.Windows.Forms.ToolTip
    Public WithEvents _BarrEtat_Panel1 As System.Windows.Forms.ToolStripStatusLabel
    Public WithEvents _BarrEtat_Panel2 As System.Windows.Forms.ToolStripStatusLabel
    Public WithEvents _BarrEtat_Panel3 As System.Windows.Forms.ToolStripStatusLabel
    Public WithEvents _BarrEtat_Panel4 As System.Windows.Forms.ToolStripStatusLabel
    Public WithEvents BarrEtatPhases As System.Windows.Forms.StatusStrip
    Public WithEvents PC_Gauche As System.Windows.Forms.Label
    Public WithEvents PC_Droite As System.Windows.Forms.Label
    Public WithEvents PC_Bas As System.Windows.Forms.Label
    Public WithEvents PC_Haut As System.Windows.Forms.Label
    Public WithEvents _Texte_4 As System.Windows.Forms.Label
    Public WithEvents ImgLune As System.Windows.Forms.PictureBox
    'REMARQUE : la procédure suivante est requise par le Concepteur Windows Form
    'Elle peut être modifiée à l'aide du Concepteur Windows Form.  
    'Ne la modifiez pas à l'aide de l'éditeur de code.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FenPhases))
        Me.ToolTip = New System.Windows.Forms.ToolTip(Me.components)
        Me.BarrEtatPhases = New System.Windows.Forms.StatusStrip()
        Me.MenuContexte = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.MenuAide = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuTouches = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuEphemerides = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuInfoBulles = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuTailleTextesPlus = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuTailleTextesMoins = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuTextes = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuTourLune = New System.Windows.Forms.ToolStripMenuItem()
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
        Me.MenuMiroirVerti = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuMiroirHorizontal = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuPhases = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuPhasesPremiere = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuPhasesSuivante = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuPhasesPrecedente = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuPhasesDuJour = New System.Windows.Forms.ToolStripMenuItem()
        Me._BarrEtat_Panel1 = New System.Windows.Forms.ToolStripStatusLabel()
        Me._BarrEtat_Panel2 = New System.Windows.Forms.ToolStripStatusLabel()
        Me._BarrEtat_Panel3 = New System.Windows.Forms.ToolStripStatusLabel()
        Me._BarrEtat_Panel4 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.PC_Gauche = New System.Windows.Forms.Label()
        Me.PC_Droite = New System.Windows.Forms.Label()
        Me.PC_Bas = New System.Windows.Forms.Label()
        Me.PC_Haut = New System.Windows.Forms.Label()
        Me._Texte_4 = New System.Windows.Forms.Label()
        Me.ImgLune = New System.Windows.Forms.PictureBox()
        Me.BarrEtatPhases.SuspendLayout()
        Me.MenuContexte.SuspendLayout()
        CType(Me.ImgLune, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'ToolTip
        '
        Me.ToolTip.IsBalloon = True
        '
        'BarrEtatPhases
        '
        Me.BarrEtatPhases.ContextMenuStrip = Me.MenuContexte
        Me.BarrEtatPhases.GripMargin = New System.Windows.Forms.Padding(0)
        Me.BarrEtatPhases.ImageScalingSize = New System.Drawing.Size(20, 20)
        Me.BarrEtatPhases.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me._BarrEtat_Panel1, Me._BarrEtat_Panel2, Me._BarrEtat_Panel3, Me._BarrEtat_Panel4})
        Me.BarrEtatPhases.Location = New System.Drawing.Point(0, 356)
        Me.BarrEtatPhases.Name = "BarrEtatPhases"
        Me.BarrEtatPhases.ShowItemToolTips = True
        Me.BarrEtatPhases.Size = New System.Drawing.Size(353, 22)
        Me.BarrEtatPhases.SizingGrip = False
        Me.BarrEtatPhases.TabIndex = 5
        '
        'MenuContexte
        '
        Me.MenuContexte.ImageScalingSize = New System.Drawing.Size(20, 20)
        Me.MenuContexte.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MenuAide, Me.MenuTouches, Me.MenuEphemerides, Me.MenuInfoBulles, Me.MenuTailleTextesPlus, Me.MenuTailleTextesMoins, Me.MenuTextes, Me.MenuTourLune, Me.MenuCouleurs, Me.MenuTaille, Me.MenuMiroir, Me.MenuPhases})
        Me.MenuContexte.Name = "ContextMenuStrip1"
        Me.MenuContexte.Size = New System.Drawing.Size(207, 316)
        '
        'MenuAide
        '
        Me.MenuAide.Image = CType(resources.GetObject("MenuAide.Image"), System.Drawing.Image)
        Me.MenuAide.Name = "MenuAide"
        Me.MenuAide.ShortcutKeys = System.Windows.Forms.Keys.F1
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
        Me.MenuEphemerides.Text = "Informations"
        '
        'MenuInfoBulles
        '
        Me.MenuInfoBulles.Image = My.Resources.Resources.IcoBulles_1
        Me.MenuInfoBulles.Name = "MenuInfoBulles"
        Me.MenuInfoBulles.ShortcutKeys = CType((System.Windows.Forms.Keys.Shift Or System.Windows.Forms.Keys.F2), System.Windows.Forms.Keys)
        Me.MenuInfoBulles.Size = New System.Drawing.Size(206, 26)
        Me.MenuInfoBulles.Text = "infobulles"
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
        'MenuTextes
        '
        Me.MenuTextes.Image = My.Resources.Resources.IcoTextesPhases_3
        Me.MenuTextes.Name = "MenuTextes"
        Me.MenuTextes.ShortcutKeyDisplayString = ""
        Me.MenuTextes.ShortcutKeys = System.Windows.Forms.Keys.F7
        Me.MenuTextes.Size = New System.Drawing.Size(206, 26)
        Me.MenuTextes.Text = "textes"
        '
        'MenuTourLune
        '
        Me.MenuTourLune.Image = My.Resources.Resources.IcoCercleLune_1
        Me.MenuTourLune.Name = "MenuTourLune"
        Me.MenuTourLune.ShortcutKeyDisplayString = ""
        Me.MenuTourLune.ShortcutKeys = System.Windows.Forms.Keys.F8
        Me.MenuTourLune.Size = New System.Drawing.Size(206, 26)
        Me.MenuTourLune.Text = "tourlune"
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
        Me.MenuCouleursCadreImages.Image = CType(resources.GetObject("MenuCouleursCadreImages.Image"), System.Drawing.Image)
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
        Me.MenuCouleursTraits.Text = "pointeur"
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
        Me.MenuMiroir.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MenuMiroirVerti, Me.MenuMiroirHorizontal})
        Me.MenuMiroir.Name = "MenuMiroir"
        Me.MenuMiroir.Size = New System.Drawing.Size(206, 26)
        Me.MenuMiroir.Text = "miroir"
        '
        'MenuMiroirVerti
        '
        Me.MenuMiroirVerti.Image = CType(resources.GetObject("MenuMiroirVerti.Image"), System.Drawing.Image)
        Me.MenuMiroirVerti.Name = "MenuMiroirVerti"
        Me.MenuMiroirVerti.ShortcutKeyDisplayString = ""
        Me.MenuMiroirVerti.ShortcutKeys = System.Windows.Forms.Keys.F3
        Me.MenuMiroirVerti.Size = New System.Drawing.Size(178, 26)
        Me.MenuMiroirVerti.Text = "Vertical"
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
        'MenuPhases
        '
        Me.MenuPhases.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MenuPhasesPremiere, Me.MenuPhasesSuivante, Me.MenuPhasesPrecedente, Me.MenuPhasesDuJour})
        Me.MenuPhases.Name = "MenuPhases"
        Me.MenuPhases.Size = New System.Drawing.Size(206, 26)
        Me.MenuPhases.Text = "phases"
        '
        'MenuPhasesPremiere
        '
        Me.MenuPhasesPremiere.Image = CType(resources.GetObject("MenuPhasesPremiere.Image"), System.Drawing.Image)
        Me.MenuPhasesPremiere.Name = "MenuPhasesPremiere"
        Me.MenuPhasesPremiere.Size = New System.Drawing.Size(159, 26)
        Me.MenuPhasesPremiere.Text = "première"
        '
        'MenuPhasesSuivante
        '
        Me.MenuPhasesSuivante.Image = CType(resources.GetObject("MenuPhasesSuivante.Image"), System.Drawing.Image)
        Me.MenuPhasesSuivante.Name = "MenuPhasesSuivante"
        Me.MenuPhasesSuivante.Size = New System.Drawing.Size(159, 26)
        Me.MenuPhasesSuivante.Text = "suivante"
        '
        'MenuPhasesPrecedente
        '
        Me.MenuPhasesPrecedente.Image = CType(resources.GetObject("MenuPhasesPrecedente.Image"), System.Drawing.Image)
        Me.MenuPhasesPrecedente.Name = "MenuPhasesPrecedente"
        Me.MenuPhasesPrecedente.Size = New System.Drawing.Size(159, 26)
        Me.MenuPhasesPrecedente.Text = "précédente"
        '
        'MenuPhasesDuJour
        '
        Me.MenuPhasesDuJour.Image = CType(resources.GetObject("MenuPhasesDuJour.Image"), System.Drawing.Image)
        Me.MenuPhasesDuJour.Name = "MenuPhasesDuJour"
        Me.MenuPhasesDuJour.Size = New System.Drawing.Size(159, 26)
        Me.MenuPhasesDuJour.Text = "du jour"
        '
        '_BarrEtat_Panel1
        '
        Me._BarrEtat_Panel1.AutoSize = False
        Me._BarrEtat_Panel1.BorderStyle = System.Windows.Forms.Border3DStyle.SunkenInner
        Me._BarrEtat_Panel1.Margin = New System.Windows.Forms.Padding(0, 4, 0, 0)
        Me._BarrEtat_Panel1.Name = "_BarrEtat_Panel1"
        Me._BarrEtat_Panel1.Size = New System.Drawing.Size(47, 18)
        Me._BarrEtat_Panel1.ToolTipText = "coord"
        '
        '_BarrEtat_Panel2
        '
        Me._BarrEtat_Panel2.AutoSize = False
        Me._BarrEtat_Panel2.BorderStyle = System.Windows.Forms.Border3DStyle.SunkenInner
        Me._BarrEtat_Panel2.Margin = New System.Windows.Forms.Padding(0, 4, 0, 0)
        Me._BarrEtat_Panel2.Name = "_BarrEtat_Panel2"
        Me._BarrEtat_Panel2.Size = New System.Drawing.Size(47, 18)
        Me._BarrEtat_Panel2.ToolTipText = "coord"
        '
        '_BarrEtat_Panel3
        '
        Me._BarrEtat_Panel3.AutoSize = False
        Me._BarrEtat_Panel3.BorderStyle = System.Windows.Forms.Border3DStyle.SunkenInner
        Me._BarrEtat_Panel3.Margin = New System.Windows.Forms.Padding(0, 4, 0, 0)
        Me._BarrEtat_Panel3.Name = "_BarrEtat_Panel3"
        Me._BarrEtat_Panel3.Size = New System.Drawing.Size(197, 18)
        Me._BarrEtat_Panel3.Spring = True
        Me._BarrEtat_Panel3.ToolTipText = "nom form"
        '
        '_BarrEtat_Panel4
        '
        Me._BarrEtat_Panel4.AutoSize = False
        Me._BarrEtat_Panel4.BorderStyle = System.Windows.Forms.Border3DStyle.SunkenInner
        Me._BarrEtat_Panel4.Margin = New System.Windows.Forms.Padding(0, 4, 0, 0)
        Me._BarrEtat_Panel4.Name = "_BarrEtat_Panel4"
        Me._BarrEtat_Panel4.Size = New System.Drawing.Size(47, 18)
        Me._BarrEtat_Panel4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me._BarrEtat_Panel4.ToolTipText = "pourcent"
        '
        'PC_Gauche
        '
        Me.PC_Gauche.AutoSize = True
        Me.PC_Gauche.BackColor = System.Drawing.Color.Transparent
        Me.PC_Gauche.Cursor = System.Windows.Forms.Cursors.Default
        Me.PC_Gauche.Font = New System.Drawing.Font("Arial", 6.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PC_Gauche.ForeColor = System.Drawing.SystemColors.WindowFrame
        Me.PC_Gauche.Location = New System.Drawing.Point(325, 171)
        Me.PC_Gauche.Name = "PC_Gauche"
        Me.PC_Gauche.Size = New System.Drawing.Size(14, 13)
        Me.PC_Gauche.TabIndex = 3
        Me.PC_Gauche.Text = "E"
        Me.PC_Gauche.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'PC_Droite
        '
        Me.PC_Droite.AutoSize = True
        Me.PC_Droite.BackColor = System.Drawing.SystemColors.Control
        Me.PC_Droite.Cursor = System.Windows.Forms.Cursors.Default
        Me.PC_Droite.Font = New System.Drawing.Font("Arial", 6.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PC_Droite.ForeColor = System.Drawing.SystemColors.WindowFrame
        Me.PC_Droite.Location = New System.Drawing.Point(325, 146)
        Me.PC_Droite.Name = "PC_Droite"
        Me.PC_Droite.Size = New System.Drawing.Size(15, 13)
        Me.PC_Droite.TabIndex = 2
        Me.PC_Droite.Text = "O"
        Me.PC_Droite.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'PC_Bas
        '
        Me.PC_Bas.AutoSize = True
        Me.PC_Bas.BackColor = System.Drawing.Color.Transparent
        Me.PC_Bas.Cursor = System.Windows.Forms.Cursors.Default
        Me.PC_Bas.Font = New System.Drawing.Font("Arial", 6.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PC_Bas.ForeColor = System.Drawing.SystemColors.WindowFrame
        Me.PC_Bas.Location = New System.Drawing.Point(326, 123)
        Me.PC_Bas.Name = "PC_Bas"
        Me.PC_Bas.Size = New System.Drawing.Size(14, 13)
        Me.PC_Bas.TabIndex = 1
        Me.PC_Bas.Text = "S"
        Me.PC_Bas.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'PC_Haut
        '
        Me.PC_Haut.AutoSize = True
        Me.PC_Haut.BackColor = System.Drawing.Color.Transparent
        Me.PC_Haut.Cursor = System.Windows.Forms.Cursors.Default
        Me.PC_Haut.Font = New System.Drawing.Font("Arial", 6.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PC_Haut.ForeColor = System.Drawing.SystemColors.WindowFrame
        Me.PC_Haut.Location = New System.Drawing.Point(326, 103)
        Me.PC_Haut.Name = "PC_Haut"
        Me.PC_Haut.Size = New System.Drawing.Size(14, 13)
        Me.PC_Haut.TabIndex = 0
        Me.PC_Haut.Text = "N"
        Me.PC_Haut.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        '_Texte_4
        '
        Me._Texte_4.AutoSize = True
        Me._Texte_4.BackColor = System.Drawing.Color.Transparent
        Me._Texte_4.Cursor = System.Windows.Forms.Cursors.Default
        Me._Texte_4.ForeColor = System.Drawing.SystemColors.HighlightText
        Me._Texte_4.Location = New System.Drawing.Point(10, 10)
        Me._Texte_4.Name = "_Texte_4"
        Me._Texte_4.Size = New System.Drawing.Size(37, 17)
        Me._Texte_4.TabIndex = 4
        Me._Texte_4.Text = "Titre"
        Me._Texte_4.Visible = False
        '
        'ImgLune
        '
        Me.ImgLune.BackColor = System.Drawing.SystemColors.Control
        Me.ImgLune.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ImgLune.Cursor = System.Windows.Forms.Cursors.Default
        Me.ImgLune.Location = New System.Drawing.Point(10, 10)
        Me.ImgLune.Name = "ImgLune"
        Me.ImgLune.Size = New System.Drawing.Size(309, 333)
        Me.ImgLune.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.ImgLune.TabIndex = 7
        Me.ImgLune.TabStop = False
        Me.ImgLune.Visible = False
        '
        'FenPhases
        '
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.ClientSize = New System.Drawing.Size(353, 378)
        Me.ControlBox = False
        Me.Controls.Add(Me.BarrEtatPhases)
        Me.Controls.Add(Me._Texte_4)
        Me.Controls.Add(Me.PC_Bas)
        Me.Controls.Add(Me.PC_Gauche)
        Me.Controls.Add(Me.PC_Haut)
        Me.Controls.Add(Me.ImgLune)
        Me.Controls.Add(Me.PC_Droite)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Location = New System.Drawing.Point(3, 22)
        Me.MaximizeBox = False
        Me.Name = "FenPhases"
        Me.Opacity = 0R
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "Atlas de la Lune"
        Me.TransparencyKey = System.Drawing.Color.LightPink
        Me.BarrEtatPhases.ResumeLayout(False)
        Me.BarrEtatPhases.PerformLayout()
        Me.MenuContexte.ResumeLayout(False)
        CType(Me.ImgLune, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents MenuContexte As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents MenuAide As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuEphemerides As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuTextes As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuTourLune As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuCouleurs As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuCouleursTextesPhases As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuCouleursCadreCartes As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuTaille As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuTaillePlus As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuTailleMoins As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuTaille50 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuTaille100 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuTailleMax As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuCouleursTraits As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuCouleursCadreImages As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuPhases As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuPhasesPremiere As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuPhasesPrecedente As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuPhasesSuivante As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuPhasesDuJour As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuCouleursTourLune As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuMiroir As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuMiroirVerti As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuMiroirHorizontal As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuCouleursTextesImages As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuCouleursSite As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuInfoBulles As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuTailleTextesPlus As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuTailleTextesMoins As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuTouches As System.Windows.Forms.ToolStripMenuItem
End Class
