Imports System.Net.Mail
Imports Microsoft.VisualBasic.FileSystem
Public Class frmStars
    ''' <summary>
    ''' Holds the HTML mail body. EMailText fills it instead of returning it, so EMailText must run
    ''' before the body is assigned.
    ''' </summary>
    Private MailText As String

    ''' <summary>
    ''' Each change of the stars rewrites the explanation text at once.
    ''' </summary>
    Private Sub RatingStar1_RatingChanged(sender As System.Object, e As System.EventArgs) Handles RatingStar1.RatingChanged
        Rating_Auswertung()
    End Sub

    ''' <summary>
    ''' Copies the rating to Form1 and the settings, then mails the rating and message. An exception
    ''' anywhere in the block shows one generic error, and steps already done, such as the saved
    ''' rating, stay in place.
    ''' </summary>
    Private Sub ButtonX1_Click(sender As System.Object, e As System.EventArgs) Handles ButtonX1.Click

        Try

            ' EnableGlass is a static setting of MessageBoxEx, so it also affects every later
            ' message box in the program.
            DevComponents.DotNetBar.MessageBoxEx.EnableGlass = False
            Form1.RatingItem1.RatingValue = RatingStar1.RatingValue
            ' Saving comes before sending, so the rating is kept in the settings even when the
            ' mail fails.
            My.Settings.Sterne = RatingStar1.RatingValue
            My.Settings.Save()

            Dim mymsg As String

            Using eMail As New MailMessage

                ' Builds MailText from the current stars and text boxes. It must run before the
                ' Body assignment below.
                EMailText()

                'Objekt MailAddress wird instanziert und als Absender gesetzt
                eMail.From = New MailAddress("support@vendor.example")
                'Der Empfänger wird hinzugefügt
                eMail.To.Add("orders@vendor.example")

                eMail.Bcc.Add("info@vendor.example")

                'Und hier der Betreff
                eMail.Subject = "Bewertung von Schalt ab V" & Application.ProductVersion
                ' HTML is required because MailText carries b, i, br and a tags.
                eMail.IsBodyHtml = True
                eMail.Body = MailText

                'Für die Übertragung wird nun der SmtpClient instanziert.
                'Hier natürlich die Adresse. Aber kein
                'http oder so, sondern der reine Servername.
                Using smtp As New System.Net.Mail.SmtpClient("mail.vendor.example")
                    smtp.Port = 25
                    smtp.EnableSsl = True
                    'Es folgen Benutzername und Passwort.
                    smtp.Credentials = New System.Net.NetworkCredential("YOUR_SMTP_USER", "YOUR_SMTP_PASSWORD")
                    'Die fertige Nachricht wird versendet.
                    smtp.Send(eMail)
                End Using
            End Using


            ' Reached only when Send returned without an exception, so the thanks appears only
            ' after the mail went out.
            mymsg = "Vielen Dank, wir haben Ihre Bewertung erhalten." & vbNewLine & _
            "Wenn Sie eine E-Mail Adresse angegeben haben," & vbNewLine & _
            "dann werden wir Ihnen in Kürze antworten."

            DevComponents.DotNetBar.MessageBoxEx.Show(mymsg, "Bewertung übermittelt", MessageBoxButtons.OK, MessageBoxIcon.Information)


        Catch ex As Exception

            DevComponents.DotNetBar.MessageBoxEx.Show("Es ist ein Fehler beim Versenden der Bewertung aufgetreten.", "Fehler", MessageBoxButtons.OK, MessageBoxIcon.Error)

        End Try

    End Sub


    ''' <summary>
    ''' Values 1 to 5 each set their own text. Any other value, such as 0, leaves the label as it
    ''' was. It is Public, so code outside the form can refresh the text too.
    ''' </summary>
    Public Sub Rating_Auswertung()

        If RatingStar1.RatingValue = 1 Then
            LabelX1.Text = "Ohoh, nur einen Stern? Scheinbar haben wir nicht Ihren Geschmack oder Bedarf getroffen. Teilen Sie uns doch bitte Ihre Meinung mit, damit wir uns verbessern können."
        End If

        If RatingStar1.RatingValue = 2 Then
            LabelX1.Text = "Zwei Sterne. Ihnen scheint etwas nicht zu gefallen. Teilen Sie uns doch bitte mit, was wir ändern können."
        End If

        If RatingStar1.RatingValue = 3 Then
            LabelX1.Text = "Sie bewerten die Software als durchschnittlich. Haben Sie evtl. Anregungen, wie wir die Software in Ihren Augen verbessern können?"
        End If

        If RatingStar1.RatingValue = 4 Then
            LabelX1.Text = "Hey, 4 Sterne. Das freut uns sehr. Scheinbar haben wir Ihren Geschmack und Bedarf getroffen. Was können wir tun, damit aus den vier vielleicht doch fünf Sterne werden?"
        End If

        If RatingStar1.RatingValue = 5 Then
            LabelX1.Text = "5 Sterne, dass ist die Bestnote. Vielen herzlichen Dank dafür. Wenn Sie uns noch etwas zu Ihrer geschätzten Bewertung mitteilen möchten, dann schreiben Sie uns. Danke ♥"
        End If

    End Sub

    Private Sub frmStars_Load(sender As Object, e As System.EventArgs) Handles MyBase.Load
        ' Pulsing the send button on load draws attention to it.
        ButtonX1.Pulse()
    End Sub

    ''' <summary>
    ''' Closes without saving the rating or sending anything.
    ''' </summary>
    Private Sub ButtonX2_Click(sender As System.Object, e As System.EventArgs) Handles ButtonX2.Click
        Me.Close()
    End Sub

    Sub EMailText()
        ' For example, 4 stars and the message "Gut" give "Bewertet mit <b>4</b>
        ' Sternen<br><br><i>Gut</i>" followed by the sender text. That text is used both as link
        ' target and as link text between ### marks.
        MailText = "Bewertet mit <b>" & RatingStar1.RatingValue & "</b> Sternen<br><br>" & "<i>" & txtMitteilung.Text & "</i>" & "<br><br>### <a href=""" & txtAbsender.Text & """>" & txtAbsender.Text & "</a> ###"
    End Sub

End Class
