' Drives a batch-entry grid whose rows are written to a per-user SQLite database. A row counts as
' entered when one particular column holds a value, and SetEntryDates, CalculateDifferences and
' SaveRecords act only on such rows. The grid is therefore filled, then dated and differenced,
' before SaveRecords copies the entered rows into a freshly loaded table and inserts them.
' ClearInputs blanks those input columns again, and ResetMarkColumn clears a mark column once
' every row carries a mark. Closing the form disposes the shared adapter and shows the main form
' again.
Imports System.Data.SQLite

Partial Public NotInheritable Class BatchUpdateForm
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Forty-eight grids are declared WithEvents so that handlers can attach to them through
    ''' Handles clauses.
    ''' </summary>
    Friend WithEvents _dataGrid13 As DataGridView
    Friend WithEvents _dataGrid14 As DataGridView
    Friend WithEvents _dataGrid15 As DataGridView
    Friend WithEvents _dataGrid16 As DataGridView
    Friend WithEvents _dataGrid17 As DataGridView
    Friend WithEvents _dataGrid18 As DataGridView
    Friend WithEvents _dataGrid19 As DataGridView
    Friend WithEvents _dataGrid20 As DataGridView
    Friend WithEvents _dataGrid21 As DataGridView
    Friend WithEvents _dataGrid22 As DataGridView
    Friend WithEvents _dataGrid23 As DataGridView
    Friend WithEvents _dataGrid24 As DataGridView
    Friend WithEvents _dataGrid25 As DataGridView
    Friend WithEvents _dataGrid26 As DataGridView
    Friend WithEvents _dataGrid27 As DataGridView
    Friend WithEvents _dataGrid28 As DataGridView
    Friend WithEvents _dataGrid29 As DataGridView
    Friend WithEvents _dataGrid30 As DataGridView
    Friend WithEvents _dataGrid31 As DataGridView
    Friend WithEvents _dataGrid32 As DataGridView
    Friend WithEvents _dataGrid33 As DataGridView
    Friend WithEvents _dataGrid34 As DataGridView
    Friend WithEvents _dataGrid35 As DataGridView
    Friend WithEvents _dataGrid36 As DataGridView
    Friend WithEvents _dataGrid37 As DataGridView
    Friend WithEvents _dataGrid38 As DataGridView
    Friend WithEvents _dataGrid39 As DataGridView
    Friend WithEvents _dataGrid40 As DataGridView
    Friend WithEvents _dataGrid41 As DataGridView
    Friend WithEvents _dataGrid42 As DataGridView
    Friend WithEvents _dataGrid43 As DataGridView
    Friend WithEvents _dataGrid44 As DataGridView
    Friend WithEvents _dataGrid45 As DataGridView
    Friend WithEvents _dataGrid46 As DataGridView
    Friend WithEvents _dataGrid47 As DataGridView
    Friend WithEvents _dataGrid48 As DataGridView
    Friend WithEvents _dataGrid49 As DataGridView
    Friend WithEvents _dataGrid50 As DataGridView
    Friend WithEvents _dataGrid51 As DataGridView
    Friend WithEvents _dataGrid52 As DataGridView
    Friend WithEvents _dataGrid53 As DataGridView
    Friend WithEvents _dataGrid54 As DataGridView
    Friend WithEvents _dataGrid55 As DataGridView
    Friend WithEvents _dataGrid56 As DataGridView
    Friend WithEvents _dataGrid57 As DataGridView
    Friend WithEvents _dataGrid58 As DataGridView
    Friend WithEvents _dataGrid59 As DataGridView
    Friend WithEvents _dataGrid60 As DataGridView
    Friend WithEvents _noDataLabel As Label

    ''' <summary>
    ''' The ?. call tolerates an adapter that was never created, and the main form is shown again so
    ''' control returns to it when this form closes.
    ''' </summary>
    Private Sub HandleFormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        _dataAdapter?.Dispose()
        AppHost.MainApp.GetMainForm().Show()
    End Sub

    Public Sub SetEntryDates()
        Dim selectedDate As Date = GetDatePicker().Value
        Dim selectedYear As Integer = selectedDate.Year
        Dim selectedMonth As Integer = selectedDate.Month
        ' Holds the last second of the selected month, so a 30-day month gives day 30 at 23:59:59,
        ' because DaysInMonth supplies the final day.
        Dim monthEnd As New Date(selectedYear, selectedMonth, Date.DaysInMonth(selectedYear, selectedMonth), 23, 59, 59)
        For Each row As DataGridViewRow In GetMainGrid().Rows
            ' Only rows whose input cell holds a value are dated, and the same test gates
            ' CalculateDifferences and SaveRecords.
            If Not row.Cells(ResourceStrings.GetString(1172280758)).Value Is DBNull.Value Then
                ' Almost every picker value is earlier than monthEnd and is stamped as it is. Only
                ' a value at 23:59:59 on the month's last day reaches the Else branch, which
                ' stamps that day at 23:59:57 (midnight plus one day minus three seconds).
                If Date.Compare(selectedDate, monthEnd) < 0 Then
                    row.Cells(ResourceStrings.GetString(1172276704)).Value = selectedDate.ToString(ResourceStrings.GetString(1172279175))
                Else
                    row.Cells(ResourceStrings.GetString(1172276704)).Value = selectedDate.Date.AddDays(1).AddSeconds(-3).ToString(ResourceStrings.GetString(1172279175))
                End If
            End If
        Next
    End Sub

    Public Sub CalculateDifferences()
        For Each row As DataGridViewRow In GetMainGrid().Rows
            If Not row.Cells(ResourceStrings.GetString(1172280758)).Value Is DBNull.Value Then
                ' Subtracts one cell from another with late binding and stores the result in the
                ' column that SaveRecords later copies into the database.
                row.Cells(ResourceStrings.GetString(1172280441)).Value = row.Cells(ResourceStrings.GetString(1172280758)).Value - row.Cells(ResourceStrings.GetString(1172280342)).Value
            End If
        Next
    End Sub

    Public Sub SaveRecords()
        Dim newRow As DataRow
        Dim table As DataTable
        Dim adapter As SQLiteDataAdapter
        ' The database path is built from the name selected in the user list, so an item must be
        ' selected, or calling ToString on Nothing throws.
        Dim databaseName As String = AppHost.MainApp.GetUserListForm().UserListBox.SelectedItem.ToString()
        Dim folderPath As String = ResourceStrings.GetString(1172278060) & databaseName & ResourceStrings.GetString(1172278054)
        Dim filePath As String = folderPath & ResourceStrings.GetString(1172278027) & databaseName & ResourceStrings.GetString(1172278032)
        Dim connectionString As String = ResourceStrings.GetString(1172278141) & filePath & ResourceStrings.GetString(1172278080)
        Using connection As New SQLiteConnection(connectionString)
            connection.Open()
            adapter = New SQLiteDataAdapter(ResourceStrings.GetString(1172280396), connection)
            ' The command builder generates the insert command that adapter.Update needs. It must
            ' exist before Update runs, even though nothing refers to it again.
            Dim builder As New SQLiteCommandBuilder(adapter)
            table = New DataTable()
            ' Filling loads the existing rows in an unchanged state, so only the rows added below
            ' are sent to the database as inserts.
            adapter.Fill(table)
            Dim gridTable As DataTable = DirectCast(GetMainGrid().DataSource, DataTable)
            For Each sourceRow As DataRow In gridTable.Rows
                If Not sourceRow(ResourceStrings.GetString(1172280758)) Is DBNull.Value Then
                    newRow = table.NewRow()
                    newRow(ResourceStrings.GetString(1172279037)) = sourceRow(ResourceStrings.GetString(1172279037))
                    newRow(ResourceStrings.GetString(1172278537)) = sourceRow(ResourceStrings.GetString(1172278537))
                    newRow(ResourceStrings.GetString(1172278625)) = sourceRow(ResourceStrings.GetString(1172278625))
                    newRow(ResourceStrings.GetString(1172278599)) = sourceRow(ResourceStrings.GetString(1172278599))
                    newRow(ResourceStrings.GetString(1172278997)) = sourceRow(ResourceStrings.GetString(1172278997))
                    ' CDate parses the date text stored in the grid and reformats it with the same
                    ' format string that SetEntryDates uses.
                    newRow(ResourceStrings.GetString(1172280321)) = CDate(sourceRow(ResourceStrings.GetString(1172276704))).ToString(ResourceStrings.GetString(1172279175))
                    newRow(ResourceStrings.GetString(1172286273)) = sourceRow(ResourceStrings.GetString(1172280441))
                    table.Rows.Add(newRow)
                End If
            Next
            ' Inserts every added row while the connection is open, and the Using block closes the
            ' connection afterwards, even if Update throws.
            adapter.Update(table)
        End Using
    End Sub

    Public Sub ClearInputs()
        For Each row As DataGridViewRow In GetMainGrid().Rows
            ' Blanks the four columns that the other methods read or write, so every row returns
            ' to the state in which they skip it.
            row.Cells(ResourceStrings.GetString(1172280758)).Value = DBNull.Value
            row.Cells(ResourceStrings.GetString(1172276704)).Value = DBNull.Value
            row.Cells(ResourceStrings.GetString(1172280342)).Value = DBNull.Value
            row.Cells(ResourceStrings.GetString(1172280441)).Value = DBNull.Value
        Next
    End Sub

    Public Sub ResetMarkColumn()
        Dim markedCount As Integer = 0
        Dim table As DataTable
        For Each row As DataGridViewRow In GetMainGrid().Rows
            If Not row.Cells(ResourceStrings.GetString(1172286378)).Value Is DBNull.Value Then
                markedCount += 1
            End If
        Next
        ' Clears the mark column only when every grid row is marked. With zero rows the counts
        ' match (0 = 0), and the empty table still goes to Update.
        If markedCount = GetMainGrid().Rows.Count Then
            table = DirectCast(GetMainGrid().DataSource, DataTable)
            For Each tableRow As DataRow In table.Rows
                tableRow(ResourceStrings.GetString(1172286378)) = DBNull.Value
            Next
            ' Writes through the form's shared adapter rather than a new one, so that adapter must
            ' already be set up for this table.
            _dataAdapter.Update(table)
        End If
    End Sub
End Class
