<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FenEphemerides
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
	Public WithEvents PhaseActuelle As System.Windows.Forms.PictureBox
	Public WithEvents Phase As System.Windows.Forms.Label
	Public WithEvents AgeLune As System.Windows.Forms.Label
	Public WithEvents Val_Coucher As System.Windows.Forms.Label
	Public WithEvents Txt_Coucher As System.Windows.Forms.Label
	Public WithEvents Val_Lever As System.Windows.Forms.Label
	Public WithEvents Txt_Lever As System.Windows.Forms.Label
	Public WithEvents Val_DJulien As System.Windows.Forms.Label
	Public WithEvents Txt_DJulien As System.Windows.Forms.Label
	Public WithEvents Val_TU As System.Windows.Forms.Label
	Public WithEvents Txt_TU As System.Windows.Forms.Label
	Public WithEvents Frame3 As System.Windows.Forms.GroupBox
	Public WithEvents Direction1 As System.Windows.Forms.Label
	Public WithEvents NonVisible As System.Windows.Forms.Label
	Public WithEvents Val_Az As System.Windows.Forms.Label
	Public WithEvents Txt_Az As System.Windows.Forms.Label
	Public WithEvents Val_Decli As System.Windows.Forms.Label
	Public WithEvents Txt_Decli As System.Windows.Forms.Label
	Public WithEvents Val_Alt As System.Windows.Forms.Label
	Public WithEvents Txt_Alt As System.Windows.Forms.Label
	Public WithEvents Val_RA As System.Windows.Forms.Label
	Public WithEvents Txt_RA As System.Windows.Forms.Label
	Public WithEvents Frame2 As System.Windows.Forms.GroupBox
	Public WithEvents InfZone As System.Windows.Forms.ComboBox
	Public WithEvents ListeOE As System.Windows.Forms.ComboBox
	Public WithEvents InfLatitude As System.Windows.Forms.TextBox
	Public WithEvents InfLongitude As System.Windows.Forms.TextBox
	Public WithEvents ChkHeureEte As System.Windows.Forms.CheckBox
	Public WithEvents ListeNS As System.Windows.Forms.ComboBox
	Public WithEvents Label1 As System.Windows.Forms.Label
	Public WithEvents Txt_Date As System.Windows.Forms.Label
	Public WithEvents Txt_Heure As System.Windows.Forms.Label
	Public WithEvents Txt_Lat As System.Windows.Forms.Label
	Public WithEvents Txt_Lat2 As System.Windows.Forms.Label
	Public WithEvents Txt_Long As System.Windows.Forms.Label
	Public WithEvents Txt_Zone As System.Windows.Forms.Label
	Public WithEvents CadreInfos As System.Windows.Forms.GroupBox
    'REMARQUE : la procédure suivante est requise par le Concepteur Windows Form
    'Elle peut être modifiée à l'aide du Concepteur Windows Form.  
    'Ne la modifiez pas à l'aide de l'éditeur de code.
	Public WithEvents Picture4 As System.Windows.Forms.PictureBox
	Public WithEvents Picture3 As System.Windows.Forms.PictureBox
	Public WithEvents Picture2 As System.Windows.Forms.PictureBox
	Public WithEvents Picture1 As System.Windows.Forms.PictureBox
	Public WithEvents BtnSysteme As System.Windows.Forms.Button
	Public WithEvents BtnOk As System.Windows.Forms.Button
	Public WithEvents DatePh7 As System.Windows.Forms.Label
	Public WithEvents DatePh6 As System.Windows.Forms.Label
	Public WithEvents DatePh5 As System.Windows.Forms.Label
	Public WithEvents DatePh4 As System.Windows.Forms.Label
	Public WithEvents DatePh3 As System.Windows.Forms.Label
	Public WithEvents DatePh2 As System.Windows.Forms.Label
	Public WithEvents DatePh1 As System.Windows.Forms.Label
	Public WithEvents DatePh0 As System.Windows.Forms.Label
	Public WithEvents CadrePhases As System.Windows.Forms.GroupBox
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
		Me.components = New System.ComponentModel.Container()
		Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FenEphemerides))
		Me.ToolTip = New System.Windows.Forms.ToolTip(components)
		Me.PhaseActuelle = New System.Windows.Forms.PictureBox()
		Me.Frame3 = New System.Windows.Forms.GroupBox()
		Me.Phase = New System.Windows.Forms.Label()
		Me.AgeLune = New System.Windows.Forms.Label()
		Me.Val_Coucher = New System.Windows.Forms.Label()
		Me.Txt_Coucher = New System.Windows.Forms.Label()
		Me.Val_Lever = New System.Windows.Forms.Label()
		Me.Txt_Lever = New System.Windows.Forms.Label()
		Me.Val_DJulien = New System.Windows.Forms.Label()
		Me.Txt_DJulien = New System.Windows.Forms.Label()
		Me.Val_TU = New System.Windows.Forms.Label()
		Me.Txt_TU = New System.Windows.Forms.Label()
		Me.Frame2 = New System.Windows.Forms.GroupBox()
		Me.Direction2 = New System.Windows.Forms.Label()
		Me.Direction1 = New System.Windows.Forms.Label()
		Me.NonVisible = New System.Windows.Forms.Label()
		Me.Val_Az = New System.Windows.Forms.Label()
		Me.Txt_Az = New System.Windows.Forms.Label()
		Me.Val_Decli = New System.Windows.Forms.Label()
		Me.Txt_Decli = New System.Windows.Forms.Label()
		Me.Val_Alt = New System.Windows.Forms.Label()
		Me.Txt_Alt = New System.Windows.Forms.Label()
		Me.Val_RA = New System.Windows.Forms.Label()
		Me.Txt_RA = New System.Windows.Forms.Label()
		Me.CadreInfos = New System.Windows.Forms.GroupBox()
		Me.InfHeure = New System.Windows.Forms.DateTimePicker()
		Me.InfDate = New System.Windows.Forms.DateTimePicker()
		Me.InfZone = New System.Windows.Forms.ComboBox()
		Me.ListeOE = New System.Windows.Forms.ComboBox()
		Me.InfLatitude = New System.Windows.Forms.TextBox()
		Me.InfLongitude = New System.Windows.Forms.TextBox()
		Me.ChkHeureEte = New System.Windows.Forms.CheckBox()
		Me.ListeNS = New System.Windows.Forms.ComboBox()
		Me.Label1 = New System.Windows.Forms.Label()
		Me.Txt_Date = New System.Windows.Forms.Label()
		Me.Txt_Heure = New System.Windows.Forms.Label()
		Me.Txt_Lat = New System.Windows.Forms.Label()
		Me.Txt_Lat2 = New System.Windows.Forms.Label()
		Me.Txt_Long = New System.Windows.Forms.Label()
		Me.Txt_Zone = New System.Windows.Forms.Label()
		Me.Picture4 = New System.Windows.Forms.PictureBox()
		Me.Picture3 = New System.Windows.Forms.PictureBox()
		Me.Picture2 = New System.Windows.Forms.PictureBox()
		Me.Picture1 = New System.Windows.Forms.PictureBox()
		Me.BtnSysteme = New System.Windows.Forms.Button()
		Me.BtnOk = New System.Windows.Forms.Button()
		Me.CadrePhases = New System.Windows.Forms.GroupBox()
		Me.DatePh7 = New System.Windows.Forms.Label()
		Me.DatePh6 = New System.Windows.Forms.Label()
		Me.DatePh5 = New System.Windows.Forms.Label()
		Me.DatePh4 = New System.Windows.Forms.Label()
		Me.DatePh3 = New System.Windows.Forms.Label()
		Me.DatePh2 = New System.Windows.Forms.Label()
		Me.DatePh1 = New System.Windows.Forms.Label()
		Me.DatePh0 = New System.Windows.Forms.Label()
		CType(Me.PhaseActuelle, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.Frame3.SuspendLayout()
		Me.Frame2.SuspendLayout()
		Me.CadreInfos.SuspendLayout()
		CType(Me.Picture4, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.Picture3, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.Picture2, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.Picture1, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.CadrePhases.SuspendLayout()
		Me.SuspendLayout()
		Me.ToolTip.IsBalloon = True
		Me.PhaseActuelle.BackColor = System.Drawing.Color.Transparent
		Me.PhaseActuelle.Cursor = System.Windows.Forms.Cursors.Default
		Me.PhaseActuelle.ForeColor = System.Drawing.SystemColors.ControlText
		Me.PhaseActuelle.Image = CType(resources.GetObject("PhaseActuelle.Image"), System.Drawing.Image)
		Me.PhaseActuelle.Location = New System.Drawing.Point(176, 120)
		Me.PhaseActuelle.Name = "PhaseActuelle"
		Me.PhaseActuelle.Size = New System.Drawing.Size(20, 20)
		Me.PhaseActuelle.TabIndex = 27
		Me.PhaseActuelle.TabStop = False
		Me.Frame3.BackColor = System.Drawing.SystemColors.Control
		Me.Frame3.Controls.Add(Me.Phase)
		Me.Frame3.Controls.Add(Me.AgeLune)
		Me.Frame3.Controls.Add(Me.Val_Coucher)
		Me.Frame3.Controls.Add(Me.Txt_Coucher)
		Me.Frame3.Controls.Add(Me.Val_Lever)
		Me.Frame3.Controls.Add(Me.Txt_Lever)
		Me.Frame3.Controls.Add(Me.Val_DJulien)
		Me.Frame3.Controls.Add(Me.Txt_DJulien)
		Me.Frame3.Controls.Add(Me.Val_TU)
		Me.Frame3.Controls.Add(Me.Txt_TU)
		Me.Frame3.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Frame3.Location = New System.Drawing.Point(8, 80)
		Me.Frame3.Name = "Frame3"
		Me.Frame3.Padding = New System.Windows.Forms.Padding(0)
		Me.Frame3.Size = New System.Drawing.Size(353, 97)
		Me.Frame3.TabIndex = 1
		Me.Frame3.TabStop = False
		Me.Phase.BackColor = System.Drawing.SystemColors.Control
		Me.Phase.Cursor = System.Windows.Forms.Cursors.Default
		Me.Phase.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Phase.Location = New System.Drawing.Point(144, 72)
		Me.Phase.Name = "Phase"
		Me.Phase.Size = New System.Drawing.Size(65, 15)
		Me.Phase.TabIndex = 5
		Me.Phase.Text = "Label2"
		Me.Phase.TextAlign = System.Drawing.ContentAlignment.TopCenter
		Me.AgeLune.BackColor = System.Drawing.SystemColors.Control
		Me.AgeLune.Cursor = System.Windows.Forms.Cursors.Default
		Me.AgeLune.ForeColor = System.Drawing.SystemColors.ControlText
		Me.AgeLune.Location = New System.Drawing.Point(128, 16)
		Me.AgeLune.Name = "AgeLune"
		Me.AgeLune.Size = New System.Drawing.Size(97, 17)
		Me.AgeLune.TabIndex = 4
		Me.AgeLune.Text = "age"
		Me.AgeLune.TextAlign = System.Drawing.ContentAlignment.TopCenter
		Me.Val_Coucher.BackColor = System.Drawing.SystemColors.Control
		Me.Val_Coucher.Cursor = System.Windows.Forms.Cursors.Default
		Me.Val_Coucher.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Val_Coucher.Location = New System.Drawing.Point(240, 72)
		Me.Val_Coucher.Name = "Val_Coucher"
		Me.Val_Coucher.Size = New System.Drawing.Size(100, 17)
		Me.Val_Coucher.TabIndex = 9
		Me.Val_Coucher.Text = "Label2"
		Me.Val_Coucher.TextAlign = System.Drawing.ContentAlignment.TopCenter
		Me.Txt_Coucher.BackColor = System.Drawing.SystemColors.Control
		Me.Txt_Coucher.Cursor = System.Windows.Forms.Cursors.Default
		Me.Txt_Coucher.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Txt_Coucher.Location = New System.Drawing.Point(240, 56)
		Me.Txt_Coucher.Name = "Txt_Coucher"
		Me.Txt_Coucher.Size = New System.Drawing.Size(100, 17)
		Me.Txt_Coucher.TabIndex = 8
		Me.Txt_Coucher.Text = "Coucher"
		Me.Txt_Coucher.TextAlign = System.Drawing.ContentAlignment.TopCenter
		Me.Val_Lever.BackColor = System.Drawing.SystemColors.Control
		Me.Val_Lever.Cursor = System.Windows.Forms.Cursors.Default
		Me.Val_Lever.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Val_Lever.Location = New System.Drawing.Point(240, 32)
		Me.Val_Lever.Name = "Val_Lever"
		Me.Val_Lever.Size = New System.Drawing.Size(100, 17)
		Me.Val_Lever.TabIndex = 7
		Me.Val_Lever.Text = "Label2"
		Me.Val_Lever.TextAlign = System.Drawing.ContentAlignment.TopCenter
		Me.Txt_Lever.BackColor = System.Drawing.SystemColors.Control
		Me.Txt_Lever.Cursor = System.Windows.Forms.Cursors.Default
		Me.Txt_Lever.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Txt_Lever.Location = New System.Drawing.Point(240, 16)
		Me.Txt_Lever.Name = "Txt_Lever"
		Me.Txt_Lever.Size = New System.Drawing.Size(100, 17)
		Me.Txt_Lever.TabIndex = 6
		Me.Txt_Lever.Text = "Lever"
		Me.Txt_Lever.TextAlign = System.Drawing.ContentAlignment.TopCenter
		Me.Val_DJulien.BackColor = System.Drawing.SystemColors.Control
		Me.Val_DJulien.Cursor = System.Windows.Forms.Cursors.Default
		Me.Val_DJulien.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Val_DJulien.Location = New System.Drawing.Point(16, 72)
		Me.Val_DJulien.Name = "Val_DJulien"
		Me.Val_DJulien.Size = New System.Drawing.Size(100, 17)
		Me.Val_DJulien.TabIndex = 3
		Me.Val_DJulien.Text = "Label2"
		Me.Val_DJulien.TextAlign = System.Drawing.ContentAlignment.TopCenter
		Me.Txt_DJulien.BackColor = System.Drawing.SystemColors.Control
		Me.Txt_DJulien.Cursor = System.Windows.Forms.Cursors.Default
		Me.Txt_DJulien.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Txt_DJulien.Location = New System.Drawing.Point(16, 56)
		Me.Txt_DJulien.Name = "Txt_DJulien"
		Me.Txt_DJulien.Size = New System.Drawing.Size(100, 17)
		Me.Txt_DJulien.TabIndex = 2
		Me.Txt_DJulien.Text = "Julien"
		Me.Txt_DJulien.TextAlign = System.Drawing.ContentAlignment.TopCenter
		Me.Val_TU.BackColor = System.Drawing.SystemColors.Control
		Me.Val_TU.Cursor = System.Windows.Forms.Cursors.Default
		Me.Val_TU.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Val_TU.Location = New System.Drawing.Point(16, 32)
		Me.Val_TU.Name = "Val_TU"
		Me.Val_TU.Size = New System.Drawing.Size(100, 17)
		Me.Val_TU.TabIndex = 1
		Me.Val_TU.Text = "Label2"
		Me.Val_TU.TextAlign = System.Drawing.ContentAlignment.TopCenter
		Me.Txt_TU.BackColor = System.Drawing.SystemColors.Control
		Me.Txt_TU.Cursor = System.Windows.Forms.Cursors.Default
		Me.Txt_TU.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Txt_TU.Location = New System.Drawing.Point(16, 16)
		Me.Txt_TU.Name = "Txt_TU"
		Me.Txt_TU.Size = New System.Drawing.Size(100, 17)
		Me.Txt_TU.TabIndex = 0
		Me.Txt_TU.Text = "TU"
		Me.Txt_TU.TextAlign = System.Drawing.ContentAlignment.TopCenter
		Me.Frame2.BackColor = System.Drawing.SystemColors.Control
		Me.Frame2.Controls.Add(Me.Direction2)
		Me.Frame2.Controls.Add(Me.Direction1)
		Me.Frame2.Controls.Add(Me.NonVisible)
		Me.Frame2.Controls.Add(Me.Val_Az)
		Me.Frame2.Controls.Add(Me.Txt_Az)
		Me.Frame2.Controls.Add(Me.Val_Decli)
		Me.Frame2.Controls.Add(Me.Txt_Decli)
		Me.Frame2.Controls.Add(Me.Val_Alt)
		Me.Frame2.Controls.Add(Me.Txt_Alt)
		Me.Frame2.Controls.Add(Me.Val_RA)
		Me.Frame2.Controls.Add(Me.Txt_RA)
		Me.Frame2.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Frame2.Location = New System.Drawing.Point(8, 288)
		Me.Frame2.Name = "Frame2"
		Me.Frame2.Padding = New System.Windows.Forms.Padding(0)
		Me.Frame2.Size = New System.Drawing.Size(353, 97)
		Me.Frame2.TabIndex = 3
		Me.Frame2.TabStop = False
		Me.Direction2.BackColor = System.Drawing.SystemColors.Control
		Me.Direction2.Cursor = System.Windows.Forms.Cursors.Default
		Me.Direction2.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Direction2.Location = New System.Drawing.Point(256, 72)
		Me.Direction2.Name = "Direction2"
		Me.Direction2.Size = New System.Drawing.Size(73, 17)
		Me.Direction2.TabIndex = 10
		Me.Direction2.Text = "direction"
		Me.Direction2.TextAlign = System.Drawing.ContentAlignment.TopCenter
		Me.Direction1.BackColor = System.Drawing.SystemColors.Control
		Me.Direction1.Cursor = System.Windows.Forms.Cursors.Default
		Me.Direction1.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Direction1.Location = New System.Drawing.Point(256, 56)
		Me.Direction1.Name = "Direction1"
		Me.Direction1.Size = New System.Drawing.Size(73, 17)
		Me.Direction1.TabIndex = 9
		Me.Direction1.Text = "direction"
		Me.Direction1.TextAlign = System.Drawing.ContentAlignment.TopCenter
		Me.NonVisible.BackColor = System.Drawing.SystemColors.Control
		Me.NonVisible.Cursor = System.Windows.Forms.Cursors.Default
		Me.NonVisible.ForeColor = System.Drawing.SystemColors.ControlText
		Me.NonVisible.Location = New System.Drawing.Point(248, 24)
		Me.NonVisible.Name = "NonVisible"
		Me.NonVisible.Size = New System.Drawing.Size(89, 25)
		Me.NonVisible.TabIndex = 8
		Me.NonVisible.Text = "visible"
		Me.NonVisible.TextAlign = System.Drawing.ContentAlignment.TopCenter
		Me.Val_Az.BackColor = System.Drawing.SystemColors.Control
		Me.Val_Az.Cursor = System.Windows.Forms.Cursors.Default
		Me.Val_Az.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Val_Az.Location = New System.Drawing.Point(120, 72)
		Me.Val_Az.Name = "Val_Az"
		Me.Val_Az.Size = New System.Drawing.Size(113, 17)
		Me.Val_Az.TabIndex = 7
		Me.Val_Az.Text = "Label2"
		Me.Val_Az.TextAlign = System.Drawing.ContentAlignment.TopCenter
		Me.Txt_Az.BackColor = System.Drawing.SystemColors.Control
		Me.Txt_Az.Cursor = System.Windows.Forms.Cursors.Default
		Me.Txt_Az.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Txt_Az.Location = New System.Drawing.Point(120, 56)
		Me.Txt_Az.Name = "Txt_Az"
		Me.Txt_Az.Size = New System.Drawing.Size(113, 17)
		Me.Txt_Az.TabIndex = 6
		Me.Txt_Az.Text = "Az"
		Me.Txt_Az.TextAlign = System.Drawing.ContentAlignment.TopCenter
		Me.Val_Decli.BackColor = System.Drawing.SystemColors.Control
		Me.Val_Decli.Cursor = System.Windows.Forms.Cursors.Default
		Me.Val_Decli.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Val_Decli.Location = New System.Drawing.Point(120, 32)
		Me.Val_Decli.Name = "Val_Decli"
		Me.Val_Decli.Size = New System.Drawing.Size(113, 17)
		Me.Val_Decli.TabIndex = 5
		Me.Val_Decli.Text = "Label2"
		Me.Val_Decli.TextAlign = System.Drawing.ContentAlignment.TopCenter
		Me.Txt_Decli.BackColor = System.Drawing.SystemColors.Control
		Me.Txt_Decli.Cursor = System.Windows.Forms.Cursors.Default
		Me.Txt_Decli.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Txt_Decli.Location = New System.Drawing.Point(120, 16)
		Me.Txt_Decli.Name = "Txt_Decli"
		Me.Txt_Decli.Size = New System.Drawing.Size(113, 17)
		Me.Txt_Decli.TabIndex = 4
		Me.Txt_Decli.Text = "decli"
		Me.Txt_Decli.TextAlign = System.Drawing.ContentAlignment.TopCenter
		Me.Val_Alt.BackColor = System.Drawing.SystemColors.Control
		Me.Val_Alt.Cursor = System.Windows.Forms.Cursors.Default
		Me.Val_Alt.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Val_Alt.Location = New System.Drawing.Point(8, 72)
		Me.Val_Alt.Name = "Val_Alt"
		Me.Val_Alt.Size = New System.Drawing.Size(113, 17)
		Me.Val_Alt.TabIndex = 3
		Me.Val_Alt.Text = "Label2"
		Me.Val_Alt.TextAlign = System.Drawing.ContentAlignment.TopCenter
		Me.Txt_Alt.BackColor = System.Drawing.SystemColors.Control
		Me.Txt_Alt.Cursor = System.Windows.Forms.Cursors.Default
		Me.Txt_Alt.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Txt_Alt.Location = New System.Drawing.Point(8, 56)
		Me.Txt_Alt.Name = "Txt_Alt"
		Me.Txt_Alt.Size = New System.Drawing.Size(113, 17)
		Me.Txt_Alt.TabIndex = 2
		Me.Txt_Alt.Text = "Alt"
		Me.Txt_Alt.TextAlign = System.Drawing.ContentAlignment.TopCenter
		Me.Val_RA.BackColor = System.Drawing.SystemColors.Control
		Me.Val_RA.Cursor = System.Windows.Forms.Cursors.Default
		Me.Val_RA.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Val_RA.Location = New System.Drawing.Point(8, 32)
		Me.Val_RA.Name = "Val_RA"
		Me.Val_RA.Size = New System.Drawing.Size(113, 17)
		Me.Val_RA.TabIndex = 1
		Me.Val_RA.Text = "Label2"
		Me.Val_RA.TextAlign = System.Drawing.ContentAlignment.TopCenter
		Me.Txt_RA.BackColor = System.Drawing.SystemColors.Control
		Me.Txt_RA.Cursor = System.Windows.Forms.Cursors.Default
		Me.Txt_RA.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Txt_RA.Location = New System.Drawing.Point(8, 16)
		Me.Txt_RA.Name = "Txt_RA"
		Me.Txt_RA.Size = New System.Drawing.Size(113, 17)
		Me.Txt_RA.TabIndex = 0
		Me.Txt_RA.Text = "AR"
		Me.Txt_RA.TextAlign = System.Drawing.ContentAlignment.TopCenter
		Me.CadreInfos.BackColor = System.Drawing.SystemColors.Control
		Me.CadreInfos.Controls.Add(Me.InfHeure)
		Me.CadreInfos.Controls.Add(Me.InfDate)
		Me.CadreInfos.Controls.Add(Me.InfZone)
		Me.CadreInfos.Controls.Add(Me.ListeOE)
		Me.CadreInfos.Controls.Add(Me.InfLatitude)
		Me.CadreInfos.Controls.Add(Me.InfLongitude)
		Me.CadreInfos.Controls.Add(Me.ChkHeureEte)
		Me.CadreInfos.Controls.Add(Me.ListeNS)
		Me.CadreInfos.Controls.Add(Me.Label1)
		Me.CadreInfos.Controls.Add(Me.Txt_Date)
		Me.CadreInfos.Controls.Add(Me.Txt_Heure)
		Me.CadreInfos.Controls.Add(Me.Txt_Lat)
		Me.CadreInfos.Controls.Add(Me.Txt_Lat2)
		Me.CadreInfos.Controls.Add(Me.Txt_Long)
		Me.CadreInfos.Controls.Add(Me.Txt_Zone)
		Me.CadreInfos.ForeColor = System.Drawing.SystemColors.ControlText
		Me.CadreInfos.Location = New System.Drawing.Point(8, 0)
		Me.CadreInfos.Name = "CadreInfos"
		Me.CadreInfos.Padding = New System.Windows.Forms.Padding(0)
		Me.CadreInfos.Size = New System.Drawing.Size(353, 81)
		Me.CadreInfos.TabIndex = 0
		Me.CadreInfos.TabStop = False
		Me.InfHeure.Format = System.Windows.Forms.DateTimePickerFormat.Time
		Me.InfHeure.Location = New System.Drawing.Point(95, 32)
		Me.InfHeure.Name = "InfHeure"
		Me.InfHeure.ShowUpDown = True
		Me.InfHeure.Size = New System.Drawing.Size(62, 20)
		Me.InfHeure.TabIndex = 7
		Me.InfDate.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
		Me.InfDate.Location = New System.Drawing.Point(11, 32)
		Me.InfDate.Name = "InfDate"
		Me.InfDate.Size = New System.Drawing.Size(78, 20)
		Me.InfDate.TabIndex = 6
		Me.InfZone.BackColor = System.Drawing.SystemColors.Window
		Me.InfZone.Cursor = System.Windows.Forms.Cursors.Default
		Me.InfZone.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
		Me.InfZone.ForeColor = System.Drawing.SystemColors.WindowText
		Me.InfZone.Location = New System.Drawing.Point(163, 32)
		Me.InfZone.Name = "InfZone"
		Me.InfZone.Size = New System.Drawing.Size(41, 21)
		Me.InfZone.TabIndex = 8
		Me.ListeOE.BackColor = System.Drawing.SystemColors.Window
		Me.ListeOE.Cursor = System.Windows.Forms.Cursors.Default
		Me.ListeOE.ForeColor = System.Drawing.SystemColors.WindowText
		Me.ListeOE.Location = New System.Drawing.Point(311, 32)
		Me.ListeOE.Name = "ListeOE"
		Me.ListeOE.Size = New System.Drawing.Size(33, 21)
		Me.ListeOE.TabIndex = 12
		Me.ListeOE.Text = "Combo1"
		Me.InfLatitude.AcceptsReturn = True
		Me.InfLatitude.BackColor = System.Drawing.SystemColors.Window
		Me.InfLatitude.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.InfLatitude.ForeColor = System.Drawing.SystemColors.WindowText
		Me.InfLatitude.Location = New System.Drawing.Point(210, 32)
		Me.InfLatitude.MaxLength = 3
		Me.InfLatitude.Name = "InfLatitude"
		Me.InfLatitude.Size = New System.Drawing.Size(25, 20)
		Me.InfLatitude.TabIndex = 9
		Me.InfLatitude.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
		Me.InfLongitude.AcceptsReturn = True
		Me.InfLongitude.BackColor = System.Drawing.SystemColors.Window
		Me.InfLongitude.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.InfLongitude.ForeColor = System.Drawing.SystemColors.WindowText
		Me.InfLongitude.Location = New System.Drawing.Point(280, 32)
		Me.InfLongitude.MaxLength = 3
		Me.InfLongitude.Name = "InfLongitude"
		Me.InfLongitude.Size = New System.Drawing.Size(25, 20)
		Me.InfLongitude.TabIndex = 11
		Me.InfLongitude.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
		Me.ChkHeureEte.BackColor = System.Drawing.SystemColors.Control
		Me.ChkHeureEte.Cursor = System.Windows.Forms.Cursors.Default
		Me.ChkHeureEte.ForeColor = System.Drawing.SystemColors.ControlText
		Me.ChkHeureEte.Location = New System.Drawing.Point(8, 56)
		Me.ChkHeureEte.Name = "ChkHeureEte"
		Me.ChkHeureEte.Size = New System.Drawing.Size(161, 17)
		Me.ChkHeureEte.TabIndex = 13
		Me.ChkHeureEte.Text = "Check1"
		Me.ChkHeureEte.UseVisualStyleBackColor = False
		Me.ListeNS.BackColor = System.Drawing.SystemColors.Window
		Me.ListeNS.Cursor = System.Windows.Forms.Cursors.Default
		Me.ListeNS.ForeColor = System.Drawing.SystemColors.WindowText
		Me.ListeNS.Location = New System.Drawing.Point(241, 32)
		Me.ListeNS.Name = "ListeNS"
		Me.ListeNS.Size = New System.Drawing.Size(33, 21)
		Me.ListeNS.TabIndex = 10
		Me.ListeNS.Text = "Combo1"
		Me.Label1.BackColor = System.Drawing.SystemColors.Control
		Me.Label1.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label1.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label1.Location = New System.Drawing.Point(296, 32)
		Me.Label1.Name = "Label1"
		Me.Label1.Size = New System.Drawing.Size(9, 17)
		Me.Label1.TabIndex = 12
		Me.Label1.Text = "°"
		Me.Label1.TextAlign = System.Drawing.ContentAlignment.TopCenter
		Me.Txt_Date.BackColor = System.Drawing.SystemColors.Control
		Me.Txt_Date.Cursor = System.Windows.Forms.Cursors.Default
		Me.Txt_Date.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Txt_Date.Location = New System.Drawing.Point(8, 16)
		Me.Txt_Date.Name = "Txt_Date"
		Me.Txt_Date.Size = New System.Drawing.Size(73, 17)
		Me.Txt_Date.TabIndex = 1
		Me.Txt_Date.Text = "Label1"
		Me.Txt_Date.TextAlign = System.Drawing.ContentAlignment.TopCenter
		Me.Txt_Heure.BackColor = System.Drawing.SystemColors.Control
		Me.Txt_Heure.Cursor = System.Windows.Forms.Cursors.Default
		Me.Txt_Heure.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Txt_Heure.Location = New System.Drawing.Point(96, 16)
		Me.Txt_Heure.Name = "Txt_Heure"
		Me.Txt_Heure.Size = New System.Drawing.Size(41, 17)
		Me.Txt_Heure.TabIndex = 2
		Me.Txt_Heure.Text = "Label2"
		Me.Txt_Heure.TextAlign = System.Drawing.ContentAlignment.TopCenter
		Me.Txt_Lat.BackColor = System.Drawing.SystemColors.Control
		Me.Txt_Lat.Cursor = System.Windows.Forms.Cursors.Default
		Me.Txt_Lat.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Txt_Lat.Location = New System.Drawing.Point(208, 16)
		Me.Txt_Lat.Name = "Txt_Lat"
		Me.Txt_Lat.Size = New System.Drawing.Size(65, 17)
		Me.Txt_Lat.TabIndex = 4
		Me.Txt_Lat.Text = "Label1"
		Me.Txt_Lat.TextAlign = System.Drawing.ContentAlignment.TopCenter
		Me.Txt_Lat2.BackColor = System.Drawing.SystemColors.Control
		Me.Txt_Lat2.Cursor = System.Windows.Forms.Cursors.Default
		Me.Txt_Lat2.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Txt_Lat2.Location = New System.Drawing.Point(224, 32)
		Me.Txt_Lat2.Name = "Txt_Lat2"
		Me.Txt_Lat2.Size = New System.Drawing.Size(9, 17)
		Me.Txt_Lat2.TabIndex = 9
		Me.Txt_Lat2.Text = "°"
		Me.Txt_Lat2.TextAlign = System.Drawing.ContentAlignment.TopCenter
		Me.Txt_Long.BackColor = System.Drawing.SystemColors.Control
		Me.Txt_Long.Cursor = System.Windows.Forms.Cursors.Default
		Me.Txt_Long.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Txt_Long.Location = New System.Drawing.Point(280, 16)
		Me.Txt_Long.Name = "Txt_Long"
		Me.Txt_Long.Size = New System.Drawing.Size(65, 17)
		Me.Txt_Long.TabIndex = 5
		Me.Txt_Long.Text = "Label1"
		Me.Txt_Long.TextAlign = System.Drawing.ContentAlignment.TopCenter
		Me.Txt_Zone.BackColor = System.Drawing.SystemColors.Control
		Me.Txt_Zone.Cursor = System.Windows.Forms.Cursors.Default
		Me.Txt_Zone.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Txt_Zone.Location = New System.Drawing.Point(163, 16)
		Me.Txt_Zone.Name = "Txt_Zone"
		Me.Txt_Zone.Size = New System.Drawing.Size(33, 17)
		Me.Txt_Zone.TabIndex = 3
		Me.Txt_Zone.Text = "Label"
		Me.Txt_Zone.TextAlign = System.Drawing.ContentAlignment.TopCenter
		Me.Picture4.BackColor = System.Drawing.Color.Transparent
		Me.Picture4.Cursor = System.Windows.Forms.Cursors.Default
		Me.Picture4.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Picture4.Image = CType(resources.GetObject("Picture4.Image"), System.Drawing.Image)
		Me.Picture4.Location = New System.Drawing.Point(312, 224)
		Me.Picture4.Name = "Picture4"
		Me.Picture4.Size = New System.Drawing.Size(20, 20)
		Me.Picture4.TabIndex = 40
		Me.Picture4.TabStop = False
		Me.Picture3.BackColor = System.Drawing.Color.Transparent
		Me.Picture3.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
		Me.Picture3.Cursor = System.Windows.Forms.Cursors.Default
		Me.Picture3.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Picture3.Image = CType(resources.GetObject("Picture3.Image"), System.Drawing.Image)
		Me.Picture3.Location = New System.Drawing.Point(224, 224)
		Me.Picture3.Name = "Picture3"
		Me.Picture3.Size = New System.Drawing.Size(20, 20)
		Me.Picture3.TabIndex = 39
		Me.Picture3.TabStop = False
		Me.Picture2.BackColor = System.Drawing.Color.Transparent
		Me.Picture2.Cursor = System.Windows.Forms.Cursors.Default
		Me.Picture2.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Picture2.Image = CType(resources.GetObject("Picture2.Image"), System.Drawing.Image)
		Me.Picture2.Location = New System.Drawing.Point(136, 224)
		Me.Picture2.Name = "Picture2"
		Me.Picture2.Size = New System.Drawing.Size(20, 20)
		Me.Picture2.TabIndex = 38
		Me.Picture2.TabStop = False
		Me.Picture1.BackColor = System.Drawing.Color.Transparent
		Me.Picture1.Cursor = System.Windows.Forms.Cursors.Default
		Me.Picture1.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Picture1.Image = CType(resources.GetObject("Picture1.Image"), System.Drawing.Image)
		Me.Picture1.Location = New System.Drawing.Point(48, 224)
		Me.Picture1.Name = "Picture1"
		Me.Picture1.Size = New System.Drawing.Size(20, 20)
		Me.Picture1.TabIndex = 37
		Me.Picture1.TabStop = False
		Me.BtnSysteme.BackColor = System.Drawing.SystemColors.Control
		Me.BtnSysteme.Cursor = System.Windows.Forms.Cursors.Default
		Me.BtnSysteme.ForeColor = System.Drawing.SystemColors.ControlText
		Me.BtnSysteme.Location = New System.Drawing.Point(8, 392)
		Me.BtnSysteme.Name = "BtnSysteme"
		Me.BtnSysteme.Size = New System.Drawing.Size(121, 33)
		Me.BtnSysteme.TabIndex = 4
		Me.BtnSysteme.UseVisualStyleBackColor = False
		Me.BtnOk.BackColor = System.Drawing.SystemColors.Control
		Me.BtnOk.Cursor = System.Windows.Forms.Cursors.Default
		Me.BtnOk.DialogResult = System.Windows.Forms.DialogResult.Cancel
		Me.BtnOk.ForeColor = System.Drawing.SystemColors.ControlText
		Me.BtnOk.Image = My.Resources.Resources.IcoQuitte
		Me.BtnOk.Location = New System.Drawing.Point(240, 392)
		Me.BtnOk.Name = "BtnOk"
		Me.BtnOk.Size = New System.Drawing.Size(121, 33)
		Me.BtnOk.TabIndex = 5
		Me.BtnOk.UseVisualStyleBackColor = False
		Me.CadrePhases.BackColor = System.Drawing.SystemColors.Control
		Me.CadrePhases.Controls.Add(Me.DatePh7)
		Me.CadrePhases.Controls.Add(Me.DatePh6)
		Me.CadrePhases.Controls.Add(Me.DatePh5)
		Me.CadrePhases.Controls.Add(Me.DatePh4)
		Me.CadrePhases.Controls.Add(Me.DatePh3)
		Me.CadrePhases.Controls.Add(Me.DatePh2)
		Me.CadrePhases.Controls.Add(Me.DatePh1)
		Me.CadrePhases.Controls.Add(Me.DatePh0)
		Me.CadrePhases.ForeColor = System.Drawing.SystemColors.ControlText
		Me.CadrePhases.Location = New System.Drawing.Point(8, 176)
		Me.CadrePhases.Name = "CadrePhases"
		Me.CadrePhases.Padding = New System.Windows.Forms.Padding(0)
		Me.CadrePhases.Size = New System.Drawing.Size(353, 113)
		Me.CadrePhases.TabIndex = 2
		Me.CadrePhases.TabStop = False
		Me.DatePh7.BackColor = System.Drawing.SystemColors.Control
		Me.DatePh7.Cursor = System.Windows.Forms.Cursors.Default
		Me.DatePh7.ForeColor = System.Drawing.SystemColors.ControlText
		Me.DatePh7.Location = New System.Drawing.Point(280, 76)
		Me.DatePh7.Name = "DatePh7"
		Me.DatePh7.Size = New System.Drawing.Size(65, 25)
		Me.DatePh7.TabIndex = 0
		Me.DatePh7.Text = "Label2"
		Me.DatePh7.TextAlign = System.Drawing.ContentAlignment.TopCenter
		Me.DatePh6.BackColor = System.Drawing.SystemColors.Control
		Me.DatePh6.Cursor = System.Windows.Forms.Cursors.Default
		Me.DatePh6.ForeColor = System.Drawing.SystemColors.ControlText
		Me.DatePh6.Location = New System.Drawing.Point(192, 76)
		Me.DatePh6.Name = "DatePh6"
		Me.DatePh6.Size = New System.Drawing.Size(65, 25)
		Me.DatePh6.TabIndex = 0
		Me.DatePh6.Text = "Label2"
		Me.DatePh6.TextAlign = System.Drawing.ContentAlignment.TopCenter
		Me.DatePh5.BackColor = System.Drawing.SystemColors.Control
		Me.DatePh5.Cursor = System.Windows.Forms.Cursors.Default
		Me.DatePh5.ForeColor = System.Drawing.SystemColors.ControlText
		Me.DatePh5.Location = New System.Drawing.Point(104, 76)
		Me.DatePh5.Name = "DatePh5"
		Me.DatePh5.Size = New System.Drawing.Size(65, 25)
		Me.DatePh5.TabIndex = 0
		Me.DatePh5.Text = "Label2"
		Me.DatePh5.TextAlign = System.Drawing.ContentAlignment.TopCenter
		Me.DatePh4.BackColor = System.Drawing.SystemColors.Control
		Me.DatePh4.Cursor = System.Windows.Forms.Cursors.Default
		Me.DatePh4.ForeColor = System.Drawing.SystemColors.ControlText
		Me.DatePh4.Location = New System.Drawing.Point(16, 76)
		Me.DatePh4.Name = "DatePh4"
		Me.DatePh4.Size = New System.Drawing.Size(65, 25)
		Me.DatePh4.TabIndex = 0
		Me.DatePh4.Text = "Label2"
		Me.DatePh4.TextAlign = System.Drawing.ContentAlignment.TopCenter
		Me.DatePh3.BackColor = System.Drawing.SystemColors.Control
		Me.DatePh3.Cursor = System.Windows.Forms.Cursors.Default
		Me.DatePh3.ForeColor = System.Drawing.SystemColors.ControlText
		Me.DatePh3.Location = New System.Drawing.Point(280, 16)
		Me.DatePh3.Name = "DatePh3"
		Me.DatePh3.Size = New System.Drawing.Size(65, 25)
		Me.DatePh3.TabIndex = 0
		Me.DatePh3.Text = "Label1"
		Me.DatePh3.TextAlign = System.Drawing.ContentAlignment.TopCenter
		Me.DatePh2.BackColor = System.Drawing.SystemColors.Control
		Me.DatePh2.Cursor = System.Windows.Forms.Cursors.Default
		Me.DatePh2.ForeColor = System.Drawing.SystemColors.ControlText
		Me.DatePh2.Location = New System.Drawing.Point(192, 16)
		Me.DatePh2.Name = "DatePh2"
		Me.DatePh2.Size = New System.Drawing.Size(65, 25)
		Me.DatePh2.TabIndex = 0
		Me.DatePh2.Text = "Label1"
		Me.DatePh2.TextAlign = System.Drawing.ContentAlignment.TopCenter
		Me.DatePh1.BackColor = System.Drawing.SystemColors.Control
		Me.DatePh1.Cursor = System.Windows.Forms.Cursors.Default
		Me.DatePh1.ForeColor = System.Drawing.SystemColors.ControlText
		Me.DatePh1.Location = New System.Drawing.Point(104, 16)
		Me.DatePh1.Name = "DatePh1"
		Me.DatePh1.Size = New System.Drawing.Size(65, 25)
		Me.DatePh1.TabIndex = 0
		Me.DatePh1.Text = "Label1"
		Me.DatePh1.TextAlign = System.Drawing.ContentAlignment.TopCenter
		Me.DatePh0.BackColor = System.Drawing.SystemColors.Control
		Me.DatePh0.Cursor = System.Windows.Forms.Cursors.Default
		Me.DatePh0.ForeColor = System.Drawing.SystemColors.ControlText
		Me.DatePh0.Location = New System.Drawing.Point(16, 16)
		Me.DatePh0.Name = "DatePh0"
		Me.DatePh0.Size = New System.Drawing.Size(65, 25)
		Me.DatePh0.TabIndex = 0
		Me.DatePh0.Text = "Label1"
		Me.DatePh0.TextAlign = System.Drawing.ContentAlignment.TopCenter
		Me.AcceptButton = Me.BtnOk
		Me.BackColor = System.Drawing.SystemColors.Control
		Me.CancelButton = Me.BtnOk
		Me.ClientSize = New System.Drawing.Size(369, 433)
		Me.ControlBox = False
		Me.Controls.Add(Me.PhaseActuelle)
		Me.Controls.Add(Me.Frame3)
		Me.Controls.Add(Me.Frame2)
		Me.Controls.Add(Me.CadreInfos)
		Me.Controls.Add(Me.Picture4)
		Me.Controls.Add(Me.Picture3)
		Me.Controls.Add(Me.Picture2)
		Me.Controls.Add(Me.Picture1)
		Me.Controls.Add(Me.BtnSysteme)
		Me.Controls.Add(Me.BtnOk)
		Me.Controls.Add(Me.CadrePhases)
		Me.Cursor = System.Windows.Forms.Cursors.Default
		Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
		Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
		Me.KeyPreview = True
		Me.Location = New System.Drawing.Point(3, 22)
		Me.MaximizeBox = False
		Me.MinimizeBox = False
		Me.Name = "FenEphemerides"
		Me.ShowInTaskbar = False
		Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
		Me.Text = "xxx"
		CType(Me.PhaseActuelle, System.ComponentModel.ISupportInitialize).EndInit()
		Me.Frame3.ResumeLayout(False)
		Me.Frame2.ResumeLayout(False)
		Me.CadreInfos.ResumeLayout(False)
		Me.CadreInfos.PerformLayout()
		CType(Me.Picture4, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.Picture3, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.Picture2, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.Picture1, System.ComponentModel.ISupportInitialize).EndInit()
		Me.CadrePhases.ResumeLayout(False)
		Me.ResumeLayout(False)

	End Sub
	Friend WithEvents InfDate As System.Windows.Forms.DateTimePicker
	Friend WithEvents InfHeure As System.Windows.Forms.DateTimePicker
    Public WithEvents Direction2 As System.Windows.Forms.Label
#End Region
End Class
