<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> Partial Class FenGestSites

    <System.Diagnostics.DebuggerNonUserCode()> Public Sub New()
        MyBase.New()
        InitializeComponent()
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()> Protected Overloads Overrides Sub Dispose(ByVal Disposing As Boolean)
        If Disposing Then
            If Not components Is Nothing Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(Disposing)
    End Sub

    Private components As System.ComponentModel.IContainer
    Public ToolTip As System.Windows.Forms.ToolTip
    Public WithEvents BtnDroite As System.Windows.Forms.Button
    Public WithEvents BtnGauche As System.Windows.Forms.Button
    Public WithEvents BtnHaut As System.Windows.Forms.Button
    Public WithEvents BtnBas As System.Windows.Forms.Button
    Public WithEvents LstNumSitesPri As System.Windows.Forms.ComboBox
    Public WithEvents LstSitesPri As System.Windows.Forms.ComboBox
    Public WithEvents LstNumArticles As System.Windows.Forms.ComboBox
    Public WithEvents LstArticles As System.Windows.Forms.ComboBox
    Public WithEvents LstOuiNon As System.Windows.Forms.ComboBox
    Public WithEvents LstNumTypes As System.Windows.Forms.ComboBox
    Public WithEvents LstTypes As System.Windows.Forms.ComboBox
    Public WithEvents Taille As System.Windows.Forms.TextBox
    Public WithEvents LstEO As System.Windows.Forms.ComboBox
    Public WithEvents Longit As System.Windows.Forms.TextBox
    Public WithEvents LstNS As System.Windows.Forms.ComboBox
    Public WithEvents Latit As System.Windows.Forms.TextBox
    Public WithEvents Nom As System.Windows.Forms.TextBox
    Public WithEvents BtnSupprimer As System.Windows.Forms.Button
    Public WithEvents BtnModifier As System.Windows.Forms.Button
    Public WithEvents BtnAjouter As System.Windows.Forms.Button
    Public WithEvents BtnOk As System.Windows.Forms.Button
    Public WithEvents _ListeSites_ColumnHeader_1 As System.Windows.Forms.ColumnHeader
    Public WithEvents _ListeSites_ColumnHeader_2 As System.Windows.Forms.ColumnHeader
    Public WithEvents _ListeSites_ColumnHeader_3 As System.Windows.Forms.ColumnHeader
    Public WithEvents _ListeSites_ColumnHeader_4 As System.Windows.Forms.ColumnHeader
    Public WithEvents _ListeSites_ColumnHeader_5 As System.Windows.Forms.ColumnHeader
    Public WithEvents _ListeSites_ColumnHeader_6 As System.Windows.Forms.ColumnHeader
    Public WithEvents _ListeSites_ColumnHeader_7 As System.Windows.Forms.ColumnHeader
    Public WithEvents _ListeSites_ColumnHeader_8 As System.Windows.Forms.ColumnHeader
    Public WithEvents _ListeSites_ColumnHeader_9 As System.Windows.Forms.ColumnHeader
    Public WithEvents _ListeSites_ColumnHeader_10 As System.Windows.Forms.ColumnHeader
    Public WithEvents _ListeSites_ColumnHeader_11 As System.Windows.Forms.ColumnHeader
    Public WithEvents _ListeSites_ColumnHeader_12 As System.Windows.Forms.ColumnHeader
    Public WithEvents _ListeSites_ColumnHeader_13 As System.Windows.Forms.ColumnHeader
    Public WithEvents _ListeSites_ColumnHeader_14 As System.Windows.Forms.ColumnHeader
    Public WithEvents _ListeSites_ColumnHeader_15 As System.Windows.Forms.ColumnHeader
    Public WithEvents _ListeSites_ColumnHeader_16 As System.Windows.Forms.ColumnHeader
    Public WithEvents ListeSites As System.Windows.Forms.ListView
    Public WithEvents TxtPrincipal As System.Windows.Forms.Label

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FenGestSites))
        Me.ToolTip = New System.Windows.Forms.ToolTip(Me.components)
        Me.BtnDroite = New System.Windows.Forms.Button()
        Me.BtnGauche = New System.Windows.Forms.Button()
        Me.BtnHaut = New System.Windows.Forms.Button()
        Me.BtnBas = New System.Windows.Forms.Button()
        Me.LstNumSitesPri = New System.Windows.Forms.ComboBox()
        Me.LstSitesPri = New System.Windows.Forms.ComboBox()
        Me.LstNumArticles = New System.Windows.Forms.ComboBox()
        Me.LstArticles = New System.Windows.Forms.ComboBox()
        Me.LstOuiNon = New System.Windows.Forms.ComboBox()
        Me.LstNumTypes = New System.Windows.Forms.ComboBox()
        Me.LstTypes = New System.Windows.Forms.ComboBox()
        Me.Taille = New System.Windows.Forms.TextBox()
        Me.LstEO = New System.Windows.Forms.ComboBox()
        Me.Longit = New System.Windows.Forms.TextBox()
        Me.LstNS = New System.Windows.Forms.ComboBox()
        Me.Latit = New System.Windows.Forms.TextBox()
        Me.Nom = New System.Windows.Forms.TextBox()
        Me.BtnSupprimer = New System.Windows.Forms.Button()
        Me.BtnModifier = New System.Windows.Forms.Button()
        Me.BtnAjouter = New System.Windows.Forms.Button()
        Me.BtnOk = New System.Windows.Forms.Button()
        Me.ListeSites = New System.Windows.Forms.ListView()
        Me._ListeSites_ColumnHeader_1 = New System.Windows.Forms.ColumnHeader()
        Me._ListeSites_ColumnHeader_2 = New System.Windows.Forms.ColumnHeader()
        Me._ListeSites_ColumnHeader_3 = New System.Windows.Forms.ColumnHeader()
        Me._ListeSites_ColumnHeader_4 = New System.Windows.Forms.ColumnHeader()
        Me._ListeSites_ColumnHeader_5 = New System.Windows.Forms.ColumnHeader()
        Me._ListeSites_ColumnHeader_6 = New System.Windows.Forms.ColumnHeader()
        Me._ListeSites_ColumnHeader_7 = New System.Windows.Forms.ColumnHeader()
        Me._ListeSites_ColumnHeader_8 = New System.Windows.Forms.ColumnHeader()
        Me._ListeSites_ColumnHeader_9 = New System.Windows.Forms.ColumnHeader()
        Me._ListeSites_ColumnHeader_10 = New System.Windows.Forms.ColumnHeader()
        Me._ListeSites_ColumnHeader_11 = New System.Windows.Forms.ColumnHeader()
        Me._ListeSites_ColumnHeader_12 = New System.Windows.Forms.ColumnHeader()
        Me._ListeSites_ColumnHeader_13 = New System.Windows.Forms.ColumnHeader()
        Me._ListeSites_ColumnHeader_14 = New System.Windows.Forms.ColumnHeader()
        Me._ListeSites_ColumnHeader_15 = New System.Windows.Forms.ColumnHeader()
        Me._ListeSites_ColumnHeader_16 = New System.Windows.Forms.ColumnHeader()
        Me.TxtPrincipal = New System.Windows.Forms.Label()
        Me.SuspendLayout()
        '
        'ToolTip
        '
        Me.ToolTip.IsBalloon = True
        '
        'BtnDroite
        '
        Me.BtnDroite.BackColor = System.Drawing.SystemColors.Control
        Me.BtnDroite.Cursor = System.Windows.Forms.Cursors.Default
        Me.BtnDroite.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BtnDroite.Image = CType(resources.GetObject("BtnDroite.Image"), System.Drawing.Image)
        Me.BtnDroite.Location = New System.Drawing.Point(136, 328)
        Me.BtnDroite.Name = "BtnDroite"
        Me.BtnDroite.Size = New System.Drawing.Size(25, 25)
        Me.BtnDroite.TabIndex = 13
        Me.BtnDroite.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.BtnDroite.UseVisualStyleBackColor = False
        '
        'BtnGauche
        '
        Me.BtnGauche.BackColor = System.Drawing.SystemColors.Control
        Me.BtnGauche.Cursor = System.Windows.Forms.Cursors.Default
        Me.BtnGauche.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BtnGauche.Image = CType(resources.GetObject("BtnGauche.Image"), System.Drawing.Image)
        Me.BtnGauche.Location = New System.Drawing.Point(104, 328)
        Me.BtnGauche.Name = "BtnGauche"
        Me.BtnGauche.Size = New System.Drawing.Size(25, 25)
        Me.BtnGauche.TabIndex = 12
        Me.BtnGauche.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.BtnGauche.UseVisualStyleBackColor = False
        '
        'BtnHaut
        '
        Me.BtnHaut.BackColor = System.Drawing.SystemColors.Control
        Me.BtnHaut.Cursor = System.Windows.Forms.Cursors.Default
        Me.BtnHaut.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BtnHaut.Image = CType(resources.GetObject("BtnHaut.Image"), System.Drawing.Image)
        Me.BtnHaut.Location = New System.Drawing.Point(168, 328)
        Me.BtnHaut.Name = "BtnHaut"
        Me.BtnHaut.Size = New System.Drawing.Size(25, 25)
        Me.BtnHaut.TabIndex = 14
        Me.BtnHaut.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.BtnHaut.UseVisualStyleBackColor = False
        '
        'BtnBas
        '
        Me.BtnBas.BackColor = System.Drawing.SystemColors.Control
        Me.BtnBas.Cursor = System.Windows.Forms.Cursors.Default
        Me.BtnBas.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BtnBas.Image = CType(resources.GetObject("BtnBas.Image"), System.Drawing.Image)
        Me.BtnBas.Location = New System.Drawing.Point(200, 328)
        Me.BtnBas.Name = "BtnBas"
        Me.BtnBas.Size = New System.Drawing.Size(25, 25)
        Me.BtnBas.TabIndex = 15
        Me.BtnBas.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.BtnBas.UseVisualStyleBackColor = False
        '
        'LstNumSitesPri
        '
        Me.LstNumSitesPri.BackColor = System.Drawing.SystemColors.Window
        Me.LstNumSitesPri.Cursor = System.Windows.Forms.Cursors.Default
        Me.LstNumSitesPri.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.LstNumSitesPri.ForeColor = System.Drawing.SystemColors.WindowText
        Me.LstNumSitesPri.Location = New System.Drawing.Point(103, 352)
        Me.LstNumSitesPri.Name = "LstNumSitesPri"
        Me.LstNumSitesPri.Size = New System.Drawing.Size(73, 21)
        Me.LstNumSitesPri.TabIndex = 16
        Me.LstNumSitesPri.Visible = False
        '
        'LstSitesPri
        '
        Me.LstSitesPri.BackColor = System.Drawing.SystemColors.Window
        Me.LstSitesPri.Cursor = System.Windows.Forms.Cursors.Default
        Me.LstSitesPri.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.LstSitesPri.ForeColor = System.Drawing.SystemColors.WindowText
        Me.LstSitesPri.Location = New System.Drawing.Point(8, 344)
        Me.LstSitesPri.Name = "LstSitesPri"
        Me.LstSitesPri.Size = New System.Drawing.Size(89, 21)
        Me.LstSitesPri.TabIndex = 11
        '
        'LstNumArticles
        '
        Me.LstNumArticles.BackColor = System.Drawing.SystemColors.Window
        Me.LstNumArticles.Cursor = System.Windows.Forms.Cursors.Default
        Me.LstNumArticles.ForeColor = System.Drawing.SystemColors.WindowText
        Me.LstNumArticles.Location = New System.Drawing.Point(496, 309)
        Me.LstNumArticles.Name = "LstNumArticles"
        Me.LstNumArticles.Size = New System.Drawing.Size(41, 21)
        Me.LstNumArticles.TabIndex = 21
        Me.LstNumArticles.Text = "Combo1"
        Me.LstNumArticles.Visible = False
        '
        'LstArticles
        '
        Me.LstArticles.BackColor = System.Drawing.SystemColors.Window
        Me.LstArticles.Cursor = System.Windows.Forms.Cursors.Default
        Me.LstArticles.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.LstArticles.ForeColor = System.Drawing.SystemColors.WindowText
        Me.LstArticles.Location = New System.Drawing.Point(440, 304)
        Me.LstArticles.Name = "LstArticles"
        Me.LstArticles.Size = New System.Drawing.Size(57, 21)
        Me.LstArticles.Sorted = True
        Me.LstArticles.TabIndex = 9
        '
        'LstOuiNon
        '
        Me.LstOuiNon.BackColor = System.Drawing.SystemColors.Window
        Me.LstOuiNon.Cursor = System.Windows.Forms.Cursors.Default
        Me.LstOuiNon.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.LstOuiNon.ForeColor = System.Drawing.SystemColors.WindowText
        Me.LstOuiNon.Location = New System.Drawing.Point(400, 304)
        Me.LstOuiNon.Name = "LstOuiNon"
        Me.LstOuiNon.Size = New System.Drawing.Size(41, 21)
        Me.LstOuiNon.TabIndex = 8
        '
        'LstNumTypes
        '
        Me.LstNumTypes.BackColor = System.Drawing.SystemColors.Window
        Me.LstNumTypes.Cursor = System.Windows.Forms.Cursors.Default
        Me.LstNumTypes.ForeColor = System.Drawing.SystemColors.WindowText
        Me.LstNumTypes.Location = New System.Drawing.Point(344, 328)
        Me.LstNumTypes.Name = "LstNumTypes"
        Me.LstNumTypes.Size = New System.Drawing.Size(41, 21)
        Me.LstNumTypes.TabIndex = 19
        Me.LstNumTypes.TabStop = False
        Me.LstNumTypes.Text = "Combo1"
        Me.LstNumTypes.Visible = False
        '
        'LstTypes
        '
        Me.LstTypes.BackColor = System.Drawing.SystemColors.Window
        Me.LstTypes.Cursor = System.Windows.Forms.Cursors.Default
        Me.LstTypes.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.LstTypes.ForeColor = System.Drawing.SystemColors.WindowText
        Me.LstTypes.Location = New System.Drawing.Point(288, 304)
        Me.LstTypes.Name = "LstTypes"
        Me.LstTypes.Size = New System.Drawing.Size(113, 21)
        Me.LstTypes.Sorted = True
        Me.LstTypes.TabIndex = 7
        '
        'Taille
        '
        Me.Taille.AcceptsReturn = True
        Me.Taille.BackColor = System.Drawing.SystemColors.Window
        Me.Taille.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Taille.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Taille.Location = New System.Drawing.Point(232, 304)
        Me.Taille.MaxLength = 0
        Me.Taille.Name = "Taille"
        Me.Taille.Size = New System.Drawing.Size(57, 20)
        Me.Taille.TabIndex = 6
        Me.Taille.Text = "Text4"
        Me.Taille.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'LstEO
        '
        Me.LstEO.BackColor = System.Drawing.SystemColors.Window
        Me.LstEO.Cursor = System.Windows.Forms.Cursors.Default
        Me.LstEO.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.LstEO.ForeColor = System.Drawing.SystemColors.WindowText
        Me.LstEO.Location = New System.Drawing.Point(136, 304)
        Me.LstEO.Name = "LstEO"
        Me.LstEO.Size = New System.Drawing.Size(33, 21)
        Me.LstEO.TabIndex = 3
        '
        'Longit
        '
        Me.Longit.AcceptsReturn = True
        Me.Longit.BackColor = System.Drawing.SystemColors.Window
        Me.Longit.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Longit.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Longit.Location = New System.Drawing.Point(168, 304)
        Me.Longit.MaxLength = 0
        Me.Longit.Name = "Longit"
        Me.Longit.Size = New System.Drawing.Size(33, 20)
        Me.Longit.TabIndex = 4
        Me.Longit.Text = "Text3"
        Me.Longit.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'LstNS
        '
        Me.LstNS.BackColor = System.Drawing.SystemColors.Window
        Me.LstNS.Cursor = System.Windows.Forms.Cursors.Default
        Me.LstNS.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.LstNS.ForeColor = System.Drawing.SystemColors.WindowText
        Me.LstNS.Location = New System.Drawing.Point(200, 304)
        Me.LstNS.Name = "LstNS"
        Me.LstNS.Size = New System.Drawing.Size(33, 21)
        Me.LstNS.TabIndex = 5
        '
        'Latit
        '
        Me.Latit.AcceptsReturn = True
        Me.Latit.BackColor = System.Drawing.SystemColors.Window
        Me.Latit.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Latit.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Latit.Location = New System.Drawing.Point(104, 304)
        Me.Latit.MaxLength = 0
        Me.Latit.Name = "Latit"
        Me.Latit.Size = New System.Drawing.Size(33, 20)
        Me.Latit.TabIndex = 2
        Me.Latit.Text = "Text2"
        Me.Latit.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Nom
        '
        Me.Nom.AcceptsReturn = True
        Me.Nom.BackColor = System.Drawing.SystemColors.Window
        Me.Nom.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Nom.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Nom.Location = New System.Drawing.Point(8, 304)
        Me.Nom.MaxLength = 0
        Me.Nom.Name = "Nom"
        Me.Nom.Size = New System.Drawing.Size(97, 20)
        Me.Nom.TabIndex = 1
        Me.Nom.Text = "Text1"
        '
        'BtnSupprimer
        '
        Me.BtnSupprimer.BackColor = System.Drawing.SystemColors.Control
        Me.BtnSupprimer.Cursor = System.Windows.Forms.Cursors.Default
        Me.BtnSupprimer.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BtnSupprimer.Location = New System.Drawing.Point(384, 336)
        Me.BtnSupprimer.Name = "BtnSupprimer"
        Me.BtnSupprimer.Size = New System.Drawing.Size(65, 25)
        Me.BtnSupprimer.TabIndex = 20
        Me.BtnSupprimer.Text = "supp"
        Me.BtnSupprimer.UseVisualStyleBackColor = False
        '
        'BtnModifier
        '
        Me.BtnModifier.BackColor = System.Drawing.SystemColors.Control
        Me.BtnModifier.Cursor = System.Windows.Forms.Cursors.Default
        Me.BtnModifier.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BtnModifier.Location = New System.Drawing.Point(312, 336)
        Me.BtnModifier.Name = "BtnModifier"
        Me.BtnModifier.Size = New System.Drawing.Size(65, 25)
        Me.BtnModifier.TabIndex = 18
        Me.BtnModifier.Text = "modif"
        Me.BtnModifier.UseVisualStyleBackColor = False
        '
        'BtnAjouter
        '
        Me.BtnAjouter.BackColor = System.Drawing.SystemColors.Control
        Me.BtnAjouter.Cursor = System.Windows.Forms.Cursors.Default
        Me.BtnAjouter.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BtnAjouter.Location = New System.Drawing.Point(240, 336)
        Me.BtnAjouter.Name = "BtnAjouter"
        Me.BtnAjouter.Size = New System.Drawing.Size(65, 25)
        Me.BtnAjouter.TabIndex = 17
        Me.BtnAjouter.Text = "ajout"
        Me.BtnAjouter.UseVisualStyleBackColor = False
        '
        'BtnOk
        '
        Me.BtnOk.BackColor = System.Drawing.SystemColors.Control
        Me.BtnOk.Cursor = System.Windows.Forms.Cursors.Default
        Me.BtnOk.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BtnOk.Image = My.Resources.IcoQuitte
        Me.BtnOk.Location = New System.Drawing.Point(481, 336)
        Me.BtnOk.Name = "BtnOk"
        Me.BtnOk.Size = New System.Drawing.Size(65, 25)
        Me.BtnOk.TabIndex = 22
        Me.BtnOk.UseVisualStyleBackColor = False
        '
        'ListeSites
        '
        Me.ListeSites.BackColor = System.Drawing.SystemColors.Window
        Me.ListeSites.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me._ListeSites_ColumnHeader_1, Me._ListeSites_ColumnHeader_2, Me._ListeSites_ColumnHeader_3, Me._ListeSites_ColumnHeader_4, Me._ListeSites_ColumnHeader_5, Me._ListeSites_ColumnHeader_6, Me._ListeSites_ColumnHeader_7, Me._ListeSites_ColumnHeader_8, Me._ListeSites_ColumnHeader_9, Me._ListeSites_ColumnHeader_10, Me._ListeSites_ColumnHeader_11, Me._ListeSites_ColumnHeader_12, Me._ListeSites_ColumnHeader_13, Me._ListeSites_ColumnHeader_14, Me._ListeSites_ColumnHeader_15, Me._ListeSites_ColumnHeader_16})
        Me.ListeSites.ForeColor = System.Drawing.SystemColors.WindowText
        Me.ListeSites.FullRowSelect = True
        Me.ListeSites.GridLines = True
        Me.ListeSites.LabelWrap = False
        Me.ListeSites.Location = New System.Drawing.Point(8, 8)
        Me.ListeSites.Name = "ListeSites"
        Me.ListeSites.Size = New System.Drawing.Size(538, 289)
        Me.ListeSites.TabIndex = 0
        Me.ListeSites.UseCompatibleStateImageBehavior = False
        Me.ListeSites.View = System.Windows.Forms.View.Details
        '
        '_ListeSites_ColumnHeader_1
        '
        Me._ListeSites_ColumnHeader_1.Text = "nom"
        Me._ListeSites_ColumnHeader_1.Width = 95
        '
        '_ListeSites_ColumnHeader_2
        '
        Me._ListeSites_ColumnHeader_2.Text = "lat"
        Me._ListeSites_ColumnHeader_2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me._ListeSites_ColumnHeader_2.Width = 63
        '
        '_ListeSites_ColumnHeader_3
        '
        Me._ListeSites_ColumnHeader_3.Text = "X"
        Me._ListeSites_ColumnHeader_3.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me._ListeSites_ColumnHeader_3.Width = 0
        '
        '_ListeSites_ColumnHeader_4
        '
        Me._ListeSites_ColumnHeader_4.Text = "long"
        Me._ListeSites_ColumnHeader_4.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me._ListeSites_ColumnHeader_4.Width = 64
        '
        '_ListeSites_ColumnHeader_5
        '
        Me._ListeSites_ColumnHeader_5.Text = "Y"
        Me._ListeSites_ColumnHeader_5.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me._ListeSites_ColumnHeader_5.Width = 0
        '
        '_ListeSites_ColumnHeader_6
        '
        Me._ListeSites_ColumnHeader_6.Text = "taille"
        Me._ListeSites_ColumnHeader_6.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me._ListeSites_ColumnHeader_6.Width = 57
        '
        '_ListeSites_ColumnHeader_7
        '
        Me._ListeSites_ColumnHeader_7.Text = "T"
        Me._ListeSites_ColumnHeader_7.Width = 0
        '
        '_ListeSites_ColumnHeader_8
        '
        Me._ListeSites_ColumnHeader_8.Text = "type"
        Me._ListeSites_ColumnHeader_8.Width = 110
        '
        '_ListeSites_ColumnHeader_9
        '
        Me._ListeSites_ColumnHeader_9.Text = "aff"
        Me._ListeSites_ColumnHeader_9.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me._ListeSites_ColumnHeader_9.Width = 40
        '
        '_ListeSites_ColumnHeader_10
        '
        Me._ListeSites_ColumnHeader_10.Text = "arti"
        Me._ListeSites_ColumnHeader_10.Width = 56
        '
        '_ListeSites_ColumnHeader_11
        '
        Me._ListeSites_ColumnHeader_11.Text = "ident"
        Me._ListeSites_ColumnHeader_11.Width = 0
        '
        '_ListeSites_ColumnHeader_12
        '
        Me._ListeSites_ColumnHeader_12.Text = "nom court"
        Me._ListeSites_ColumnHeader_12.Width = 0
        '
        '_ListeSites_ColumnHeader_13
        '
        Me._ListeSites_ColumnHeader_13.Text = "typemsg"
        Me._ListeSites_ColumnHeader_13.Width = 0
        '
        '_ListeSites_ColumnHeader_14
        '
        Me._ListeSites_ColumnHeader_14.Text = "nbimg"
        Me._ListeSites_ColumnHeader_14.Width = 30
        '
        '_ListeSites_ColumnHeader_15
        '
        Me._ListeSites_ColumnHeader_15.Text = "artmsg"
        Me._ListeSites_ColumnHeader_15.Width = 0
        '
        '_ListeSites_ColumnHeader_16
        '
        Me._ListeSites_ColumnHeader_16.Text = "siteprim"
        Me._ListeSites_ColumnHeader_16.Width = 0
        '
        'TxtPrincipal
        '
        Me.TxtPrincipal.BackColor = System.Drawing.SystemColors.Control
        Me.TxtPrincipal.Cursor = System.Windows.Forms.Cursors.Default
        Me.TxtPrincipal.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtPrincipal.Location = New System.Drawing.Point(8, 328)
        Me.TxtPrincipal.Name = "TxtPrincipal"
        Me.TxtPrincipal.Size = New System.Drawing.Size(97, 21)
        Me.TxtPrincipal.TabIndex = 10
        Me.TxtPrincipal.Text = "Label1"
        '
        'FenGestSites
        '
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.ClientSize = New System.Drawing.Size(555, 371)
        Me.ControlBox = False
        Me.Controls.Add(Me.BtnDroite)
        Me.Controls.Add(Me.BtnGauche)
        Me.Controls.Add(Me.BtnHaut)
        Me.Controls.Add(Me.BtnBas)
        Me.Controls.Add(Me.LstNumSitesPri)
        Me.Controls.Add(Me.LstSitesPri)
        Me.Controls.Add(Me.LstNumArticles)
        Me.Controls.Add(Me.LstArticles)
        Me.Controls.Add(Me.LstOuiNon)
        Me.Controls.Add(Me.LstNumTypes)
        Me.Controls.Add(Me.LstTypes)
        Me.Controls.Add(Me.Taille)
        Me.Controls.Add(Me.LstEO)
        Me.Controls.Add(Me.Longit)
        Me.Controls.Add(Me.LstNS)
        Me.Controls.Add(Me.Latit)
        Me.Controls.Add(Me.Nom)
        Me.Controls.Add(Me.BtnSupprimer)
        Me.Controls.Add(Me.BtnModifier)
        Me.Controls.Add(Me.BtnAjouter)
        Me.Controls.Add(Me.BtnOk)
        Me.Controls.Add(Me.ListeSites)
        Me.Controls.Add(Me.TxtPrincipal)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.Location = New System.Drawing.Point(3, 22)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FenGestSites"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "sites"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
