Option Strict Off
Option Explicit On
''' <summary>
''' Splash screen shown while the program starts: title and version.
''' </summary>
Friend Class EcranDemarrage
    Inherits System.Windows.Forms.Form

    Private Sub EcranDemarrage_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        LblTitre.Text = My.Application.Info.Title
        LblVersion.Text = "Version " & My.Application.Info.Version.Major & "." & My.Application.Info.Version.Minor & "." & My.Application.Info.Version.Build
    End Sub
End Class
