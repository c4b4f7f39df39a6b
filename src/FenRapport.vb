' Restores the report window's position and size from shared variables when it loads, and writes
' them back when it closes, so the next opening reuses the last geometry; in between, it keeps the
' Rapport control fitted to the form and passes key presses, with the form's name, to
' ActionTouche.
Option Strict Off
Option Explicit On
Friend Class FenRapport
    Inherits System.Windows.Forms.Form

    Private Sub FenRapport_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        Me.Top = FenRapportTop
        Me.Left = FenRapportLeft
        Me.Height = FenRapportHauteur
        Me.Width = FenRapportLargeur
    End Sub
    Private Sub FenRapport_Resize(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Resize
        ' Fixed margins: a 400-wide, 300-high form gives Rapport 368 by 247.
        Rapport.Width = Me.Width - 32
        Rapport.Height = Me.Height - 53
    End Sub
    Private Sub Fen_KeyDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown
        ActionTouche(eventArgs, Me.Name)
    End Sub
    Private Sub FenRapport_FormClosed(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ' The geometry is read before Dispose.
        FenRapportLeft = Me.Left
        FenRapportTop = Me.Top
        FenRapportHauteur = Me.Height
        FenRapportLargeur = Me.Width
        Me.Dispose()
    End Sub
End Class
