''' <summary>
''' Drives Form1's slot, stop, close and updater buttons and checks how the server modules start,
''' kill and restart real Linux processes. Each test sets up its database through the ProgramTest
''' helpers, clicks a button, then waits with WaitFor, which keeps pumping events so Exited handlers
''' run on the form's thread. Message boxes are recorded and answered by Answering. The tests read
''' the modules' process fields directly, and CommandLine reads a running process's arguments from
''' /proc.
''' </summary>
Public Class ServerTests
    Inherits ProgramTest

    Private Shared Function CommandLine(ByVal server As Process) As String
        ' /proc separates arguments with NUL characters and ends with one, so "/bin/sleep\0 30\0"
        ' becomes "/bin/sleep 30".
        Return IO.File.ReadAllText("/proc/" & server.Id & "/cmdline").Replace(ChrW(0), " ").Trim()
    End Function

    <Test>
    Public Sub TurnOnStartsTheConfigWithItsModLineAndLocksTheSlot()
        Dim main = ShowWithSleeper()

        main.s1Btn.PerformClick()

        ' Just after starting, /proc may still show the launching program's command line, so the
        ' check waits until sleep is actually running.
        WaitFor(Function() CommandLine(server1.s1Process).StartsWith("/bin/sleep"))
        Assert.That(CommandLine(server1.s1Process), [Is].EqualTo("/bin/sleep 30"))
        Assert.That(main.s1Lbl.Text, [Is].EqualTo("Sleeper"))
        Assert.That(main.s1Lbl.ForeColor, [Is].EqualTo(Color.DarkOliveGreen))
        Assert.That(main.comboServer1.Enabled Or main.s1Btn.Enabled, [Is].False)
    End Sub

    <Test>
    Public Sub StopKillsTheServerAndUnlocksTheSlotWithoutARestart()
        Dim main = ShowWithSleeper()
        main.s3Btn.PerformClick()
        Dim server = server3.s3Process

        main.Button5.PerformClick()
        WaitFor(Function() server.HasExited)
        ' The pause and event pump give a late Exited event time to be handled, so the SameAs
        ' check shows no restart happened.
        Threading.Thread.Sleep(500)
        Application.DoEvents()

        Assert.That(server3.s3Process, [Is].SameAs(server))
        Assert.That(main.s3Lbl.Text, [Is].EqualTo("Server Off"))
        Assert.That(main.s3Lbl.ForeColor, [Is].EqualTo(Color.DarkRed))
        Assert.That(main.s3Btn.Text, [Is].EqualTo("Turn On"))
        Assert.That(main.comboServer3.Enabled And main.s3Btn.Enabled)
    End Sub

    <Test>
    Public Sub ACrashedServerIsStartedAgainWithTheSlotsPathAndACleanExitResetsTheSlot()
        ' The process exits with code 3 after 0.3 s, which is not an ignored close code, so
        ' s2Exited starts it again.
        UseDatabase({"Crasher", "/bin/sh", "-c ""sleep 0.3; exit 3"""})
        Dim main = ShowForm1()
        main.s2Btn.PerformClick()
        Dim first = server2.s2Process

        ' Each restart stores a new Process object, so a change of reference shows the restart.
        WaitFor(Function() server2.s2Process IsNot first)
        Assert.That(main.s2Lbl.Text, [Is].EqualTo("Crasher"))
        ' The next restart reads these fields, so it runs /bin/true, which exits with 0; the slot
        ' is then reset instead of restarted.
        main.s2Path = "/bin/true"
        main.s2Mod = ""
        WaitFor(Function() main.s2Lbl.Text = "Server Off")

        Assert.That(main.comboServer2.Enabled And main.s2Btn.Enabled)
    End Sub

    <Test>
    Public Sub ClosingStopsEveryRunningServerOnlyWhenTheUserSaysYes()
        Dim main = ShowWithSleeper()
        main.s2Btn.PerformClick()

        ' Answering "No" must keep both the form and the server running.
        Dim asked = Answering(Sub() main.Close(), "No")
        Assert.That(asked, [Is].EqualTo({"Closing application will shut down ALL running servers, are you sure?"}))
        Assert.That(main.IsDisposed Or server2.s2Process.HasExited, [Is].False)

        Answering(Sub() main.Close(), "Yes")
        WaitFor(Function() server2.s2Process.HasExited)
    End Sub

    <Test>
    Public Sub TheUpdaterIsReportedSuccessfulOnlyWhenItExitsWithZeroOrOne()
        Dim main = ShowForm1()
        WindowsApplication1.My.MySettings.Default.SixupdaterPath = "/bin/sh"
        For Each exitCode In {0, 3}
            WindowsApplication1.My.MySettings.Default.SixupdaterModline = "-c ""exit " & exitCode & """"
            Dim said = Answering(Sub()
                                     main.Button1.PerformClick()
                                     ' Waiting inside the action keeps Answering pumping events
                                     ' while the Exited handler shows its message box.
                                     WaitFor(Function() sixupdate.SixUpdateProcess.HasExited)
                                 End Sub)
            ' Exit code 0 must produce the success message, and exit code 3 must produce no
            ' message at all.
            Assert.That(said, [Is].EqualTo(If(exitCode = 0, {"Six updater has exited successfully"}, {})), "exit " & exitCode)
        Next
    End Sub

    <Test>
    Public Sub UnusablePathsAndUnstartedSlotsAreReported()
        UseDatabase({"Missing", "/nonexistent/server", ""})
        Dim main = ShowForm1()
        WindowsApplication1.My.MySettings.Default.SixupdaterPath = "/nonexistent/updater"

        Dim said = Answering(Sub()
                                 main.s1Btn.PerformClick()
                                 main.Button1.PerformClick()
                                 ' In this order: the missing server path, then the missing
                                 ' updater path, then a stop on a slot that never started.
                                 main.Button4.PerformClick()
                             End Sub)

        Assert.That(said, [Is].EqualTo({"Please check paths, unable to find application", "Please check paths, unable to find application", "Server is not started"}))
        Assert.That(main.s1Lbl.Text, [Is].EqualTo("Server Off"))
    End Sub
End Class
