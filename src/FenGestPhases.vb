Friend Class FenGestPhases
    Inherits System.Windows.Forms.Form
    Public ToolTip As New ToolTip
End Class
