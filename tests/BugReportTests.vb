Imports System.IO

Public Class BugReportTests
    Inherits ProgramTest

    <Test>
    Public Sub SendReportMailsTheSubjectAndDescriptionThroughTheMailServer()
        ' Only a path is built here; the mail server script is given it as the folder it writes
        ' received messages into.
        Dim mailbox = Path.Combine(Path.GetTempPath(), Path.GetRandomFileName())
        Dim standIn = Path.GetFullPath(Path.Combine(TestContext.CurrentContext.TestDirectory, "../../../../stubs/smtp/server.py"))
        ' UseShellExecute must be False for standard output to be redirected.
        Dim mailServer = Process.Start(New ProcessStartInfo("/usr/bin/python3", standIn & " " & mailbox) With {.UseShellExecute = False, .RedirectStandardOutput = True})
        Try
            ' Reading the first line blocks until the server reports it is listening, so the
            ' report isn't sent before the server is up.
            StringAssert.StartsWith("listening", mailServer.StandardOutput.ReadLine())
            WindowsApplication1.My.MySettings.Default("SmtpHost") = "localhost"
            Dim main = ShowForm1()
            Dim preselected As String = Nothing
            Dim progress As Integer

            ' Button2 opens Form3 modally, and Answering runs this handler inside that dialog.
            Dim said = Answering(Sub() main.Button2.PerformClick(), onDialog:=
                Sub(dialog)
                    Dim reporter = DirectCast(dialog, Form3)
                    ' Read before the index changes, so it checks the category shown when the
                    ' dialog opens.
                    preselected = reporter.ComboBox1.Text
                    reporter.ComboBox1.SelectedIndex = 1
                    reporter.TextBox1.Text = "Slot 2 restarts every minute"
                    reporter.Button1.PerformClick()
                    ' Read after PerformClick returns, when the send and its answered message box
                    ' are already done.
                    progress = reporter.ProgressBar1.Value
                    reporter.Close()
                End Sub)

            Assert.That(preselected, [Is].EqualTo("Program Crash"))
            Assert.That(said, [Is].EqualTo({"Error report sent, thank you for your time!"}))
            Assert.That(progress, [Is].EqualTo(100))
            ' Single() fails unless the server stored exactly one message.
            Dim message = File.ReadAllText(Directory.GetFiles(mailbox).Single())
            For Each line In {"From: bugreports@mail.example", "To: bugreports@mail.example", "Subject: Server Restarting", "Slot 2 restarts every minute"}
                StringAssert.Contains(line, message)
            Next
        Finally
            ' In Finally, so the server is stopped even when an assertion fails; WaitForExit makes
            ' sure it is gone before the next test.
            mailServer.Kill()
            mailServer.WaitForExit()
        End Try
    End Sub

    <Test>
    Public Sub SendReportSaysSoWhenTheMailCannotBeSent()
        ' No mail server is started in this test, so the send to localhost is expected to fail.
        WindowsApplication1.My.MySettings.Default("SmtpHost") = "localhost"
        Dim main = ShowForm1()
        Dim progress As Integer

        Dim said = Answering(Sub() main.Button2.PerformClick(), onDialog:=
            Sub(dialog)
                Dim reporter = DirectCast(dialog, Form3)
                reporter.Button1.PerformClick()
                progress = reporter.ProgressBar1.Value
                reporter.Close()
            End Sub)

        Assert.That(said, [Is].EqualTo({"Unable to send error report, please try again later"}))
        ' On failure the bar stops at 95 instead of reaching 100.
        Assert.That(progress, [Is].EqualTo(95))
    End Sub
End Class
