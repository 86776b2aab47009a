' Acts as a control panel for three server slots, each pairing a combo box of ServerList rows with
' start and stop buttons and a status label. Choosing a row copies its name, mod and path into
' that slot's public fields, and the start buttons hand control to server1, server2 and server3. A
' slot whose start button is enabled is treated as off, so the config dialog opens only while all
' three are enabled. ServerOff resets one slot's display by reading serverNo, so that field must
' be set first. Closing the form stops every slot after a confirmation.
Imports System.Data
Imports System.Linq

Public Class Form1
    ' --------Global Declarations--------
    Public s1Name As String
    Public s1Path As String
    Public s1Mod As String
    Public s2Name As String
    Public s2Path As String
    Public s2Mod As String
    Public s3Name As String
    Public s3Path As String
    Public s3Mod As String
    ''' <summary>
    ''' Form1_Load and ServerOff use these texts to show a slot as off.
    ''' </summary>
    Public sStateOff As String = "Server Off"
    Public sBtnStateOff As String = "Turn On"
    Public sBtnStateOn As String = "Turn Off"

    Public SUCCESSFUL_CLOSE As Integer = 0
    Public FORCED_CLOSE As Integer = 1
    Public OUT_OF_MEMORY As Integer = 1073741819

    ''' <summary>
    ''' Picks the slot ServerOff resets: 1, 2 or 3. Any other value leaves every slot unchanged.
    ''' </summary>
    Public serverNo As Integer
    Public version As String

    ' --------Button Declarations-------------
    Private Sub smngBtn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles smngBtn.Click
        ' Uses each start button's Enabled state as the sign that its server is off, so one
        ' disabled button is enough to block the dialog.
        If s1Btn.Enabled = True And s2Btn.Enabled = True And s3Btn.Enabled = True Then
            Form2.ShowDialog()
        Else
            MsgBox("All servers must be off to Add/Remove/Edit configs")
        End If
    End Sub

    Private Sub Form1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Fills the bound ServerList table before the labels and buttons are set to their off
        ' state.
        Me.ServerListTableAdapter.Fill(Me.Database1DataSet1.ServerList)
        version = Application.ProductVersion
        verLbl.Text = version

        ' -----------Initialise Labels-----------
        s1Lbl.Text = sStateOff
        s1Lbl.ForeColor = Color.DarkRed
        s2Lbl.Text = sStateOff
        s2Lbl.ForeColor = Color.DarkRed
        s3Lbl.Text = sStateOff
        s3Lbl.ForeColor = Color.DarkRed

        ' -----------Initialise Button --------
        s1Btn.Text = sBtnStateOff
        s2Btn.Text = sBtnStateOff
        s3Btn.Text = sBtnStateOff
    End Sub

    ''' <summary>
    ''' Refilling the table resets each combo's selection, so the three indexes are saved first and
    ''' then restored.
    ''' </summary>
    Public Sub Update_F1()
        Dim s1Index As Integer = comboServer1.SelectedIndex
        Dim s2Index As Integer = comboServer2.SelectedIndex
        Dim s3Index As Integer = comboServer3.SelectedIndex
        Me.ServerListTableAdapter.Fill(Me.Database1DataSet1.ServerList)
        ' An index is restored only if it still fits the refilled list. For example, a saved index
        ' of 4 against 3 items fails 4 < 3 and is dropped, while -1 (no selection) always passes.
        If s1Index < comboServer1.Items.Count Then comboServer1.SelectedIndex = s1Index
        If s2Index < comboServer2.Items.Count Then comboServer2.SelectedIndex = s2Index
        If s3Index < comboServer3.Items.Count Then comboServer3.SelectedIndex = s3Index
    End Sub

    Private Sub s1Btn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles s1Btn.Click
        server1.server1_start()
    End Sub

    Private Sub comboServer1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles comboServer1.SelectedIndexChanged
        Dim s1Adapter As New Database1DataSet1TableAdapters.ServerListTableAdapter()

        Dim s1Data As Database1DataSet1.ServerListDataTable = s1Adapter.GetData()
        ' Reads a fresh copy of ServerList from the database, not the bound dataset. When no row has
        ' the selected ServerID, for example when the list is empty, nothing is loaded. Each First
        ' call reruns the query.
        Dim s1Row = From s As Database1DataSet1.ServerListRow In s1Data Where s.ServerID = comboServer1.SelectedValue Select s
        If Not s1Row.Any Then Exit Sub
        s1Name = s1Row.First.ServerName
        s1Mod = s1Row.First.ServerMod
        s1Path = s1Row.First.ServerPath
    End Sub

    Private Sub comboServer2_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles comboServer2.SelectedIndexChanged
        Dim s2Adapter As New Database1DataSet1TableAdapters.ServerListTableAdapter()

        Dim s2Data As Database1DataSet1.ServerListDataTable = s2Adapter.GetData()
        Dim s2Row = From s As Database1DataSet1.ServerListRow In s2Data Where s.ServerID = comboServer2.SelectedValue Select s
        If Not s2Row.Any Then Exit Sub
        s2Name = s2Row.First.ServerName
        s2Mod = s2Row.First.ServerMod
        s2Path = s2Row.First.ServerPath
    End Sub

    Private Sub comboServer3_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles comboServer3.SelectedIndexChanged
        Dim s3Adapter As New Database1DataSet1TableAdapters.ServerListTableAdapter()

        Dim s3Data As Database1DataSet1.ServerListDataTable = s3Adapter.GetData()
        Dim s3Row = From s As Database1DataSet1.ServerListRow In s3Data Where s.ServerID = comboServer3.SelectedValue Select s
        If Not s3Row.Any Then Exit Sub
        s3Name = s3Row.First.ServerName
        s3Mod = s3Row.First.ServerMod
        s3Path = s3Row.First.ServerPath
    End Sub
    ''' <summary>
    ''' The three start buttons do nothing but hand control to their server; this form does not
    ''' disable them itself.
    ''' </summary>
    Private Sub s2Btn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles s2Btn.Click
        server2.server2_start()
    End Sub
    Private Sub s3Btn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles s3Btn.Click
        server3.server3_start()
    End Sub

    ''' <summary>
    ''' Both the success and failure paths re-enable the slot's combo box and start button, so any
    ''' exception from the stop call still unlocks the slot. The message assumes that the failure
    ''' means the server was never started.
    ''' </summary>
    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        Try
            server1.server1_stop()
            comboServer1.Enabled = True
            s1Btn.Enabled = True
        Catch ex As Exception
            comboServer1.Enabled = True
            s1Btn.Enabled = True
            MsgBox("Server is not started")
        End Try
    End Sub

    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click
        Try
            server2.server2_stop()
            comboServer2.Enabled = True
            s2Btn.Enabled = True
        Catch ex As Exception
            comboServer2.Enabled = True
            s2Btn.Enabled = True
            MsgBox("Server is not started")
        End Try
    End Sub

    Private Sub Button5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button5.Click
        Try
            server3.server3_stop()
            comboServer3.Enabled = True
            s3Btn.Enabled = True
        Catch ex As Exception
            comboServer3.Enabled = True
            s3Btn.Enabled = True
            MsgBox("Server is not started")
        End Try
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        SixUpdate.SixUpdate()
    End Sub
    Private Sub Button6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        TimerControl.TimerActivate()
    End Sub
    Private Sub Form1_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing
        ' Answering No sets e.Cancel, which keeps the form and every server running.
        If MsgBox("Closing application will shut down ALL running servers, are you sure?", MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
            ' Each server is stopped in its own Try, so one that is not running does not keep the
            ' others running. The form still closes after the message.
            Dim notRunning As Boolean = False
            ' Stops the slots in the fixed order 1, 2, 3, calling each stop method through a
            ' delegate.
            For Each serverStop As Action In New Action() {AddressOf server1.server1_stop, AddressOf server2.server2_stop, AddressOf server3.server3_stop}
                Try
                    serverStop()
                Catch ex As Exception
                    notRunning = True
                End Try
            Next
            ' Shown only when at least one stop call threw.
            If notRunning Then MsgBox("Servers off, exiting...")
        Else
            e.Cancel = True
        End If
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Form3.ShowDialog()
    End Sub

    ''' <summary>
    ''' Puts the slot chosen by serverNo back in its off display and re-enables its combo box and
    ''' start button. The start button's text is left as it is.
    ''' </summary>
    Public Sub ServerOff()
        Select Case serverNo
            Case 1
                s1Lbl.Text = sStateOff
                s1Lbl.ForeColor = Color.DarkRed
                comboServer1.Enabled = True
                s1Btn.Enabled = True
            Case 2
                s2Lbl.Text = sStateOff
                s2Lbl.ForeColor = Color.DarkRed
                comboServer2.Enabled = True
                s2Btn.Enabled = True
            Case 3
                s3Lbl.Text = sStateOff
                s3Lbl.ForeColor = Color.DarkRed
                comboServer3.Enabled = True
                s3Btn.Enabled = True
        End Select
    End Sub
End Class
