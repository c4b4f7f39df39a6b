' Shows an about window filled from the assembly's application info and from numbered texts
' returned by Msg, with a list for picking the interface language. Loading the form runs
' Initialisation, which sets the captions. Choosing a different language stores it in Langue,
' calls ChangeLangue, then reruns Initialisation and FenConfig.FenConfigInit so both windows
' relabel. Key presses go to ActionTouche.
Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic
Partial Friend Class FenVersion
    Inherits System.Windows.Forms.Form

    '=========================================================
    '=         FENETRE D'AIDE A L'IDENTIFICATION             =
    '=========================================================

    Private Sub BtnOk_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles BtnOK.Click
        Close()
    End Sub

    Private Sub FenVersion_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        Initialisation()
    End Sub

    Private Sub Initialisation()
        Randomize()
        BtnOK.Text = Msg(192)
        Text = My.Application.Info.Title 'fenêtre
        lblVersion.Text = Msg(23) & " " & My.Application.Info.Version.Major & "." & My.Application.Info.Version.Minor & "." & My.Application.Info.Version.Build
        lblTitre.Text = My.Application.Info.ProductName 'application
        lblCommentaires.Text = Msg(24) & " " & My.Application.Info.CompanyName 'société
        lblAuteur.Text = Msg(151) & " : " & My.Application.Info.Copyright 'copyright
        lblMaJImg.Text = Msg(164) & " : " & DateMajData
        lblLien.Text = My.Application.Info.Description 'description
        lblVB.Text = My.Application.Info.Trademark


        lblRemerciements.Text = Msg(7)
        lblF1.Text = Msg(153)
        TxtLangue.Text = Msg(48)
        ChkVersionDebut.Text = Msg(165)
        LectureLangues(ListeLangues)
    End Sub

    Private Sub ListeLangues_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles ListeLangues.SelectedIndexChanged
        ' A selection that already matches Langue does nothing, so a re-selection while
        ' Initialisation refills the list does not reload everything again.
        If Langue <> ListeLangues.Text Then
            Langue = ListeLangues.Text
            ChangeLangue()
            Initialisation()
            FenConfig.FenConfigInit()
        End If
    End Sub

    Private Sub lblLien_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lblLien.LinkClicked
        ' The description text is handed to IExplore.exe as its argument.
        Process.Start("IExplore.exe", lblLien.Text)
    End Sub

    Private Sub FenVersion_KeyDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown
        ActionTouche(eventArgs, Name)
    End Sub
End Class
