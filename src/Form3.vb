Imports System.Net.Mail

Public Class Form3

    Private Sub ComboBox1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox1.SelectedIndexChanged

    End Sub

    'User types in report and presses send (mail is sent)
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        ' The progress values below are fixed steps that show how far the handler got. No work is
        ' measured by them.
        Dim SmtpMail As New SmtpClient
        Dim MailMsg As MailMessage

        'Update progress bar
        ProgressBar1.Value = 10
        SmtpMail.Credentials = New System.Net.NetworkCredential("bugreports@mail.example", My.Settings.SmtpPassword)
        SmtpMail.Port = 587

        ProgressBar1.Value = 18
        SmtpMail.Host = My.Settings.SmtpHost

        ProgressBar1.Value = 25
        SmtpMail.EnableSsl = True

        ProgressBar1.Value = 35
        MailMsg = New MailMessage()

        ProgressBar1.Value = 55
        MailMsg.From = New MailAddress("bugreports@mail.example")

        ProgressBar1.Value = 68
        MailMsg.To.Add("bugreports@mail.example")

        ProgressBar1.Value = 78
        ' This is never Nothing, because Load selects the first item and a DropDownList cannot be
        ' cleared by the user.
        MailMsg.Subject = ComboBox1.SelectedItem.ToString

        ProgressBar1.Value = 85
        MailMsg.Body = TextBox1.Text

        ProgressBar1.Value = 95
        ' Send blocks the form until the server replies. If it fails, the bar stays at 95 and the
        ' user is told that the report was not sent.
        Try
            SmtpMail.Send(MailMsg)
        Catch ex As Exception
            MsgBox("Unable to send error report, please try again later")
            Exit Sub
        Finally
            MailMsg.Dispose()
            SmtpMail.Dispose()
        End Try

        ProgressBar1.Value = 100
        MsgBox("Error report sent, thank you for your time!")

    End Sub

    'Set combobox to first option when form is opened (for instruction)
    Private Sub Form3_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Preselects "Program Crash" so a subject always exists when Send is pressed.
        ComboBox1.SelectedIndex = 0
    End Sub
End Class
