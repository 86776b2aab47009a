Imports System.Net.Mail
Imports System.Data.SqlServerCe

Module server1
    'Module is used for the purposes of sharing global variables and other globals.

    'Public variable is used globally across the project in this namespace
    Public s1Process As Process

    Public Sub server1_start()
        'If process 's1Process' starts successfully then the server is running, GUI elements warn user
        'Disables combo box and start button as we don't want to allow them to start a process already running
        Try
            s1Process = Process.Start(Form1.s1Path, Form1.s1Mod)

            ' Exited is raised on the main window's thread, where Form1 is the shown window.
            s1Process.SynchronizingObject = Form1
            ' Without this the Exited event never fires, so a crashed server would not be
            ' restarted.
            s1Process.EnableRaisingEvents = True

            ' Each start attaches the handler to the new Process object, so every restarted server
            ' gets its own.
            AddHandler s1Process.Exited, AddressOf s1Exited

            Form1.s1Lbl.Text = Form1.s1Name
            Form1.s1Lbl.ForeColor = Color.DarkOliveGreen
            ' Locking the selector and button while the server runs stops a second launch from
            ' replacing s1Process.
            Form1.comboServer1.Enabled = False

            'btn serverstarted indicator is already used by another function to it's only purpose is here
            Form1.s1Btn.Enabled = False
        Catch
            MsgBox("Please check paths, unable to find application")
        End Try
    End Sub

    Public Sub server1_stop()
        ' This needs a successful server1_start first, because s1Process is Nothing until then.
        ' Detached first, so that a stopped server is not taken for a crashed one and restarted.
        RemoveHandler s1Process.Exited, AddressOf s1Exited
        s1Process.Kill()

        Form1.s1Btn.Text = Form1.sBtnStateOff
        Form1.s1Lbl.Text = Form1.sStateOff

        Form1.s1Lbl.ForeColor = Color.DarkRed
        Form1.s1Btn.Enabled = True
    End Sub

    Public Sub s1Exited(ByVal sender As Object, ByVal e As EventArgs)
        Dim resSender As Process = DirectCast(sender, Process)

        ' ServerOff is shared, so serverNo must be set before the call to choose which row it
        ' resets.
        Form1.serverNo = 1
        Form1.ServerOff()

        'Disregard exited event 
        If resSender.ExitCode = Form1.SUCCESSFUL_CLOSE Or resSender.ExitCode = Form1.FORCED_CLOSE Then
            resSender.Close()
            Exit Sub
        End If

        ' Releases the handle of the exited process before server1_start stores a new one in
        ' s1Process.
        resSender.Close()
        ' The restart reads the path and mod line from Form1 again at this moment, so edits made
        ' since the first launch take effect.
        server1_start()

    End Sub
End Module

