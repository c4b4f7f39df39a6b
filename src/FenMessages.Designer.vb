<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FenMessages
#Region "Code généré par le Concepteur Windows Form "
    <System.Diagnostics.DebuggerNonUserCode()> Public Sub New()
        MyBase.New()
        InitializeComponent()
    End Sub
    'La méthode substituée Dispose du formulaire pour nettoyer la liste des composants.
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
    Public WithEvents BtnCreer As System.Windows.Forms.Button
    Public WithEvents BtnRechercher As System.Windows.Forms.Button
    Public WithEvents LstNum As System.Windows.Forms.HScrollBar
    Public WithEvents Vide As System.Windows.Forms.ColumnHeader
    Public WithEvents Langage As System.Windows.Forms.ColumnHeader
    Public WithEvents TexteMessage As System.Windows.Forms.ColumnHeader
    Public WithEvents Messages As System.Windows.Forms.ListView
    Public WithEvents BtnModifier As System.Windows.Forms.Button
    Public WithEvents Texte As System.Windows.Forms.TextBox
    Public WithEvents BtnOk As System.Windows.Forms.Button
    Public WithEvents NumMsg As System.Windows.Forms.Label
    'REMARQUE : la procédure suivante est requise par le Concepteur Windows Form
    'Elle peut être modifiée à l'aide du Concepteur Windows Form.
    'Ne la modifiez pas à l'aide de l'éditeur de code.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FenMessages))
        Me.ToolTip = New System.Windows.Forms.ToolTip(Me.components)
        Me.BtnCreer = New System.Windows.Forms.Button()
        Me.BtnRechercher = New System.Windows.Forms.Button()
        Me.LstNum = New System.Windows.Forms.HScrollBar()
        Me.Messages = New System.Windows.Forms.ListView()
        Me.Vide = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.Langage = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.TexteMessage = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.BtnModifier = New System.Windows.Forms.Button()
        Me.Texte = New System.Windows.Forms.TextBox()
        Me.BtnOk = New System.Windows.Forms.Button()
        Me.NumMsg = New System.Windows.Forms.Label()
        Me.SuspendLayout()
        '
        'ToolTip
        '
        Me.ToolTip.IsBalloon = True
        '
        'BtnCreer
        '
        Me.BtnCreer.BackColor = System.Drawing.SystemColors.Control
        Me.BtnCreer.Cursor = System.Windows.Forms.Cursors.Default
        Me.BtnCreer.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BtnCreer.Location = New System.Drawing.Point(394, 234)
        Me.BtnCreer.Name = "BtnCreer"
        Me.BtnCreer.Size = New System.Drawing.Size(65, 25)
        Me.BtnCreer.TabIndex = 6
        Me.BtnCreer.Text = "cree"
        Me.BtnCreer.UseVisualStyleBackColor = False
        '
        'BtnRechercher
        '
        Me.BtnRechercher.BackColor = System.Drawing.SystemColors.Control
        Me.BtnRechercher.Cursor = System.Windows.Forms.Cursors.Default
        Me.BtnRechercher.Enabled = False
        Me.BtnRechercher.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BtnRechercher.Location = New System.Drawing.Point(10, 234)
        Me.BtnRechercher.Name = "BtnRechercher"
        Me.BtnRechercher.Size = New System.Drawing.Size(65, 25)
        Me.BtnRechercher.TabIndex = 3
        Me.BtnRechercher.Text = "rech"
        Me.BtnRechercher.UseVisualStyleBackColor = False
        '
        'LstNum
        '
        Me.LstNum.Cursor = System.Windows.Forms.Cursors.Default
        Me.LstNum.Location = New System.Drawing.Point(82, 242)
        Me.LstNum.Maximum = 32776
        Me.LstNum.Minimum = 1
        Me.LstNum.Name = "LstNum"
        Me.LstNum.Size = New System.Drawing.Size(233, 17)
        Me.LstNum.TabIndex = 4
        Me.LstNum.TabStop = True
        Me.LstNum.Value = 1
        '
        'Messages
        '
        Me.Messages.BackColor = System.Drawing.SystemColors.Window
        Me.Messages.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.Vide, Me.Langage, Me.TexteMessage})
        Me.Messages.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Messages.FullRowSelect = True
        Me.Messages.HideSelection = False
        Me.Messages.LabelWrap = False
        Me.Messages.Location = New System.Drawing.Point(10, 10)
        Me.Messages.Name = "Messages"
        Me.Messages.Size = New System.Drawing.Size(521, 185)
        Me.Messages.TabIndex = 0
        Me.Messages.UseCompatibleStateImageBehavior = False
        Me.Messages.View = System.Windows.Forms.View.Details
        '
        'Vide
        '
        Me.Vide.Text = "xxx"
        Me.Vide.Width = 0
        '
        'Langage
        '
        Me.Langage.Text = "lang"
        Me.Langage.Width = 100
        '
        'TexteMessage
        '
        Me.TexteMessage.Text = "text"
        Me.TexteMessage.Width = 405
        '
        'BtnModifier
        '
        Me.BtnModifier.BackColor = System.Drawing.SystemColors.Control
        Me.BtnModifier.Cursor = System.Windows.Forms.Cursors.Default
        Me.BtnModifier.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BtnModifier.Location = New System.Drawing.Point(322, 234)
        Me.BtnModifier.Name = "BtnModifier"
        Me.BtnModifier.Size = New System.Drawing.Size(65, 25)
        Me.BtnModifier.TabIndex = 5
        Me.BtnModifier.Text = "modif"
        Me.BtnModifier.UseVisualStyleBackColor = False
        '
        'Texte
        '
        Me.Texte.AcceptsReturn = True
        Me.Texte.BackColor = System.Drawing.SystemColors.Window
        Me.Texte.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Texte.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Texte.Location = New System.Drawing.Point(10, 201)
        Me.Texte.MaxLength = 0
        Me.Texte.Name = "Texte"
        Me.Texte.Size = New System.Drawing.Size(521, 20)
        Me.Texte.TabIndex = 1
        '
        'BtnOk
        '
        Me.BtnOk.BackColor = System.Drawing.SystemColors.Control
        Me.BtnOk.Cursor = System.Windows.Forms.Cursors.Default
        Me.BtnOk.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BtnOk.Image = My.Resources.Resources.IcoQuitte
        Me.BtnOk.Location = New System.Drawing.Point(466, 234)
        Me.BtnOk.Name = "BtnOk"
        Me.BtnOk.Size = New System.Drawing.Size(65, 25)
        Me.BtnOk.TabIndex = 7
        Me.BtnOk.UseVisualStyleBackColor = False
        '
        'NumMsg
        '
        Me.NumMsg.BackColor = System.Drawing.SystemColors.Control
        Me.NumMsg.Cursor = System.Windows.Forms.Cursors.Default
        Me.NumMsg.ForeColor = System.Drawing.SystemColors.ControlText
        Me.NumMsg.Location = New System.Drawing.Point(82, 226)
        Me.NumMsg.Name = "NumMsg"
        Me.NumMsg.Size = New System.Drawing.Size(233, 17)
        Me.NumMsg.TabIndex = 2
        Me.NumMsg.Text = "Label1"
        Me.NumMsg.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'FenMessages
        '
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.ClientSize = New System.Drawing.Size(542, 271)
        Me.ControlBox = False
        Me.Controls.Add(Me.BtnCreer)
        Me.Controls.Add(Me.BtnRechercher)
        Me.Controls.Add(Me.LstNum)
        Me.Controls.Add(Me.Messages)
        Me.Controls.Add(Me.BtnModifier)
        Me.Controls.Add(Me.Texte)
        Me.Controls.Add(Me.BtnOk)
        Me.Controls.Add(Me.NumMsg)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.Location = New System.Drawing.Point(3, 22)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FenMessages"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "mess"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
#End Region
End Class
