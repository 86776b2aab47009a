Imports System.Data.SqlServerCe

''' <summary>
''' The typed dataset of Database1.sdf: its one table, ServerList, holds the server configs.
''' </summary>
Public Class Database1DataSet1
    Inherits DataSet

    ''' <summary>
    ''' The table is built with the dataset and added to Tables in the constructor, so ServerList
    ''' and Tables("ServerList") are the same object.
    ''' </summary>
    Private ReadOnly tableServerList As New ServerListDataTable()

    Public Sub New()
        Tables.Add(tableServerList)
    End Sub

    Public ReadOnly Property ServerList As ServerListDataTable
        Get
            Return tableServerList
        End Get
    End Property

    Public Class ServerListDataTable
        Inherits TypedTableBase(Of ServerListRow)

        ' New rows count ServerID down from -1 until the database gives them theirs on saving.
        Public Sub New()
            TableName = "ServerList"
            With Columns.Add("ServerID", GetType(Integer))
                .AutoIncrement = True
                .AutoIncrementSeed = -1
                .AutoIncrementStep = -1
            End With
            ' With ServerID as the primary key, a second row with an ID already in the table
            ' throws ConstraintException, and DataTable.Load matches incoming rows to existing
            ' ones by this key instead of appending them.
            PrimaryKey = {Columns("ServerID")}
            ' Column order is positional: ServerID first, then name, path and mod, as the test
            ' helper's Rows.Add(Nothing, name, path, mod) expects; the Nothing goes to ServerID,
            ' which then takes the next auto-increment value.
            Columns.Add("ServerName", GetType(String))
            Columns.Add("ServerPath", GetType(String))
            Columns.Add("ServerMod", GetType(String))
        End Sub

        ''' <summary>
        ''' Every row this table creates, whether through NewRow, Rows.Add or Load, is a
        ''' ServerListRow, so callers can cast rows to it and use the typed properties.
        ''' </summary>
        Protected Overrides Function NewRowFromBuilder(ByVal builder As DataRowBuilder) As DataRow
            Return New ServerListRow(builder)
        End Function

        Protected Overrides Function GetRowType() As Type
            Return GetType(ServerListRow)
        End Function
    End Class

    Public Class ServerListRow
        Inherits DataRow

        Friend Sub New(ByVal builder As DataRowBuilder)
            MyBase.New(builder)
        End Sub

        ''' <summary>
        ''' The cell's Object is converted implicitly to Integer, so a DBNull ServerID throws; on an
        ''' unsaved row the value is the negative temporary ID until Update writes back the
        ''' database's one.
        ''' </summary>
        Public ReadOnly Property ServerID As Integer
            Get
                Return Me("ServerID")
            End Get
        End Property

        ' An empty cell is DBNull, read as an empty string.
        Public ReadOnly Property ServerName As String
            Get
                Return Me("ServerName").ToString
            End Get
        End Property

        Public ReadOnly Property ServerPath As String
            Get
                Return Me("ServerPath").ToString
            End Get
        End Property

        Public ReadOnly Property ServerMod As String
            Get
                Return Me("ServerMod").ToString
            End Get
        End Property
    End Class
End Class

