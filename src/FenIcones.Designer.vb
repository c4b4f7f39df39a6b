<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FenIcones
    Inherits System.Windows.Forms.Form

    'Form remplace la méthode Dispose pour nettoyer la liste des composants.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Requise par le Concepteur Windows Form
    Private components As System.ComponentModel.IContainer

    'REMARQUE : la procédure suivante est requise par le Concepteur Windows Form
    'Elle peut être modifiée à l'aide du Concepteur Windows Form.  
    'Ne la modifiez pas à l'aide de l'éditeur de code.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FenIcones))
        Me.BtnOk = New System.Windows.Forms.Button()
        Me.ChoixPolice = New System.Windows.Forms.FontDialog()
        Me.ChoixCouleur = New System.Windows.Forms.ColorDialog()
        Me.ToolTip = New System.Windows.Forms.ToolTip(Me.components)
        Me.IconeSelect = New System.Windows.Forms.PictureBox()
        Me.BtnSelectBas = New System.Windows.Forms.Button()
        Me.BtnSelectHaut = New System.Windows.Forms.Button()
        Me.BtnSelectGauche = New System.Windows.Forms.Button()
        Me.BtnSelectDroite = New System.Windows.Forms.Button()
        Me.BtnDeplBas = New System.Windows.Forms.Button()
        Me.BtnDeplHaut = New System.Windows.Forms.Button()
        Me.BtnDeplGauche = New System.Windows.Forms.Button()
        Me.BtnDeplDroite = New System.Windows.Forms.Button()
        Me.BtnAnnule = New System.Windows.Forms.Button()
        Me.BtnReinit = New System.Windows.Forms.Button()
        Me.ChkVisible = New System.Windows.Forms.CheckBox()
        Me.ZoneSelection = New System.Windows.Forms.GroupBox()
        Me.ZoneDeplacement = New System.Windows.Forms.GroupBox()
        Me.InfoBulle = New System.Windows.Forms.Label()
        CType(Me.IconeSelect, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ZoneSelection.SuspendLayout()
        Me.ZoneDeplacement.SuspendLayout()
        Me.SuspendLayout()
        '
        'BtnOk
        '
        Me.BtnOk.BackColor = System.Drawing.SystemColors.Control
        Me.BtnOk.Cursor = System.Windows.Forms.Cursors.Default
        Me.BtnOk.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.BtnOk.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BtnOk.Image = My.Resources.Resources.IcoQuitte
        Me.BtnOk.Location = New System.Drawing.Point(146, 188)
        Me.BtnOk.Name = "BtnOk"
        Me.BtnOk.Size = New System.Drawing.Size(73, 33)
        Me.BtnOk.TabIndex = 4
        Me.BtnOk.UseVisualStyleBackColor = False
        '
        'ChoixPolice
        '
        Me.ChoixPolice.AllowScriptChange = False
        Me.ChoixPolice.AllowSimulations = False
        Me.ChoixPolice.AllowVerticalFonts = False
        Me.ChoixPolice.FontMustExist = True
        Me.ChoixPolice.ShowEffects = False
        '
        'ToolTip
        '
        Me.ToolTip.IsBalloon = True
        '
        'IconeSelect
        '
        Me.IconeSelect.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.IconeSelect.Location = New System.Drawing.Point(167, 30)
        Me.IconeSelect.Name = "IconeSelect"
        Me.IconeSelect.Size = New System.Drawing.Size(30, 30)
        Me.IconeSelect.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.IconeSelect.TabIndex = 4
        Me.IconeSelect.TabStop = False
        '
        'BtnSelectBas
        '
        Me.BtnSelectBas.BackColor = System.Drawing.SystemColors.Control
        Me.BtnSelectBas.Cursor = System.Windows.Forms.Cursors.Default
        Me.BtnSelectBas.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BtnSelectBas.Image = CType(resources.GetObject("BtnSelectBas.Image"), System.Drawing.Image)
        Me.BtnSelectBas.Location = New System.Drawing.Point(45, 80)
        Me.BtnSelectBas.Name = "BtnSelectBas"
        Me.BtnSelectBas.Size = New System.Drawing.Size(30, 30)
        Me.BtnSelectBas.TabIndex = 2
        Me.BtnSelectBas.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.BtnSelectBas.UseVisualStyleBackColor = False
        '
        'BtnSelectHaut
        '
        Me.BtnSelectHaut.BackColor = System.Drawing.SystemColors.Control
        Me.BtnSelectHaut.Cursor = System.Windows.Forms.Cursors.Default
        Me.BtnSelectHaut.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BtnSelectHaut.Image = CType(resources.GetObject("BtnSelectHaut.Image"), System.Drawing.Image)
        Me.BtnSelectHaut.Location = New System.Drawing.Point(45, 20)
        Me.BtnSelectHaut.Name = "BtnSelectHaut"
        Me.BtnSelectHaut.Size = New System.Drawing.Size(30, 30)
        Me.BtnSelectHaut.TabIndex = 0
        Me.BtnSelectHaut.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.BtnSelectHaut.UseVisualStyleBackColor = False
        '
        'BtnSelectGauche
        '
        Me.BtnSelectGauche.BackColor = System.Drawing.SystemColors.Control
        Me.BtnSelectGauche.Cursor = System.Windows.Forms.Cursors.Default
        Me.BtnSelectGauche.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BtnSelectGauche.Image = CType(resources.GetObject("BtnSelectGauche.Image"), System.Drawing.Image)
        Me.BtnSelectGauche.Location = New System.Drawing.Point(15, 50)
        Me.BtnSelectGauche.Name = "BtnSelectGauche"
        Me.BtnSelectGauche.Size = New System.Drawing.Size(30, 30)
        Me.BtnSelectGauche.TabIndex = 1
        Me.BtnSelectGauche.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.BtnSelectGauche.UseVisualStyleBackColor = False
        '
        'BtnSelectDroite
        '
        Me.BtnSelectDroite.BackColor = System.Drawing.SystemColors.Control
        Me.BtnSelectDroite.Cursor = System.Windows.Forms.Cursors.Default
        Me.BtnSelectDroite.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BtnSelectDroite.Image = CType(resources.GetObject("BtnSelectDroite.Image"), System.Drawing.Image)
        Me.BtnSelectDroite.Location = New System.Drawing.Point(75, 50)
        Me.BtnSelectDroite.Name = "BtnSelectDroite"
        Me.BtnSelectDroite.Size = New System.Drawing.Size(30, 30)
        Me.BtnSelectDroite.TabIndex = 3
        Me.BtnSelectDroite.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.BtnSelectDroite.UseVisualStyleBackColor = False
        '
        'BtnDeplBas
        '
        Me.BtnDeplBas.BackColor = System.Drawing.SystemColors.Control
        Me.BtnDeplBas.Cursor = System.Windows.Forms.Cursors.Default
        Me.BtnDeplBas.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BtnDeplBas.Image = CType(resources.GetObject("BtnDeplBas.Image"), System.Drawing.Image)
        Me.BtnDeplBas.Location = New System.Drawing.Point(45, 80)
        Me.BtnDeplBas.Name = "BtnDeplBas"
        Me.BtnDeplBas.Size = New System.Drawing.Size(30, 30)
        Me.BtnDeplBas.TabIndex = 2
        Me.BtnDeplBas.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.BtnDeplBas.UseVisualStyleBackColor = False
        '
        'BtnDeplHaut
        '
        Me.BtnDeplHaut.BackColor = System.Drawing.SystemColors.Control
        Me.BtnDeplHaut.Cursor = System.Windows.Forms.Cursors.Default
        Me.BtnDeplHaut.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BtnDeplHaut.Image = CType(resources.GetObject("BtnDeplHaut.Image"), System.Drawing.Image)
        Me.BtnDeplHaut.Location = New System.Drawing.Point(45, 20)
        Me.BtnDeplHaut.Name = "BtnDeplHaut"
        Me.BtnDeplHaut.Size = New System.Drawing.Size(30, 30)
        Me.BtnDeplHaut.TabIndex = 0
        Me.BtnDeplHaut.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.BtnDeplHaut.UseVisualStyleBackColor = False
        '
        'BtnDeplGauche
        '
        Me.BtnDeplGauche.BackColor = System.Drawing.SystemColors.Control
        Me.BtnDeplGauche.Cursor = System.Windows.Forms.Cursors.Default
        Me.BtnDeplGauche.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BtnDeplGauche.Image = CType(resources.GetObject("BtnDeplGauche.Image"), System.Drawing.Image)
        Me.BtnDeplGauche.Location = New System.Drawing.Point(15, 50)
        Me.BtnDeplGauche.Name = "BtnDeplGauche"
        Me.BtnDeplGauche.Size = New System.Drawing.Size(30, 30)
        Me.BtnDeplGauche.TabIndex = 1
        Me.BtnDeplGauche.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.BtnDeplGauche.UseVisualStyleBackColor = False
        '
        'BtnDeplDroite
        '
        Me.BtnDeplDroite.BackColor = System.Drawing.SystemColors.Control
        Me.BtnDeplDroite.Cursor = System.Windows.Forms.Cursors.Default
        Me.BtnDeplDroite.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BtnDeplDroite.Image = CType(resources.GetObject("BtnDeplDroite.Image"), System.Drawing.Image)
        Me.BtnDeplDroite.Location = New System.Drawing.Point(75, 50)
        Me.BtnDeplDroite.Name = "BtnDeplDroite"
        Me.BtnDeplDroite.Size = New System.Drawing.Size(30, 30)
        Me.BtnDeplDroite.TabIndex = 3
        Me.BtnDeplDroite.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.BtnDeplDroite.UseVisualStyleBackColor = False
        '
        'BtnAnnule
        '
        Me.BtnAnnule.Location = New System.Drawing.Point(35, 188)
        Me.BtnAnnule.Name = "BtnAnnule"
        Me.BtnAnnule.Size = New System.Drawing.Size(73, 33)
        Me.BtnAnnule.TabIndex = 3
        Me.BtnAnnule.Text = "annule"
        Me.BtnAnnule.UseVisualStyleBackColor = True
        '
        'BtnReinit
        '
        Me.BtnReinit.Location = New System.Drawing.Point(257, 188)
        Me.BtnReinit.Name = "BtnReinit"
        Me.BtnReinit.Size = New System.Drawing.Size(73, 33)
        Me.BtnReinit.TabIndex = 5
        Me.BtnReinit.Text = "reinit"
        Me.BtnReinit.UseVisualStyleBackColor = True
        '
        'ChkVisible
        '
        Me.ChkVisible.AutoSize = True
        Me.ChkVisible.Location = New System.Drawing.Point(155, 90)
        Me.ChkVisible.Name = "ChkVisible"
        Me.ChkVisible.Size = New System.Drawing.Size(55, 17)
        Me.ChkVisible.TabIndex = 2
        Me.ChkVisible.Text = "visible"
        Me.ChkVisible.UseVisualStyleBackColor = True
        '
        'ZoneSelection
        '
        Me.ZoneSelection.Controls.Add(Me.BtnSelectBas)
        Me.ZoneSelection.Controls.Add(Me.BtnSelectHaut)
        Me.ZoneSelection.Controls.Add(Me.BtnSelectGauche)
        Me.ZoneSelection.Controls.Add(Me.BtnSelectDroite)
        Me.ZoneSelection.Location = New System.Drawing.Point(10, 10)
        Me.ZoneSelection.Name = "ZoneSelection"
        Me.ZoneSelection.Size = New System.Drawing.Size(120, 125)
        Me.ZoneSelection.TabIndex = 0
        Me.ZoneSelection.TabStop = False
        Me.ZoneSelection.Text = "selection"
        '
        'ZoneDeplacement
        '
        Me.ZoneDeplacement.Controls.Add(Me.BtnDeplBas)
        Me.ZoneDeplacement.Controls.Add(Me.BtnDeplHaut)
        Me.ZoneDeplacement.Controls.Add(Me.BtnDeplGauche)
        Me.ZoneDeplacement.Controls.Add(Me.BtnDeplDroite)
        Me.ZoneDeplacement.Location = New System.Drawing.Point(234, 10)
        Me.ZoneDeplacement.Name = "ZoneDeplacement"
        Me.ZoneDeplacement.Size = New System.Drawing.Size(120, 125)
        Me.ZoneDeplacement.TabIndex = 1
        Me.ZoneDeplacement.TabStop = False
        Me.ZoneDeplacement.Text = "deplacement"
        '
        'InfoBulle
        '
        Me.InfoBulle.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.InfoBulle.Location = New System.Drawing.Point(10, 143)
        Me.InfoBulle.Name = "InfoBulle"
        Me.InfoBulle.Size = New System.Drawing.Size(344, 32)
        Me.InfoBulle.TabIndex = 6
        Me.InfoBulle.Text = "Label1"
        Me.InfoBulle.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'FenIcones
        '
        Me.AcceptButton = Me.BtnOk
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.BtnOk
        Me.ClientSize = New System.Drawing.Size(365, 233)
        Me.ControlBox = False
        Me.Controls.Add(Me.InfoBulle)
        Me.Controls.Add(Me.ZoneDeplacement)
        Me.Controls.Add(Me.ZoneSelection)
        Me.Controls.Add(Me.ChkVisible)
        Me.Controls.Add(Me.BtnReinit)
        Me.Controls.Add(Me.BtnAnnule)
        Me.Controls.Add(Me.IconeSelect)
        Me.Controls.Add(Me.BtnOk)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FenIcones"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.Text = "fencouleurs"
        CType(Me.IconeSelect, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ZoneSelection.ResumeLayout(False)
        Me.ZoneDeplacement.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Public WithEvents BtnOk As System.Windows.Forms.Button
    Friend WithEvents ChoixPolice As System.Windows.Forms.FontDialog
    Public WithEvents ChoixCouleur As System.Windows.Forms.ColorDialog
    Public WithEvents ToolTip As System.Windows.Forms.ToolTip
    Friend WithEvents IconeSelect As System.Windows.Forms.PictureBox
    Public WithEvents BtnSelectBas As System.Windows.Forms.Button
    Public WithEvents BtnSelectHaut As System.Windows.Forms.Button
    Public WithEvents BtnSelectGauche As System.Windows.Forms.Button
    Public WithEvents BtnSelectDroite As System.Windows.Forms.Button
    Public WithEvents BtnDeplBas As System.Windows.Forms.Button
    Public WithEvents BtnDeplHaut As System.Windows.Forms.Button
    Public WithEvents BtnDeplGauche As System.Windows.Forms.Button
    Public WithEvents BtnDeplDroite As System.Windows.Forms.Button
    Friend WithEvents BtnAnnule As System.Windows.Forms.Button
    Friend WithEvents BtnReinit As System.Windows.Forms.Button
    Friend WithEvents ChkVisible As System.Windows.Forms.CheckBox
    Friend WithEvents ZoneSelection As System.Windows.Forms.GroupBox
    Friend WithEvents ZoneDeplacement As System.Windows.Forms.GroupBox
    Friend WithEvents InfoBulle As System.Windows.Forms.Label
End Class
