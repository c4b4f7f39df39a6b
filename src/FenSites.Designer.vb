<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FenSites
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
	Public WithEvents OptSitesPri As System.Windows.Forms.RadioButton
	Public WithEvents OptTousSites As System.Windows.Forms.RadioButton
	Public WithEvents NomSite As System.Windows.Forms.ColumnHeader
	Public WithEvents LongSite As System.Windows.Forms.ColumnHeader
	Public WithEvents LongTriSite As System.Windows.Forms.ColumnHeader
	Public WithEvents LatSite As System.Windows.Forms.ColumnHeader
	Public WithEvents LatTriSite As System.Windows.Forms.ColumnHeader
	Public WithEvents TailleSite As System.Windows.Forms.ColumnHeader
	Public WithEvents TailleTriSite As System.Windows.Forms.ColumnHeader
	Public WithEvents TypeSite As System.Windows.Forms.ColumnHeader
	Public WithEvents NbImagesSite As System.Windows.Forms.ColumnHeader
	Public WithEvents IdentSite As System.Windows.Forms.ColumnHeader
	Public WithEvents SitePrincipal As System.Windows.Forms.ColumnHeader
	Public WithEvents NomCompletSite As System.Windows.Forms.ColumnHeader
	Public WithEvents ListeSites As System.Windows.Forms.ListView
	'REMARQUE : la procédure suivante est requise par le Concepteur Windows Form
	'Elle peut être modifiée à l'aide du Concepteur Windows Form
	'Ne la modifiez pas à l'aide de l'éditeur de code.
	<System.Diagnostics.DebuggerStepThrough()>
	Private Sub InitializeComponent()
