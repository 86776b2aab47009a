Imports WindowsApplication1.Database1DataSet1TableAdapters

Public Class ManagementTests
    Inherits ProgramTest

    <Test>
    Public Sub SaveAndExitAndSaveWriteTheConfigsRefreshTheSelectorsAndStoreTheUpdater()
        ' On the fresh database these configs get IDs 1 and 2, and the later Gamma gets 3, as the
        ' read-back expects.
        UseDatabase({"Alpha", "/bin/sleep", "100"}, {"Beta", "/bin/sleep", "200"})
        Dim main = ShowForm1()

        Answering(Sub() main.smngBtn.PerformClick(), onDialog:=
            Sub(dialog)
                Dim management = DirectCast(dialog, Form2)
                Dim grid = management.ServerListDataGridView
                Assert.That(grid.Rows.Count, [Is].EqualTo(2))
                management.BindingNavigatorAddNewItem.PerformClick()
                ' The added row is index 2; making one of its cells current before setting values
                ' puts the edits on that new row.
                grid.CurrentCell = grid.Rows(2).Cells(1)
                grid.Rows(2).Cells(1).Value = "Gamma"
                grid.Rows(2).Cells(2).Value = "/bin/sleep"
                grid.Rows(2).Cells(3).Value = "300"
                ' This first save gives Gamma its database ID. The edits after it stay pending
                ' until Button1.
                management.ServerListBindingNavigatorSaveItem.PerformClick()
                grid.Rows(2).Cells(3).Value = "301"
                grid.Rows(1).Cells(1).Value = "Beta2"
                ' Position 0 is Alpha, so the delete removes Alpha.
                management.ServerListBindingSource.Position = 0
                management.BindingNavigatorDeleteItem.PerformClick()
                management.sixUpdateP.Text = "/bin/sh"
                management.sixUpdateM.Text = "-c true"
                ' Button1 must save the pending edit to 301, the rename and the delete, and then
                ' close the dialog.
                management.Button1.PerformClick()
            End Sub)

        ' A fresh adapter reads the database itself, apart from the form's own dataset.
        Dim saved = New ServerListTableAdapter().GetData().Select(Function(row) row.ServerID & " " & row.ServerName & " " & row.ServerMod)
        Assert.That(saved, [Is].EqualTo({"2 Beta2 200", "3 Gamma 301"}))
        Assert.That(main.comboServer3.Items.Cast(Of Object).Select(AddressOf main.comboServer3.GetItemText), [Is].EqualTo({"Beta2", "Gamma"}))
        main.comboServer3.SelectedIndex = 1
        Assert.That({main.s3Name, main.s3Path, main.s3Mod}, [Is].EqualTo({"Gamma", "/bin/sleep", "301"}))
        Assert.That(Forms.Form2.Visible, [Is].False)
        Assert.That(WindowsApplication1.My.MySettings.Default.SixupdaterPath & " " & WindowsApplication1.My.MySettings.Default.SixupdaterModline, [Is].EqualTo("/bin/sh -c true"))
    End Sub

    <Test>
    Public Sub ServerManagementIsRefusedWhileASlotRuns()
        Dim main = ShowWithSleeper()
        main.s1Btn.PerformClick()

        Dim opened As Boolean = False
        ' onDialog would set opened only if a modal form other than a message box appeared.
        Dim said = Answering(Sub() main.smngBtn.PerformClick(), onDialog:=Sub(dialog) opened = True)

        Assert.That(said, [Is].EqualTo({"All servers must be off to Add/Remove/Edit configs"}))
        Assert.That(opened, [Is].False)
    End Sub
End Class
