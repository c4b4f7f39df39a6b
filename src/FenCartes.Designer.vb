<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FenCartes
    Inherits System.Windows.Forms.Form

    'Form remplace la méthode Dispose pour nettoyer la liste des composants.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal Disposing As Boolean)
        If Disposing Then
            If components IsNot Nothing Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(Disposing)
    End Sub

    Private components As System.ComponentModel.IContainer
    Public ToolTip As System.Windows.Forms.ToolTip

    ''ToolTipStrip
    Public WithEvents _BarrEtat_Panel1 As ToolStripStatusLabel
    Public WithEvents _BarrEtat_Panel2 As ToolStripStatusLabel
    Public WithEvents _BarrEtat_Panel3 As ToolStripStatusLabel
    Public WithEvents _BarrEtat_Panel4 As ToolStripStatusLabel
    Public WithEvents _BarrEtat_Panel5 As ToolStripStatusLabel

    Public WithEvents BarrEtatCartes As StatusStrip
    Public WithEvents PictCarte As PictureBox

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FenCartes))
        Me.ToolTip = New System.Windows.Forms.ToolTip(Me.components)
        Me.BarrEtatCartes = New System.Windows.Forms.StatusStrip()
        Me.MenuContexte = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.MenuAide = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuTouches = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuEphemerides = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuInfoBulles = New System.Windows.Forms.ToolStripMenuItem()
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
        Me.MenuCarte = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuCarteHaut = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuCarteGauche = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuCarteDroite = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuCarteBas = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuMasquage = New System.Windows.Forms.ToolStripMenuItem()
        Me._BarrEtat_Panel1 = New System.Windows.Forms.ToolStripStatusLabel()
        Me._BarrEtat_Panel2 = New System.Windows.Forms.ToolStripStatusLabel()
        Me._BarrEtat_Panel3 = New System.Windows.Forms.ToolStripStatusLabel()
        Me._BarrEtat_Panel4 = New System.Windows.Forms.ToolStripStatusLabel()
        Me._BarrEtat_Panel5 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.PictCarte = New System.Windows.Forms.PictureBox()
        Me.LibB = New System.Windows.Forms.Label()
        Me.LibG = New System.Windows.Forms.Label()
        Me.LibD = New System.Windows.Forms.Label()
        Me.LibH = New System.Windows.Forms.Label()
        Me.BarrEtatCartes.SuspendLayout()
        Me.MenuContexte.SuspendLayout()
        CType(Me.PictCarte, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'ToolTip
        '
        Me.ToolTip.IsBalloon = True
        '
        'BarrEtatCartes
        '
        Me.BarrEtatCartes.ContextMenuStrip = Me.MenuContexte
        Me.BarrEtatCartes.ImageScalingSize = New System.Drawing.Size(20, 20)
        Me.BarrEtatCartes.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me._BarrEtat_Panel1, Me._BarrEtat_Panel2, Me._BarrEtat_Panel3, Me._BarrEtat_Panel4, Me._BarrEtat_Panel5})
        Me.BarrEtatCartes.Location = New System.Drawing.Point(0, 356)
        Me.BarrEtatCartes.Name = "BarrEtatCartes"
        Me.BarrEtatCartes.Size = New System.Drawing.Size(361, 22)
        Me.BarrEtatCartes.SizingGrip = False
        Me.BarrEtatCartes.TabIndex = 1
        '
        'MenuContexte
        '
        Me.MenuContexte.ImageScalingSize = New System.Drawing.Size(20, 20)
        Me.MenuContexte.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MenuAide, Me.MenuTouches, Me.MenuEphemerides, Me.MenuInfoBulles, Me.MenuCouleurs, Me.MenuTaille, Me.MenuMiroir, Me.MenuCarte, Me.MenuMasquage})
        Me.MenuContexte.Name = "ContextMenuStrip1"
        Me.MenuContexte.Size = New System.Drawing.Size(209, 238)
        '
        'MenuAide
        '
        Me.MenuAide.Image = CType(resources.GetObject("MenuAide.Image"), System.Drawing.Image)
        Me.MenuAide.Name = "MenuAide"
        Me.MenuAide.ShortcutKeyDisplayString = ""
        Me.MenuAide.ShortcutKeys = System.Windows.Forms.Keys.F1
        Me.MenuAide.Size = New System.Drawing.Size(208, 26)
        Me.MenuAide.Text = "aide"
        '
        'MenuTouches
        '
        Me.MenuTouches.Name = "MenuTouches"
        Me.MenuTouches.ShortcutKeys = System.Windows.Forms.Keys.F1 Or System.Windows.Forms.Keys.Shift
        Me.MenuTouches.Size = New System.Drawing.Size(208, 26)
        Me.MenuTouches.Text = "touches"
        '
        'MenuEphemerides
        '
        Me.MenuEphemerides.Image = CType(resources.GetObject("MenuEphemerides.Image"), System.Drawing.Image)
        Me.MenuEphemerides.Name = "MenuEphemerides"
        Me.MenuEphemerides.ShortcutKeyDisplayString = ""
        Me.MenuEphemerides.ShortcutKeys = System.Windows.Forms.Keys.F2
        Me.MenuEphemerides.Size = New System.Drawing.Size(208, 26)
        Me.MenuEphemerides.Text = "Informations"
        '
        'MenuInfoBulles
        '
        Me.MenuInfoBulles.Image = My.Resources.Resources.IcoBulles_1
        Me.MenuInfoBulles.Name = "MenuInfoBulles"
        Me.MenuInfoBulles.ShortcutKeys = System.Windows.Forms.Keys.F2 Or System.Windows.Forms.Keys.Shift
        Me.MenuInfoBulles.Size = New System.Drawing.Size(208, 26)
        Me.MenuInfoBulles.Text = "infobulles"
        '
        'MenuCouleurs
        '
        Me.MenuCouleurs.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MenuCouleursTextesImages, Me.MenuCouleursTextesPhases, Me.MenuCouleursCadreImages, Me.MenuCouleursCadreCartes, Me.MenuCouleursSite, Me.MenuCouleursTraits, Me.MenuCouleursTourLune})
        Me.MenuCouleurs.Name = "MenuCouleurs"
        Me.MenuCouleurs.ShortcutKeyDisplayString = ""
        Me.MenuCouleurs.Size = New System.Drawing.Size(208, 26)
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
        Me.MenuCouleursTextesPhases.Image = My.Resources.Resources.IcoCouleurs_2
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
        Me.MenuCouleursSite.ShortcutKeys = System.Windows.Forms.Keys.F9 Or System.Windows.Forms.Keys.Shift
        Me.MenuCouleursSite.Size = New System.Drawing.Size(210, 26)
        Me.MenuCouleursSite.Text = "site"
        '
        'MenuCouleursTraits
        '
        Me.MenuCouleursTraits.Image = My.Resources.Resources.IcoCouleurs_6
        Me.MenuCouleursTraits.Name = "MenuCouleursTraits"
        Me.MenuCouleursTraits.ShortcutKeyDisplayString = ""
        Me.MenuCouleursTraits.ShortcutKeys = System.Windows.Forms.Keys.F10 Or System.Windows.Forms.Keys.Shift
        Me.MenuCouleursTraits.Size = New System.Drawing.Size(210, 26)
        Me.MenuCouleursTraits.Text = "pointeur"
        '
        'MenuCouleursTourLune
        '
        Me.MenuCouleursTourLune.Image = My.Resources.Resources.IcoCouleurs_7
        Me.MenuCouleursTourLune.Name = "MenuCouleursTourLune"
        Me.MenuCouleursTourLune.ShortcutKeys = System.Windows.Forms.Keys.F11 Or System.Windows.Forms.Keys.Shift
        Me.MenuCouleursTourLune.Size = New System.Drawing.Size(210, 26)
        Me.MenuCouleursTourLune.Text = "tour lune"
        '
        'MenuTaille
        '
        Me.MenuTaille.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MenuTailleMax, Me.MenuTaille100, Me.MenuTaille50, Me.MenuTaillePlus, Me.MenuTailleMoins})
        Me.MenuTaille.Name = "MenuTaille"
        Me.MenuTaille.Size = New System.Drawing.Size(208, 26)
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
        Me.MenuMiroir.Size = New System.Drawing.Size(208, 26)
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
        'MenuCarte
        '
        Me.MenuCarte.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MenuCarteHaut, Me.MenuCarteGauche, Me.MenuCarteDroite, Me.MenuCarteBas})
        Me.MenuCarte.Name = "MenuCarte"
        Me.MenuCarte.Size = New System.Drawing.Size(208, 26)
        Me.MenuCarte.Text = "cartes"
        '
        'MenuCarteHaut
        '
        Me.MenuCarteHaut.Image = CType(resources.GetObject("MenuCarteHaut.Image"), System.Drawing.Image)
        Me.MenuCarteHaut.Name = "MenuCarteHaut"
        Me.MenuCarteHaut.ShortcutKeyDisplayString = ""
        Me.MenuCarteHaut.Size = New System.Drawing.Size(138, 26)
        Me.MenuCarteHaut.Text = "Dessus"
        '
        'MenuCarteGauche
        '
        Me.MenuCarteGauche.Image = CType(resources.GetObject("MenuCarteGauche.Image"), System.Drawing.Image)
        Me.MenuCarteGauche.Name = "MenuCarteGauche"
        Me.MenuCarteGauche.ShortcutKeyDisplayString = ""
        Me.MenuCarteGauche.Size = New System.Drawing.Size(138, 26)
        Me.MenuCarteGauche.Text = "Gauche"
        '
        'MenuCarteDroite
        '
        Me.MenuCarteDroite.Image = CType(resources.GetObject("MenuCarteDroite.Image"), System.Drawing.Image)
        Me.MenuCarteDroite.Name = "MenuCarteDroite"
        Me.MenuCarteDroite.ShortcutKeyDisplayString = ""
        Me.MenuCarteDroite.Size = New System.Drawing.Size(138, 26)
        Me.MenuCarteDroite.Text = "Droite"
        '
        'MenuCarteBas
        '
        Me.MenuCarteBas.Image = CType(resources.GetObject("MenuCarteBas.Image"), System.Drawing.Image)
        Me.MenuCarteBas.Name = "MenuCarteBas"
        Me.MenuCarteBas.ShortcutKeyDisplayString = ""
        Me.MenuCarteBas.Size = New System.Drawing.Size(138, 26)
        Me.MenuCarteBas.Text = "Dessous"
        '
        'MenuMasquage
        '
        Me.MenuMasquage.Image = My.Resources.Resources.IcoCartes_2
        Me.MenuMasquage.Name = "MenuMasquage"
        Me.MenuMasquage.ShortcutKeyDisplayString = "Esc"
        Me.MenuMasquage.Size = New System.Drawing.Size(208, 26)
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
        Me._BarrEtat_Panel3.Size = New System.Drawing.Size(171, 18)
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
        'PictCarte
        '
        Me.PictCarte.BackColor = System.Drawing.SystemColors.Control
        Me.PictCarte.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.PictCarte.Cursor = System.Windows.Forms.Cursors.Default
        Me.PictCarte.ForeColor = System.Drawing.SystemColors.ControlText
        Me.PictCarte.Location = New System.Drawing.Point(10, 10)
        Me.PictCarte.Name = "PictCarte"
        Me.PictCarte.Size = New System.Drawing.Size(337, 337)
        Me.PictCarte.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictCarte.TabIndex = 0
        Me.PictCarte.TabStop = False
        '
        'LibB
        '
        Me.LibB.AutoSize = True
        Me.LibB.BackColor = System.Drawing.Color.Transparent
        Me.LibB.Cursor = System.Windows.Forms.Cursors.Default
        Me.LibB.Font = New System.Drawing.Font("Arial", 6.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LibB.ForeColor = System.Drawing.Color.Black
        Me.LibB.Location = New System.Drawing.Point(22, 46)
        Me.LibB.Name = "LibB"
        Me.LibB.Size = New System.Drawing.Size(12, 13)
        Me.LibB.TabIndex = 8
        Me.LibB.Text = "x"
        Me.LibB.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'LibG
        '
        Me.LibG.AutoSize = True
        Me.LibG.BackColor = System.Drawing.Color.Transparent
        Me.LibG.Cursor = System.Windows.Forms.Cursors.Default
        Me.LibG.Font = New System.Drawing.Font("Arial", 6.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LibG.ForeColor = System.Drawing.Color.Black
        Me.LibG.Location = New System.Drawing.Point(22, 72)
        Me.LibG.Name = "LibG"
        Me.LibG.Size = New System.Drawing.Size(12, 13)
        Me.LibG.TabIndex = 10
        Me.LibG.Text = "x"
        Me.LibG.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'LibD
        '
        Me.LibD.AutoSize = True
        Me.LibD.BackColor = System.Drawing.Color.Transparent
        Me.LibD.Cursor = System.Windows.Forms.Cursors.Default
        Me.LibD.Font = New System.Drawing.Font("Arial", 6.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LibD.ForeColor = System.Drawing.Color.Black
        Me.LibD.Location = New System.Drawing.Point(22, 99)
        Me.LibD.Name = "LibD"
        Me.LibD.Size = New System.Drawing.Size(12, 13)
        Me.LibD.TabIndex = 9
        Me.LibD.Text = "x"
        Me.LibD.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'LibH
        '
        Me.LibH.AutoSize = True
        Me.LibH.BackColor = System.Drawing.Color.Transparent
        Me.LibH.Cursor = System.Windows.Forms.Cursors.Default
        Me.LibH.Font = New System.Drawing.Font("Arial", 6.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LibH.ForeColor = System.Drawing.Color.Black
        Me.LibH.Location = New System.Drawing.Point(22, 20)
        Me.LibH.Name = "LibH"
        Me.LibH.Size = New System.Drawing.Size(12, 13)
        Me.LibH.TabIndex = 7
        Me.LibH.Text = "x"
        Me.LibH.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'FenCartes
        '
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.ClientSize = New System.Drawing.Size(361, 378)
        Me.ControlBox = False
        Me.Controls.Add(Me.BarrEtatCartes)
        Me.Controls.Add(Me.PictCarte)
        Me.Controls.Add(Me.LibG)
        Me.Controls.Add(Me.LibB)
        Me.Controls.Add(Me.LibH)
        Me.Controls.Add(Me.LibD)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.Location = New System.Drawing.Point(3, 22)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FenCartes"
        Me.Opacity = 0R
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "carte"
        Me.BarrEtatCartes.ResumeLayout(False)
        Me.BarrEtatCartes.PerformLayout()
        Me.MenuContexte.ResumeLayout(False)
        CType(Me.PictCarte, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()
    End Sub

    ''Evènementiel
    Public WithEvents LibB As Label
    Public WithEvents LibG As Label
    Public WithEvents LibD As Label
    Public WithEvents LibH As Label
    Friend WithEvents MenuContexte As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents MenuTaille As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuTaillePlus As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuTailleMoins As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuTaille50 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuTaille100 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuTailleMax As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuMiroir As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuMiroirVertical As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuMiroirHorizontal As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuCarte As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuCarteHaut As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuCarteBas As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuCarteGauche As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuEphemerides As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuMasquage As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuCarteDroite As System.Windows.Forms.ToolStripMenuItem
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
    Friend WithEvents MenuTouches As System.Windows.Forms.ToolStripMenuItem
End Class
