<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FenGestPhases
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
    Public WithEvents LibraY As System.Windows.Forms.TextBox
    Public WithEvents LibraX As System.Windows.Forms.TextBox
    Public WithEvents MargeGauche As System.Windows.Forms.TextBox
    Public WithEvents MargeHaute As System.Windows.Forms.TextBox
    Public WithEvents DiamLune As System.Windows.Forms.TextBox
    Public WithEvents Phase As System.Windows.Forms.TextBox
    Public WithEvents LstImg As System.Windows.Forms.ComboBox
    Public WithEvents LstNumAuteurs As System.Windows.Forms.ComboBox
    Public WithEvents LstAuteurs As System.Windows.Forms.ComboBox
    Public WithEvents BtnModifier As System.Windows.Forms.Button
    Public WithEvents BtnOk As System.Windows.Forms.Button
    Public WithEvents _ListePhases_ColumnHeader_1 As System.Windows.Forms.ColumnHeader
    Public WithEvents _ListePhases_ColumnHeader_2 As System.Windows.Forms.ColumnHeader
    Public WithEvents _ListePhases_ColumnHeader_3 As System.Windows.Forms.ColumnHeader
    Public WithEvents _ListePhases_ColumnHeader_4 As System.Windows.Forms.ColumnHeader
    Public WithEvents _ListePhases_ColumnHeader_5 As System.Windows.Forms.ColumnHeader
    Public WithEvents _ListePhases_ColumnHeader_6 As System.Windows.Forms.ColumnHeader
    Public WithEvents _ListePhases_ColumnHeader_7 As System.Windows.Forms.ColumnHeader
    Public WithEvents _ListePhases_ColumnHeader_8 As System.Windows.Forms.ColumnHeader
    Public WithEvents _ListePhases_ColumnHeader_9 As System.Windows.Forms.ColumnHeader
    Public WithEvents _ListePhases_ColumnHeader_10 As System.Windows.Forms.ColumnHeader
    Public WithEvents ListePhases As System.Windows.Forms.ListView
    'REMARQUE : la procédure suivante est requise par le Concepteur Windows Form
    'Elle peut être modifiée à l'aide du Concepteur Windows Form.  
    'Ne la modifiez pas à l'aide de l'éditeur de code.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.ToolTip = New System.Windows.Forms.ToolTip(Me.components)
        Me.LibraY = New System.Windows.Forms.TextBox()
        Me.LibraX = New System.Windows.Forms.TextBox()
        Me.MargeGauche = New System.Windows.Forms.TextBox()
        Me.MargeHaute = New System.Windows.Forms.TextBox()
        Me.DiamLune = New System.Windows.Forms.TextBox()
        Me.Phase = New System.Windows.Forms.TextBox()
        Me.LstImg = New System.Windows.Forms.ComboBox()
        Me.LstNumAuteurs = New System.Windows.Forms.ComboBox()
        Me.LstAuteurs = New System.Windows.Forms.ComboBox()
        Me.BtnModifier = New System.Windows.Forms.Button()
        Me.BtnOk = New System.Windows.Forms.Button()
        Me.ListePhases = New System.Windows.Forms.ListView()
        Me._ListePhases_ColumnHeader_1 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me._ListePhases_ColumnHeader_2 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me._ListePhases_ColumnHeader_3 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me._ListePhases_ColumnHeader_4 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me._ListePhases_ColumnHeader_5 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me._ListePhases_ColumnHeader_6 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me._ListePhases_ColumnHeader_7 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me._ListePhases_ColumnHeader_8 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me._ListePhases_ColumnHeader_9 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me._ListePhases_ColumnHeader_10 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.SuspendLayout()
        '
        'ToolTip
        '
        Me.ToolTip.IsBalloon = True
        '
        'LibraY
        '
        Me.LibraY.AcceptsReturn = True
        Me.LibraY.BackColor = System.Drawing.SystemColors.Window
        Me.LibraY.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.LibraY.ForeColor = System.Drawing.SystemColors.WindowText
        Me.LibraY.Location = New System.Drawing.Point(378, 360)
        Me.LibraY.MaxLength = 0
        Me.LibraY.Name = "LibraY"
        Me.LibraY.Size = New System.Drawing.Size(49, 20)
        Me.LibraY.TabIndex = 8
        Me.LibraY.Text = "ly"
        Me.LibraY.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'LibraX
        '
        Me.LibraX.AcceptsReturn = True
        Me.LibraX.BackColor = System.Drawing.SystemColors.Window
        Me.LibraX.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.LibraX.ForeColor = System.Drawing.SystemColors.WindowText
        Me.LibraX.Location = New System.Drawing.Point(329, 360)
        Me.LibraX.MaxLength = 0
        Me.LibraX.Name = "LibraX"
        Me.LibraX.Size = New System.Drawing.Size(49, 20)
        Me.LibraX.TabIndex = 7
        Me.LibraX.Text = "lx"
        Me.LibraX.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'MargeGauche
        '
        Me.MargeGauche.AcceptsReturn = True
        Me.MargeGauche.BackColor = System.Drawing.SystemColors.Window
        Me.MargeGauche.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.MargeGauche.ForeColor = System.Drawing.SystemColors.WindowText
        Me.MargeGauche.Location = New System.Drawing.Point(280, 360)
        Me.MargeGauche.MaxLength = 0
        Me.MargeGauche.Name = "MargeGauche"
        Me.MargeGauche.Size = New System.Drawing.Size(49, 20)
        Me.MargeGauche.TabIndex = 6
        Me.MargeGauche.Text = "mg"
        Me.MargeGauche.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'MargeHaute
        '
        Me.MargeHaute.AcceptsReturn = True
        Me.MargeHaute.BackColor = System.Drawing.SystemColors.Window
        Me.MargeHaute.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.MargeHaute.ForeColor = System.Drawing.SystemColors.WindowText
        Me.MargeHaute.Location = New System.Drawing.Point(231, 360)
        Me.MargeHaute.MaxLength = 0
        Me.MargeHaute.Name = "MargeHaute"
        Me.MargeHaute.Size = New System.Drawing.Size(49, 20)
        Me.MargeHaute.TabIndex = 5
        Me.MargeHaute.Text = "mh"
        Me.MargeHaute.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'DiamLune
        '
        Me.DiamLune.AcceptsReturn = True
        Me.DiamLune.BackColor = System.Drawing.SystemColors.Window
        Me.DiamLune.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.DiamLune.ForeColor = System.Drawing.SystemColors.WindowText
        Me.DiamLune.Location = New System.Drawing.Point(186, 360)
        Me.DiamLune.MaxLength = 0
        Me.DiamLune.Name = "DiamLune"
        Me.DiamLune.Size = New System.Drawing.Size(45, 20)
        Me.DiamLune.TabIndex = 4
        Me.DiamLune.Text = "diam"
        Me.DiamLune.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Phase
        '
        Me.Phase.AcceptsReturn = True
        Me.Phase.BackColor = System.Drawing.SystemColors.Window
        Me.Phase.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Phase.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Phase.Location = New System.Drawing.Point(138, 360)
        Me.Phase.MaxLength = 0
        Me.Phase.Name = "Phase"
        Me.Phase.Size = New System.Drawing.Size(48, 20)
        Me.Phase.TabIndex = 3
        Me.Phase.Text = "ph"
        Me.Phase.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'LstImg
        '
        Me.LstImg.BackColor = System.Drawing.SystemColors.Window
        Me.LstImg.Cursor = System.Windows.Forms.Cursors.Default
        Me.LstImg.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.LstImg.ForeColor = System.Drawing.SystemColors.WindowText
        Me.LstImg.Location = New System.Drawing.Point(40, 360)
        Me.LstImg.Name = "LstImg"
        Me.LstImg.Size = New System.Drawing.Size(98, 21)
        Me.LstImg.Sorted = True
        Me.LstImg.TabIndex = 2
        '
        'LstNumAuteurs
        '
        Me.LstNumAuteurs.BackColor = System.Drawing.SystemColors.Window
        Me.LstNumAuteurs.Cursor = System.Windows.Forms.Cursors.Default
        Me.LstNumAuteurs.ForeColor = System.Drawing.SystemColors.WindowText
        Me.LstNumAuteurs.Location = New System.Drawing.Point(28, 397)
        Me.LstNumAuteurs.Name = "LstNumAuteurs"
        Me.LstNumAuteurs.Size = New System.Drawing.Size(65, 21)
        Me.LstNumAuteurs.TabIndex = 12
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
        Me.LstAuteurs.Location = New System.Drawing.Point(427, 360)
        Me.LstAuteurs.Name = "LstAuteurs"
        Me.LstAuteurs.Size = New System.Drawing.Size(105, 21)
        Me.LstAuteurs.Sorted = True
        Me.LstAuteurs.TabIndex = 9
        '
        'BtnModifier
        '
        Me.BtnModifier.BackColor = System.Drawing.SystemColors.Control
        Me.BtnModifier.Cursor = System.Windows.Forms.Cursors.Default
        Me.BtnModifier.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BtnModifier.Location = New System.Drawing.Point(240, 394)
        Me.BtnModifier.Name = "BtnModifier"
        Me.BtnModifier.Size = New System.Drawing.Size(65, 25)
        Me.BtnModifier.TabIndex = 10
        Me.BtnModifier.Text = "modif"
        Me.BtnModifier.UseVisualStyleBackColor = False
        '
        'BtnOk
        '
        Me.BtnOk.BackColor = System.Drawing.SystemColors.Control
        Me.BtnOk.Cursor = System.Windows.Forms.Cursors.Default
        Me.BtnOk.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BtnOk.Image = My.Resources.Resources.IcoQuitte
        Me.BtnOk.Location = New System.Drawing.Point(480, 394)
        Me.BtnOk.Name = "BtnOk"
        Me.BtnOk.Size = New System.Drawing.Size(65, 25)
        Me.BtnOk.TabIndex = 11
        Me.BtnOk.UseVisualStyleBackColor = False
        '
        'ListePhases
        '
        Me.ListePhases.BackColor = System.Drawing.SystemColors.Window
        Me.ListePhases.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me._ListePhases_ColumnHeader_1, Me._ListePhases_ColumnHeader_2, Me._ListePhases_ColumnHeader_3, Me._ListePhases_ColumnHeader_4, Me._ListePhases_ColumnHeader_5, Me._ListePhases_ColumnHeader_6, Me._ListePhases_ColumnHeader_7, Me._ListePhases_ColumnHeader_8, Me._ListePhases_ColumnHeader_9, Me._ListePhases_ColumnHeader_10})
        Me.ListePhases.ForeColor = System.Drawing.SystemColors.WindowText
        Me.ListePhases.FullRowSelect = True
        Me.ListePhases.GridLines = True
        Me.ListePhases.LabelWrap = False
        Me.ListePhases.Location = New System.Drawing.Point(8, 8)
        Me.ListePhases.MultiSelect = False
        Me.ListePhases.Name = "ListePhases"
        Me.ListePhases.Size = New System.Drawing.Size(545, 345)
        Me.ListePhases.TabIndex = 0
        Me.ListePhases.UseCompatibleStateImageBehavior = False
        Me.ListePhases.View = System.Windows.Forms.View.Details
        '
        '_ListePhases_ColumnHeader_1
        '
        Me._ListePhases_ColumnHeader_1.Text = "jour"
        Me._ListePhases_ColumnHeader_1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me._ListePhases_ColumnHeader_1.Width = 32
        '
        '_ListePhases_ColumnHeader_2
        '
        Me._ListePhases_ColumnHeader_2.Text = "nom"
        Me._ListePhases_ColumnHeader_2.Width = 96
        '
        '_ListePhases_ColumnHeader_3
        '
        Me._ListePhases_ColumnHeader_3.Text = "phase"
        Me._ListePhases_ColumnHeader_3.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me._ListePhases_ColumnHeader_3.Width = 48
        '
        '_ListePhases_ColumnHeader_4
        '
        Me._ListePhases_ColumnHeader_4.Text = "diam"
        Me._ListePhases_ColumnHeader_4.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me._ListePhases_ColumnHeader_4.Width = 45
        '
        '_ListePhases_ColumnHeader_5
        '
        Me._ListePhases_ColumnHeader_5.Text = "marge H"
        Me._ListePhases_ColumnHeader_5.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me._ListePhases_ColumnHeader_5.Width = 49
        '
        '_ListePhases_ColumnHeader_6
        '
        Me._ListePhases_ColumnHeader_6.Text = "marge G"
        Me._ListePhases_ColumnHeader_6.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me._ListePhases_ColumnHeader_6.Width = 49
        '
        '_ListePhases_ColumnHeader_7
        '
        Me._ListePhases_ColumnHeader_7.Text = "libra X"
        Me._ListePhases_ColumnHeader_7.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me._ListePhases_ColumnHeader_7.Width = 49
        '
        '_ListePhases_ColumnHeader_8
        '
        Me._ListePhases_ColumnHeader_8.Text = "libra Y"
        Me._ListePhases_ColumnHeader_8.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me._ListePhases_ColumnHeader_8.Width = 49
        '
        '_ListePhases_ColumnHeader_9
        '
        Me._ListePhases_ColumnHeader_9.Text = "aut"
        Me._ListePhases_ColumnHeader_9.Width = 105
        '
        '_ListePhases_ColumnHeader_10
        '
        Me._ListePhases_ColumnHeader_10.Text = "valAuteur"
        Me._ListePhases_ColumnHeader_10.Width = 0
        '
        'FenGestPhases
        '
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.ClientSize = New System.Drawing.Size(561, 427)
        Me.ControlBox = False
        Me.Controls.Add(Me.LibraY)
        Me.Controls.Add(Me.LibraX)
        Me.Controls.Add(Me.MargeGauche)
        Me.Controls.Add(Me.MargeHaute)
        Me.Controls.Add(Me.DiamLune)
        Me.Controls.Add(Me.Phase)
        Me.Controls.Add(Me.LstImg)
        Me.Controls.Add(Me.LstNumAuteurs)
        Me.Controls.Add(Me.LstAuteurs)
        Me.Controls.Add(Me.BtnModifier)
        Me.Controls.Add(Me.BtnOk)
        Me.Controls.Add(Me.ListePhases)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.KeyPreview = True
        Me.Location = New System.Drawing.Point(3, 22)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FenGestPhases"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "phases"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
#End Region
End Class
