<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FenGestAuteurs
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
	Public WithEvents BtnSupprimer As System.Windows.Forms.Button
	Public WithEvents _Auteurs_ColumnHeader_1 As System.Windows.Forms.ColumnHeader
	Public WithEvents _Auteurs_ColumnHeader_2 As System.Windows.Forms.ColumnHeader
	Public WithEvents _Auteurs_ColumnHeader_3 As System.Windows.Forms.ColumnHeader
	Public WithEvents _Auteurs_ColumnHeader_4 As System.Windows.Forms.ColumnHeader
	Public WithEvents Auteurs As System.Windows.Forms.ListView
	Public WithEvents BtnAjouter As System.Windows.Forms.Button
	Public WithEvents BtnModifier As System.Windows.Forms.Button
	Public WithEvents Prenom As System.Windows.Forms.TextBox
	Public WithEvents Nom As System.Windows.Forms.TextBox
	Public WithEvents BtnOk As System.Windows.Forms.Button
	Public WithEvents TxtNom As System.Windows.Forms.Label
	Public WithEvents TxtPrenom As System.Windows.Forms.Label
	'NOTE: The following procedure is required by the Windows Form Designer
	'It can be modified using the Windows Form Designer.
	'Do not modify it using the code editor.
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
		Me.components = New System.ComponentModel.Container
		Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FenGestAuteurs))
		Me.ToolTip = New System.Windows.Forms.ToolTip(Me.components)
		Me.BtnSupprimer = New System.Windows.Forms.Button
		Me.Auteurs = New System.Windows.Forms.ListView
		Me._Auteurs_ColumnHeader_1 = New System.Windows.Forms.ColumnHeader
		Me._Auteurs_ColumnHeader_2 = New System.Windows.Forms.ColumnHeader
		Me._Auteurs_ColumnHeader_3 = New System.Windows.Forms.ColumnHeader
		Me._Auteurs_ColumnHeader_4 = New System.Windows.Forms.ColumnHeader
		Me.BtnAjouter = New System.Windows.Forms.Button
		Me.BtnModifier = New System.Windows.Forms.Button
		Me.Prenom = New System.Windows.Forms.TextBox
		Me.Nom = New System.Windows.Forms.TextBox
		Me.BtnOk = New System.Windows.Forms.Button
		Me.TxtNom = New System.Windows.Forms.Label
		Me.TxtPrenom = New System.Windows.Forms.Label
		Me.SuspendLayout()
		Me.ToolTip.IsBalloon = True
		Me.BtnSupprimer.BackColor = System.Drawing.SystemColors.Control
		Me.BtnSupprimer.Cursor = System.Windows.Forms.Cursors.Default
		Me.BtnSupprimer.Enabled = False
		Me.BtnSupprimer.ForeColor = System.Drawing.SystemColors.ControlText
		Me.BtnSupprimer.Location = New System.Drawing.Point(178, 232)
		Me.BtnSupprimer.Name = "BtnSupprimer"
		Me.BtnSupprimer.Size = New System.Drawing.Size(65, 25)
		Me.BtnSupprimer.TabIndex = 7
		Me.BtnSupprimer.Text = "supp"
		Me.BtnSupprimer.UseVisualStyleBackColor = False
		Me.Auteurs.BackColor = System.Drawing.SystemColors.Window
		Me.Auteurs.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me._Auteurs_ColumnHeader_1, Me._Auteurs_ColumnHeader_2, Me._Auteurs_ColumnHeader_3, Me._Auteurs_ColumnHeader_4})
		Me.Auteurs.ForeColor = System.Drawing.SystemColors.WindowText
		Me.Auteurs.FullRowSelect = True
		Me.Auteurs.GridLines = True
		Me.Auteurs.HideSelection = False
		Me.Auteurs.LabelWrap = False
		Me.Auteurs.Location = New System.Drawing.Point(8, 8)
		Me.Auteurs.MultiSelect = False
		Me.Auteurs.Name = "Auteurs"
		Me.Auteurs.Size = New System.Drawing.Size(321, 185)
		Me.Auteurs.TabIndex = 0
		Me.Auteurs.UseCompatibleStateImageBehavior = False
		Me.Auteurs.View = System.Windows.Forms.View.Details
		Me._Auteurs_ColumnHeader_1.Text = "N"
		Me._Auteurs_ColumnHeader_1.Width = 0
		Me._Auteurs_ColumnHeader_2.Width = 0
		Me._Auteurs_ColumnHeader_3.Text = "Nom"
		Me._Auteurs_ColumnHeader_3.Width = 150
		Me._Auteurs_ColumnHeader_4.Text = "Prénom"
		Me._Auteurs_ColumnHeader_4.Width = 150
		Me.BtnAjouter.BackColor = System.Drawing.SystemColors.Control
		Me.BtnAjouter.Cursor = System.Windows.Forms.Cursors.Default
		Me.BtnAjouter.Enabled = False
		Me.BtnAjouter.ForeColor = System.Drawing.SystemColors.ControlText
		Me.BtnAjouter.Location = New System.Drawing.Point(8, 232)
		Me.BtnAjouter.Name = "BtnAjouter"
		Me.BtnAjouter.Size = New System.Drawing.Size(65, 25)
		Me.BtnAjouter.TabIndex = 5
		Me.BtnAjouter.Text = "ajout"
		Me.BtnAjouter.UseVisualStyleBackColor = False
		Me.BtnModifier.BackColor = System.Drawing.SystemColors.Control
		Me.BtnModifier.Cursor = System.Windows.Forms.Cursors.Default
		Me.BtnModifier.Enabled = False
		Me.BtnModifier.ForeColor = System.Drawing.SystemColors.ControlText
		Me.BtnModifier.Location = New System.Drawing.Point(93, 232)
		Me.BtnModifier.Name = "BtnModifier"
		Me.BtnModifier.Size = New System.Drawing.Size(65, 25)
		Me.BtnModifier.TabIndex = 6
		Me.BtnModifier.Text = "modif"
		Me.BtnModifier.UseVisualStyleBackColor = False
		Me.Prenom.AcceptsReturn = True
		Me.Prenom.BackColor = System.Drawing.SystemColors.Window
		Me.Prenom.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.Prenom.ForeColor = System.Drawing.SystemColors.WindowText
		Me.Prenom.Location = New System.Drawing.Point(222, 200)
		Me.Prenom.MaxLength = 0
		Me.Prenom.Name = "Prenom"
		Me.Prenom.Size = New System.Drawing.Size(88, 20)
		Me.Prenom.TabIndex = 4
		Me.Nom.AcceptsReturn = True
		Me.Nom.BackColor = System.Drawing.SystemColors.Window
		Me.Nom.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.Nom.ForeColor = System.Drawing.SystemColors.WindowText
		Me.Nom.Location = New System.Drawing.Point(56, 200)
		Me.Nom.MaxLength = 0
		Me.Nom.Name = "Nom"
		Me.Nom.Size = New System.Drawing.Size(105, 20)
		Me.Nom.TabIndex = 2
		Me.BtnOk.BackColor = System.Drawing.SystemColors.Control
		Me.BtnOk.Cursor = System.Windows.Forms.Cursors.Default
		Me.BtnOk.ForeColor = System.Drawing.SystemColors.ControlText
		Me.BtnOk.Image = My.Resources.Resources.IcoQuitte
		Me.BtnOk.Location = New System.Drawing.Point(263, 232)
		Me.BtnOk.Name = "BtnOk"
		Me.BtnOk.Size = New System.Drawing.Size(65, 25)
		Me.BtnOk.TabIndex = 8
		Me.BtnOk.UseVisualStyleBackColor = False
		Me.TxtNom.BackColor = System.Drawing.SystemColors.Control
		Me.TxtNom.Cursor = System.Windows.Forms.Cursors.Default
		Me.TxtNom.ForeColor = System.Drawing.SystemColors.ControlText
		Me.TxtNom.Location = New System.Drawing.Point(8, 203)
		Me.TxtNom.Name = "TxtNom"
		Me.TxtNom.Size = New System.Drawing.Size(38, 17)
		Me.TxtNom.TabIndex = 1
		Me.TxtNom.Text = "nom"
		Me.TxtNom.TextAlign = System.Drawing.ContentAlignment.TopRight
		Me.TxtPrenom.BackColor = System.Drawing.SystemColors.Control
		Me.TxtPrenom.Cursor = System.Windows.Forms.Cursors.Default
		Me.TxtPrenom.ForeColor = System.Drawing.SystemColors.ControlText
		Me.TxtPrenom.Location = New System.Drawing.Point(167, 203)
		Me.TxtPrenom.Name = "TxtPrenom"
		Me.TxtPrenom.Size = New System.Drawing.Size(49, 17)
		Me.TxtPrenom.TabIndex = 3
		Me.TxtPrenom.Text = "prenom"
		Me.TxtPrenom.TextAlign = System.Drawing.ContentAlignment.TopRight
		Me.BackColor = System.Drawing.SystemColors.Control
		Me.ClientSize = New System.Drawing.Size(339, 269)
		Me.ControlBox = False
		Me.Controls.Add(Me.BtnSupprimer)
		Me.Controls.Add(Me.Auteurs)
		Me.Controls.Add(Me.BtnAjouter)
		Me.Controls.Add(Me.BtnModifier)
		Me.Controls.Add(Me.Prenom)
		Me.Controls.Add(Me.Nom)
		Me.Controls.Add(Me.BtnOk)
		Me.Controls.Add(Me.TxtNom)
		Me.Controls.Add(Me.TxtPrenom)
		Me.Cursor = System.Windows.Forms.Cursors.Default
		Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
		Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
		Me.KeyPreview = True
		Me.Location = New System.Drawing.Point(3, 22)
		Me.MaximizeBox = False
		Me.MinimizeBox = False
		Me.Name = "FenGestAuteurs"
		Me.ShowInTaskbar = False
		Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
		Me.Text = "auteurs"
		Me.ResumeLayout(False)
		Me.PerformLayout()
	End Sub
#End Region 
End Class
