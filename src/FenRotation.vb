''' <summary>
''' Rotates the picture Images\NomImg. Modif is True while a rotation is shown but not saved.
''' </summary>
Public Class FenRotation
    Private NomImg As String
    Private Modif As Boolean
    Private Sub Fen_KeyDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown
        ActionTouche(eventArgs, Me.Name)
    End Sub

    Private Sub BtnPlus_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnPlus.Click
        Angle.Text = (Valeur(Angle.Text) + Valeur(LstPas.Text)) & "°"
    End Sub
    Private Sub BtnMoins_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnMoins.Click
        Angle.Text = (Valeur(Angle.Text) - Valeur(LstPas.Text)) & "°"
        ' Valeur drops the last character, so the bare "0" still reads as 0.
        If Valeur(Angle.Text) <= 0 Then Angle.Text = "0"
    End Sub
    Private Sub BtnGauche_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnGauche.Click
        Call Rotation(-Valeur(Angle.Text))
        Modif = True
    End Sub
    Private Sub BtnDroite_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnDroite.Click
        Call Rotation(Valeur(Angle.Text))
        Modif = True
    End Sub
    Private Sub BtnReset_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnReset.Click
        ' Angle 0 just reloads the file, undoing any rotation.
        Call Rotation(0)
        Modif = False
    End Sub

    ''' <summary>
    ''' Drops the trailing degree sign and parses the rest: "0.5°" gives 0.5, and so does "0,5°",
    ''' written under a comma-decimal locale (Val only reads '.').
    ''' </summary>
    Private Function Valeur(ByVal AffDeg As String) As Double
        Return Val(Mid(AffDeg, 1, Len(AffDeg) - 1).Replace(",", "."))
    End Function

    ''' <summary>
    ''' The original is copied to Recup\Images first, replacing any earlier copy, then overwritten
    ''' with the rotated picture.
    ''' </summary>
    Private Sub BtnSauver_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnSauver.Click
        ' sauvegarde de l'original
        My.Computer.FileSystem.CopyFile(RepImages & NomImg, RepRecup & RepImages & NomImg, True)
        ' sauvegarde de la nouvelle image (Path.Combine pour Mono, dont Save ne traduit pas le "\")
        PictImage.Image.Save(IO.Path.Combine("Images", NomImg), Imaging.ImageFormat.Jpeg)
        Modif = False
        MsgBox(NomImg & " : " & Msg(423) & " Recup\Images\")
    End Sub
    ''' <summary>
    ''' Each call starts again from the file on disk, so Degre is the total angle and is not added
    ''' to the previous rotation.
    ''' </summary>
    Private Sub Rotation(ByVal Degre As Double)
        ' permet d'effectuer une rotation de l'image
        ' degre : angle de rotation par rapport au sens trigonométrique

        Dim PictOrg As Bitmap ' image originale
        Dim PictRot As Bitmap ' image après rotation
        Dim X As Integer
        Dim Y As Integer
        Dim i As Integer
        Dim AngleRad As Double

        ChargeImage()
        ' A picture that could not be read has its message, and nothing is rotated.
        If PictImage.Image Is Nothing Then Exit Sub
        PictOrg = New Bitmap(PictImage.Image) ' image initiale à partir de PictImage
        ' initialisation des coordonnées centrées des coins
        X = CInt(PictOrg.Width / 2)
        Y = CInt(PictOrg.Height / 2)
        ' 0=haut gauche, 1=haut droite, 2=bas gauche, 3=bas droite
        Dim Coin() As Point = {New Point(-X, -Y), New Point(X, -Y), New Point(-X, Y), New Point(X, Y)}

        ' transforme en coodonnées polaires
        AngleRad = (Degre * Math.PI) / 180
        Dim valX As Integer
        Dim valY As Integer
        Dim DecX As Integer
        Dim DecY As Integer

        For i = 0 To 3
            valX = Coin(i).X
            valY = Coin(i).Y

            Coin(i).X = CInt(valX * Math.Cos(AngleRad) + valY * Math.Sin(AngleRad))
            Coin(i).Y = CInt(-valX * Math.Sin(AngleRad) + valY * Math.Cos(AngleRad))
        Next
        ' recherche des coordonnés du coin haut gauche
        DecX = Coin(0).X
        DecY = Coin(0).Y
        ' The corners are symmetric about the centre, so the minimum fixes the new size: 200x100
        ' at 90 degrees spans (-50,-100) to (50,100), giving a 100x200 bitmap.
        For i = 1 To 3
            If DecX > Coin(i).X Then DecX = Coin(i).X
            If DecY > Coin(i).Y Then DecY = Coin(i).Y
        Next

        ' Recadre
        For i = 0 To 3
            Coin(i).X -= DecX
            Coin(i).Y -= DecY
        Next
        ' réaffection de l'image
        PictRot = New Bitmap(-2 * DecX, -2 * DecY)
        Dim Gph As Graphics = Graphics.FromImage(PictRot)
        ' DrawImage takes only the upper-left, upper-right and lower-left points; the fourth
        ' corner is implied.
        ReDim Preserve Coin(2)
        Gph.DrawImage(PictOrg, Coin) ' réaffecte
        Gph.Dispose()
        PictOrg.Dispose()
        PictImage.Image.Dispose()
        PictImage.Image = PictRot
        ' PictImage autosizes, so the window is resized to fit the new bitmap.
        DimFen()
    End Sub


    Private Sub FenRotation_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Left = FenRotationLeft
        Me.Top = FenRotationTop
        ' Requires a selected row in FenGestImages.ListeImages; its second column holds the file
        ' name.
        NomImg = FenGestImages.ListeImages.SelectedItems(0).SubItems(1).Text
        Me.Text = Msg(420) & " : " & NomImg
        ToolTip.Active = InfoBulles
        ToolTip.SetToolTip(BtnOk, Msg(274))
        ToolTip.SetToolTip(BtnGauche, Msg(419) & " " & Msg(377))
        ToolTip.SetToolTip(BtnDroite, Msg(419) & " " & Msg(378))
        ToolTip.SetToolTip(BtnPlus, Msg(425))
        ToolTip.SetToolTip(BtnMoins, Msg(426))
        ToolTip.SetToolTip(BtnSauver, Msg(422))
        ToolTip.SetToolTip(BtnReset, Msg(421))
        ToolTip.SetToolTip(LstPas, Msg(427))
        ToolTip.SetToolTip(Angle, Msg(428))
        LstPas.Items.Add(0.1 & "°")
        LstPas.Items.Add(0.5 & "°")
        LstPas.Items.Add("1°")
        LstPas.Items.Add("5°")
        LstPas.Items.Add("10°")
        ' If the saved step cannot be applied, 1 degree is used.
        Try
            LstPas.Text = PasRotation
        Catch
            LstPas.Text = 1 & "°"
        End Try

        ChargeImage()
        Modif = False
    End Sub

    Private Sub ChargeImage()
        Try
            ' A copy: a picture read from a stream needs the stream as long as it lives.
            Using FichierStream As New System.IO.FileStream(RepImages & NomImg, IO.FileMode.Open, IO.FileAccess.Read)
                PictImage.Image = New Bitmap(System.Drawing.Image.FromStream(FichierStream))
            End Using
            BtnSauver.Enabled = True
            BtnGauche.Enabled = True
            BtnDroite.Enabled = True
        Catch
            MsgBox(Msg(26) & " ' Images\" & NomImg & " ' " & Msg(27), MsgBoxStyle.Critical)
            PictImage.Image = Nothing
        End Try
        DimFen()
    End Sub
    Private Sub DimFen()
        ' 120 leaves room for the button panel to the left of the picture.
        Me.Width = PictImage.Width + 120
        Me.Height = PictImage.Height + 45
    End Sub

    Private Sub BtnOk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnOk.Click
        ' An unsaved rotation asks for confirmation; No keeps the window open.
        If Modif Then
            If MsgBox(Msg(424), MsgBoxStyle.YesNo + MsgBoxStyle.Question) = MsgBoxResult.No Then Exit Sub
        End If
        FenRotationLeft = Me.Left
        FenRotationTop = Me.Top
        PasRotation = LstPas.Text
        Me.Close()
    End Sub
End Class
