<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FenRapport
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
	Public WithEvents Rapport As System.Windows.Forms.TextBox
	'NOTE: The following procedure is required by the Windows Form Designer
	'It can be modified using the Windows Form Designer.
	'Do not modify it using the code editor.
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
		Me.components = New System.ComponentModel.Container
		Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FenRapport))
		Me.ToolTip = New System.Windows.Forms.ToolTip(components)
		Me.Rapport = New System.Windows.Forms.TextBox
		Me.SuspendLayout()
		Me.ToolTip.IsBalloon = True
		Me.Rapport.AcceptsReturn = True
		Me.Rapport.BackColor = System.Drawing.SystemColors.Window
		Me.Rapport.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.Rapport.ForeColor = System.Drawing.SystemColors.WindowText
		Me.Rapport.Location = New System.Drawing.Point(8, 8)
		Me.Rapport.MaxLength = 0
		Me.Rapport.Multiline = True
		Me.Rapport.Name = "Rapport"
		Me.Rapport.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
		Me.Rapport.Size = New System.Drawing.Size(328, 377)
		Me.Rapport.TabIndex = 0
		Me.Rapport.TabStop = False
		Me.Rapport.Text = "test"
		Me.BackColor = System.Drawing.SystemColors.Control
		Me.ClientSize = New System.Drawing.Size(345, 396)
		Me.Controls.Add(Rapport)
		Me.Cursor = System.Windows.Forms.Cursors.Default
		Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
		Me.KeyPreview = True
		Me.Location = New System.Drawing.Point(3, 22)
		Me.MaximizeBox = False
		Me.MinimizeBox = False
		Me.Name = "FenRapport"
		Me.ShowIcon = False
		Me.ShowInTaskbar = False
		Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
		Me.Text = "rapp"
		Me.ResumeLayout(False)
		Me.PerformLayout()
	End Sub
#End Region 
End Class
