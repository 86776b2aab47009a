Imports WindowsApplication1.Database1DataSet1TableAdapters

Public Class StartTests
    Inherits ProgramTest

    <Test>
    Public Sub ListsTheConfigsInAllThreeSelectorsAndLoadsTheSelectedOne()
        UseDatabase({"Alpha", "/bin/sleep", "100"}, {"Beta", "/bin/echo", "b c"})
        Dim main = ShowForm1()

        ' The version label must show the assembly's ProductVersion.
        Assert.That(main.verLbl.Text, [Is].EqualTo(FileVersionInfo.GetVersionInfo(GetType(Form1).Assembly.Location).ProductVersion))
        Dim selectors = {main.comboServer1, main.comboServer2, main.comboServer3}
        For Each selector In selectors
            Assert.That(selector.Items.Cast(Of Object).Select(AddressOf selector.GetItemText), [Is].EqualTo({"Alpha", "Beta"}), selector.Name)
            ' Index 1 is Beta, so selecting it must fill that slot's name, path and mod fields.
            selector.SelectedIndex = 1
        Next
        Assert.That({main.s1Name, main.s1Path, main.s1Mod, main.s2Name, main.s2Path, main.s2Mod, main.s3Name, main.s3Path, main.s3Mod},
                    [Is].EqualTo({"Beta", "/bin/echo", "b c", "Beta", "/bin/echo", "b c", "Beta", "/bin/echo", "b c"}))
        For Each label In {main.s1Lbl, main.s2Lbl, main.s3Lbl}
            Assert.That(label.Text, [Is].EqualTo("Server Off"))
            Assert.That(label.ForeColor, [Is].EqualTo(Color.DarkRed))
        Next
        Assert.That({main.s1Btn.Text, main.s2Btn.Text, main.s3Btn.Text}, [Is].All.EqualTo("Turn On"))
    End Sub

    <Test>
    Public Sub ASelectorWhoseConfigIsNoLongerInTheDatabaseLoadsNothing()
        UseDatabase({"Alpha", "/bin/sleep", "100"}, {"Beta", "/bin/echo", "b c"})
        Dim main = ShowForm1()
        ' Beta is loaded into slot 1 before Alpha is removed from the database.
        main.comboServer1.SelectedIndex = 1
        Dim configs As New Database1DataSet1()
        Dim manager As New TableAdapterManager() With {.ServerListTableAdapter = New ServerListTableAdapter()}
        manager.ServerListTableAdapter.Fill(configs.ServerList)
        ' Deletes Alpha (row 0) through a separate dataset and adapter, so the form's selectors
        ' still list it.
        configs.ServerList.Rows(0).Delete()
        manager.UpdateAll(configs)

        ' Alpha is still in the list but no longer in the database, so selecting it loads nothing
        ' and slot 1 keeps Beta's values.
        main.comboServer1.SelectedIndex = 0

        Assert.That({main.s1Name, main.s1Path, main.s1Mod}, [Is].EqualTo({"Beta", "/bin/echo", "b c"}))
    End Sub

    <Test>
    Public Sub StartsOnAnEmptyDatabaseAndLoadsNothing()
        ' Setup gives an empty database, so no config exists.
        Dim main = ShowForm1()

        Assert.That(main.comboServer1.Items.Count + main.comboServer2.Items.Count + main.comboServer3.Items.Count, [Is].EqualTo(0))
        ' With nothing to select, each slot's path field stays Nothing.
        Assert.That({main.s1Path, main.s2Path, main.s3Path}, [Is].All.Null)
    End Sub
End Class
