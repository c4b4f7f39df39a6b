<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class EcranDemarrage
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
	Friend WithEvents LblTitre As System.Windows.Forms.Label
	Friend WithEvents LblVersion As System.Windows.Forms.Label
	'NOTE: The following procedure is required by the Windows Form Designer
	'It can be modified using the Windows Form Designer.
	'Do not modify it using the code editor.
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
		Me.LblTitre = New System.Windows.Forms.Label
		Me.LblVersion = New System.Windows.Forms.Label
		Me.SuspendLayout()
		Me.LblTitre.Font = New System.Drawing.Font("Microsoft Sans Serif", 24.0!, System.Drawing.FontStyle.Bold)
		Me.LblTitre.Location = New System.Drawing.Point(12, 40)
		Me.LblTitre.Name = "LblTitre"
		Me.LblTitre.Size = New System.Drawing.Size(376, 50)
		Me.LblTitre.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
		Me.LblVersion.Location = New System.Drawing.Point(12, 110)
		Me.LblVersion.Name = "LblVersion"
		Me.LblVersion.Size = New System.Drawing.Size(376, 20)
		Me.LblVersion.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
		Me.ClientSize = New System.Drawing.Size(400, 180)
		Me.Controls.Add(Me.LblTitre)
		Me.Controls.Add(Me.LblVersion)
		Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
		Me.Name = "EcranDemarrage"
		Me.ShowInTaskbar = False
		Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
		Me.ResumeLayout(False)
	End Sub
#End Region 
End Class
