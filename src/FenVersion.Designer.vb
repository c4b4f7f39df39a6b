<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FenVersion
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
    Public WithEvents ListeLangues As System.Windows.Forms.ComboBox
    Public WithEvents picIcon As System.Windows.Forms.PictureBox
    Public WithEvents BtnOK As System.Windows.Forms.Button
    Public WithEvents lblMaJImg As System.Windows.Forms.Label
    Public WithEvents lblAuteur As System.Windows.Forms.Label
    Public WithEvents lblTitre As System.Windows.Forms.Label
    Public WithEvents lblVersion As System.Windows.Forms.Label
    Public WithEvents Frame1 As System.Windows.Forms.GroupBox
    Public WithEvents TxtLangue As System.Windows.Forms.Label
    Public WithEvents lblF1 As System.Windows.Forms.Label
    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FenVersion))
        Me.ToolTip = New System.Windows.Forms.ToolTip(Me.components)
        Me.ListeLangues = New System.Windows.Forms.ComboBox()
        Me.picIcon = New System.Windows.Forms.PictureBox()
        Me.BtnOK = New System.Windows.Forms.Button()
        Me.Frame1 = New System.Windows.Forms.GroupBox()
        Me.lblCommentaires = New System.Windows.Forms.Label()
        Me.lblLien = New System.Windows.Forms.LinkLabel()
        Me.lblRemerciements = New System.Windows.Forms.Label()
        Me.lblMaJImg = New System.Windows.Forms.Label()
        Me.lblAuteur = New System.Windows.Forms.Label()
        Me.lblTitre = New System.Windows.Forms.Label()
        Me.lblVersion = New System.Windows.Forms.Label()
        Me.lblVB = New System.Windows.Forms.Label()
        Me.TxtLangue = New System.Windows.Forms.Label()
        Me.lblF1 = New System.Windows.Forms.Label()
        Me.ChkVersionDebut = New System.Windows.Forms.CheckBox()
        CType(Me.picIcon, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Frame1.SuspendLayout()
        Me.SuspendLayout()
        '
        'ToolTip
        '
        Me.ToolTip.IsBalloon = True
        '
        'ListeLangues
        '
        Me.ListeLangues.BackColor = System.Drawing.SystemColors.Window
        Me.ListeLangues.Cursor = System.Windows.Forms.Cursors.Default
        Me.ListeLangues.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ListeLangues.ForeColor = System.Drawing.Color.Blue
        Me.ListeLangues.Location = New System.Drawing.Point(147, 278)
        Me.ListeLangues.Name = "ListeLangues"
        Me.ListeLangues.Size = New System.Drawing.Size(121, 21)
        Me.ListeLangues.Sorted = True
        Me.ListeLangues.TabIndex = 3
        '
        'picIcon
        '
        Me.picIcon.BackColor = System.Drawing.SystemColors.Menu
        Me.picIcon.Cursor = System.Windows.Forms.Cursors.Default
        Me.picIcon.ForeColor = System.Drawing.SystemColors.WindowText
        Me.picIcon.Image = CType(resources.GetObject("picIcon.Image"), System.Drawing.Image)
        Me.picIcon.Location = New System.Drawing.Point(127, 17)
        Me.picIcon.Name = "picIcon"
        Me.picIcon.Size = New System.Drawing.Size(30, 29)
        Me.picIcon.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picIcon.TabIndex = 0
        Me.picIcon.TabStop = False
        '
        'BtnOK
        '
        Me.BtnOK.BackColor = System.Drawing.SystemColors.Control
        Me.BtnOK.Cursor = System.Windows.Forms.Cursors.Default
        Me.BtnOK.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.BtnOK.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.BtnOK.Location = New System.Drawing.Point(107, 412)
        Me.BtnOK.Name = "BtnOK"
        Me.BtnOK.Size = New System.Drawing.Size(92, 23)
        Me.BtnOK.TabIndex = 0
        Me.BtnOK.Text = "OK"
        Me.BtnOK.UseVisualStyleBackColor = False
        '
        'Frame1
        '
        Me.Frame1.BackColor = System.Drawing.SystemColors.Control
        Me.Frame1.Controls.Add(Me.lblCommentaires)
        Me.Frame1.Controls.Add(Me.lblLien)
        Me.Frame1.Controls.Add(Me.lblRemerciements)
        Me.Frame1.Controls.Add(Me.lblMaJImg)
        Me.Frame1.Controls.Add(Me.lblAuteur)
        Me.Frame1.Controls.Add(Me.picIcon)
        Me.Frame1.Controls.Add(Me.lblTitre)
        Me.Frame1.Controls.Add(Me.lblVersion)
        Me.Frame1.Controls.Add(Me.lblVB)
        Me.Frame1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Frame1.Location = New System.Drawing.Point(12, 8)
        Me.Frame1.Name = "Frame1"
        Me.Frame1.Padding = New System.Windows.Forms.Padding(0)
        Me.Frame1.Size = New System.Drawing.Size(285, 251)
        Me.Frame1.TabIndex = 1
        Me.Frame1.TabStop = False
        '
        'lblCommentaires
        '
        Me.lblCommentaires.BackColor = System.Drawing.SystemColors.Control
        Me.lblCommentaires.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblCommentaires.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCommentaires.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lblCommentaires.Location = New System.Drawing.Point(8, 143)
        Me.lblCommentaires.Name = "lblCommentaires"
        Me.lblCommentaires.Size = New System.Drawing.Size(269, 33)
        Me.lblCommentaires.TabIndex = 5
        Me.lblCommentaires.Text = "Commentaires"
        Me.lblCommentaires.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lblLien
        '
        Me.lblLien.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lblLien.LinkColor = System.Drawing.Color.Blue
        Me.lblLien.Location = New System.Drawing.Point(10, 109)
        Me.lblLien.Name = "lblLien"
        Me.lblLien.Size = New System.Drawing.Size(264, 17)
        Me.lblLien.TabIndex = 4
        Me.lblLien.TabStop = True
        Me.lblLien.Text = "LinkLabel1"
        Me.lblLien.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lblRemerciements
        '
        Me.lblRemerciements.BackColor = System.Drawing.SystemColors.Control
        Me.lblRemerciements.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblRemerciements.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblRemerciements.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lblRemerciements.Location = New System.Drawing.Point(6, 194)
        Me.lblRemerciements.Name = "lblRemerciements"
        Me.lblRemerciements.Size = New System.Drawing.Size(273, 33)
        Me.lblRemerciements.TabIndex = 6
        Me.lblRemerciements.Text = "Remerciements"
        Me.lblRemerciements.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lblMaJImg
        '
        Me.lblMaJImg.BackColor = System.Drawing.SystemColors.Control
        Me.lblMaJImg.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblMaJImg.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lblMaJImg.Location = New System.Drawing.Point(9, 59)
        Me.lblMaJImg.Name = "lblMaJImg"
        Me.lblMaJImg.Size = New System.Drawing.Size(267, 17)
        Me.lblMaJImg.TabIndex = 2
        Me.lblMaJImg.Text = "Mise à jour des images"
        Me.lblMaJImg.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lblAuteur
        '
        Me.lblAuteur.BackColor = System.Drawing.SystemColors.Control
        Me.lblAuteur.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblAuteur.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lblAuteur.Location = New System.Drawing.Point(4, 83)
        Me.lblAuteur.Name = "lblAuteur"
        Me.lblAuteur.Size = New System.Drawing.Size(276, 26)
        Me.lblAuteur.TabIndex = 3
        Me.lblAuteur.Text = "Auteur"
        Me.lblAuteur.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lblTitre
        '
        Me.lblTitre.BackColor = System.Drawing.SystemColors.Control
        Me.lblTitre.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblTitre.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lblTitre.Location = New System.Drawing.Point(9, 13)
        Me.lblTitre.Name = "lblTitre"
        Me.lblTitre.Size = New System.Drawing.Size(65, 17)
        Me.lblTitre.TabIndex = 0
        Me.lblTitre.Text = "Application"
        '
        'lblVersion
        '
        Me.lblVersion.BackColor = System.Drawing.SystemColors.Control
        Me.lblVersion.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblVersion.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lblVersion.Location = New System.Drawing.Point(158, 13)
        Me.lblVersion.Name = "lblVersion"
        Me.lblVersion.Size = New System.Drawing.Size(121, 17)
        Me.lblVersion.TabIndex = 1
        Me.lblVersion.Text = "Version"
        Me.lblVersion.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblVB
        '
        Me.lblVB.BackColor = System.Drawing.SystemColors.Control
        Me.lblVB.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblVB.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lblVB.Location = New System.Drawing.Point(31, 227)
        Me.lblVB.Name = "lblVB"
        Me.lblVB.Size = New System.Drawing.Size(222, 14)
        Me.lblVB.TabIndex = 7
        Me.lblVB.Text = "vb"
        Me.lblVB.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'TxtLangue
        '
        Me.TxtLangue.BackColor = System.Drawing.SystemColors.Control
        Me.TxtLangue.Cursor = System.Windows.Forms.Cursors.Default
        Me.TxtLangue.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.TxtLangue.Location = New System.Drawing.Point(40, 282)
        Me.TxtLangue.Name = "TxtLangue"
        Me.TxtLangue.Size = New System.Drawing.Size(100, 17)
        Me.TxtLangue.TabIndex = 2
        Me.TxtLangue.Text = "langue"
        Me.TxtLangue.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblF1
        '
        Me.lblF1.BackColor = System.Drawing.SystemColors.Control
        Me.lblF1.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblF1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblF1.ForeColor = System.Drawing.Color.Red
        Me.lblF1.Location = New System.Drawing.Point(40, 326)
        Me.lblF1.Name = "lblF1"
        Me.lblF1.Size = New System.Drawing.Size(225, 37)
        Me.lblF1.TabIndex = 4
        Me.lblF1.Tag = "P"
        Me.lblF1.Text = "Dans tout le logiciel, vous pouvez utilisez la touche F1 pour obtenir de l'aide"
        Me.lblF1.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'ChkVersionDebut
        '
        Me.ChkVersionDebut.AutoSize = True
        Me.ChkVersionDebut.Location = New System.Drawing.Point(19, 375)
        Me.ChkVersionDebut.Name = "ChkVersionDebut"
        Me.ChkVersionDebut.Size = New System.Drawing.Size(109, 17)
        Me.ChkVersionDebut.TabIndex = 5
        Me.ChkVersionDebut.Text = "ChkVersionDebut"
        Me.ChkVersionDebut.UseVisualStyleBackColor = True
        '
        'FenVersion
        '
        Me.AcceptButton = Me.BtnOK
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.CancelButton = Me.BtnOK
        Me.ClientSize = New System.Drawing.Size(307, 447)
        Me.ControlBox = False
        Me.Controls.Add(Me.ChkVersionDebut)
        Me.Controls.Add(Me.Frame1)
        Me.Controls.Add(Me.ListeLangues)
        Me.Controls.Add(Me.BtnOK)
        Me.Controls.Add(Me.TxtLangue)
        Me.Controls.Add(Me.lblF1)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.KeyPreview = True
        Me.Location = New System.Drawing.Point(154, 108)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FenVersion"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        CType(Me.picIcon, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Frame1.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents lblLien As System.Windows.Forms.LinkLabel
    Public WithEvents lblVB As System.Windows.Forms.Label
    Public WithEvents lblCommentaires As System.Windows.Forms.Label
    Public WithEvents lblRemerciements As System.Windows.Forms.Label
    Friend WithEvents ChkVersionDebut As System.Windows.Forms.CheckBox
#End Region
End Class
