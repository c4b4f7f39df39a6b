' The phases management window, opened from the configuration window.
Public Class GestPhasesTests

    <Fact>
    Public Sub ModifyWritesTheChosenDayAndThePhaseWindowFollows()
        Dim D As String = Demarre()
        Try
            Using B As New Bitmap(400, 400)
                Using G As Graphics = Graphics.FromImage(B)
                    G.Clear(Color.White)
                End Using
                B.Save(Path.Combine(D, "Phases", "Blanc.jpg"), Imaging.ImageFormat.Jpeg)
            End Using
            ' Pendant is set up before the button click at 31, so it is already waiting to act on
            ' the dialog when FenConfig opens it.
            Pendant(Of Lunatlas.FenGestPhases)(Sub(F)
                                                   Try
                                                       ' A click on the row of day 5.
                                                       F.ListePhases.FocusedItem = F.ListePhases.Items(5)
                                                       ' The focused row, then OnClick, as a real click
                                                       ' would give; the window reads day 5 from it.
                                                       Leve(F.ListePhases, "OnClick", EventArgs.Empty)
                                                       F.DiamLune.Text = "300"
                                                       F.LstImg.Text = "Blanc.jpg"
                                                       F.BtnModifier.PerformClick()
                                                       ' The dialog is moved before OK so that the check at
                                                       ' 37 shows OK kept its Top in FenGestPhasesTop.
                                                       F.Top = 123
                                                       F.BtnOk.PerformClick()
                                                   Finally
                                                       ' If a step throws, the dialog is still closed, so
                                                       ' SurUI below can return.
                                                       If F.Visible Then F.Close()
                                                   End Try
                                               End Sub)
            SurUI(Sub()
                      Lunatlas.My.MyProject.Forms.FenConfig.Show()
                      Lunatlas.My.MyProject.Forms.FenConfig.BtnPhases.PerformClick()
                  End Sub)
            ' The picture is stored without its ".jpg", and the two columns come back joined by
            ' "|".
            Assert.Equal("Blanc|300", Sqlite(Path.Combine(D, "Lunatlas.mdb"), "Select NomImg, DiamLune From Phases Where Jour = 5;"))
            ' The current phase moves to day 5 with the new diameter, and the data date becomes
            ' today.
            Assert.Equal("5 300 " & CStr(Today), SurUI(Function() Lunatlas.PhaseAct.Jour & " " & Lunatlas.PhaseAct.DiamLune & " " & Lunatlas.DateMajData))
            ' The phase window shows the white picture.
            Assert.True(SurUI(Function() CType(Lunatlas.My.MyProject.Forms.FenPhases.ImgLune.Image, Bitmap).GetPixel(200, 200).R) > 200)
            Assert.Equal(123, SurUI(Function() Lunatlas.FenGestPhasesTop))
        Finally
            Arrete()        ' its windows would stand in the way of the tests that find windows by name
        End Try
    End Sub
End Class
