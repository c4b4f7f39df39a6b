<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FenGestCartes
#Region "Code généré par le Concepteur Windows Form "
	
	<System.Diagnostics.DebuggerNonUserCode()> Public Sub New()
		MyBase.New()
		'This call is required by the Windows Form Designer.
		InitializeComponent()
	End Sub
	'Form reemplaza a Dispose para limpiar la lista de componentes.
	<System.Diagnostics.DebuggerNonUserCode()> Protected Overloads Overrides Sub Dispose(ByVal Disposing As Boolean)
		If Disposing Then
			If Not components Is Nothing Then
				components.Dispose()
			End If
		End If
		MyBase.Dispose(Disposing)
	End Sub
	'Requerido por el Diseñador de Windows Forms
	Private components As System.ComponentModel.IContainer
	Public ToolTip As System.Windows.Forms.ToolTip
	Public WithEvents BtnHautCentre As System.Windows.Forms.Button
	Public WithEvents BtnBasCentre As System.Windows.Forms.Button
	Public WithEvents BtnBasCoin As System.Windows.Forms.Button
	Public WithEvents BtnHautCoin As System.Windows.Forms.Button
	Public WithEvents BtnGaucheCoin As System.Windows.Forms.Button
	Public WithEvents BtnDroiteCoin As System.Windows.Forms.Button
	Public WithEvents BtnGaucheCentre As System.Windows.Forms.Button
	Public WithEvents BtnDroiteCentre As System.Windows.Forms.Button
    Public WithEvents Bas As System.Windows.Forms.TextBox
    Public WithEvents Haut As System.Windows.Forms.TextBox
    Public WithEvents Droite As System.Windows.Forms.TextBox
    Public WithEvents Gauche As System.Windows.Forms.TextBox
    Public WithEvents X As System.Windows.Forms.TextBox
    Public WithEvents LstY As System.Windows.Forms.ComboBox
    Public WithEvents Y As System.Windows.Forms.TextBox
    Public WithEvents LstX As System.Windows.Forms.ComboBox
	Public WithEvents LstCartes As System.Windows.Forms.ComboBox
    Public WithEvents LstXC As System.Windows.Forms.ComboBox
    Public WithEvents YC As System.Windows.Forms.TextBox
    Public WithEvents LstYC As System.Windows.Forms.ComboBox
    Public WithEvents XC As System.Windows.Forms.TextBox
    Public WithEvents BtnSupprimer As System.Windows.Forms.Button
    Public WithEvents BtnModifier As System.Windows.Forms.Button
	Public WithEvents BtnAjouter As System.Windows.Forms.Button
	Public WithEvents BtnOk As System.Windows.Forms.Button
	Public WithEvents _ListeCartes_ColumnHeader_1 As System.Windows.Forms.ColumnHeader
	Public WithEvents _ListeCartes_ColumnHeader_2 As System.Windows.Forms.ColumnHeader
    Public WithEvents _ListeCartes_ColumnHeader_3 As System.Windows.Forms.ColumnHeader
	Public WithEvents _ListeCartes_ColumnHeader_4 As System.Windows.Forms.ColumnHeader
	Public WithEvents _ListeCartes_ColumnHeader_5 As System.Windows.Forms.ColumnHeader
	Public WithEvents _ListeCartes_ColumnHeader_6 As System.Windows.Forms.ColumnHeader
	Public WithEvents _ListeCartes_ColumnHeader_7 As System.Windows.Forms.ColumnHeader
	Public WithEvents _ListeCartes_ColumnHeader_8 As System.Windows.Forms.ColumnHeader
	Public WithEvents _ListeCartes_ColumnHeader_9 As System.Windows.Forms.ColumnHeader
	Public WithEvents _ListeCartes_ColumnHeader_10 As System.Windows.Forms.ColumnHeader
	Public WithEvents _ListeCartes_ColumnHeader_11 As System.Windows.Forms.ColumnHeader
	Public WithEvents _ListeCartes_ColumnHeader_12 As System.Windows.Forms.ColumnHeader
	Public WithEvents _ListeCartes_ColumnHeader_13 As System.Windows.Forms.ColumnHeader
	Public WithEvents _ListeCartes_ColumnHeader_14 As System.Windows.Forms.ColumnHeader
	Public WithEvents _ListeCartes_ColumnHeader_15 As System.Windows.Forms.ColumnHeader
	Public WithEvents ListeCartes As System.Windows.Forms.ListView
    Public WithEvents TxtCoin As System.Windows.Forms.Label
    Public WithEvents TxtCentre As System.Windows.Forms.Label
    'REMARQUE : el Diseñador de Windows Forms necesita el siguiente procedimiento
	'Se puede modificar usando el Diseñador de Windows Forms.  
	'No lo modifique con el editor de código.
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FenGestCartes))
        Me.ToolTip = New System.Windows.Forms.ToolTip(Me.components)
        Me.BtnHautCentre = New System.Windows.Forms.Button()
        Me.BtnBasCentre = New System.Windows.Forms.Button()
        Me.BtnBasCoin = New System.Windows.Forms.Button()
        Me.BtnHautCoin = New System.Windows.Forms.Button()
        Me.BtnGaucheCoin = New System.Windows.Forms.Button()
        Me.BtnDroiteCoin = New System.Windows.Forms.Button()
        Me.BtnGaucheCentre = New System.Windows.Forms.Button()
        Me.BtnDroiteCentre = New System.Windows.Forms.Button()
        Me.Bas = New System.Windows.Forms.TextBox()
        Me.Haut = New System.Windows.Forms.TextBox()
        Me.Droite = New System.Windows.Forms.TextBox()
        Me.Gauche = New System.Windows.Forms.TextBox()
        Me.X = New System.Windows.Forms.TextBox()
        Me.LstY = New System.Windows.Forms.ComboBox()
        Me.Y = New System.Windows.Forms.TextBox()
        Me.LstX = New System.Windows.Forms.ComboBox()
        Me.LstCartes = New System.Windows.Forms.ComboBox()
        Me.LstXC = New System.Windows.Forms.ComboBox()
        Me.YC = New System.Windows.Forms.TextBox()
        Me.LstYC = New System.Windows.Forms.ComboBox()
        Me.XC = New System.Windows.Forms.TextBox()
        Me.BtnSupprimer = New System.Windows.Forms.Button()
        Me.BtnModifier = New System.Windows.Forms.Button()
        Me.BtnAjouter = New System.Windows.Forms.Button()
        Me.BtnOk = New System.Windows.Forms.Button()
        Me.ListeCartes = New System.Windows.Forms.ListView()
        Me._ListeCartes_ColumnHeader_1 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me._ListeCartes_ColumnHeader_2 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me._ListeCartes_ColumnHeader_3 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me._ListeCartes_ColumnHeader_4 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me._ListeCartes_ColumnHeader_5 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me._ListeCartes_ColumnHeader_6 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me._ListeCartes_ColumnHeader_7 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me._ListeCartes_ColumnHeader_8 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me._ListeCartes_ColumnHeader_9 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me._ListeCartes_ColumnHeader_10 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me._ListeCartes_ColumnHeader_11 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me._ListeCartes_ColumnHeader_12 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me._ListeCartes_ColumnHeader_13 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me._ListeCartes_ColumnHeader_14 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me._ListeCartes_ColumnHeader_15 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.TxtCoin = New System.Windows.Forms.Label()
        Me.TxtCentre = New System.Windows.Forms.Label()
        Me.SuspendLayout()
        '
        'ToolTip
        '
        Me.ToolTip.IsBalloon = True
        '
        'BtnHautCentre
        '
        Me.BtnHautCentre.BackColor = System.Drawing.SystemColors.Control
        Me.BtnHautCentre.Cursor = System.Windows.Forms.Cursors.Default
        Me.BtnHautCentre.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BtnHautCentre.Image = CType(resources.GetObject("BtnHautCentre.Image"), System.Drawing.Image)
        Me.BtnHautCentre.Location = New System.Drawing.Point(200, 392)
        Me.BtnHautCentre.Name = "BtnHautCentre"
        Me.BtnHautCentre.Size = New System.Drawing.Size(25, 25)
        Me.BtnHautCentre.TabIndex = 18
        Me.BtnHautCentre.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.BtnHautCentre.UseVisualStyleBackColor = False
        '
        'BtnBasCentre
        '
        Me.BtnBasCentre.BackColor = System.Drawing.SystemColors.Control
        Me.BtnBasCentre.Cursor = System.Windows.Forms.Cursors.Default
        Me.BtnBasCentre.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BtnBasCentre.Image = CType(resources.GetObject("BtnBasCentre.Image"), System.Drawing.Image)
        Me.BtnBasCentre.Location = New System.Drawing.Point(232, 392)
        Me.BtnBasCentre.Name = "BtnBasCentre"
        Me.BtnBasCentre.Size = New System.Drawing.Size(25, 25)
        Me.BtnBasCentre.TabIndex = 19
        Me.BtnBasCentre.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.BtnBasCentre.UseVisualStyleBackColor = False
        '
        'BtnBasCoin
        '
        Me.BtnBasCoin.BackColor = System.Drawing.SystemColors.Control
        Me.BtnBasCoin.Cursor = System.Windows.Forms.Cursors.Default
        Me.BtnBasCoin.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BtnBasCoin.Image = CType(resources.GetObject("BtnBasCoin.Image"), System.Drawing.Image)
        Me.BtnBasCoin.Location = New System.Drawing.Point(360, 392)
        Me.BtnBasCoin.Name = "BtnBasCoin"
        Me.BtnBasCoin.Size = New System.Drawing.Size(25, 25)
        Me.BtnBasCoin.TabIndex = 23
        Me.BtnBasCoin.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.BtnBasCoin.UseVisualStyleBackColor = False
        '
        'BtnHautCoin
        '
        Me.BtnHautCoin.BackColor = System.Drawing.SystemColors.Control
        Me.BtnHautCoin.Cursor = System.Windows.Forms.Cursors.Default
        Me.BtnHautCoin.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BtnHautCoin.Image = CType(resources.GetObject("BtnHautCoin.Image"), System.Drawing.Image)
        Me.BtnHautCoin.Location = New System.Drawing.Point(328, 392)
        Me.BtnHautCoin.Name = "BtnHautCoin"
        Me.BtnHautCoin.Size = New System.Drawing.Size(25, 25)
        Me.BtnHautCoin.TabIndex = 22
        Me.BtnHautCoin.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.BtnHautCoin.UseVisualStyleBackColor = False
        '
        'BtnGaucheCoin
        '
        Me.BtnGaucheCoin.BackColor = System.Drawing.SystemColors.Control
        Me.BtnGaucheCoin.Cursor = System.Windows.Forms.Cursors.Default
        Me.BtnGaucheCoin.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BtnGaucheCoin.Image = CType(resources.GetObject("BtnGaucheCoin.Image"), System.Drawing.Image)
        Me.BtnGaucheCoin.Location = New System.Drawing.Point(264, 392)
        Me.BtnGaucheCoin.Name = "BtnGaucheCoin"
        Me.BtnGaucheCoin.Size = New System.Drawing.Size(25, 25)
        Me.BtnGaucheCoin.TabIndex = 20
        Me.BtnGaucheCoin.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.BtnGaucheCoin.UseVisualStyleBackColor = False
        '
        'BtnDroiteCoin
        '
        Me.BtnDroiteCoin.BackColor = System.Drawing.SystemColors.Control
        Me.BtnDroiteCoin.Cursor = System.Windows.Forms.Cursors.Default
        Me.BtnDroiteCoin.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BtnDroiteCoin.Image = CType(resources.GetObject("BtnDroiteCoin.Image"), System.Drawing.Image)
        Me.BtnDroiteCoin.Location = New System.Drawing.Point(296, 392)
        Me.BtnDroiteCoin.Name = "BtnDroiteCoin"
        Me.BtnDroiteCoin.Size = New System.Drawing.Size(25, 25)
        Me.BtnDroiteCoin.TabIndex = 21
        Me.BtnDroiteCoin.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.BtnDroiteCoin.UseVisualStyleBackColor = False
        '
        'BtnGaucheCentre
        '
        Me.BtnGaucheCentre.BackColor = System.Drawing.SystemColors.Control
        Me.BtnGaucheCentre.Cursor = System.Windows.Forms.Cursors.Default
        Me.BtnGaucheCentre.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BtnGaucheCentre.Image = CType(resources.GetObject("BtnGaucheCentre.Image"), System.Drawing.Image)
        Me.BtnGaucheCentre.Location = New System.Drawing.Point(136, 392)
        Me.BtnGaucheCentre.Name = "BtnGaucheCentre"
        Me.BtnGaucheCentre.Size = New System.Drawing.Size(25, 25)
        Me.BtnGaucheCentre.TabIndex = 16
        Me.BtnGaucheCentre.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.BtnGaucheCentre.UseVisualStyleBackColor = False
        '
        'BtnDroiteCentre
        '
        Me.BtnDroiteCentre.BackColor = System.Drawing.SystemColors.Control
        Me.BtnDroiteCentre.Cursor = System.Windows.Forms.Cursors.Default
        Me.BtnDroiteCentre.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BtnDroiteCentre.Image = CType(resources.GetObject("BtnDroiteCentre.Image"), System.Drawing.Image)
        Me.BtnDroiteCentre.Location = New System.Drawing.Point(168, 392)
        Me.BtnDroiteCentre.Name = "BtnDroiteCentre"
        Me.BtnDroiteCentre.Size = New System.Drawing.Size(25, 25)
        Me.BtnDroiteCentre.TabIndex = 17
        Me.BtnDroiteCentre.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.BtnDroiteCentre.UseVisualStyleBackColor = False
        '
        'Bas
        '
        Me.Bas.AcceptsReturn = True
        Me.Bas.BackColor = System.Drawing.SystemColors.Window
        Me.Bas.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Bas.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Bas.Location = New System.Drawing.Point(536, 368)
        Me.Bas.MaxLength = 0
        Me.Bas.Name = "Bas"
        Me.Bas.Size = New System.Drawing.Size(49, 20)
        Me.Bas.TabIndex = 15
        Me.Bas.Text = "Text1"
        Me.Bas.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Haut
        '
        Me.Haut.AcceptsReturn = True
        Me.Haut.BackColor = System.Drawing.SystemColors.Window
        Me.Haut.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Haut.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Haut.Location = New System.Drawing.Point(488, 368)
        Me.Haut.MaxLength = 0
        Me.Haut.Name = "Haut"
        Me.Haut.Size = New System.Drawing.Size(49, 20)
        Me.Haut.TabIndex = 14
        Me.Haut.Text = "Text1"
        Me.Haut.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Droite
        '
        Me.Droite.AcceptsReturn = True
        Me.Droite.BackColor = System.Drawing.SystemColors.Window
        Me.Droite.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Droite.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Droite.Location = New System.Drawing.Point(440, 368)
        Me.Droite.MaxLength = 0
        Me.Droite.Name = "Droite"
        Me.Droite.Size = New System.Drawing.Size(49, 20)
        Me.Droite.TabIndex = 13
        Me.Droite.Text = "Text1"
        Me.Droite.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Gauche
        '
        Me.Gauche.AcceptsReturn = True
        Me.Gauche.BackColor = System.Drawing.SystemColors.Window
        Me.Gauche.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Gauche.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Gauche.Location = New System.Drawing.Point(392, 368)
        Me.Gauche.MaxLength = 0
        Me.Gauche.Name = "Gauche"
        Me.Gauche.Size = New System.Drawing.Size(49, 20)
        Me.Gauche.TabIndex = 12
        Me.Gauche.Text = "Text1"
        Me.Gauche.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'X
        '
        Me.X.AcceptsReturn = True
        Me.X.BackColor = System.Drawing.SystemColors.Window
        Me.X.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.X.ForeColor = System.Drawing.SystemColors.WindowText
        Me.X.Location = New System.Drawing.Point(264, 368)
        Me.X.MaxLength = 0
        Me.X.Name = "X"
        Me.X.Size = New System.Drawing.Size(33, 20)
        Me.X.TabIndex = 8
        Me.X.Text = "Text2"
        Me.X.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'LstY
        '
        Me.LstY.BackColor = System.Drawing.SystemColors.Window
        Me.LstY.Cursor = System.Windows.Forms.Cursors.Default
        Me.LstY.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.LstY.ForeColor = System.Drawing.SystemColors.WindowText
        Me.LstY.Location = New System.Drawing.Point(360, 368)
        Me.LstY.Name = "LstY"
        Me.LstY.Size = New System.Drawing.Size(33, 21)
        Me.LstY.TabIndex = 11
        '
        'Y
        '
        Me.Y.AcceptsReturn = True
        Me.Y.BackColor = System.Drawing.SystemColors.Window
        Me.Y.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Y.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Y.Location = New System.Drawing.Point(328, 368)
        Me.Y.MaxLength = 0
        Me.Y.Name = "Y"
        Me.Y.Size = New System.Drawing.Size(33, 20)
        Me.Y.TabIndex = 10
        Me.Y.Text = "Text3"
        Me.Y.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'LstX
        '
        Me.LstX.BackColor = System.Drawing.SystemColors.Window
        Me.LstX.Cursor = System.Windows.Forms.Cursors.Default
        Me.LstX.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.LstX.ForeColor = System.Drawing.SystemColors.WindowText
        Me.LstX.Location = New System.Drawing.Point(296, 368)
        Me.LstX.Name = "LstX"
        Me.LstX.Size = New System.Drawing.Size(33, 21)
        Me.LstX.TabIndex = 9
        '
        'LstCartes
        '
        Me.LstCartes.BackColor = System.Drawing.SystemColors.Window
        Me.LstCartes.Cursor = System.Windows.Forms.Cursors.Default
        Me.LstCartes.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.LstCartes.ForeColor = System.Drawing.SystemColors.WindowText
        Me.LstCartes.Location = New System.Drawing.Point(40, 368)
        Me.LstCartes.Name = "LstCartes"
        Me.LstCartes.Size = New System.Drawing.Size(97, 21)
        Me.LstCartes.Sorted = True
        Me.LstCartes.TabIndex = 3
        '
        'LstXC
        '
        Me.LstXC.BackColor = System.Drawing.SystemColors.Window
        Me.LstXC.Cursor = System.Windows.Forms.Cursors.Default
        Me.LstXC.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.LstXC.ForeColor = System.Drawing.SystemColors.WindowText
        Me.LstXC.Location = New System.Drawing.Point(168, 368)
        Me.LstXC.Name = "LstXC"
        Me.LstXC.Size = New System.Drawing.Size(33, 21)
        Me.LstXC.TabIndex = 5
        '
        'YC
        '
        Me.YC.AcceptsReturn = True
        Me.YC.BackColor = System.Drawing.SystemColors.Window
        Me.YC.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.YC.ForeColor = System.Drawing.SystemColors.WindowText
        Me.YC.Location = New System.Drawing.Point(200, 368)
        Me.YC.MaxLength = 0
        Me.YC.Name = "YC"
        Me.YC.Size = New System.Drawing.Size(33, 20)
        Me.YC.TabIndex = 6
        Me.YC.Text = "Text3"
        Me.YC.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'LstYC
        '
        Me.LstYC.BackColor = System.Drawing.SystemColors.Window
        Me.LstYC.Cursor = System.Windows.Forms.Cursors.Default
        Me.LstYC.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.LstYC.ForeColor = System.Drawing.SystemColors.WindowText
        Me.LstYC.Location = New System.Drawing.Point(232, 368)
        Me.LstYC.Name = "LstYC"
        Me.LstYC.Size = New System.Drawing.Size(33, 21)
        Me.LstYC.TabIndex = 7
        '
        'XC
        '
        Me.XC.AcceptsReturn = True
        Me.XC.BackColor = System.Drawing.SystemColors.Window
        Me.XC.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.XC.ForeColor = System.Drawing.SystemColors.WindowText
        Me.XC.Location = New System.Drawing.Point(136, 368)
        Me.XC.MaxLength = 0
        Me.XC.Name = "XC"
        Me.XC.Size = New System.Drawing.Size(33, 20)
        Me.XC.TabIndex = 4
        Me.XC.Text = "Text2"
        Me.XC.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'BtnSupprimer
        '
        Me.BtnSupprimer.BackColor = System.Drawing.SystemColors.Control
        Me.BtnSupprimer.Cursor = System.Windows.Forms.Cursors.Default
        Me.BtnSupprimer.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BtnSupprimer.Location = New System.Drawing.Point(320, 434)
        Me.BtnSupprimer.Name = "BtnSupprimer"
        Me.BtnSupprimer.Size = New System.Drawing.Size(65, 25)
        Me.BtnSupprimer.TabIndex = 26
        Me.BtnSupprimer.Text = "supp"
        Me.BtnSupprimer.UseVisualStyleBackColor = False
        '
        'BtnModifier
        '
        Me.BtnModifier.BackColor = System.Drawing.SystemColors.Control
        Me.BtnModifier.Cursor = System.Windows.Forms.Cursors.Default
        Me.BtnModifier.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BtnModifier.Location = New System.Drawing.Point(228, 434)
        Me.BtnModifier.Name = "BtnModifier"
        Me.BtnModifier.Size = New System.Drawing.Size(65, 25)
        Me.BtnModifier.TabIndex = 25
        Me.BtnModifier.Text = "modif"
        Me.BtnModifier.UseVisualStyleBackColor = False
        '
        'BtnAjouter
        '
        Me.BtnAjouter.BackColor = System.Drawing.SystemColors.Control
        Me.BtnAjouter.Cursor = System.Windows.Forms.Cursors.Default
        Me.BtnAjouter.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BtnAjouter.Location = New System.Drawing.Point(136, 434)
        Me.BtnAjouter.Name = "BtnAjouter"
        Me.BtnAjouter.Size = New System.Drawing.Size(65, 25)
        Me.BtnAjouter.TabIndex = 24
        Me.BtnAjouter.Text = "ajout"
        Me.BtnAjouter.UseVisualStyleBackColor = False
        '
        'BtnOk
        '
        Me.BtnOk.BackColor = System.Drawing.SystemColors.Control
        Me.BtnOk.Cursor = System.Windows.Forms.Cursors.Default
        Me.BtnOk.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BtnOk.Image = My.Resources.Resources.IcoQuitte
        Me.BtnOk.Location = New System.Drawing.Point(536, 434)
        Me.BtnOk.Name = "BtnOk"
        Me.BtnOk.Size = New System.Drawing.Size(65, 25)
        Me.BtnOk.TabIndex = 27
        Me.BtnOk.UseVisualStyleBackColor = False
        '
        'ListeCartes
        '
        Me.ListeCartes.BackColor = System.Drawing.SystemColors.Window
        Me.ListeCartes.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me._ListeCartes_ColumnHeader_1, Me._ListeCartes_ColumnHeader_2, Me._ListeCartes_ColumnHeader_3, Me._ListeCartes_ColumnHeader_4, Me._ListeCartes_ColumnHeader_5, Me._ListeCartes_ColumnHeader_6, Me._ListeCartes_ColumnHeader_7, Me._ListeCartes_ColumnHeader_8, Me._ListeCartes_ColumnHeader_9, Me._ListeCartes_ColumnHeader_10, Me._ListeCartes_ColumnHeader_11, Me._ListeCartes_ColumnHeader_12, Me._ListeCartes_ColumnHeader_13, Me._ListeCartes_ColumnHeader_14, Me._ListeCartes_ColumnHeader_15})
        Me.ListeCartes.ForeColor = System.Drawing.SystemColors.WindowText
        Me.ListeCartes.FullRowSelect = True
        Me.ListeCartes.GridLines = True
        Me.ListeCartes.LabelWrap = False
        Me.ListeCartes.Location = New System.Drawing.Point(8, 17)
        Me.ListeCartes.Name = "ListeCartes"
        Me.ListeCartes.Size = New System.Drawing.Size(596, 345)
        Me.ListeCartes.TabIndex = 0
        Me.ListeCartes.UseCompatibleStateImageBehavior = False
        Me.ListeCartes.View = System.Windows.Forms.View.Details
        '
        '_ListeCartes_ColumnHeader_1
        '
        Me._ListeCartes_ColumnHeader_1.Text = "NumFormat"
        Me._ListeCartes_ColumnHeader_1.Width = 0
        '
        '_ListeCartes_ColumnHeader_2
        '
        Me._ListeCartes_ColumnHeader_2.Text = ""
        Me._ListeCartes_ColumnHeader_2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me._ListeCartes_ColumnHeader_2.Width = 30
        '
        '_ListeCartes_ColumnHeader_3
        '
        Me._ListeCartes_ColumnHeader_3.Text = "nom"
        Me._ListeCartes_ColumnHeader_3.Width = 96
        '
        '_ListeCartes_ColumnHeader_4
        '
        Me._ListeCartes_ColumnHeader_4.Text = "XC"
        Me._ListeCartes_ColumnHeader_4.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me._ListeCartes_ColumnHeader_4.Width = 64
        '
        '_ListeCartes_ColumnHeader_5
        '
        Me._ListeCartes_ColumnHeader_5.Text = "valXC"
        Me._ListeCartes_ColumnHeader_5.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me._ListeCartes_ColumnHeader_5.Width = 0
        '
        '_ListeCartes_ColumnHeader_6
        '
        Me._ListeCartes_ColumnHeader_6.Text = "YC"
        Me._ListeCartes_ColumnHeader_6.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me._ListeCartes_ColumnHeader_6.Width = 64
        '
        '_ListeCartes_ColumnHeader_7
        '
        Me._ListeCartes_ColumnHeader_7.Text = "valYC"
        Me._ListeCartes_ColumnHeader_7.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me._ListeCartes_ColumnHeader_7.Width = 0
        '
        '_ListeCartes_ColumnHeader_8
        '
        Me._ListeCartes_ColumnHeader_8.Text = "X"
        Me._ListeCartes_ColumnHeader_8.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me._ListeCartes_ColumnHeader_8.Width = 64
        '
        '_ListeCartes_ColumnHeader_9
        '
        Me._ListeCartes_ColumnHeader_9.Text = "valX"
        Me._ListeCartes_ColumnHeader_9.Width = 0
        '
        '_ListeCartes_ColumnHeader_10
        '
        Me._ListeCartes_ColumnHeader_10.Text = "Y"
        Me._ListeCartes_ColumnHeader_10.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me._ListeCartes_ColumnHeader_10.Width = 64
        '
        '_ListeCartes_ColumnHeader_11
        '
        Me._ListeCartes_ColumnHeader_11.Text = "valY"
        Me._ListeCartes_ColumnHeader_11.Width = 0
        '
        '_ListeCartes_ColumnHeader_12
        '
        Me._ListeCartes_ColumnHeader_12.Text = "gauche"
        Me._ListeCartes_ColumnHeader_12.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me._ListeCartes_ColumnHeader_12.Width = 48
        '
        '_ListeCartes_ColumnHeader_13
        '
        Me._ListeCartes_ColumnHeader_13.Text = "droite"
        Me._ListeCartes_ColumnHeader_13.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me._ListeCartes_ColumnHeader_13.Width = 48
        '
        '_ListeCartes_ColumnHeader_14
        '
        Me._ListeCartes_ColumnHeader_14.Text = "haut"
        Me._ListeCartes_ColumnHeader_14.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me._ListeCartes_ColumnHeader_14.Width = 48
        '
        '_ListeCartes_ColumnHeader_15
        '
        Me._ListeCartes_ColumnHeader_15.Text = "bas"
        Me._ListeCartes_ColumnHeader_15.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me._ListeCartes_ColumnHeader_15.Width = 48
        '
        'TxtCoin
        '
        Me.TxtCoin.BackColor = System.Drawing.SystemColors.Control
        Me.TxtCoin.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.TxtCoin.Cursor = System.Windows.Forms.Cursors.Default
        Me.TxtCoin.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtCoin.Location = New System.Drawing.Point(264, 0)
        Me.TxtCoin.Name = "TxtCoin"
        Me.TxtCoin.Size = New System.Drawing.Size(128, 17)
        Me.TxtCoin.TabIndex = 2
        Me.TxtCoin.Text = "coin"
        Me.TxtCoin.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'TxtCentre
        '
        Me.TxtCentre.BackColor = System.Drawing.SystemColors.Control
        Me.TxtCentre.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.TxtCentre.Cursor = System.Windows.Forms.Cursors.Default
        Me.TxtCentre.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtCentre.Location = New System.Drawing.Point(136, 0)
        Me.TxtCentre.Name = "TxtCentre"
        Me.TxtCentre.Size = New System.Drawing.Size(128, 17)
        Me.TxtCentre.TabIndex = 1
        Me.TxtCentre.Text = "centre"
        Me.TxtCentre.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'FenGestCartes
        '
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.ClientSize = New System.Drawing.Size(613, 471)
        Me.ControlBox = False
        Me.Controls.Add(Me.BtnHautCentre)
        Me.Controls.Add(Me.BtnBasCentre)
        Me.Controls.Add(Me.BtnBasCoin)
        Me.Controls.Add(Me.BtnHautCoin)
        Me.Controls.Add(Me.BtnGaucheCoin)
        Me.Controls.Add(Me.BtnDroiteCoin)
        Me.Controls.Add(Me.BtnGaucheCentre)
        Me.Controls.Add(Me.BtnDroiteCentre)
        Me.Controls.Add(Me.Bas)
        Me.Controls.Add(Me.Haut)
        Me.Controls.Add(Me.Droite)
        Me.Controls.Add(Me.Gauche)
        Me.Controls.Add(Me.X)
        Me.Controls.Add(Me.LstY)
        Me.Controls.Add(Me.Y)
        Me.Controls.Add(Me.LstX)
        Me.Controls.Add(Me.LstCartes)
        Me.Controls.Add(Me.LstXC)
        Me.Controls.Add(Me.YC)
        Me.Controls.Add(Me.LstYC)
        Me.Controls.Add(Me.XC)
        Me.Controls.Add(Me.BtnSupprimer)
        Me.Controls.Add(Me.BtnModifier)
        Me.Controls.Add(Me.BtnAjouter)
        Me.Controls.Add(Me.BtnOk)
        Me.Controls.Add(Me.ListeCartes)
        Me.Controls.Add(Me.TxtCoin)
        Me.Controls.Add(Me.TxtCentre)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.Location = New System.Drawing.Point(3, 22)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FenGestCartes"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "images"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
#End Region
End Class
