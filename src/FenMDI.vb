Option Strict Off
Option Explicit On
Friend Class FenMDI
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Container of the window modes 1 and 2 (ModeMDI), and the program's main form: hidden in
    ''' mode 0. Its load shows the toolbar, whose own load runs Initialisations.
    ''' </summary>
    Private Sub FenMDI_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        Text = My.Application.Info.Title
        ' Mono: a tool window already shown cannot become a child of the container (LectureParam
        ' makes it one), so in the modes 1 and 2 the toolbar is made one before it shows.
        Dim RecParam As New ADODB.Recordset
        RecParam.Open("Select Parametre From Parametres Where Num = 5", DB, ADODB.CursorTypeEnum.adOpenStatic, ADODB.LockTypeEnum.adLockOptimistic)
        If Val(RecParam.Fields("Parametre").Value) <> 0 Then IsMdiContainer = True : FenPrincipal.MdiParent = Me
        RecParam.Close()
        FenPrincipal.Show()
    End Sub

    ' Initialisations hides the container in mode 0 while it loads, which does not last. Under
    ' Mono the windows are painted after the start: the phase window's overlays are drawn again.
    Private Sub FenMDI_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Shown
        If ModeMDI = 0 Then Visible = False
        Application.DoEvents()
        AfficheGraphPhases()
    End Sub

    ' Position and size are kept for SauvegardeParam, except while Initialisations places the
    ' window and while it is maximised.
    Private Sub FenMDI_Move(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Move
        If InitEnCours Or WindowState <> FormWindowState.Normal Then Exit Sub
        FenMDITop = Top
        FenMDILeft = Left
    End Sub

    Private Sub FenMDI_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Resize
        If InitEnCours Or WindowState <> FormWindowState.Normal Then Exit Sub
        FenMDIHauteur = Height
        FenMDILargeur = Width
    End Sub
End Class
