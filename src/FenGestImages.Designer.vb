<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FenGestImages
#Region "Code généré par le Concepteur Windows Form "
	
	Public Sub New()
		MyBase.New()
		'Cet appel est requis par le Concepteur Windows Form.
		InitializeComponent()
	End Sub
	
	'La méthode substituée Dispose a pour effet de nettoyer la liste des composants.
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
    Public WithEvents BtnDroiteCentre As System.Windows.Forms.Button
    Public WithEvents BtnGaucheCentre As System.Windows.Forms.Button
    Public WithEvents BtnDroiteCoin As System.Windows.Forms.Button
    Public WithEvents BtnGaucheCoin As System.Windows.Forms.Button
    Public WithEvents BtnHautCoin As System.Windows.Forms.Button
    Public WithEvents BtnBasCoin As System.Windows.Forms.Button
    Public WithEvents BtnBasCentre As System.Windows.Forms.Button
    Public WithEvents BtnHautCentre As System.Windows.Forms.Button
    Public WithEvents ELong As System.Windows.Forms.TextBox
    Public WithEvents EY As System.Windows.Forms.TextBox
    Public WithEvents EXB As System.Windows.Forms.TextBox
    Public WithEvents EXA As System.Windows.Forms.TextBox
    Public WithEvents Remarque As System.Windows.Forms.TextBox
    Public WithEvents X As System.Windows.Forms.TextBox
    Public WithEvents LstY As System.Windows.Forms.ComboBox
    Public WithEvents Y As System.Windows.Forms.TextBox
    Public WithEvents LstX As System.Windows.Forms.ComboBox
    Public WithEvents LstImg As System.Windows.Forms.ComboBox
    Public WithEvents LstNumAuteurs As System.Windows.Forms.ComboBox
    Public WithEvents LstAuteurs As System.Windows.Forms.ComboBox
    Public WithEvents Phase As System.Windows.Forms.TextBox
    Public WithEvents LstXC As System.Windows.Forms.ComboBox
    Public WithEvents YC As System.Windows.Forms.TextBox
    Public WithEvents LstYC As System.Windows.Forms.ComboBox
    Public WithEvents XC As System.Windows.Forms.TextBox
    Public WithEvents BtnSupprimer As System.Windows.Forms.Button
    Public WithEvents BtnModifier As System.Windows.Forms.Button
    Public WithEvents BtnAjouter As System.Windows.Forms.Button
    Public WithEvents BtnOk As System.Windows.Forms.Button
    Public WithEvents _ListeImages_ColumnHeader_1 As System.Windows.Forms.ColumnHeader
    Public WithEvents _ListeImages_ColumnHeader_2 As System.Windows.Forms.ColumnHeader
    Public WithEvents _ListeImages_ColumnHeader_3 As System.Windows.Forms.ColumnHeader
    Public WithEvents _ListeImages_ColumnHeader_4 As System.Windows.Forms.ColumnHeader
    Public WithEvents _ListeImages_ColumnHeader_5 As System.Windows.Forms.ColumnHeader
    Public WithEvents _ListeImages_ColumnHeader_6 As System.Windows.Forms.ColumnHeader
    Public WithEvents _ListeImages_ColumnHeader_7 As System.Windows.Forms.ColumnHeader
    Public WithEvents _ListeImages_ColumnHeader_8 As System.Windows.Forms.ColumnHeader
    Public WithEvents _ListeImages_ColumnHeader_9 As System.Windows.Forms.ColumnHeader
    Public WithEvents _ListeImages_ColumnHeader_10 As System.Windows.Forms.ColumnHeader
    Public WithEvents _ListeImages_ColumnHeader_11 As System.Windows.Forms.ColumnHeader
    Public WithEvents _ListeImages_ColumnHeader_12 As System.Windows.Forms.ColumnHeader
    Public WithEvents _ListeImages_ColumnHeader_13 As System.Windows.Forms.ColumnHeader
    Public WithEvents _ListeImages_ColumnHeader_14 As System.Windows.Forms.ColumnHeader
    Public WithEvents _ListeImages_ColumnHeader_15 As System.Windows.Forms.ColumnHeader
    Public WithEvents _ListeImages_ColumnHeader_16 As System.Windows.Forms.ColumnHeader
    Public WithEvents _ListeImages_ColumnHeader_17 As System.Windows.Forms.ColumnHeader
    Public WithEvents _ListeImages_ColumnHeader_18 As System.Windows.Forms.ColumnHeader
    Public WithEvents ListeImages As System.Windows.Forms.ListView
    Public WithEvents TxtEchelle As System.Windows.Forms.Label
    Public WithEvents TxtCoin As System.Windows.Forms.Label
    Public WithEvents TxtCentre As System.Windows.Forms.Label
    Public WithEvents BtnRotation As System.Windows.Forms.Button
    'REMARQUE : la procédure suivante est requise par le Concepteur Windows Form
    'Elle peut être modifiée à l'aide du Concepteur Windows Form.  
    'Ne la modifiez pas à l'aide de l'éditeur de code.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FenGestImages))
        Me.ToolTip = New System.Windows.Forms.ToolTip(Me.components)
        Me.BtnDroiteCentre = New System.Windows.Forms.Button()
        Me.BtnGaucheCentre = New System.Windows.Forms.Button()
        Me.BtnDroiteCoin = New System.Windows.Forms.Button()
        Me.BtnGaucheCoin = New System.Windows.Forms.Button()
        Me.BtnHautCoin = New System.Windows.Forms.Button()
        Me.BtnBasCoin = New System.Windows.Forms.Button()
        Me.BtnBasCentre = New System.Windows.Forms.Button()
        Me.BtnHautCentre = New System.Windows.Forms.Button()
        Me.ELong = New System.Windows.Forms.TextBox()
        Me.EY = New System.Windows.Forms.TextBox()
        Me.EXB = New System.Windows.Forms.TextBox()
        Me.EXA = New System.Windows.Forms.TextBox()
        Me.Remarque = New System.Windows.Forms.TextBox()
        Me.X = New System.Windows.Forms.TextBox()
        Me.LstY = New System.Windows.Forms.ComboBox()
        Me.Y = New System.Windows.Forms.TextBox()
        Me.LstX = New System.Windows.Forms.ComboBox()
        Me.LstImg = New System.Windows.Forms.ComboBox()
        Me.LstNumAuteurs = New System.Windows.Forms.ComboBox()
        Me.LstAuteurs = New System.Windows.Forms.ComboBox()
        Me.Phase = New System.Windows.Forms.TextBox()
        Me.LstXC = New System.Windows.Forms.ComboBox()
        Me.YC = New System.Windows.Forms.TextBox()
        Me.LstYC = New System.Windows.Forms.ComboBox()
        Me.XC = New System.Windows.Forms.TextBox()
        Me.BtnSupprimer = New System.Windows.Forms.Button()
        Me.BtnModifier = New System.Windows.Forms.Button()
        Me.BtnAjouter = New System.Windows.Forms.Button()
        Me.BtnOk = New System.Windows.Forms.Button()
        Me.ListeImages = New System.Windows.Forms.ListView()
        Me._ListeImages_ColumnHeader_1 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me._ListeImages_ColumnHeader_2 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me._ListeImages_ColumnHeader_3 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me._ListeImages_ColumnHeader_4 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me._ListeImages_ColumnHeader_5 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me._ListeImages_ColumnHeader_6 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me._ListeImages_ColumnHeader_7 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me._ListeImages_ColumnHeader_8 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me._ListeImages_ColumnHeader_9 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me._ListeImages_ColumnHeader_10 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me._ListeImages_ColumnHeader_11 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me._ListeImages_ColumnHeader_12 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me._ListeImages_ColumnHeader_13 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me._ListeImages_ColumnHeader_14 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me._ListeImages_ColumnHeader_15 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me._ListeImages_ColumnHeader_16 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me._ListeImages_ColumnHeader_17 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me._ListeImages_ColumnHeader_18 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.TxtEchelle = New System.Windows.Forms.Label()
        Me.TxtCoin = New System.Windows.Forms.Label()
        Me.TxtCentre = New System.Windows.Forms.Label()
        Me.BtnRotation = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'ToolTip
        '
        Me.ToolTip.IsBalloon = True
        '
        'BtnDroiteCentre
        '
        Me.BtnDroiteCentre.BackColor = System.Drawing.SystemColors.Control
        Me.BtnDroiteCentre.Cursor = System.Windows.Forms.Cursors.Default
        Me.BtnDroiteCentre.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BtnDroiteCentre.Image = CType(resources.GetObject("BtnDroiteCentre.Image"), System.Drawing.Image)
        Me.BtnDroiteCentre.Location = New System.Drawing.Point(168, 400)
        Me.BtnDroiteCentre.Name = "BtnDroiteCentre"
        Me.BtnDroiteCentre.Size = New System.Drawing.Size(25, 25)
        Me.BtnDroiteCentre.TabIndex = 22
        Me.BtnDroiteCentre.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.BtnDroiteCentre.UseVisualStyleBackColor = False
        '
        'BtnGaucheCentre
        '
        Me.BtnGaucheCentre.BackColor = System.Drawing.SystemColors.Control
        Me.BtnGaucheCentre.Cursor = System.Windows.Forms.Cursors.Default
        Me.BtnGaucheCentre.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BtnGaucheCentre.Image = CType(resources.GetObject("BtnGaucheCentre.Image"), System.Drawing.Image)
        Me.BtnGaucheCentre.Location = New System.Drawing.Point(136, 400)
        Me.BtnGaucheCentre.Name = "BtnGaucheCentre"
        Me.BtnGaucheCentre.Size = New System.Drawing.Size(25, 25)
        Me.BtnGaucheCentre.TabIndex = 21
        Me.BtnGaucheCentre.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.BtnGaucheCentre.UseVisualStyleBackColor = False
        '
        'BtnDroiteCoin
        '
        Me.BtnDroiteCoin.BackColor = System.Drawing.SystemColors.Control
        Me.BtnDroiteCoin.Cursor = System.Windows.Forms.Cursors.Default
        Me.BtnDroiteCoin.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BtnDroiteCoin.Image = CType(resources.GetObject("BtnDroiteCoin.Image"), System.Drawing.Image)
        Me.BtnDroiteCoin.Location = New System.Drawing.Point(296, 400)
        Me.BtnDroiteCoin.Name = "BtnDroiteCoin"
        Me.BtnDroiteCoin.Size = New System.Drawing.Size(25, 25)
        Me.BtnDroiteCoin.TabIndex = 26
        Me.BtnDroiteCoin.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.BtnDroiteCoin.UseVisualStyleBackColor = False
        '
        'BtnGaucheCoin
        '
        Me.BtnGaucheCoin.BackColor = System.Drawing.SystemColors.Control
        Me.BtnGaucheCoin.Cursor = System.Windows.Forms.Cursors.Default
        Me.BtnGaucheCoin.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BtnGaucheCoin.Image = CType(resources.GetObject("BtnGaucheCoin.Image"), System.Drawing.Image)
        Me.BtnGaucheCoin.Location = New System.Drawing.Point(264, 400)
        Me.BtnGaucheCoin.Name = "BtnGaucheCoin"
        Me.BtnGaucheCoin.Size = New System.Drawing.Size(25, 25)
        Me.BtnGaucheCoin.TabIndex = 25
        Me.BtnGaucheCoin.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.BtnGaucheCoin.UseVisualStyleBackColor = False
        '
        'BtnHautCoin
        '
        Me.BtnHautCoin.BackColor = System.Drawing.SystemColors.Control
        Me.BtnHautCoin.Cursor = System.Windows.Forms.Cursors.Default
        Me.BtnHautCoin.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BtnHautCoin.Image = CType(resources.GetObject("BtnHautCoin.Image"), System.Drawing.Image)
        Me.BtnHautCoin.Location = New System.Drawing.Point(328, 400)
        Me.BtnHautCoin.Name = "BtnHautCoin"
        Me.BtnHautCoin.Size = New System.Drawing.Size(25, 25)
        Me.BtnHautCoin.TabIndex = 27
        Me.BtnHautCoin.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.BtnHautCoin.UseVisualStyleBackColor = False
        '
        'BtnBasCoin
        '
        Me.BtnBasCoin.BackColor = System.Drawing.SystemColors.Control
        Me.BtnBasCoin.Cursor = System.Windows.Forms.Cursors.Default
        Me.BtnBasCoin.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BtnBasCoin.Image = CType(resources.GetObject("BtnBasCoin.Image"), System.Drawing.Image)
        Me.BtnBasCoin.Location = New System.Drawing.Point(360, 400)
        Me.BtnBasCoin.Name = "BtnBasCoin"
        Me.BtnBasCoin.Size = New System.Drawing.Size(25, 25)
        Me.BtnBasCoin.TabIndex = 28
        Me.BtnBasCoin.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.BtnBasCoin.UseVisualStyleBackColor = False
        '
        'BtnBasCentre
        '
        Me.BtnBasCentre.BackColor = System.Drawing.SystemColors.Control
        Me.BtnBasCentre.Cursor = System.Windows.Forms.Cursors.Default
        Me.BtnBasCentre.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BtnBasCentre.Image = CType(resources.GetObject("BtnBasCentre.Image"), System.Drawing.Image)
        Me.BtnBasCentre.Location = New System.Drawing.Point(232, 400)
        Me.BtnBasCentre.Name = "BtnBasCentre"
        Me.BtnBasCentre.Size = New System.Drawing.Size(25, 25)
        Me.BtnBasCentre.TabIndex = 24
        Me.BtnBasCentre.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.BtnBasCentre.UseVisualStyleBackColor = False
        '
        'BtnHautCentre
        '
        Me.BtnHautCentre.BackColor = System.Drawing.SystemColors.Control
        Me.BtnHautCentre.Cursor = System.Windows.Forms.Cursors.Default
        Me.BtnHautCentre.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BtnHautCentre.Image = CType(resources.GetObject("BtnHautCentre.Image"), System.Drawing.Image)
        Me.BtnHautCentre.Location = New System.Drawing.Point(200, 400)
        Me.BtnHautCentre.Name = "BtnHautCentre"
        Me.BtnHautCentre.Size = New System.Drawing.Size(25, 25)
        Me.BtnHautCentre.TabIndex = 23
        Me.BtnHautCentre.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.BtnHautCentre.UseVisualStyleBackColor = False
        '
        'ELong
        '
        Me.ELong.AcceptsReturn = True
        Me.ELong.BackColor = System.Drawing.SystemColors.Window
        Me.ELong.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.ELong.ForeColor = System.Drawing.SystemColors.WindowText
        Me.ELong.Location = New System.Drawing.Point(768, 368)
        Me.ELong.MaxLength = 0
        Me.ELong.Name = "ELong"
        Me.ELong.Size = New System.Drawing.Size(57, 20)
        Me.ELong.TabIndex = 19
        Me.ELong.Text = "elong"
        Me.ELong.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'EY
        '
        Me.EY.AcceptsReturn = True
        Me.EY.BackColor = System.Drawing.SystemColors.Window
        Me.EY.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.EY.ForeColor = System.Drawing.SystemColors.WindowText
        Me.EY.Location = New System.Drawing.Point(728, 368)
        Me.EY.MaxLength = 0
        Me.EY.Name = "EY"
        Me.EY.Size = New System.Drawing.Size(41, 20)
        Me.EY.TabIndex = 18
        Me.EY.Text = "ey"
        Me.EY.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'EXB
        '
        Me.EXB.AcceptsReturn = True
        Me.EXB.BackColor = System.Drawing.SystemColors.Window
        Me.EXB.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.EXB.ForeColor = System.Drawing.SystemColors.WindowText
        Me.EXB.Location = New System.Drawing.Point(688, 368)
        Me.EXB.MaxLength = 0
        Me.EXB.Name = "EXB"
        Me.EXB.Size = New System.Drawing.Size(41, 20)
        Me.EXB.TabIndex = 17
        Me.EXB.Text = "exb"
        Me.EXB.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'EXA
        '
        Me.EXA.AcceptsReturn = True
        Me.EXA.BackColor = System.Drawing.SystemColors.Window
        Me.EXA.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.EXA.ForeColor = System.Drawing.SystemColors.WindowText
        Me.EXA.Location = New System.Drawing.Point(648, 368)
        Me.EXA.MaxLength = 0
        Me.EXA.Name = "EXA"
        Me.EXA.Size = New System.Drawing.Size(41, 20)
        Me.EXA.TabIndex = 16
        Me.EXA.Text = "exa"
        Me.EXA.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Remarque
        '
        Me.Remarque.AcceptsReturn = True
        Me.Remarque.BackColor = System.Drawing.SystemColors.Window
        Me.Remarque.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Remarque.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Remarque.Location = New System.Drawing.Point(512, 368)
        Me.Remarque.MaxLength = 0
        Me.Remarque.Name = "Remarque"
        Me.Remarque.Size = New System.Drawing.Size(137, 20)
        Me.Remarque.TabIndex = 15
        Me.Remarque.Text = "rem"
        Me.Remarque.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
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
        Me.X.TabIndex = 9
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
        Me.LstY.TabIndex = 12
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
        Me.Y.TabIndex = 11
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
        Me.LstX.TabIndex = 10
        '
        'LstImg
        '
        Me.LstImg.BackColor = System.Drawing.SystemColors.Window
        Me.LstImg.Cursor = System.Windows.Forms.Cursors.Default
        Me.LstImg.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.LstImg.ForeColor = System.Drawing.SystemColors.WindowText
        Me.LstImg.Location = New System.Drawing.Point(8, 368)
        Me.LstImg.Name = "LstImg"
        Me.LstImg.Size = New System.Drawing.Size(129, 21)
        Me.LstImg.Sorted = True
        Me.LstImg.TabIndex = 4
        '
        'LstNumAuteurs
        '
        Me.LstNumAuteurs.BackColor = System.Drawing.SystemColors.Window
        Me.LstNumAuteurs.Cursor = System.Windows.Forms.Cursors.Default
        Me.LstNumAuteurs.ForeColor = System.Drawing.SystemColors.WindowText
        Me.LstNumAuteurs.Location = New System.Drawing.Point(28, 405)
        Me.LstNumAuteurs.Name = "LstNumAuteurs"
        Me.LstNumAuteurs.Size = New System.Drawing.Size(65, 21)
        Me.LstNumAuteurs.TabIndex = 20
        Me.LstNumAuteurs.TabStop = False
        Me.LstNumAuteurs.Text = "Combo1"
        Me.LstNumAuteurs.Visible = False
        '
        'LstAuteurs
        '
        Me.LstAuteurs.BackColor = System.Drawing.SystemColors.Window
        Me.LstAuteurs.Cursor = System.Windows.Forms.Cursors.Default
        Me.LstAuteurs.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.LstAuteurs.ForeColor = System.Drawing.SystemColors.WindowText
        Me.LstAuteurs.Location = New System.Drawing.Point(432, 368)
        Me.LstAuteurs.Name = "LstAuteurs"
        Me.LstAuteurs.Size = New System.Drawing.Size(81, 21)
        Me.LstAuteurs.Sorted = True
        Me.LstAuteurs.TabIndex = 14
        '
        'Phase
        '
        Me.Phase.AcceptsReturn = True
        Me.Phase.BackColor = System.Drawing.SystemColors.Window
        Me.Phase.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Phase.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Phase.Location = New System.Drawing.Point(392, 368)
        Me.Phase.MaxLength = 0
        Me.Phase.Name = "Phase"
        Me.Phase.Size = New System.Drawing.Size(41, 20)
        Me.Phase.TabIndex = 13
        Me.Phase.Text = "ph"
        Me.Phase.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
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
        Me.LstXC.TabIndex = 6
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
        Me.YC.TabIndex = 7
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
        Me.LstYC.TabIndex = 8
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
        Me.XC.TabIndex = 5
        Me.XC.Text = "Text2"
        Me.XC.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'BtnSupprimer
        '
        Me.BtnSupprimer.BackColor = System.Drawing.SystemColors.Control
        Me.BtnSupprimer.Cursor = System.Windows.Forms.Cursors.Default
        Me.BtnSupprimer.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BtnSupprimer.Location = New System.Drawing.Point(592, 402)
        Me.BtnSupprimer.Name = "BtnSupprimer"
        Me.BtnSupprimer.Size = New System.Drawing.Size(65, 25)
        Me.BtnSupprimer.TabIndex = 31
        Me.BtnSupprimer.Text = "supp"
        Me.BtnSupprimer.UseVisualStyleBackColor = False
        '
        'BtnModifier
        '
        Me.BtnModifier.BackColor = System.Drawing.SystemColors.Control
        Me.BtnModifier.Cursor = System.Windows.Forms.Cursors.Default
        Me.BtnModifier.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BtnModifier.Location = New System.Drawing.Point(500, 402)
        Me.BtnModifier.Name = "BtnModifier"
        Me.BtnModifier.Size = New System.Drawing.Size(65, 25)
        Me.BtnModifier.TabIndex = 30
        Me.BtnModifier.Text = "modif"
        Me.BtnModifier.UseVisualStyleBackColor = False
        '
        'BtnAjouter
        '
        Me.BtnAjouter.BackColor = System.Drawing.SystemColors.Control
        Me.BtnAjouter.Cursor = System.Windows.Forms.Cursors.Default
        Me.BtnAjouter.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BtnAjouter.Location = New System.Drawing.Point(408, 402)
        Me.BtnAjouter.Name = "BtnAjouter"
        Me.BtnAjouter.Size = New System.Drawing.Size(65, 25)
        Me.BtnAjouter.TabIndex = 29
        Me.BtnAjouter.Text = "ajout"
        Me.BtnAjouter.UseVisualStyleBackColor = False
        '
        'BtnOk
        '
        Me.BtnOk.BackColor = System.Drawing.SystemColors.Control
        Me.BtnOk.Cursor = System.Windows.Forms.Cursors.Default
        Me.BtnOk.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BtnOk.Image = My.Resources.Resources.IcoQuitte
        Me.BtnOk.Location = New System.Drawing.Point(776, 402)
        Me.BtnOk.Name = "BtnOk"
        Me.BtnOk.Size = New System.Drawing.Size(65, 25)
        Me.BtnOk.TabIndex = 33
        Me.BtnOk.UseVisualStyleBackColor = False
        '
        'ListeImages
        '
        Me.ListeImages.BackColor = System.Drawing.SystemColors.Window
        Me.ListeImages.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me._ListeImages_ColumnHeader_1, Me._ListeImages_ColumnHeader_2, Me._ListeImages_ColumnHeader_3, Me._ListeImages_ColumnHeader_4, Me._ListeImages_ColumnHeader_5, Me._ListeImages_ColumnHeader_6, Me._ListeImages_ColumnHeader_7, Me._ListeImages_ColumnHeader_8, Me._ListeImages_ColumnHeader_9, Me._ListeImages_ColumnHeader_10, Me._ListeImages_ColumnHeader_11, Me._ListeImages_ColumnHeader_12, Me._ListeImages_ColumnHeader_13, Me._ListeImages_ColumnHeader_14, Me._ListeImages_ColumnHeader_15, Me._ListeImages_ColumnHeader_16, Me._ListeImages_ColumnHeader_17, Me._ListeImages_ColumnHeader_18})
        Me.ListeImages.ForeColor = System.Drawing.SystemColors.WindowText
        Me.ListeImages.FullRowSelect = True
        Me.ListeImages.GridLines = True
        Me.ListeImages.LabelWrap = False
        Me.ListeImages.Location = New System.Drawing.Point(8, 16)
        Me.ListeImages.Name = "ListeImages"
        Me.ListeImages.Size = New System.Drawing.Size(835, 345)
        Me.ListeImages.TabIndex = 0
        Me.ListeImages.UseCompatibleStateImageBehavior = False
        Me.ListeImages.View = System.Windows.Forms.View.Details
        '
        '_ListeImages_ColumnHeader_1
        '
        Me._ListeImages_ColumnHeader_1.Text = "Num"
        Me._ListeImages_ColumnHeader_1.Width = 0
        '
        '_ListeImages_ColumnHeader_2
        '
        Me._ListeImages_ColumnHeader_2.Text = "nom"
        Me._ListeImages_ColumnHeader_2.Width = 126
        '
        '_ListeImages_ColumnHeader_3
        '
        Me._ListeImages_ColumnHeader_3.Text = "XC"
        Me._ListeImages_ColumnHeader_3.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me._ListeImages_ColumnHeader_3.Width = 64
        '
        '_ListeImages_ColumnHeader_4
        '
        Me._ListeImages_ColumnHeader_4.Text = "valXC"
        Me._ListeImages_ColumnHeader_4.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me._ListeImages_ColumnHeader_4.Width = 0
        '
        '_ListeImages_ColumnHeader_5
        '
        Me._ListeImages_ColumnHeader_5.Text = "YC"
        Me._ListeImages_ColumnHeader_5.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me._ListeImages_ColumnHeader_5.Width = 64
        '
        '_ListeImages_ColumnHeader_6
        '
        Me._ListeImages_ColumnHeader_6.Text = "valYC"
        Me._ListeImages_ColumnHeader_6.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me._ListeImages_ColumnHeader_6.Width = 0
        '
        '_ListeImages_ColumnHeader_7
        '
        Me._ListeImages_ColumnHeader_7.Text = "X"
        Me._ListeImages_ColumnHeader_7.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me._ListeImages_ColumnHeader_7.Width = 64
        '
        '_ListeImages_ColumnHeader_8
        '
        Me._ListeImages_ColumnHeader_8.Text = "valX"
        Me._ListeImages_ColumnHeader_8.Width = 0
        '
        '_ListeImages_ColumnHeader_9
        '
        Me._ListeImages_ColumnHeader_9.Text = "Y"
        Me._ListeImages_ColumnHeader_9.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me._ListeImages_ColumnHeader_9.Width = 64
        '
        '_ListeImages_ColumnHeader_10
        '
        Me._ListeImages_ColumnHeader_10.Text = "valY"
        Me._ListeImages_ColumnHeader_10.Width = 0
        '
        '_ListeImages_ColumnHeader_11
        '
        Me._ListeImages_ColumnHeader_11.Text = "phase"
        Me._ListeImages_ColumnHeader_11.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me._ListeImages_ColumnHeader_11.Width = 40
        '
        '_ListeImages_ColumnHeader_12
        '
        Me._ListeImages_ColumnHeader_12.Text = "aut"
        Me._ListeImages_ColumnHeader_12.Width = 80
        '
        '_ListeImages_ColumnHeader_13
        '
        Me._ListeImages_ColumnHeader_13.Text = "valAuteur"
        Me._ListeImages_ColumnHeader_13.Width = 0
        '
        '_ListeImages_ColumnHeader_14
        '
        Me._ListeImages_ColumnHeader_14.Text = "rem"
        Me._ListeImages_ColumnHeader_14.Width = 137
        '
        '_ListeImages_ColumnHeader_15
        '
        Me._ListeImages_ColumnHeader_15.Text = "EXA"
        Me._ListeImages_ColumnHeader_15.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me._ListeImages_ColumnHeader_15.Width = 39
        '
        '_ListeImages_ColumnHeader_16
        '
        Me._ListeImages_ColumnHeader_16.Text = "EXB"
        Me._ListeImages_ColumnHeader_16.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me._ListeImages_ColumnHeader_16.Width = 39
        '
        '_ListeImages_ColumnHeader_17
        '
        Me._ListeImages_ColumnHeader_17.Text = "EY"
        Me._ListeImages_ColumnHeader_17.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me._ListeImages_ColumnHeader_17.Width = 41
        '
        '_ListeImages_ColumnHeader_18
        '
        Me._ListeImages_ColumnHeader_18.Text = "echLong"
        Me._ListeImages_ColumnHeader_18.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me._ListeImages_ColumnHeader_18.Width = 55
        '
        'TxtEchelle
        '
        Me.TxtEchelle.BackColor = System.Drawing.SystemColors.Control
        Me.TxtEchelle.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.TxtEchelle.Cursor = System.Windows.Forms.Cursors.Default
        Me.TxtEchelle.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtEchelle.Location = New System.Drawing.Point(648, 0)
        Me.TxtEchelle.Name = "TxtEchelle"
        Me.TxtEchelle.Size = New System.Drawing.Size(177, 17)
        Me.TxtEchelle.TabIndex = 3
        Me.TxtEchelle.Text = "echelle"
        Me.TxtEchelle.TextAlign = System.Drawing.ContentAlignment.TopCenter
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
        'BtnRotation
        '
        Me.BtnRotation.BackColor = System.Drawing.SystemColors.Control
        Me.BtnRotation.Cursor = System.Windows.Forms.Cursors.Default
        Me.BtnRotation.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BtnRotation.Location = New System.Drawing.Point(684, 402)
        Me.BtnRotation.Name = "BtnRotation"
        Me.BtnRotation.Size = New System.Drawing.Size(65, 25)
        Me.BtnRotation.TabIndex = 32
        Me.BtnRotation.Text = "rotate"
        Me.BtnRotation.UseVisualStyleBackColor = False
        '
        'FenGestImages
        '
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.ClientSize = New System.Drawing.Size(852, 437)
        Me.ControlBox = False
        Me.Controls.Add(Me.BtnRotation)
        Me.Controls.Add(Me.BtnDroiteCentre)
        Me.Controls.Add(Me.BtnGaucheCentre)
        Me.Controls.Add(Me.BtnDroiteCoin)
        Me.Controls.Add(Me.BtnGaucheCoin)
        Me.Controls.Add(Me.BtnHautCoin)
        Me.Controls.Add(Me.BtnBasCoin)
        Me.Controls.Add(Me.BtnBasCentre)
        Me.Controls.Add(Me.BtnHautCentre)
        Me.Controls.Add(Me.ELong)
        Me.Controls.Add(Me.EY)
        Me.Controls.Add(Me.EXB)
        Me.Controls.Add(Me.EXA)
        Me.Controls.Add(Me.Remarque)
        Me.Controls.Add(Me.X)
        Me.Controls.Add(Me.LstY)
        Me.Controls.Add(Me.Y)
        Me.Controls.Add(Me.LstX)
        Me.Controls.Add(Me.LstImg)
        Me.Controls.Add(Me.LstNumAuteurs)
        Me.Controls.Add(Me.LstAuteurs)
        Me.Controls.Add(Me.Phase)
        Me.Controls.Add(Me.LstXC)
        Me.Controls.Add(Me.YC)
        Me.Controls.Add(Me.LstYC)
        Me.Controls.Add(Me.XC)
        Me.Controls.Add(Me.BtnSupprimer)
        Me.Controls.Add(Me.BtnModifier)
        Me.Controls.Add(Me.BtnAjouter)
        Me.Controls.Add(Me.BtnOk)
        Me.Controls.Add(Me.ListeImages)
        Me.Controls.Add(Me.TxtEchelle)
        Me.Controls.Add(Me.TxtCoin)
        Me.Controls.Add(Me.TxtCentre)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.Location = New System.Drawing.Point(3, 22)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FenGestImages"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "images"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
#End Region
End Class