''' <summary>
''' Same flow as server1, using the s2 fields and controls.
''' </summary>
Module server2
    Public s2Process As Process

    Public Sub server2_start()
        Try
            s2Process = Process.Start(Form1.s2Path, Form1.s2Mod)

            s2Process.SynchronizingObject = Form1
            s2Process.EnableRaisingEvents = True

            AddHandler s2Process.Exited, AddressOf s2Exited

            Form1.s2Lbl.Text = Form1.s2Name
            Form1.s2Lbl.ForeColor = Color.DarkOliveGreen
            Form1.comboServer2.Enabled = False

            Form1.s2Btn.Enabled = False
        Catch
            MsgBox("Please check paths, unable to find application")
        End Try

    End Sub

    Public Sub server2_stop()
        RemoveHandler s2Process.Exited, AddressOf s2Exited
        s2Process.Kill()

        Form1.s2Btn.Text = Form1.sBtnStateOff
        Form1.s2Lbl.Text = Form1.sStateOff

        Form1.s2Lbl.ForeColor = Color.DarkRed
        Form1.s2Btn.Enabled = True
    End Sub

    Public Sub s2Exited(ByVal sender As Object, ByVal e As EventArgs)
        Dim resSender As Process = DirectCast(sender, Process)

        Form1.serverNo = 2
        Form1.ServerOff()

        'Disregard exited event 
        If resSender.ExitCode = Form1.SUCCESSFUL_CLOSE Or resSender.ExitCode = Form1.FORCED_CLOSE Then
            resSender.Close()
            Exit Sub
        End If

        resSender.Close()
        server2_start()

    End Sub

End Module

''' <summary>
''' Same flow as server1, using the s3 fields and controls.
''' </summary>
Module server3
    Public s3Process As Process

    Public Sub server3_start()
        Try
            s3Process = Process.Start(Form1.s3Path, Form1.s3Mod)

            s3Process.SynchronizingObject = Form1
            s3Process.EnableRaisingEvents = True

            AddHandler s3Process.Exited, AddressOf s3Exited

            Form1.s3Lbl.Text = Form1.s3Name
            Form1.s3Lbl.ForeColor = Color.DarkOliveGreen
            Form1.comboServer3.Enabled = False

            Form1.s3Btn.Enabled = False
        Catch
            MsgBox("Please check paths, unable to find application")
        End Try
    End Sub

    Public Sub server3_stop()
        RemoveHandler s3Process.Exited, AddressOf s3Exited
        s3Process.Kill()

        Form1.s3Btn.Text = Form1.sBtnStateOff
        Form1.s3Lbl.Text = Form1.sStateOff

        Form1.s3Lbl.ForeColor = Color.DarkRed
        Form1.s3Btn.Enabled = True
    End Sub

    Public Sub s3Exited(ByVal sender As Object, ByVal e As EventArgs)
        Dim resSender As Process = DirectCast(sender, Process)

        Form1.serverNo = 3
        Form1.ServerOff()

        'Disregard exited event 
        If resSender.ExitCode = Form1.SUCCESSFUL_CLOSE Or resSender.ExitCode = Form1.FORCED_CLOSE Then
            resSender.Close()
            Exit Sub
        End If

        resSender.Close()
        server3_start()

    End Sub

End Module

Module sixupdate
    'Declares SixUpdateProcess as a global variable (Six update process)
    Public SixUpdateProcess As Process


    Public Sub SixUpdate()
        'Starts six update command, doesn't disable any GUI elements as it doesn't run as long as a server.

        Try
            ' No control is locked here, so a second press can start another updater and overwrite
            ' SixUpdateProcess.
            ' With default settings this runs the ruby.exe path with "-rubygems six-updater.rb".
            SixUpdateProcess = Process.Start(My.Settings.SixupdaterPath, My.Settings.SixupdaterModline)

            SixUpdateProcess.SynchronizingObject = Form1
            SixUpdateProcess.EnableRaisingEvents = True


            AddHandler SixUpdateProcess.Exited, AddressOf SixUpdateExit
        Catch
            MsgBox("Please check paths, unable to find application")
        End Try

    End Sub

    Friend Sub SixUpdateExit(ByVal sender As Object, ByVal e As EventArgs)
        Dim resSender As Process = DirectCast(sender, Process)

        'Detects if the process returned the successful close exit code
        If resSender.ExitCode = Form1.SUCCESSFUL_CLOSE Or resSender.ExitCode = Form1.FORCED_CLOSE Then
            MsgBox("Six updater has exited successfully")
        End If
    End Sub
End Module

'For future purposes
Module TimerControl
    Public Sub TimerActivate()
        Form1.Timer1.Interval = 5000
        Form1.Timer1.Enabled = True

        ' Removed first, so a second activation does not add a second handler.
        RemoveHandler Form1.Timer1.Tick, AddressOf OnTimerEvent
        AddHandler Form1.Timer1.Tick, AddressOf OnTimerEvent


    End Sub

    Public Sub OnTimerEvent(ByVal source As Object, ByVal e As EventArgs)
        ' Disabling before the modal message box makes the timer one-shot.
        Form1.Timer1.Enabled = False
        MsgBox("5 SECOND DELAY!!!")
    End Sub
End Module
