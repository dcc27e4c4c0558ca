''' <summary>
''' Lets the user restore the datavc.xml file in the user folder from the copy beside the
''' executable. When the form loads, it also sets the reset button's caption for the current
''' application language.
''' </summary>
Public Class Options

    Private Sub BtnReInitCV_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnReInitCV.Click
        Try

            FileCopy(Application.StartupPath & "\datavc.xml", WriteUserFolder.UserFolder & "\datavc.xml")

        Catch ex As Exception
            ' Any failure, such as a missing source or a locked destination, is only reported here
            ' and not rethrown.
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub Options_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        traduction()
    End Sub

    Sub traduction()
        ' Each language is tested separately, so a code not listed keeps the designer caption.
        If LangageApplication = "en-US" Then
            BtnReInitCV.Text = "Resetting speeds Cup"
        End If
        If LangageApplication = "it-IT" Then
            BtnReInitCV.Text = "Ripristino Cup velocità"
        End If
        If LangageApplication = "pt-BR" Then
            BtnReInitCV.Text = "Repor Copa velocidades"
        End If
        If LangageApplication = "es-ES" Then
            BtnReInitCV.Text = "Restablecimiento de la Copa velocidades"
        End If
        If LangageApplication = "de-DE" Then
            BtnReInitCV.Text = "Zurücksetzen Geschwindigkeiten Cup"
        End If
    End Sub
End Class
