<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FenTxtPhases
#Region "Code généré par le Concepteur Windows Form "
    <System.Diagnostics.DebuggerNonUserCode()> _
    Public Sub New()
        MyBase.New()
        'Cet appel est requis par le Concepteur Windows Form.
        InitializeComponent()
    End Sub
    'La méthode substituée Dispose du formulaire pour nettoyer la liste des composants.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overloads Overrides Sub Dispose(ByVal Disposing As Boolean)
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
    Public WithEvents LstNumSites As System.Windows.Forms.ComboBox
    Public WithEvents LstSites As System.Windows.Forms.ComboBox
    Public WithEvents BtnSupprimer As System.Windows.Forms.Button
    Public WithEvents _LstTextes_ColumnHeader_2 As System.Windows.Forms.ColumnHeader
    Public WithEvents _LstTextes_ColumnHeader_3 As System.Windows.Forms.ColumnHeader
    Public WithEvents LstTextes As System.Windows.Forms.ListView
    Public WithEvents BtnAjouter As System.Windows.Forms.Button
    Public WithEvents BtnOk As System.Windows.Forms.Button
    '''REMARQUE : la procédure suivante est requise par le Concepteur Windows Form
    '''Elle peut être modifiée à l'aide du Concepteur Windows Form.
    '''Ne la modifiez pas à l'aide de l'éditeur de code.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FenTxtPhases))
        Me.ToolTip = New System.Windows.Forms.ToolTip(Me.components)
        Me.LstNumSites = New System.Windows.Forms.ComboBox()
        Me.LstSites = New System.Windows.Forms.ComboBox()
        Me.BtnSupprimer = New System.Windows.Forms.Button()
        Me.LstTextes = New System.Windows.Forms.ListView()
        Me._LstTextes_ColumnHeader_2 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me._LstTextes_ColumnHeader_3 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.BtnAjouter = New System.Windows.Forms.Button()
        Me.BtnOk = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'ToolTip
        '
        Me.ToolTip.IsBalloon = True
        '
        'LstNumSites
        '
        Me.LstNumSites.BackColor = System.Drawing.SystemColors.Window
        Me.LstNumSites.Cursor = System.Windows.Forms.Cursors.Default
        Me.LstNumSites.ForeColor = System.Drawing.SystemColors.WindowText
        Me.LstNumSites.Location = New System.Drawing.Point(64, 216)
        Me.LstNumSites.Name = "LstNumSites"
        Me.LstNumSites.Size = New System.Drawing.Size(73, 21)
        Me.LstNumSites.TabIndex = 2
        Me.LstNumSites.Text = "Combo1"
        Me.LstNumSites.Visible = False
        '
        'LstSites
        '
        Me.LstSites.BackColor = System.Drawing.SystemColors.Window
        Me.LstSites.Cursor = System.Windows.Forms.Cursors.Default
        Me.LstSites.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.LstSites.ForeColor = System.Drawing.SystemColors.WindowText
        Me.LstSites.Location = New System.Drawing.Point(10, 200)
        Me.LstSites.Name = "LstSites"
        Me.LstSites.Size = New System.Drawing.Size(209, 21)
        Me.LstSites.Sorted = True
        Me.LstSites.TabIndex = 1
        '
        'BtnSupprimer
        '
        Me.BtnSupprimer.BackColor = System.Drawing.SystemColors.Control
        Me.BtnSupprimer.Cursor = System.Windows.Forms.Cursors.Default
        Me.BtnSupprimer.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BtnSupprimer.Location = New System.Drawing.Point(82, 230)
        Me.BtnSupprimer.Name = "BtnSupprimer"
        Me.BtnSupprimer.Size = New System.Drawing.Size(65, 25)
        Me.BtnSupprimer.TabIndex = 4
        Me.BtnSupprimer.Text = "supp"
        Me.BtnSupprimer.UseVisualStyleBackColor = False
        '
        'LstTextes
        '
        Me.LstTextes.BackColor = System.Drawing.SystemColors.Window
        Me.LstTextes.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me._LstTextes_ColumnHeader_2, Me._LstTextes_ColumnHeader_3})
        Me.LstTextes.ForeColor = System.Drawing.SystemColors.WindowText
        Me.LstTextes.FullRowSelect = True
        Me.LstTextes.GridLines = True
        Me.LstTextes.HeaderStyle = System.Windows.Forms.ColumnHeaderStyle.Nonclickable
        Me.LstTextes.HideSelection = False
        Me.LstTextes.LabelWrap = False
        Me.LstTextes.Location = New System.Drawing.Point(10, 10)
        Me.LstTextes.Margin = New System.Windows.Forms.Padding(2)
        Me.LstTextes.MultiSelect = False
        Me.LstTextes.Name = "LstTextes"
        Me.LstTextes.Size = New System.Drawing.Size(210, 185)
        Me.LstTextes.Sorting = System.Windows.Forms.SortOrder.Ascending
        Me.LstTextes.TabIndex = 0
        Me.LstTextes.TabStop = False
        Me.LstTextes.UseCompatibleStateImageBehavior = False
        Me.LstTextes.View = System.Windows.Forms.View.Details
        '
        '_LstTextes_ColumnHeader_2
        '
        Me._LstTextes_ColumnHeader_2.Text = "site"
        Me._LstTextes_ColumnHeader_2.Width = 188
        '
        '_LstTextes_ColumnHeader_3
        '
        Me._LstTextes_ColumnHeader_3.Text = "S"
        Me._LstTextes_ColumnHeader_3.Width = 0
        '
        'BtnAjouter
        '
        Me.BtnAjouter.BackColor = System.Drawing.SystemColors.Control
        Me.BtnAjouter.Cursor = System.Windows.Forms.Cursors.Default
        Me.BtnAjouter.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BtnAjouter.Location = New System.Drawing.Point(10, 230)
        Me.BtnAjouter.Name = "BtnAjouter"
        Me.BtnAjouter.Size = New System.Drawing.Size(65, 25)
        Me.BtnAjouter.TabIndex = 3
        Me.BtnAjouter.Text = "ajout"
        Me.BtnAjouter.UseVisualStyleBackColor = False
        '
        'BtnOk
        '
        Me.BtnOk.BackColor = System.Drawing.SystemColors.Control
        Me.BtnOk.Cursor = System.Windows.Forms.Cursors.Default
        Me.BtnOk.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BtnOk.Image = My.Resources.Resources.IcoQuitte
        Me.BtnOk.Location = New System.Drawing.Point(154, 230)
        Me.BtnOk.Name = "BtnOk"
        Me.BtnOk.Size = New System.Drawing.Size(65, 25)
        Me.BtnOk.TabIndex = 5
        Me.BtnOk.UseVisualStyleBackColor = False
        '
        'FenTxtPhases
        '
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.ClientSize = New System.Drawing.Size(228, 265)
        Me.ControlBox = False
        Me.Controls.Add(Me.LstNumSites)
        Me.Controls.Add(Me.LstSites)
        Me.Controls.Add(Me.BtnSupprimer)
        Me.Controls.Add(Me.LstTextes)
        Me.Controls.Add(Me.BtnAjouter)
        Me.Controls.Add(Me.BtnOk)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.Location = New System.Drawing.Point(3, 22)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FenTxtPhases"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "Txt"
        Me.ResumeLayout(False)

    End Sub
#End Region 

End Class
