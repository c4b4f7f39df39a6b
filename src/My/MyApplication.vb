' Opens the Access database at startup, handles crashes and answers second launches. A crash
' writes its message to the LunAtlasErr file, then the application ends. On the next startup that
' file is shown, the user may reset parameters or copy the database back from RepRecup, and the
' file is deleted.
Namespace My

Partial Friend Class MyApplication

    Private Sub Erreur(sender As Object, e As Microsoft.VisualBasic.ApplicationServices.UnhandledExceptionEventArgs) Handles Me.UnhandledException
        ' The splash form is closed first so it does not stay open while the message box waits.
        Me.HideSplashScreen()

        MsgBox(e.Exception.Message, MsgBoxStyle.Critical + MsgBoxStyle.MsgBoxSetForeground, "LunAtlas - " & Msg(429))
        ' Passing False overwrites the file, so it holds only the latest crash: a timestamp line,
        ' then the message.
        My.Computer.FileSystem.WriteAllText(LunAtlasErr, Now.ToString & vbCrLf & e.Exception.Message, False)

        End
    End Sub

    Private Sub Mono(sender As Object, e As Microsoft.VisualBasic.ApplicationServices.StartupNextInstanceEventArgs) Handles Me.StartupNextInstance
        ' This runs in the instance already running when another launch is attempted, and
        ' BringToForeground focuses its main form.
        MsgBox(Msg(430), MsgBoxStyle.Critical + MsgBoxStyle.MsgBoxSetForeground)
        e.BringToForeground = True
    End Sub


    Private Sub TestErr(sender As Object, e As Microsoft.VisualBasic.ApplicationServices.StartupEventArgs) Handles Me.Startup

        Try
            DB = New ADODB.Connection()
            ' The data source is a relative file name, so the database is resolved against the
            ' current working directory; any open failure ends the application.
            DB.Open("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & Application.Info.AssemblyName & ".mdb")
        Catch
            MsgBox(" ' Erreur " & Application.Info.AssemblyName & ".mdb ' ", MsgBoxStyle.Critical + MsgBoxStyle.MsgBoxSetForeground)
            End
        End Try

        If My.Computer.FileSystem.FileExists(LunAtlasErr) Then
            Dim Err As String = My.Computer.FileSystem.ReadAllText(LunAtlasErr)
            Dim Fr As String = "L'exécution précédente s'est terminée incorrectement !" & vbCrLf & "Voulez-vous essayer de corriger le problème ?"
            Dim En As String = "The previous runtime was completed incorrectly !" & vbCrLf & "Would you try to correct the problem ?"

            If MsgBox(Fr & vbCrLf & vbCrLf & Err & vbCrLf & vbCrLf & En, MsgBoxStyle.Critical + MsgBoxStyle.MsgBoxSetForeground Or MsgBoxStyle.YesNo) = vbYes Then
                Fr = "Voulez-vous réinitialiser les paramètres de l'application ?"
                En = "Do you want to reset all parameters of the application ?"
                If MsgBox(Fr & vbCrLf & vbCrLf & En, MsgBoxStyle.Critical + MsgBoxStyle.MsgBoxSetForeground Or MsgBoxStyle.YesNo) = vbYes Then
                    ReInitParametres()
                Else
                    Fr = "Voulez-vous récupérer la version précédente des données ? (Recup\)"
                    En = "Do you want to restore the previous version of data ? (Recup\)"
                    If MsgBox(Fr & vbCrLf & vbCrLf & En, MsgBoxStyle.Critical + MsgBoxStyle.MsgBoxSetForeground Or MsgBoxStyle.YesNo) = vbYes Then
                        ' The connection is closed before the copy. A failed copy is ignored and
                        ' the existing file is reopened.
                        DB.Close()
                        Try
                            My.Computer.FileSystem.CopyFile(RepRecup & Application.Info.AssemblyName & ".mdb", Application.Info.AssemblyName & ".mdb", True)
                        Catch
                        End Try
                        DB.Open("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & Application.Info.AssemblyName & ".mdb")
                    End If
                End If
            End If
            ' Deletion runs whatever the answers were, so the prompt appears once per crash.
            My.Computer.FileSystem.DeleteFile(LunAtlasErr)
        End If

        ' Keeps the splash screen up for at least 3000 milliseconds.
        Me.MinimumSplashScreenDisplayTime = 3000
    End Sub


End Class

End Namespace
