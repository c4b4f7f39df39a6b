<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FenTxtImages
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
	Public WithEvents LstNumImg As System.Windows.Forms.ComboBox
	Public WithEvents LstImages As System.Windows.Forms.ComboBox
    Public WithEvents LstNumSites As System.Windows.Forms.ComboBox
	Public WithEvents LstSites As System.Windows.Forms.ComboBox
	Public WithEvents BtnSupprimer As System.Windows.Forms.Button
    Public WithEvents _LstTextes_ColumnHeader_2 As System.Windows.Forms.ColumnHeader
    Public WithEvents _LstTextes_ColumnHeader_3 As System.Windows.Forms.ColumnHeader
    Public WithEvents _LstTextes_ColumnHeader_4 As System.Windows.Forms.ColumnHeader
    Public WithEvents _LstTextes_ColumnHeader_5 As System.Windows.Forms.ColumnHeader
    Public WithEvents LstTextes As System.Windows.Forms.ListView
	Public WithEvents BtnAjouter As System.Windows.Forms.Button
	Public WithEvents BtnOk As System.Windows.Forms.Button
	Public WithEvents TxtImages As System.Windows.Forms.Label
    Public WithEvents TxtPossibles As System.Windows.Forms.Label
#End Region
	'NOTE: The following procedure is required by the Windows Form Designer
	'It can be modified using the Windows Form Designer.
	'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FenTxtImages))
        Me.ToolTip = New System.Windows.Forms.ToolTip(Me.components)
        Me.LstNumImg = New System.Windows.Forms.ComboBox()
        Me.LstImages = New System.Windows.Forms.ComboBox()
        Me.LstNumSites = New System.Windows.Forms.ComboBox()
        Me.LstSites = New System.Windows.Forms.ComboBox()
        Me.BtnSupprimer = New System.Windows.Forms.Button()
        Me.LstTextes = New System.Windows.Forms.ListView()
        Me._LstTextes_ColumnHeader_2 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me._LstTextes_ColumnHeader_3 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me._LstTextes_ColumnHeader_4 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me._LstTextes_ColumnHeader_5 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.BtnAjouter = New System.Windows.Forms.Button()
        Me.BtnOk = New System.Windows.Forms.Button()
        Me.TxtImages = New System.Windows.Forms.Label()
        Me.TxtPossibles = New System.Windows.Forms.Label()
        Me.BarreHoriz = New System.Windows.Forms.HScrollBar()
        Me.BarreVerti = New System.Windows.Forms.VScrollBar()
        Me.SuspendLayout()
        '
        'ToolTip
        '
        Me.ToolTip.IsBalloon = True
        '
        'LstNumImg
        '
        Me.LstNumImg.BackColor = System.Drawing.SystemColors.Window
        Me.LstNumImg.Cursor = System.Windows.Forms.Cursors.Default
        Me.LstNumImg.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.LstNumImg.ForeColor = System.Drawing.SystemColors.WindowText
        Me.LstNumImg.Location = New System.Drawing.Point(8, 1)
        Me.LstNumImg.Name = "LstNumImg"
        Me.LstNumImg.Size = New System.Drawing.Size(89, 21)
        Me.LstNumImg.TabIndex = 1
        Me.LstNumImg.Visible = False
        '
        'LstImages
        '
        Me.LstImages.BackColor = System.Drawing.SystemColors.Window
        Me.LstImages.Cursor = System.Windows.Forms.Cursors.Default
        Me.LstImages.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.LstImages.ForeColor = System.Drawing.SystemColors.WindowText
        Me.LstImages.Location = New System.Drawing.Point(8, 24)
        Me.LstImages.Name = "LstImages"
        Me.LstImages.Size = New System.Drawing.Size(203, 21)
        Me.LstImages.Sorted = True
        Me.LstImages.TabIndex = 0
        '
        'LstNumSites
        '
        Me.LstNumSites.BackColor = System.Drawing.SystemColors.Window
        Me.LstNumSites.Cursor = System.Windows.Forms.Cursors.Default
        Me.LstNumSites.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.LstNumSites.ForeColor = System.Drawing.SystemColors.WindowText
        Me.LstNumSites.Location = New System.Drawing.Point(8, 269)
        Me.LstNumSites.Name = "LstNumSites"
        Me.LstNumSites.Size = New System.Drawing.Size(73, 21)
        Me.LstNumSites.TabIndex = 5
        Me.LstNumSites.Visible = False
        '
        'LstSites
        '
        Me.LstSites.BackColor = System.Drawing.SystemColors.Window
        Me.LstSites.Cursor = System.Windows.Forms.Cursors.Default
        Me.LstSites.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.LstSites.ForeColor = System.Drawing.SystemColors.WindowText
        Me.LstSites.Location = New System.Drawing.Point(8, 296)
        Me.LstSites.Name = "LstSites"
        Me.LstSites.Size = New System.Drawing.Size(203, 21)
        Me.LstSites.Sorted = True
        Me.LstSites.TabIndex = 6
        '
        'BtnSupprimer
        '
        Me.BtnSupprimer.BackColor = System.Drawing.SystemColors.Control
        Me.BtnSupprimer.Cursor = System.Windows.Forms.Cursors.Default
        Me.BtnSupprimer.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BtnSupprimer.Location = New System.Drawing.Point(77, 328)
        Me.BtnSupprimer.Name = "BtnSupprimer"
        Me.BtnSupprimer.Size = New System.Drawing.Size(65, 25)
        Me.BtnSupprimer.TabIndex = 8
        Me.BtnSupprimer.Text = "supp"
        Me.BtnSupprimer.UseVisualStyleBackColor = False
        '
        'LstTextes
        '
        Me.LstTextes.BackColor = System.Drawing.SystemColors.Window
        Me.LstTextes.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me._LstTextes_ColumnHeader_2, Me._LstTextes_ColumnHeader_3, Me._LstTextes_ColumnHeader_4, Me._LstTextes_ColumnHeader_5})
        Me.LstTextes.ForeColor = System.Drawing.SystemColors.WindowText
        Me.LstTextes.FullRowSelect = True
        Me.LstTextes.GridLines = True
        Me.LstTextes.HideSelection = False
        Me.LstTextes.LabelWrap = False
        Me.LstTextes.Location = New System.Drawing.Point(8, 56)
        Me.LstTextes.Name = "LstTextes"
        Me.LstTextes.Size = New System.Drawing.Size(185, 185)
        Me.LstTextes.Sorting = System.Windows.Forms.SortOrder.Ascending
        Me.LstTextes.TabIndex = 2
        Me.LstTextes.UseCompatibleStateImageBehavior = False
        Me.LstTextes.View = System.Windows.Forms.View.Details
        '
        '_LstTextes_ColumnHeader_2
        '
        Me._LstTextes_ColumnHeader_2.Text = "site"
        Me._LstTextes_ColumnHeader_2.Width = 160
        '
        '_LstTextes_ColumnHeader_3
        '
        Me._LstTextes_ColumnHeader_3.Text = "NumSite"
        Me._LstTextes_ColumnHeader_3.Width = 0
        '
        '_LstTextes_ColumnHeader_4
        '
        Me._LstTextes_ColumnHeader_4.Text = "CX"
        Me._LstTextes_ColumnHeader_4.Width = 0
        '
        '_LstTextes_ColumnHeader_5
        '
        Me._LstTextes_ColumnHeader_5.Text = "CY"
        Me._LstTextes_ColumnHeader_5.Width = 0
        '
        'BtnAjouter
        '
        Me.BtnAjouter.BackColor = System.Drawing.SystemColors.Control
        Me.BtnAjouter.Cursor = System.Windows.Forms.Cursors.Default
        Me.BtnAjouter.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BtnAjouter.Location = New System.Drawing.Point(8, 328)
        Me.BtnAjouter.Name = "BtnAjouter"
        Me.BtnAjouter.Size = New System.Drawing.Size(65, 25)
        Me.BtnAjouter.TabIndex = 7
        Me.BtnAjouter.Text = "ajout"
        Me.BtnAjouter.UseVisualStyleBackColor = False
        '
        'BtnOk
        '
        Me.BtnOk.BackColor = System.Drawing.SystemColors.Control
        Me.BtnOk.Cursor = System.Windows.Forms.Cursors.Default
        Me.BtnOk.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BtnOk.Image = My.Resources.Resources.IcoQuitte
        Me.BtnOk.Location = New System.Drawing.Point(146, 328)
        Me.BtnOk.Name = "BtnOk"
        Me.BtnOk.Size = New System.Drawing.Size(65, 25)
        Me.BtnOk.TabIndex = 9
        Me.BtnOk.UseVisualStyleBackColor = False
        '
        'TxtImages
        '
        Me.TxtImages.BackColor = System.Drawing.SystemColors.Control
        Me.TxtImages.Cursor = System.Windows.Forms.Cursors.Default
        Me.TxtImages.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtImages.Location = New System.Drawing.Point(8, 5)
        Me.TxtImages.Name = "TxtImages"
        Me.TxtImages.Size = New System.Drawing.Size(209, 17)
        Me.TxtImages.TabIndex = 1
        Me.TxtImages.Text = "Label1"
        Me.TxtImages.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'TxtPossibles
        '
        Me.TxtPossibles.BackColor = System.Drawing.SystemColors.Control
        Me.TxtPossibles.Cursor = System.Windows.Forms.Cursors.Default
        Me.TxtPossibles.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtPossibles.Location = New System.Drawing.Point(8, 280)
        Me.TxtPossibles.Name = "TxtPossibles"
        Me.TxtPossibles.Size = New System.Drawing.Size(203, 13)
        Me.TxtPossibles.TabIndex = 5
        Me.TxtPossibles.Text = "Label1"
        Me.TxtPossibles.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'BarreHoriz
        '
        Me.BarreHoriz.Location = New System.Drawing.Point(9, 244)
        Me.BarreHoriz.Name = "BarreHoriz"
        Me.BarreHoriz.Size = New System.Drawing.Size(184, 14)
        Me.BarreHoriz.TabIndex = 4
        '
        'BarreVerti
        '
        Me.BarreVerti.Location = New System.Drawing.Point(196, 56)
        Me.BarreVerti.Name = "BarreVerti"
        Me.BarreVerti.Size = New System.Drawing.Size(15, 185)
        Me.BarreVerti.TabIndex = 3
        '
        'FenTxtImages
        '
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.ClientSize = New System.Drawing.Size(220, 362)
        Me.ControlBox = False
        Me.Controls.Add(Me.BarreVerti)
        Me.Controls.Add(Me.BarreHoriz)
        Me.Controls.Add(Me.LstNumImg)
        Me.Controls.Add(Me.LstImages)
        Me.Controls.Add(Me.LstNumSites)
        Me.Controls.Add(Me.LstSites)
        Me.Controls.Add(Me.BtnSupprimer)
        Me.Controls.Add(Me.LstTextes)
        Me.Controls.Add(Me.BtnAjouter)
        Me.Controls.Add(Me.BtnOk)
        Me.Controls.Add(Me.TxtImages)
        Me.Controls.Add(Me.TxtPossibles)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.Location = New System.Drawing.Point(3, 22)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FenTxtImages"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "Txt"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents BarreHoriz As System.Windows.Forms.HScrollBar
    Friend WithEvents BarreVerti As System.Windows.Forms.VScrollBar
End Class