Namespace Database1DataSet1TableAdapters

    ''' <summary>
    ''' Reads and writes the ServerList table of the database that My.Settings.Database1ConnectionString names.
    ''' </summary>
    Public Class ServerListTableAdapter
        Inherits System.ComponentModel.Component

        ''' <summary>
        ''' True by default, so Fill replaces the table's contents; set to False, Fill keeps them
        ''' and Load merges rows that share a ServerID.
        ''' </summary>
        Public Property ClearBeforeFill As Boolean = True

        ''' <summary>
        ''' Returns the growth in row count. With ClearBeforeFill on, a table of 2 rows is emptied,
        ''' count is 0, 3 rows load, and 3 is returned; with it off and rows 1 and 2 already
        ''' present, loading 1, 2 and 3 returns 3 - 2 = 1.
        ''' </summary>
        Public Function Fill(ByVal dataTable As Database1DataSet1.ServerListDataTable) As Integer
            If ClearBeforeFill Then
                dataTable.Clear()
            End If
            ' Taken after the clear, so the result counts only rows that Load added.
            Dim count As Integer = dataTable.Rows.Count
            Using connection As New SqlCeConnection(My.Settings.Database1ConnectionString)
                connection.Open()
                ' Loaded rows arrive Unchanged, so UpdateAll later sees only edits made after the
                ' fill.
                dataTable.Load(New SqlCeCommand("SELECT ServerID, ServerName, ServerPath, ServerMod FROM ServerList", connection).ExecuteReader())
            End Using
            Return dataTable.Rows.Count - count
        End Function

        ''' <summary>
        ''' The table is new and empty, so ClearBeforeFill has no effect here.
        ''' </summary>
        Public Function GetData() As Database1DataSet1.ServerListDataTable
            Dim dataTable As New Database1DataSet1.ServerListDataTable()
            Fill(dataTable)
            Return dataTable
        End Function

        ''' <summary>
        ''' Writes the added, edited and deleted rows among dataRows; an added row takes the ServerID
        ''' that the database gives it.
        ''' </summary>
        Public Function Update(ByVal dataRows As DataRow()) As Integer
            ' One connection serves every row, and each row is written and accepted in turn; if a
            ' command throws, the rows before it stay written and accepted and the rest keep their
            ' pending state.
            Using connection As New SqlCeConnection(My.Settings.Database1ConnectionString)
                connection.Open()
                For Each row As DataRow In dataRows
                    Dim command As SqlCeCommand
                    ' Callers pass only Added, Modified or Deleted rows; any other state would
                    ' reach the DELETE branch.
                    Select Case row.RowState
                        Case DataRowState.Added
                            command = New SqlCeCommand("INSERT INTO ServerList (ServerName, ServerPath, ServerMod) VALUES (@ServerName, @ServerPath, @ServerMod)", connection)
                        Case DataRowState.Modified
                            command = New SqlCeCommand("UPDATE ServerList SET ServerName = @ServerName, ServerPath = @ServerPath, ServerMod = @ServerMod WHERE ServerID = @ServerID", connection)
                        Case Else
                            command = New SqlCeCommand("DELETE FROM ServerList WHERE ServerID = @ServerID", connection)
                    End Select
                    If row.RowState <> DataRowState.Added Then
                        ' Uses the Original version because a deleted row's Current values can't
                        ' be read, and it holds the key that is stored in the database; an added
                        ' row has no Original version, so it is skipped.
                        command.Parameters.AddWithValue("@ServerID", row("ServerID", DataRowVersion.Original))
                    End If
                    ' A deleted row's Current values can't be read, and DELETE needs only the key.
                    If row.RowState <> DataRowState.Deleted Then
                        command.Parameters.AddWithValue("@ServerName", row("ServerName"))
                        command.Parameters.AddWithValue("@ServerPath", row("ServerPath"))
                        command.Parameters.AddWithValue("@ServerMod", row("ServerMod"))
                    End If
                    command.ExecuteNonQuery()
                    ' RowState is still Added here because AcceptChanges hasn't run. Read on the
                    ' same connection, the new identity replaces the temporary key, e.g. -1
                    ' becomes 3.
                    If row.RowState = DataRowState.Added Then
                        row("ServerID") = New SqlCeCommand("SELECT @@IDENTITY", connection).ExecuteScalar()
                    End If
                    ' Added and modified rows become Unchanged and deleted rows leave the table,
                    ' so a second Update sends nothing again for them.
                    row.AcceptChanges()
                Next
            End Using
            ' This is the number of rows passed in, not the number the SQL commands affected.
            Return dataRows.Length
        End Function
    End Class

    ''' <summary>
    ''' Saves the changes of a Database1DataSet1 through its table adapter.
    ''' </summary>
    Public Class TableAdapterManager
        Inherits System.ComponentModel.Component

        Public Enum UpdateOrderOption
            InsertUpdateDelete = 0
        End Enum

        Public Property BackupDataSetBeforeUpdate As Boolean
        Public Property ServerListTableAdapter As ServerListTableAdapter
        Public Property UpdateOrder As UpdateOrderOption

        ''' <summary>
        ''' Writes the added rows, then the edited ones, then the deleted ones.
        ''' </summary>
        Public Function UpdateAll(ByVal dataSet As Database1DataSet1) As Integer
            ' The operands run left to right, and each Update accepts its rows before the next
            ' Select. Rows just inserted are therefore Unchanged and aren't picked up again as
            ' ModifiedCurrent. One added, one edited and one deleted row give 1 + 1 + 1 = 3.
            Dim table As DataTable = dataSet.ServerList
            Return ServerListTableAdapter.Update(table.Select(Nothing, Nothing, DataViewRowState.Added)) _
                + ServerListTableAdapter.Update(table.Select(Nothing, Nothing, DataViewRowState.ModifiedCurrent)) _
                + ServerListTableAdapter.Update(table.Select(Nothing, Nothing, DataViewRowState.Deleted))
        End Function
    End Class
End Namespace
