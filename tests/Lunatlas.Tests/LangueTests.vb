' The language list of the About window and of the configuration window switch
' every text of the program (the Messages table read in the chosen column).
Public Class LangueTests

    ' Texts of several windows: toolbar tooltip, phase window title, sites list column and type,
    ' configuration group and its author list.
    Private Shared Function Textes() As String()
        Return SurUI(Function()
                         With Lunatlas.My.MyProject.Forms
                             Return New String() {
                                 .FenPrincipal.ToolTip.GetToolTip(.FenPrincipal.BtnQuitte),
                                 .FenPhases.Text,
                                 .FenSites.ListeSites.Columns(0).Text,
                                 .FenSites.ListeSites.Items(0).SubItems(7).Text,
                                 .FenConfig.ZoneLangue.Text,
                                 String.Join("|", .FenConfig.ListeAuteurs.Items.Cast(Of Object).Select(Function(A) Trim(Left(A.ToString, 20))))}
                         End With
                     End Function)
    End Function

    <Fact>
    Public Sub TheAboutAndConfigurationListsSwitchEveryTextAndBack()
        Demarre()
        SurUI(Sub() Lunatlas.My.MyProject.Forms.FenConfig.Show())
        Assert.Equal({"Quitter", "Lune : jour 0 - éclairée à 0 %", "Nom", "Cratère", "Langue", "Anonyme"}, Textes())

        ' As a user does in the About window.
        Pendant(Of Lunatlas.FenVersion)(Sub(F)
                                             F.ListeLangues.Text = "English"
                                             F.Close()
                                         End Sub)
        SurUI(Sub() Lunatlas.My.MyProject.Forms.FenVersion.ShowDialog())
        Assert.Equal({"Quit", "Moon: day 0 - lit 0 %", "Name", "Crater", "Language", "Anonymous"}, Textes())
        Assert.Equal("English", SurUI(Function() Lunatlas.Langue))

        ' And back in the configuration window.
        SurUI(Sub() Lunatlas.My.MyProject.Forms.FenConfig.ListeLangues.Text = "Francais")
        Assert.Equal({"Quitter", "Lune : jour 0 - éclairée à 0 %", "Nom", "Cratère", "Langue", "Anonyme"}, Textes())
        Arrete()
    End Sub
End Class