Me.components = New System.ComponentModel.Container()
Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FenSites))
Me.ToolTip = New System.Windows.Forms.ToolTip(Me.components)
Me.OptSitesPri = New System.Windows.Forms.RadioButton()
Me.OptTousSites = New System.Windows.Forms.RadioButton()
Me.ListeSites = New System.Windows.Forms.ListView()
Me.NomSite = New System.Windows.Forms.ColumnHeader()
Me.LongSite = New System.Windows.Forms.ColumnHeader()
Me.LongTriSite = New System.Windows.Forms.ColumnHeader()
Me.LatSite = New System.Windows.Forms.ColumnHeader()
Me.LatTriSite = New System.Windows.Forms.ColumnHeader()
Me.TailleSite = New System.Windows.Forms.ColumnHeader()
Me.TailleTriSite = New System.Windows.Forms.ColumnHeader()
Me.TypeSite = New System.Windows.Forms.ColumnHeader()
Me.NbImagesSite = New System.Windows.Forms.ColumnHeader()
Me.IdentSite = New System.Windows.Forms.ColumnHeader()
Me.SitePrincipal = New System.Windows.Forms.ColumnHeader()
Me.NomCompletSite = New System.Windows.Forms.ColumnHeader()
Me.MenuContexte = New System.Windows.Forms.ContextMenuStrip(Me.components)
Me.MenuAide = New System.Windows.Forms.ToolStripMenuItem()
Me.MenuTouches = New System.Windows.Forms.ToolStripMenuItem()
Me.MenuEphemerides = New System.Windows.Forms.ToolStripMenuItem()
Me.MenuInfoBulles = New System.Windows.Forms.ToolStripMenuItem()
Me.MenuSelection = New System.Windows.Forms.ToolStripMenuItem()
Me.MenuCouleurs = New System.Windows.Forms.ToolStripMenuItem()
Me.MenuCouleursTextesImages = New System.Windows.Forms.ToolStripMenuItem()
Me.MenuCouleursTextesPhases = New System.Windows.Forms.ToolStripMenuItem()
Me.MenuCouleursCadreImages = New System.Windows.Forms.ToolStripMenuItem()
Me.MenuCouleursCadreCartes = New System.Windows.Forms.ToolStripMenuItem()
Me.MenuCouleursSite = New System.Windows.Forms.ToolStripMenuItem()
Me.MenuCouleursTraits = New System.Windows.Forms.ToolStripMenuItem()
Me.MenuCouleursTourLune = New System.Windows.Forms.ToolStripMenuItem()
Me.MenuTaille = New System.Windows.Forms.ToolStripMenuItem()
Me.MenuTaille100 = New System.Windows.Forms.ToolStripMenuItem()
Me.MenuTaille50 = New System.Windows.Forms.ToolStripMenuItem()
Me.MenuTaillePlus = New System.Windows.Forms.ToolStripMenuItem()
Me.MenuTailleMoins = New System.Windows.Forms.ToolStripMenuItem()
Me.MenuMasquage = New System.Windows.Forms.ToolStripMenuItem()
Me.MenuContexte.SuspendLayout()
Me.SuspendLayout()
'
'ToolTip
'
Me.ToolTip.IsBalloon = True
'
'OptSitesPri
'
Me.OptSitesPri.BackColor = System.Drawing.SystemColors.Control
Me.OptSitesPri.Cursor = System.Windows.Forms.Cursors.Default
Me.OptSitesPri.ForeColor = System.Drawing.SystemColors.ControlText
Me.OptSitesPri.Location = New System.Drawing.Point(232, 0)
Me.OptSitesPri.Name = "OptSitesPri"
Me.OptSitesPri.Size = New System.Drawing.Size(193, 17)
Me.OptSitesPri.TabIndex = 2
Me.OptSitesPri.TabStop = True
Me.OptSitesPri.Text = "princip"
Me.OptSitesPri.UseVisualStyleBackColor = False
'
'OptTousSites
'
Me.OptTousSites.BackColor = System.Drawing.SystemColors.Control
Me.OptTousSites.Cursor = System.Windows.Forms.Cursors.Default
Me.OptTousSites.ForeColor = System.Drawing.SystemColors.ControlText
Me.OptTousSites.Location = New System.Drawing.Point(40, 0)
Me.OptTousSites.Name = "OptTousSites"
Me.OptTousSites.Size = New System.Drawing.Size(169, 17)
Me.OptTousSites.TabIndex = 1
Me.OptTousSites.TabStop = True
Me.OptTousSites.Text = "tous"
Me.OptTousSites.UseVisualStyleBackColor = False
'
'ListeSites
'
Me.ListeSites.BackColor = System.Drawing.SystemColors.Window
Me.ListeSites.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.NomSite, Me.LongSite, Me.LongTriSite, Me.LatSite, Me.LatTriSite, Me.TailleSite, Me.TailleTriSite, Me.TypeSite, Me.NbImagesSite, Me.IdentSite, Me.SitePrincipal, Me.NomCompletSite})
Me.ListeSites.ForeColor = System.Drawing.SystemColors.WindowText
Me.ListeSites.FullRowSelect = True
Me.ListeSites.GridLines = True
Me.ListeSites.HideSelection = False
Me.ListeSites.LabelWrap = False
Me.ListeSites.Location = New System.Drawing.Point(8, 17)
Me.ListeSites.MultiSelect = False
Me.ListeSites.Name = "ListeSites"
Me.ListeSites.Size = New System.Drawing.Size(417, 369)
Me.ListeSites.TabIndex = 0
Me.ListeSites.UseCompatibleStateImageBehavior = False
Me.ListeSites.View = System.Windows.Forms.View.Details
'
'NomSite
'
Me.NomSite.Text = "nom"
Me.NomSite.Width = 100
'
'LongSite
'
Me.LongSite.Text = "long."
Me.LongSite.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
Me.LongSite.Width = 50
'
'LongTriSite
'
Me.LongTriSite.Text = "X"
Me.LongTriSite.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
Me.LongTriSite.Width = 0
'
'LatSite
'
Me.LatSite.Text = "lat."
Me.LatSite.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
Me.LatSite.Width = 50
'
'LatTriSite
'
Me.LatTriSite.Text = "Y"
Me.LatTriSite.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
Me.LatTriSite.Width = 0
'
'TailleSite
'
Me.TailleSite.Text = "taille"
Me.TailleSite.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
Me.TailleSite.Width = 56
'
'TailleTriSite
'
Me.TailleTriSite.Text = "T"
Me.TailleTriSite.Width = 0
'
'TypeSite
'
Me.TypeSite.Text = "type"
Me.TypeSite.Width = 110
'
'NbImagesSite
'
Me.NbImagesSite.Text = "img"
Me.NbImagesSite.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
Me.NbImagesSite.Width = 30
'
'IdentSite
'
Me.IdentSite.Text = "Ident"
Me.IdentSite.Width = 0
'
'SitePrincipal
'
Me.SitePrincipal.Text = "Site principal"
Me.SitePrincipal.Width = 0
'
'NomCompletSite
'
Me.NomCompletSite.Text = "Nom complet"
Me.NomCompletSite.Width = 0
'
'MenuContexte
'
Me.MenuContexte.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MenuAide, Me.MenuTouches, Me.MenuEphemerides, Me.MenuInfoBulles, Me.MenuSelection, Me.MenuCouleurs, Me.MenuTaille, Me.MenuMasquage})
Me.MenuContexte.Name = "ContextMenuStrip1"
Me.MenuContexte.Size = New System.Drawing.Size(164, 202)
'
'MenuAide
'
Me.MenuAide.Image = CType(resources.GetObject("MenuAide.Image"), System.Drawing.Image)
Me.MenuAide.Name = "MenuAide"
Me.MenuAide.ShortcutKeys = System.Windows.Forms.Keys.F1
Me.MenuAide.Size = New System.Drawing.Size(163, 22)
Me.MenuAide.Text = "aide"
'
'MenuTouches
'
Me.MenuTouches.Name = "MenuTouches"
Me.MenuTouches.ShortcutKeys = CType((System.Windows.Forms.Keys.[Shift] Or System.Windows.Forms.Keys.F1), System.Windows.Forms.Keys)
Me.MenuTouches.Size = New System.Drawing.Size(163, 22)
Me.MenuTouches.Text = "touches"
'
'MenuEphemerides
'
Me.MenuEphemerides.Image = CType(resources.GetObject("MenuEphemerides.Image"), System.Drawing.Image)
Me.MenuEphemerides.Name = "MenuEphemerides"
Me.MenuEphemerides.ShortcutKeyDisplayString = ""
Me.MenuEphemerides.ShortcutKeys = System.Windows.Forms.Keys.F2
Me.MenuEphemerides.Size = New System.Drawing.Size(163, 22)
Me.MenuEphemerides.Text = "Informations"
'
'MenuInfoBulles
'
Me.MenuInfoBulles.Image = My.Resources.Resources.IcoBulles_1
Me.MenuInfoBulles.Name = "MenuInfoBulles"
Me.MenuInfoBulles.ShortcutKeys = CType((System.Windows.Forms.Keys.[Shift] Or System.Windows.Forms.Keys.F2), System.Windows.Forms.Keys)
Me.MenuInfoBulles.Size = New System.Drawing.Size(163, 22)
Me.MenuInfoBulles.Text = "infobulles"
'
'MenuSelection
'
Me.MenuSelection.Image = CType(resources.GetObject("MenuSelection.Image"), System.Drawing.Image)
Me.MenuSelection.Name = "MenuSelection"
Me.MenuSelection.ShortcutKeyDisplayString = "entrée"
Me.MenuSelection.Size = New System.Drawing.Size(163, 22)
Me.MenuSelection.Text = "selection"
'
'MenuCouleurs
'
Me.MenuCouleurs.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MenuCouleursTextesImages, Me.MenuCouleursTextesPhases, Me.MenuCouleursCadreImages, Me.MenuCouleursCadreCartes, Me.MenuCouleursSite, Me.MenuCouleursTraits, Me.MenuCouleursTourLune})
Me.MenuCouleurs.Name = "MenuCouleurs"
Me.MenuCouleurs.ShortcutKeyDisplayString = ""
Me.MenuCouleurs.Size = New System.Drawing.Size(163, 22)
Me.MenuCouleurs.Text = "couleurs"
'
'MenuCouleursTextesImages
'
Me.MenuCouleursTextesImages.Image = CType(resources.GetObject("MenuCouleursTextesImages.Image"), System.Drawing.Image)
Me.MenuCouleursTextesImages.Name = "MenuCouleursTextesImages"
Me.MenuCouleursTextesImages.ShortcutKeyDisplayString = ""
Me.MenuCouleursTextesImages.ShortcutKeys = System.Windows.Forms.Keys.F9
Me.MenuCouleursTextesImages.Size = New System.Drawing.Size(175, 22)
Me.MenuCouleursTextesImages.Text = "textes images"
'
'MenuCouleursTextesPhases
'
Me.MenuCouleursTextesPhases.Image = My.Resources.Resources.IcoCouleurs_2
Me.MenuCouleursTextesPhases.Name = "MenuCouleursTextesPhases"
Me.MenuCouleursTextesPhases.ShortcutKeyDisplayString = ""
Me.MenuCouleursTextesPhases.ShortcutKeys = System.Windows.Forms.Keys.F10
Me.MenuCouleursTextesPhases.Size = New System.Drawing.Size(175, 22)
Me.MenuCouleursTextesPhases.Text = "textes phases"
'
'MenuCouleursCadreImages
'
Me.MenuCouleursCadreImages.Image = My.Resources.Resources.IcoCouleurs_3
Me.MenuCouleursCadreImages.Name = "MenuCouleursCadreImages"
Me.MenuCouleursCadreImages.ShortcutKeyDisplayString = ""
Me.MenuCouleursCadreImages.ShortcutKeys = System.Windows.Forms.Keys.F11
Me.MenuCouleursCadreImages.Size = New System.Drawing.Size(175, 22)
Me.MenuCouleursCadreImages.Text = "cadre images"
'
'MenuCouleursCadreCartes
'
Me.MenuCouleursCadreCartes.Image = My.Resources.Resources.IcoCouleurs_4
Me.MenuCouleursCadreCartes.Name = "MenuCouleursCadreCartes"
Me.MenuCouleursCadreCartes.ShortcutKeyDisplayString = ""
Me.MenuCouleursCadreCartes.ShortcutKeys = System.Windows.Forms.Keys.F12
Me.MenuCouleursCadreCartes.Size = New System.Drawing.Size(175, 22)
Me.MenuCouleursCadreCartes.Text = "cadre cartes"
'
'MenuCouleursSite
'
Me.MenuCouleursSite.Image = My.Resources.Resources.IcoCouleurs_5
Me.MenuCouleursSite.Name = "MenuCouleursSite"
Me.MenuCouleursSite.ShortcutKeyDisplayString = ""
Me.MenuCouleursSite.ShortcutKeys = CType((System.Windows.Forms.Keys.[Shift] Or System.Windows.Forms.Keys.F9), System.Windows.Forms.Keys)
Me.MenuCouleursSite.Size = New System.Drawing.Size(175, 22)
Me.MenuCouleursSite.Text = "site"
'
'MenuCouleursTraits
'
Me.MenuCouleursTraits.Image = My.Resources.Resources.IcoCouleurs_6
Me.MenuCouleursTraits.Name = "MenuCouleursTraits"
Me.MenuCouleursTraits.ShortcutKeyDisplayString = ""
Me.MenuCouleursTraits.ShortcutKeys = CType((System.Windows.Forms.Keys.[Shift] Or System.Windows.Forms.Keys.F10), System.Windows.Forms.Keys)
Me.MenuCouleursTraits.Size = New System.Drawing.Size(175, 22)
Me.MenuCouleursTraits.Text = "pointeur"
'
'MenuCouleursTourLune
'
Me.MenuCouleursTourLune.Image = My.Resources.Resources.IcoCouleurs_7
Me.MenuCouleursTourLune.Name = "MenuCouleursTourLune"
Me.MenuCouleursTourLune.ShortcutKeys = CType((System.Windows.Forms.Keys.[Shift] Or System.Windows.Forms.Keys.F11), System.Windows.Forms.Keys)
Me.MenuCouleursTourLune.Size = New System.Drawing.Size(175, 22)
Me.MenuCouleursTourLune.Text = "tour lune"
'
'MenuTaille
'
Me.MenuTaille.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MenuTaille100, Me.MenuTaille50, Me.MenuTaillePlus, Me.MenuTailleMoins})
Me.MenuTaille.Name = "MenuTaille"
Me.MenuTaille.Size = New System.Drawing.Size(163, 22)
Me.MenuTaille.Text = "Taille"
'
'MenuTaille100
'
Me.MenuTaille100.Image = CType(resources.GetObject("MenuTaille100.Image"), System.Drawing.Image)
Me.MenuTaille100.Name = "MenuTaille100"
Me.MenuTaille100.ShortcutKeyDisplayString = "*"
Me.MenuTaille100.Size = New System.Drawing.Size(119, 22)
Me.MenuTaille100.Text = "100 %"
'
'MenuTaille50
'
Me.MenuTaille50.Image = CType(resources.GetObject("MenuTaille50.Image"), System.Drawing.Image)
Me.MenuTaille50.Name = "MenuTaille50"
Me.MenuTaille50.ShortcutKeyDisplayString = "."
Me.MenuTaille50.Size = New System.Drawing.Size(119, 22)
Me.MenuTaille50.Text = "50 %"
'
'MenuTaillePlus
'
Me.MenuTaillePlus.Image = CType(resources.GetObject("MenuTaillePlus.Image"), System.Drawing.Image)
Me.MenuTaillePlus.Name = "MenuTaillePlus"
Me.MenuTaillePlus.ShortcutKeyDisplayString = "+"
Me.MenuTaillePlus.Size = New System.Drawing.Size(119, 22)
Me.MenuTaillePlus.Text = "Plus"
'
'MenuTailleMoins
'
Me.MenuTailleMoins.Image = CType(resources.GetObject("MenuTailleMoins.Image"), System.Drawing.Image)
Me.MenuTailleMoins.Name = "MenuTailleMoins"
Me.MenuTailleMoins.ShortcutKeyDisplayString = "-"
Me.MenuTailleMoins.Size = New System.Drawing.Size(119, 22)
Me.MenuTailleMoins.Text = "Moins"
'
'MenuMasquage
'
Me.MenuMasquage.Image = My.Resources.Resources.IcoSites_2
Me.MenuMasquage.Name = "MenuMasquage"
Me.MenuMasquage.ShortcutKeyDisplayString = "esc"
Me.MenuMasquage.Size = New System.Drawing.Size(163, 22)
Me.MenuMasquage.Text = "Masquage"
'
'FenSites
'
Me.BackColor = System.Drawing.SystemColors.Control
Me.ClientSize = New System.Drawing.Size(433, 394)
Me.ContextMenuStrip = Me.MenuContexte
Me.ControlBox = False
Me.Controls.Add(Me.OptSitesPri)
Me.Controls.Add(Me.OptTousSites)
Me.Controls.Add(Me.ListeSites)
Me.Cursor = System.Windows.Forms.Cursors.Default
Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
Me.KeyPreview = True
Me.Location = New System.Drawing.Point(3, 22)
Me.MaximizeBox = False
Me.MinimizeBox = False
Me.Name = "FenSites"
Me.Opacity = 0R
Me.ShowInTaskbar = False
Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
Me.Text = "sites"
Me.MenuContexte.ResumeLayout(False)
Me.ResumeLayout(False)

End Sub
	Friend WithEvents MenuContexte As System.Windows.Forms.ContextMenuStrip
	Friend WithEvents MenuTaille As System.Windows.Forms.ToolStripMenuItem
	Friend WithEvents MenuTaillePlus As System.Windows.Forms.ToolStripMenuItem
	Friend WithEvents MenuTailleMoins As System.Windows.Forms.ToolStripMenuItem
	Friend WithEvents MenuTaille50 As System.Windows.Forms.ToolStripMenuItem
	Friend WithEvents MenuTaille100 As System.Windows.Forms.ToolStripMenuItem
	Friend WithEvents MenuEphemerides As System.Windows.Forms.ToolStripMenuItem
	Friend WithEvents MenuMasquage As System.Windows.Forms.ToolStripMenuItem
	Friend WithEvents MenuSelection As System.Windows.Forms.ToolStripMenuItem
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
#End Region
End Class
