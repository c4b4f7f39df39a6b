<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FenCouleurs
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
        Me.ZonePalette = New System.Windows.Forms.GroupBox()
        Me.C_9 = New System.Windows.Forms.RadioButton()
        Me.C_8 = New System.Windows.Forms.RadioButton()
        Me.C_7 = New System.Windows.Forms.RadioButton()
        Me.C_6 = New System.Windows.Forms.RadioButton()
        Me.C_5 = New System.Windows.Forms.RadioButton()
        Me.C_4 = New System.Windows.Forms.RadioButton()
        Me.C_3 = New System.Windows.Forms.RadioButton()
        Me.C_2 = New System.Windows.Forms.RadioButton()
        Me.C_1 = New System.Windows.Forms.RadioButton()
        Me.C_0 = New System.Windows.Forms.RadioButton()
        Me.BtnPalette = New System.Windows.Forms.Button()
        Me.ZonePoliceImages = New System.Windows.Forms.GroupBox()
        Me.TexteImages = New System.Windows.Forms.Label()
        Me.BtnPoliceImages = New System.Windows.Forms.Button()
        Me.BtnOk = New System.Windows.Forms.Button()
        Me.ChoixPolice = New System.Windows.Forms.FontDialog()
        Me.ChoixCouleur = New System.Windows.Forms.ColorDialog()
        Me.ToolTip = New System.Windows.Forms.ToolTip(Me.components)
        Me.LblTextesPhases = New System.Windows.Forms.Label()
        Me.ZoneCouleurs = New System.Windows.Forms.GroupBox()
        Me.BtnModifTourLune = New System.Windows.Forms.Button()
        Me.LblTourLune = New System.Windows.Forms.Label()
        Me.BtnModifTraits = New System.Windows.Forms.Button()
        Me.BtnModifPointeurSite = New System.Windows.Forms.Button()
        Me.BtnModifCadreCartes = New System.Windows.Forms.Button()
        Me.BtnModifCadreImages = New System.Windows.Forms.Button()
        Me.BtnModifTextesImages = New System.Windows.Forms.Button()
        Me.BtnModifTextesPhases = New System.Windows.Forms.Button()
        Me.TextesImages = New System.Windows.Forms.Label()
        Me.TextesPhases = New System.Windows.Forms.Label()
        Me.LblTraits = New System.Windows.Forms.Label()
        Me.LblPointeurSite = New System.Windows.Forms.Label()
        Me.LblCadreCartes = New System.Windows.Forms.Label()
        Me.LblCadreImages = New System.Windows.Forms.Label()
        Me.LblTextesImages = New System.Windows.Forms.Label()
        Me.ZonePolicePhases = New System.Windows.Forms.GroupBox()
        Me.TextePhases = New System.Windows.Forms.Label()
        Me.BtnPolicePhases = New System.Windows.Forms.Button()
        Me.CadreImages = New System.Windows.Forms.Label()
        Me.CadreCartes = New System.Windows.Forms.Label()
        Me.PointeurSite = New System.Windows.Forms.Label()
        Me.Traits = New System.Windows.Forms.Label()
        Me.TourLune = New System.Windows.Forms.Label()
        Me.ZonePalette.SuspendLayout()
        Me.ZonePoliceImages.SuspendLayout()
        Me.ZoneCouleurs.SuspendLayout()
        Me.ZonePolicePhases.SuspendLayout()
        Me.SuspendLayout()
        '
        'ZonePalette
        '
        Me.ZonePalette.BackColor = System.Drawing.SystemColors.Control
        Me.ZonePalette.Controls.Add(Me.C_9)
        Me.ZonePalette.Controls.Add(Me.C_8)
        Me.ZonePalette.Controls.Add(Me.C_7)
        Me.ZonePalette.Controls.Add(Me.C_6)
        Me.ZonePalette.Controls.Add(Me.C_5)
        Me.ZonePalette.Controls.Add(Me.C_4)
        Me.ZonePalette.Controls.Add(Me.C_3)
        Me.ZonePalette.Controls.Add(Me.C_2)
        Me.ZonePalette.Controls.Add(Me.C_1)
        Me.ZonePalette.Controls.Add(Me.C_0)
        Me.ZonePalette.Controls.Add(Me.BtnPalette)
        Me.ZonePalette.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ZonePalette.Location = New System.Drawing.Point(10, 10)
        Me.ZonePalette.Name = "ZonePalette"
        Me.ZonePalette.Padding = New System.Windows.Forms.Padding(0)
        Me.ZonePalette.Size = New System.Drawing.Size(326, 117)
        Me.ZonePalette.TabIndex = 1
        Me.ZonePalette.TabStop = False
        Me.ZonePalette.Text = "palette"
        '
        'C_9
        '
        Me.C_9.AutoSize = True
        Me.C_9.Location = New System.Drawing.Point(255, 46)
        Me.C_9.Name = "C_9"
        Me.C_9.Size = New System.Drawing.Size(55, 17)
        Me.C_9.TabIndex = 9
        Me.C_9.Text = "          "
        Me.C_9.UseVisualStyleBackColor = True
        '
        'C_8
        '
        Me.C_8.AutoSize = True
        Me.C_8.BackColor = System.Drawing.SystemColors.ActiveCaption
        Me.C_8.Location = New System.Drawing.Point(255, 21)
        Me.C_8.Name = "C_8"
        Me.C_8.Size = New System.Drawing.Size(55, 17)
        Me.C_8.TabIndex = 8
        Me.C_8.Text = "          "
        Me.C_8.UseVisualStyleBackColor = False
        '
        'C_7
        '
        Me.C_7.AutoSize = True
        Me.C_7.Location = New System.Drawing.Point(194, 46)
        Me.C_7.Name = "C_7"
        Me.C_7.Size = New System.Drawing.Size(55, 17)
        Me.C_7.TabIndex = 7
        Me.C_7.Text = "          "
        Me.C_7.UseVisualStyleBackColor = True
        '
        'C_6
        '
        Me.C_6.AutoSize = True
        Me.C_6.BackColor = System.Drawing.SystemColors.ActiveCaption
        Me.C_6.Location = New System.Drawing.Point(194, 21)
        Me.C_6.Name = "C_6"
        Me.C_6.Size = New System.Drawing.Size(55, 17)
        Me.C_6.TabIndex = 6
        Me.C_6.Text = "          "
        Me.C_6.UseVisualStyleBackColor = False
        '
        'C_5
        '
        Me.C_5.AutoSize = True
        Me.C_5.Location = New System.Drawing.Point(133, 46)
        Me.C_5.Name = "C_5"
        Me.C_5.Size = New System.Drawing.Size(55, 17)
        Me.C_5.TabIndex = 5
        Me.C_5.Text = "          "
        Me.C_5.UseVisualStyleBackColor = True
        '
        'C_4
        '
        Me.C_4.AutoSize = True
        Me.C_4.BackColor = System.Drawing.SystemColors.ActiveCaption
        Me.C_4.Location = New System.Drawing.Point(133, 21)
        Me.C_4.Name = "C_4"
        Me.C_4.Size = New System.Drawing.Size(55, 17)
        Me.C_4.TabIndex = 4
        Me.C_4.Text = "          "
        Me.C_4.UseVisualStyleBackColor = False
        '
        'C_3
        '
        Me.C_3.AutoSize = True
        Me.C_3.Location = New System.Drawing.Point(72, 46)
        Me.C_3.Name = "C_3"
        Me.C_3.Size = New System.Drawing.Size(55, 17)
        Me.C_3.TabIndex = 3
        Me.C_3.Text = "          "
        Me.C_3.UseVisualStyleBackColor = True
        '
        'C_2
        '
        Me.C_2.AutoSize = True
        Me.C_2.BackColor = System.Drawing.SystemColors.AppWorkspace
        Me.C_2.Location = New System.Drawing.Point(72, 21)
        Me.C_2.Name = "C_2"
        Me.C_2.Size = New System.Drawing.Size(55, 17)
        Me.C_2.TabIndex = 2
        Me.C_2.Text = "          "
        Me.C_2.UseVisualStyleBackColor = False
        '
        'C_1
        '
        Me.C_1.AutoSize = True
        Me.C_1.Location = New System.Drawing.Point(11, 46)
        Me.C_1.Name = "C_1"
        Me.C_1.Size = New System.Drawing.Size(55, 17)
        Me.C_1.TabIndex = 1
        Me.C_1.Text = "          "
        Me.C_1.UseVisualStyleBackColor = True
        '
        'C_0
        '
        Me.C_0.AutoSize = True
        Me.C_0.BackColor = System.Drawing.Color.Red
        Me.C_0.Checked = True
        Me.C_0.Location = New System.Drawing.Point(11, 21)
        Me.C_0.Name = "C_0"
        Me.C_0.Size = New System.Drawing.Size(55, 17)
        Me.C_0.TabIndex = 0
        Me.C_0.TabStop = True
        Me.C_0.Text = "          "
        Me.C_0.UseVisualStyleBackColor = False
        '
        'BtnPalette
        '
        Me.BtnPalette.BackColor = System.Drawing.SystemColors.Control
        Me.BtnPalette.Cursor = System.Windows.Forms.Cursors.Default
        Me.BtnPalette.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BtnPalette.Location = New System.Drawing.Point(126, 79)
        Me.BtnPalette.Name = "BtnPalette"
        Me.BtnPalette.Size = New System.Drawing.Size(73, 25)
        Me.BtnPalette.TabIndex = 10
        Me.BtnPalette.Text = "modifier"
        Me.BtnPalette.UseVisualStyleBackColor = False
        '
        'ZonePoliceImages
        '
        Me.ZonePoliceImages.Controls.Add(Me.TexteImages)
        Me.ZonePoliceImages.Controls.Add(Me.BtnPoliceImages)
        Me.ZonePoliceImages.Location = New System.Drawing.Point(9, 207)
        Me.ZonePoliceImages.Name = "ZonePoliceImages"
        Me.ZonePoliceImages.Size = New System.Drawing.Size(327, 68)
        Me.ZonePoliceImages.TabIndex = 3
        Me.ZonePoliceImages.TabStop = False
        Me.ZonePoliceImages.Text = "police"
        '
        'TexteImages
        '
        Me.TexteImages.Location = New System.Drawing.Point(8, 14)
        Me.TexteImages.Name = "TexteImages"
        Me.TexteImages.Size = New System.Drawing.Size(223, 43)
        Me.TexteImages.TabIndex = 0
        Me.TexteImages.Text = "abcdefgh"
        Me.TexteImages.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'BtnPoliceImages
        '
        Me.BtnPoliceImages.Location = New System.Drawing.Point(237, 23)
        Me.BtnPoliceImages.Name = "BtnPoliceImages"
        Me.BtnPoliceImages.Size = New System.Drawing.Size(73, 25)
        Me.BtnPoliceImages.TabIndex = 1
        Me.BtnPoliceImages.Text = "police"
        Me.BtnPoliceImages.UseVisualStyleBackColor = True
        '
        'BtnOk
        '
        Me.BtnOk.BackColor = System.Drawing.SystemColors.Control
        Me.BtnOk.Cursor = System.Windows.Forms.Cursors.Default
        Me.BtnOk.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.BtnOk.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BtnOk.Image = Global.Lunatlas.My.Resources.Resources.IcoQuitte
        Me.BtnOk.Location = New System.Drawing.Point(304, 290)
        Me.BtnOk.Name = "BtnOk"
        Me.BtnOk.Size = New System.Drawing.Size(73, 25)
        Me.BtnOk.TabIndex = 0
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
        'LblTextesPhases
        '
        Me.LblTextesPhases.AutoSize = True
        Me.LblTextesPhases.Location = New System.Drawing.Point(15, 28)
        Me.LblTextesPhases.Name = "LblTextesPhases"
        Me.LblTextesPhases.Size = New System.Drawing.Size(64, 13)
        Me.LblTextesPhases.TabIndex = 0
        Me.LblTextesPhases.Text = "textesphase"
        '
        'ZoneCouleurs
        '
        Me.ZoneCouleurs.Controls.Add(Me.TourLune)
        Me.ZoneCouleurs.Controls.Add(Me.Traits)
        Me.ZoneCouleurs.Controls.Add(Me.PointeurSite)
        Me.ZoneCouleurs.Controls.Add(Me.CadreCartes)
        Me.ZoneCouleurs.Controls.Add(Me.CadreImages)
        Me.ZoneCouleurs.Controls.Add(Me.BtnModifTourLune)
        Me.ZoneCouleurs.Controls.Add(Me.LblTourLune)
        Me.ZoneCouleurs.Controls.Add(Me.BtnModifTraits)
        Me.ZoneCouleurs.Controls.Add(Me.BtnModifPointeurSite)
        Me.ZoneCouleurs.Controls.Add(Me.BtnModifCadreCartes)
        Me.ZoneCouleurs.Controls.Add(Me.BtnModifCadreImages)
        Me.ZoneCouleurs.Controls.Add(Me.BtnModifTextesImages)
        Me.ZoneCouleurs.Controls.Add(Me.BtnModifTextesPhases)
        Me.ZoneCouleurs.Controls.Add(Me.TextesImages)
        Me.ZoneCouleurs.Controls.Add(Me.TextesPhases)
        Me.ZoneCouleurs.Controls.Add(Me.LblTraits)
        Me.ZoneCouleurs.Controls.Add(Me.LblPointeurSite)
        Me.ZoneCouleurs.Controls.Add(Me.LblCadreCartes)
        Me.ZoneCouleurs.Controls.Add(Me.LblCadreImages)
        Me.ZoneCouleurs.Controls.Add(Me.LblTextesImages)
        Me.ZoneCouleurs.Controls.Add(Me.LblTextesPhases)
        Me.ZoneCouleurs.Location = New System.Drawing.Point(342, 10)
        Me.ZoneCouleurs.Name = "ZoneCouleurs"
        Me.ZoneCouleurs.Size = New System.Drawing.Size(327, 265)
        Me.ZoneCouleurs.TabIndex = 4
        Me.ZoneCouleurs.TabStop = False
        Me.ZoneCouleurs.Text = "couleurs"
        '
        'BtnModifTourLune
        '
        Me.BtnModifTourLune.Location = New System.Drawing.Point(253, 222)
        Me.BtnModifTourLune.Name = "BtnModifTourLune"
        Me.BtnModifTourLune.Size = New System.Drawing.Size(56, 20)
        Me.BtnModifTourLune.TabIndex = 15
        Me.BtnModifTourLune.Text = "Modifier"
        Me.BtnModifTourLune.UseVisualStyleBackColor = True
        '
        'LblTourLune
        '
        Me.LblTourLune.AutoSize = True
        Me.LblTourLune.Location = New System.Drawing.Point(15, 226)
        Me.LblTourLune.Name = "LblTourLune"
        Me.LblTourLune.Size = New System.Drawing.Size(45, 13)
        Me.LblTourLune.TabIndex = 6
        Me.LblTourLune.Text = "tourlune"
        '
        'BtnModifTraits
        '
        Me.BtnModifTraits.Location = New System.Drawing.Point(253, 189)
        Me.BtnModifTraits.Name = "BtnModifTraits"
        Me.BtnModifTraits.Size = New System.Drawing.Size(56, 20)
        Me.BtnModifTraits.TabIndex = 14
        Me.BtnModifTraits.Text = "Modifier"
        Me.BtnModifTraits.UseVisualStyleBackColor = True
        '
        'BtnModifPointeurSite
        '
        Me.BtnModifPointeurSite.Location = New System.Drawing.Point(253, 156)
        Me.BtnModifPointeurSite.Name = "BtnModifPointeurSite"
        Me.BtnModifPointeurSite.Size = New System.Drawing.Size(56, 20)
        Me.BtnModifPointeurSite.TabIndex = 13
        Me.BtnModifPointeurSite.Text = "Modifier"
        Me.BtnModifPointeurSite.UseVisualStyleBackColor = True
        '
        'BtnModifCadreCartes
        '
        Me.BtnModifCadreCartes.Location = New System.Drawing.Point(253, 123)
        Me.BtnModifCadreCartes.Name = "BtnModifCadreCartes"
        Me.BtnModifCadreCartes.Size = New System.Drawing.Size(56, 20)
        Me.BtnModifCadreCartes.TabIndex = 12
        Me.BtnModifCadreCartes.Text = "Modifier"
        Me.BtnModifCadreCartes.UseVisualStyleBackColor = True
        '
        'BtnModifCadreImages
        '
        Me.BtnModifCadreImages.Location = New System.Drawing.Point(253, 90)
        Me.BtnModifCadreImages.Name = "BtnModifCadreImages"
        Me.BtnModifCadreImages.Size = New System.Drawing.Size(56, 20)
        Me.BtnModifCadreImages.TabIndex = 11
        Me.BtnModifCadreImages.Text = "Modifier"
        Me.BtnModifCadreImages.UseVisualStyleBackColor = True
        '
        'BtnModifTextesImages
        '
        Me.BtnModifTextesImages.Location = New System.Drawing.Point(253, 57)
        Me.BtnModifTextesImages.Name = "BtnModifTextesImages"
        Me.BtnModifTextesImages.Size = New System.Drawing.Size(56, 20)
        Me.BtnModifTextesImages.TabIndex = 10
        Me.BtnModifTextesImages.Text = "Modifier"
        Me.BtnModifTextesImages.UseVisualStyleBackColor = True
        '
        'BtnModifTextesPhases
        '
        Me.BtnModifTextesPhases.Location = New System.Drawing.Point(253, 24)
        Me.BtnModifTextesPhases.Name = "BtnModifTextesPhases"
        Me.BtnModifTextesPhases.Size = New System.Drawing.Size(56, 20)
        Me.BtnModifTextesPhases.TabIndex = 9
        Me.BtnModifTextesPhases.Text = "Modifier"
        Me.BtnModifTextesPhases.UseVisualStyleBackColor = True
        '
        'TextesImages
        '
        Me.TextesImages.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextesImages.Location = New System.Drawing.Point(153, 59)
        Me.TextesImages.Name = "TextesImages"
        Me.TextesImages.Size = New System.Drawing.Size(81, 23)
        Me.TextesImages.TabIndex = 8
        Me.TextesImages.Text = "abcdefgh"
        Me.TextesImages.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'TextesPhases
        '
        Me.TextesPhases.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextesPhases.Location = New System.Drawing.Point(153, 26)
        Me.TextesPhases.Name = "TextesPhases"
        Me.TextesPhases.Size = New System.Drawing.Size(81, 16)
        Me.TextesPhases.TabIndex = 7
        Me.TextesPhases.Text = "abcdefgh"
        Me.TextesPhases.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'LblTraits
        '
        Me.LblTraits.AutoSize = True
        Me.LblTraits.Location = New System.Drawing.Point(15, 193)
        Me.LblTraits.Name = "LblTraits"
        Me.LblTraits.Size = New System.Drawing.Size(29, 13)
        Me.LblTraits.TabIndex = 5
        Me.LblTraits.Text = "traits"
        '
        'LblPointeurSite
        '
        Me.LblPointeurSite.AutoSize = True
        Me.LblPointeurSite.Location = New System.Drawing.Point(15, 160)
        Me.LblPointeurSite.Name = "LblPointeurSite"
        Me.LblPointeurSite.Size = New System.Drawing.Size(61, 13)
        Me.LblPointeurSite.TabIndex = 4
        Me.LblPointeurSite.Text = "pointeursite"
        '
        'LblCadreCartes
        '
        Me.LblCadreCartes.AutoSize = True
        Me.LblCadreCartes.Location = New System.Drawing.Point(15, 128)
        Me.LblCadreCartes.Name = "LblCadreCartes"
        Me.LblCadreCartes.Size = New System.Drawing.Size(58, 13)
        Me.LblCadreCartes.TabIndex = 3
        Me.LblCadreCartes.Text = "cadrecarte"
        '
        'LblCadreImages
        '
        Me.LblCadreImages.AutoSize = True
        Me.LblCadreImages.Location = New System.Drawing.Point(15, 94)
        Me.LblCadreImages.Name = "LblCadreImages"
        Me.LblCadreImages.Size = New System.Drawing.Size(62, 13)
        Me.LblCadreImages.TabIndex = 2
        Me.LblCadreImages.Text = "cadreimage"
        '
        'LblTextesImages
        '
        Me.LblTextesImages.AutoSize = True
        Me.LblTextesImages.Location = New System.Drawing.Point(15, 61)
        Me.LblTextesImages.Name = "LblTextesImages"
        Me.LblTextesImages.Size = New System.Drawing.Size(63, 13)
        Me.LblTextesImages.TabIndex = 1
        Me.LblTextesImages.Text = "textesimage"
        '
        'ZonePolicePhases
        '
        Me.ZonePolicePhases.Controls.Add(Me.TextePhases)
        Me.ZonePolicePhases.Controls.Add(Me.BtnPolicePhases)
        Me.ZonePolicePhases.Location = New System.Drawing.Point(9, 133)
        Me.ZonePolicePhases.Name = "ZonePolicePhases"
        Me.ZonePolicePhases.Size = New System.Drawing.Size(327, 68)
        Me.ZonePolicePhases.TabIndex = 2
        Me.ZonePolicePhases.TabStop = False
        Me.ZonePolicePhases.Text = "police"
        '
        'TextePhases
        '
        Me.TextePhases.Location = New System.Drawing.Point(8, 14)
        Me.TextePhases.Name = "TextePhases"
        Me.TextePhases.Size = New System.Drawing.Size(223, 43)
        Me.TextePhases.TabIndex = 0
        Me.TextePhases.Text = "abcdefgh"
        Me.TextePhases.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'BtnPolicePhases
        '
        Me.BtnPolicePhases.Location = New System.Drawing.Point(237, 23)
        Me.BtnPolicePhases.Name = "BtnPolicePhases"
        Me.BtnPolicePhases.Size = New System.Drawing.Size(73, 25)
        Me.BtnPolicePhases.TabIndex = 1
        Me.BtnPolicePhases.Text = "police"
        Me.BtnPolicePhases.UseVisualStyleBackColor = True
        '
        'CadreImages
        '
        Me.CadreImages.BackColor = System.Drawing.SystemColors.ActiveBorder
        Me.CadreImages.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.CadreImages.ForeColor = System.Drawing.Color.Black
        Me.CadreImages.Location = New System.Drawing.Point(153, 90)
        Me.CadreImages.Name = "CadreImages"
        Me.CadreImages.Size = New System.Drawing.Size(81, 20)
        Me.CadreImages.TabIndex = 17
        '
        'CadreCartes
        '
        Me.CadreCartes.BackColor = System.Drawing.SystemColors.ActiveBorder
        Me.CadreCartes.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.CadreCartes.ForeColor = System.Drawing.Color.Black
        Me.CadreCartes.Location = New System.Drawing.Point(153, 123)
        Me.CadreCartes.Name = "CadreCartes"
        Me.CadreCartes.Size = New System.Drawing.Size(81, 20)
        Me.CadreCartes.TabIndex = 18
        '
        'PointeurSite
        '
        Me.PointeurSite.BackColor = System.Drawing.SystemColors.ActiveBorder
        Me.PointeurSite.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PointeurSite.ForeColor = System.Drawing.Color.Black
        Me.PointeurSite.Location = New System.Drawing.Point(153, 156)
        Me.PointeurSite.Name = "PointeurSite"
        Me.PointeurSite.Size = New System.Drawing.Size(81, 20)
        Me.PointeurSite.TabIndex = 19
        '
        'Traits
        '
        Me.Traits.BackColor = System.Drawing.SystemColors.ActiveBorder
        Me.Traits.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Traits.ForeColor = System.Drawing.Color.Black
        Me.Traits.Location = New System.Drawing.Point(153, 189)
        Me.Traits.Name = "Traits"
        Me.Traits.Size = New System.Drawing.Size(81, 20)
        Me.Traits.TabIndex = 20
        '
        'TourLune
        '
        Me.TourLune.BackColor = System.Drawing.SystemColors.ActiveBorder
        Me.TourLune.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TourLune.ForeColor = System.Drawing.Color.Black
        Me.TourLune.Location = New System.Drawing.Point(153, 222)
        Me.TourLune.Name = "TourLune"
        Me.TourLune.Size = New System.Drawing.Size(81, 20)
        Me.TourLune.TabIndex = 21
        '
        'FenCouleurs
        '
        Me.AcceptButton = Me.BtnOk
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.BtnOk
        Me.ClientSize = New System.Drawing.Size(678, 327)
        Me.ControlBox = False
        Me.Controls.Add(Me.ZonePolicePhases)
        Me.Controls.Add(Me.ZoneCouleurs)
        Me.Controls.Add(Me.BtnOk)
        Me.Controls.Add(Me.ZonePoliceImages)
        Me.Controls.Add(Me.ZonePalette)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FenCouleurs"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "fencouleurs"
        Me.ZonePalette.ResumeLayout(False)
        Me.ZonePalette.PerformLayout()
        Me.ZonePoliceImages.ResumeLayout(False)
        Me.ZoneCouleurs.ResumeLayout(False)
        Me.ZoneCouleurs.PerformLayout()
        Me.ZonePolicePhases.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Public WithEvents ZonePalette As GroupBox
    Friend WithEvents C_9 As RadioButton
    Friend WithEvents C_8 As RadioButton
    Friend WithEvents C_7 As RadioButton
    Friend WithEvents C_6 As RadioButton
    Friend WithEvents C_5 As RadioButton
    Friend WithEvents C_4 As RadioButton
    Friend WithEvents C_3 As RadioButton
    Friend WithEvents C_2 As RadioButton
    Friend WithEvents C_1 As RadioButton
    Friend WithEvents C_0 As RadioButton
    Public WithEvents BtnPalette As Button
    Friend WithEvents ZonePoliceImages As GroupBox
    Friend WithEvents TexteImages As Label
    Friend WithEvents BtnPoliceImages As Button
    Public WithEvents BtnOk As Button
    Friend WithEvents ChoixPolice As FontDialog
    Public WithEvents ChoixCouleur As ColorDialog
    Public WithEvents ToolTip As ToolTip
    Friend WithEvents LblTextesPhases As Label
    Friend WithEvents ZoneCouleurs As GroupBox
    Friend WithEvents LblCadreCartes As Label
    Friend WithEvents LblCadreImages As Label
    Friend WithEvents LblTextesImages As Label
    Friend WithEvents LblTraits As Label
    Friend WithEvents LblPointeurSite As Label
    Friend WithEvents TextesImages As Label
    Friend WithEvents TextesPhases As Label
    Friend WithEvents BtnModifTraits As Button
    Friend WithEvents BtnModifPointeurSite As Button
    Friend WithEvents BtnModifCadreCartes As Button
    Friend WithEvents BtnModifCadreImages As Button
    Friend WithEvents BtnModifTextesImages As Button
    Friend WithEvents BtnModifTextesPhases As Button
    Friend WithEvents BtnModifTourLune As Button
    Friend WithEvents LblTourLune As Label
    Friend WithEvents ZonePolicePhases As GroupBox
    Friend WithEvents TextePhases As Label
    Friend WithEvents BtnPolicePhases As Button
    Friend WithEvents CadreImages As Label
    Friend WithEvents CadreCartes As Label
    Friend WithEvents TourLune As Label
    Friend WithEvents Traits As Label
    Friend WithEvents PointeurSite As Label
End Class
