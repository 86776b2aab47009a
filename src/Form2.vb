''' <summary>
''' Loads the ServerList table and two updater settings into the form, then writes edited rows back
''' to the database on save; Button1 also stores the settings, calls Form1.Update_F1 and closes.
''' </summary>
Public Class Form2

    Private Sub ServerListBindingNavigatorSaveItem_Click(sender As Object, e As EventArgs) Handles ServerListBindingNavigatorSaveItem.Click
        ' Validate and EndEdit commit any pending edit into the dataset before UpdateAll writes
        ' it.
        Me.Validate()
        Me.ServerListBindingSource.EndEdit()
        Me.TableAdapterManager.UpdateAll(Me.Database1DataSet1)

    End Sub

    Private Sub Form2_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.ServerListTableAdapter.Fill(Me.Database1DataSet1.ServerList)
        sixUpdateP.Text = My.Settings.SixupdaterPath
        sixUpdateM.Text = My.Settings.SixupdaterModline
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        Me.Validate()
        Me.ServerListBindingSource.EndEdit()
        Me.TableAdapterManager.UpdateAll(Me.Database1DataSet1)
        ' Runs after UpdateAll, so Form1 is called only once the database holds the edits.
        Form1.Update_F1()
        Me.Close()
        My.Settings.SixupdaterPath = sixUpdateP.Text
        My.Settings.SixupdaterModline = sixUpdateM.Text
    End Sub
End Class
