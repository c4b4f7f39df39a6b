<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FenChoixPhase
    Inherits System.Windows.Forms.Form

    'La description de form remplace la méthode Dispose pour nettoyer la liste des composants.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal Disposing As Boolean)
        If Disposing Then
            If components IsNot Nothing Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(Disposing)
    End Sub

    'Requise par le Concepteur Windows Form
    Private components As System.ComponentModel.IContainer

    Public ToolTip As System.Windows.Forms.ToolTip
    'REMARQUE : la procédure suivante est requise par le Concepteur Windows Form
    'Elle peut être modifiée à l'aide du Concepteur Windows Form.
    'Ne la modifiez pas à l'aide de l'éditeur de code.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FenChoixPhase))
        Me.ToolTip = New System.Windows.Forms.ToolTip(Me.components)
        Me.BtnOk = New System.Windows.Forms.Button()
        Me.ListePhases = New System.Windows.Forms.ListView()
        Me.bidon = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.Phase = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.Pourcentage = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.SuspendLayout()
        '
        'ToolTip
        '
        Me.ToolTip.IsBalloon = True
        '
        'BtnOk
        '
        Me.BtnOk.BackColor = System.Drawing.SystemColors.Control
        Me.BtnOk.Cursor = System.Windows.Forms.Cursors.Default
        Me.BtnOk.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.BtnOk.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BtnOk.Image = My.Resources.Resources.IcoQuitte
        Me.BtnOk.Location = New System.Drawing.Point(46, 455)
        Me.BtnOk.Name = "BtnOk"
        Me.BtnOk.Size = New System.Drawing.Size(75, 33)
        Me.BtnOk.TabIndex = 1
        Me.BtnOk.UseVisualStyleBackColor = False
        '
        'ListePhases
        '
        Me.ListePhases.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.bidon, Me.Phase, Me.Pourcentage})
        Me.ListePhases.FullRowSelect = True
        Me.ListePhases.GridLines = True
        Me.ListePhases.HeaderStyle = System.Windows.Forms.ColumnHeaderStyle.Nonclickable
        Me.ListePhases.LabelWrap = False
        Me.ListePhases.Location = New System.Drawing.Point(34, 10)
        Me.ListePhases.MultiSelect = False
        Me.ListePhases.Name = "ListePhases"
        Me.ListePhases.Scrollable = False
        Me.ListePhases.Size = New System.Drawing.Size(98, 439)
        Me.ListePhases.Sorting = System.Windows.Forms.SortOrder.Ascending
        Me.ListePhases.TabIndex = 0
        Me.ListePhases.UseCompatibleStateImageBehavior = False
        Me.ListePhases.View = System.Windows.Forms.View.Details
        '
        'bidon
        '
        Me.bidon.DisplayIndex = 2
        Me.bidon.Width = 0
        '
        'Phase
        '
        Me.Phase.DisplayIndex = 0
        Me.Phase.Text = "phase"
        Me.Phase.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.Phase.Width = 50
        '
        'Pourcentage
        '
        Me.Pourcentage.DisplayIndex = 1
        Me.Pourcentage.Text = "%"
        Me.Pourcentage.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.Pourcentage.Width = 50
        '
        'FenChoixPhase
        '
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.ClientSize = New System.Drawing.Size(166, 500)
        Me.ControlBox = False
        Me.Controls.Add(Me.ListePhases)
        Me.Controls.Add(Me.BtnOk)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.Location = New System.Drawing.Point(3, 22)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FenChoixPhase"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "xxx"
        Me.ResumeLayout(False)

    End Sub
    Public WithEvents BtnOk As Button
    Friend WithEvents ListePhases As ListView
    Friend WithEvents Phase As ColumnHeader
    Friend WithEvents Pourcentage As ColumnHeader
    Friend WithEvents bidon As ColumnHeader
End Class
