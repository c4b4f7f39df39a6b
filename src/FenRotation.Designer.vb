<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FenRotation
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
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

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FenRotation))
        Me.BtnPlus = New System.Windows.Forms.Button()
        Me.PictImage = New System.Windows.Forms.PictureBox()
        Me.BtnMoins = New System.Windows.Forms.Button()
        Me.BtnSauver = New System.Windows.Forms.Button()
        Me.ToolTip = New System.Windows.Forms.ToolTip(Me.components)
        Me.BtnOk = New System.Windows.Forms.Button()
        Me.Angle = New System.Windows.Forms.Label()
        Me.LstPas = New System.Windows.Forms.ComboBox()
        Me.LblAngle = New System.Windows.Forms.GroupBox()
        Me.BtnGauche = New System.Windows.Forms.Button()
        Me.BtnDroite = New System.Windows.Forms.Button()
        Me.BtnReset = New System.Windows.Forms.Button()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        CType(Me.PictImage, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.LblAngle.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'BtnPlus
        '
        Me.BtnPlus.Image = My.Resources.Resources.IcoTaillePlus
        Me.BtnPlus.Location = New System.Drawing.Point(10, 120)
        Me.BtnPlus.Name = "BtnPlus"
        Me.BtnPlus.Size = New System.Drawing.Size(25, 25)
        Me.BtnPlus.TabIndex = 4
        Me.BtnPlus.UseVisualStyleBackColor = True
        '
        'PictImage
        '
        Me.PictImage.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PictImage.Location = New System.Drawing.Point(105, 10)
        Me.PictImage.Name = "PictImage"
        Me.PictImage.Size = New System.Drawing.Size(350, 250)
        Me.PictImage.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictImage.TabIndex = 1
        Me.PictImage.TabStop = False
        '
        'BtnMoins
        '
        Me.BtnMoins.Image = My.Resources.Resources.IcoTailleMoins
        Me.BtnMoins.Location = New System.Drawing.Point(49, 120)
        Me.BtnMoins.Name = "BtnMoins"
        Me.BtnMoins.Size = New System.Drawing.Size(25, 25)
        Me.BtnMoins.TabIndex = 5
        Me.BtnMoins.UseVisualStyleBackColor = True
        '
        'BtnSauver
        '
        Me.BtnSauver.Enabled = False
        Me.BtnSauver.Image = My.Resources.Resources.IcoDisque
        Me.BtnSauver.Location = New System.Drawing.Point(10, 18)
        Me.BtnSauver.Name = "BtnSauver"
        Me.BtnSauver.Size = New System.Drawing.Size(25, 25)
        Me.BtnSauver.TabIndex = 0
        Me.BtnSauver.UseVisualStyleBackColor = True
        '
        'ToolTip
        '
        Me.ToolTip.IsBalloon = True
        '
        'BtnOk
        '
        Me.BtnOk.Image = My.Resources.Resources.IcoQuitte
        Me.BtnOk.Location = New System.Drawing.Point(10, 53)
        Me.BtnOk.Name = "BtnOk"
        Me.BtnOk.Size = New System.Drawing.Size(65, 25)
        Me.BtnOk.TabIndex = 2
        Me.BtnOk.UseVisualStyleBackColor = True
        '
        'Angle
        '
        Me.Angle.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Angle.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Angle.Location = New System.Drawing.Point(19, 55)
        Me.Angle.Name = "Angle"
        Me.Angle.Size = New System.Drawing.Size(46, 25)
        Me.Angle.TabIndex = 2
        Me.Angle.Text = "1°"
        Me.Angle.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LstPas
        '
        Me.LstPas.FormattingEnabled = True
        Me.LstPas.Location = New System.Drawing.Point(10, 90)
        Me.LstPas.Name = "LstPas"
        Me.LstPas.Size = New System.Drawing.Size(65, 21)
        Me.LstPas.TabIndex = 3
        '
        'LblAngle
        '
        Me.LblAngle.Controls.Add(Me.BtnGauche)
        Me.LblAngle.Controls.Add(Me.BtnDroite)
        Me.LblAngle.Controls.Add(Me.LstPas)
        Me.LblAngle.Controls.Add(Me.Angle)
        Me.LblAngle.Controls.Add(Me.BtnMoins)
        Me.LblAngle.Controls.Add(Me.BtnPlus)
        Me.LblAngle.Location = New System.Drawing.Point(10, 5)
        Me.LblAngle.Name = "LblAngle"
        Me.LblAngle.Size = New System.Drawing.Size(85, 155)
        Me.LblAngle.TabIndex = 0
        Me.LblAngle.TabStop = False
        '
        'BtnGauche
        '
        Me.BtnGauche.Image = My.Resources.Resources.IcoFlecheGauche
        Me.BtnGauche.Location = New System.Drawing.Point(10, 20)
        Me.BtnGauche.Name = "BtnGauche"
        Me.BtnGauche.Size = New System.Drawing.Size(25, 25)
        Me.BtnGauche.TabIndex = 0
        Me.BtnGauche.UseVisualStyleBackColor = True
        '
        'BtnDroite
        '
        Me.BtnDroite.Image = My.Resources.Resources.IcoFlecheDroite
        Me.BtnDroite.Location = New System.Drawing.Point(49, 20)
        Me.BtnDroite.Name = "BtnDroite"
        Me.BtnDroite.Size = New System.Drawing.Size(25, 25)
        Me.BtnDroite.TabIndex = 1
        Me.BtnDroite.UseVisualStyleBackColor = True
        '
        'BtnReset
        '
        Me.BtnReset.Image = CType(resources.GetObject("BtnReset.Image"), System.Drawing.Image)
        Me.BtnReset.Location = New System.Drawing.Point(49, 18)
        Me.BtnReset.Name = "BtnReset"
        Me.BtnReset.Size = New System.Drawing.Size(25, 25)
        Me.BtnReset.TabIndex = 1
        Me.BtnReset.UseVisualStyleBackColor = True
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.BtnReset)
        Me.GroupBox1.Controls.Add(Me.BtnOk)
        Me.GroupBox1.Controls.Add(Me.BtnSauver)
        Me.GroupBox1.Location = New System.Drawing.Point(10, 164)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(85, 90)
        Me.GroupBox1.TabIndex = 1
        Me.GroupBox1.TabStop = False
        '
        'FenRotation
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.ClientSize = New System.Drawing.Size(459, 265)
        Me.ControlBox = False
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.LblAngle)
        Me.Controls.Add(Me.PictImage)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FenRotation"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "rotation"
        CType(Me.PictImage, System.ComponentModel.ISupportInitialize).EndInit()
        Me.LblAngle.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents BtnPlus As System.Windows.Forms.Button
    Friend WithEvents PictImage As System.Windows.Forms.PictureBox
    Friend WithEvents BtnMoins As System.Windows.Forms.Button
    Friend WithEvents BtnSauver As System.Windows.Forms.Button
    Public WithEvents ToolTip As System.Windows.Forms.ToolTip
    Friend WithEvents BtnOk As System.Windows.Forms.Button
    Friend WithEvents Angle As System.Windows.Forms.Label
    Friend WithEvents LstPas As System.Windows.Forms.ComboBox
    Friend WithEvents LblAngle As System.Windows.Forms.GroupBox
    Friend WithEvents BtnGauche As System.Windows.Forms.Button
    Friend WithEvents BtnDroite As System.Windows.Forms.Button
    Friend WithEvents BtnReset As System.Windows.Forms.Button
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
End Class
