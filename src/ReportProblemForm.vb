' Builds a problem report from the form's fields and emails it over SSL-enabled SMTP. Operating
' system and application version details go into the body only when the system-info box is ticked.
' Any failure shows the exception and keeps the form open; success shows a thank-you and closes
' it.
Imports System.Net.Mail
Public Class ReportProblemForm

    Private Sub SendButton_Click(sender As Object, e As EventArgs) Handles SendButton.Click
        Try
            Dim m As New MailMessage
            Dim smtp As New SmtpClient("smtp.free.fr")
            'Expéditeur 
            m.From = New MailAddress("taltatia.contact@free.fr")
            '' #Destinataire
            m.To.Add("taltatia.contact@free.fr")

            '' #Sujet du message
            m.Subject = "Problème signalé (Cryptouille)/" + TitleTextBox.Text

            '' #Corps du message 
            If infosyst.Checked = True Then
                m.Body = "Signaler le : " + My.Computer.Clock.LocalTime + vbNewLine + "Déscription de l'érreur : " + vbNewLine + DescriptionTextBox.Text + vbNewLine + vbNewLine + "Info sur le système :" + vbNewLine + "syst.exploitation - " + My.Computer.Info.OSFullName + vbNewLine + "indicateur platforme - " + My.Computer.Info.OSPlatform + vbNewLine + "v.system - " + My.Computer.Info.OSVersion + vbNewLine + "v.logiciel - " + My.Application.Info.Version.ToString
            Else
                ' The body keeps the same layout, with a fixed no-info note in place of the system
                ' details.
                m.Body = "Signaler le : " + My.Computer.Clock.LocalTime + vbNewLine + "Déscription de l'érreur : " + vbNewLine + DescriptionTextBox.Text + vbNewLine + vbNewLine + "Info sur le système : " + "Pas d'info !"
            End If

            '' #Envoi du message
            smtp.Credentials = New System.Net.NetworkCredential("taltatia.contact@free.fr", "YOUR_SMTP_PASSWORD")
            smtp.EnableSsl = True 'On active le SSL
            smtp.Send(m) '#On envoie le message

        Catch ex As Exception
            MsgBox(ex.ToString)
            ' Exit Sub skips the confirmation and Close below, so the form stays open for a retry.
            Exit Sub
        End Try

        ' Runs only after Send returned without throwing.
        SendButton.Visible = True
        GroupBox3.Visible = True
        MsgBox("Le rapport d'érreur à été envoyé, merci de votre aide !", MsgBoxStyle.Information, "Rapport envoyé")
        Me.Close()

    End Sub

    ''' <summary>
    ''' Closes the form without sending anything.
    ''' </summary>
    Private Sub Button3_Click(sender As Object, e As EventArgs) Handles Button3.Click
        Me.Close()
    End Sub
End Class
