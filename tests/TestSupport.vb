Imports System.Data.SQLite
Imports System.Reflection

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Closes each message box that the code under test opens and keeps its text; the answer given is
''' Answer (OK unless a test says otherwise).
''' </summary>
Friend NotInheritable Class MessageBoxCloser
    Implements IDisposable

    Private ReadOnly _timer As New Timer With {.Interval = 20}
    Public ReadOnly Texts As New List(Of String)
    Public Answer As DialogResult = DialogResult.OK

    Public Sub New()
        AddHandler _timer.Tick, AddressOf CloseOpenBoxes
        _timer.Start()
    End Sub

    Private Sub CloseOpenBoxes(sender As Object, e As EventArgs)
        For Each box As Form In Application.OpenForms.Cast(Of Form).Where(Function(f) f.GetType().Name = "MessageBoxForm").ToList()
            Texts.Add(CStr(box.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(box)))
            box.DialogResult = Answer
        Next
    End Sub

    Public ReadOnly Property LastText As String
        Get
            Return Texts.LastOrDefault()
        End Get
    End Property

    Public Sub Dispose() Implements IDisposable.Dispose
        _timer.Dispose()
    End Sub
End Class

''' <summary>
''' A keeper's files made from src/schema.sql beside the program, as the README makes them.
''' </summary>
Friend Module Keeper
    Public Const Name As String = "测试仓库"

    Public ReadOnly Property Folder As String
        Get
            Return DBUtil.GetDBPath() & Name & "/"
        End Get
    End Property

    Public ReadOnly Property LedgerFile As String
        Get
            Return Folder & Name & ".db"
        End Get
    End Property

    ''' <summary>
    ''' Makes the keeper's files afresh and selects the keeper on the start screen.
    ''' </summary>
    Public Sub Make()
        For Each folderPath As String In {Folder, DBUtil.GetDBPath() & Name & ".ydc/", "data source=" & Name & "/"}
            If Directory.Exists(folderPath) Then Directory.Delete(folderPath, True)
            Directory.CreateDirectory(folderPath)
        Next
        Dim schema As String = File.ReadAllText(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "schema.sql"))
        For Each dbFile As String In {LedgerFile, Folder & Name & "main.db", DBUtil.GetDBPath() & Name & ".ydc/" & Name & "基础资料.sdf", "data source=" & Name & "/" & Name & ".archive.db3"}
            Execute(dbFile, schema)
        Next
        Dim start = AppHost.MainApp.GetUserListForm()
        start.UserListBox.Items.Clear()
        start.UserListBox.Items.Add(Name)
        start.UserListBox.SelectedIndex = 0
        start.NameTextBox.Text = "张三"
    End Sub

    Public Sub Execute(file As String, sql As String, ParamArray values As Object())
        Using connection As New SQLiteConnection("Data Source=" & file)
            connection.Open()
            Using command As New SQLiteCommand(sql, connection)
                For i = 0 To values.Length - 1
                    command.Parameters.AddWithValue("@p" & i, values(i))
                Next
                command.ExecuteNonQuery()
            End Using
        End Using
    End Sub

    Public Function Query(file As String, sql As String) As DataTable
        Dim table As New DataTable
        Using adapter As New SQLiteDataAdapter(sql, "Data Source=" & file)
            adapter.Fill(table)
        End Using
        Return table
    End Function
End Module

''' <summary>
''' Raises the events that the program's controls answer, as a user's key, mouse and click would.
''' </summary>
Friend Module UserInput
    ''' <summary>
    ''' Ctrl+V on the grid with the lines on the clipboard, the current cell at row and column.
    ''' </summary>
    Public Sub Paste(grid As DataGridView, row As Integer, column As String, ParamArray lines As String())
        Clipboard.SetText(String.Join(Environment.NewLine, lines))
        grid.CurrentCell = grid.Rows(row).Cells(column)
        Raise(grid, "OnKeyDown", New KeyEventArgs(Keys.Control Or Keys.V))
    End Sub

    Public Sub MouseDown(control As Control)
        Raise(control, "OnMouseDown", New MouseEventArgs(MouseButtons.Left, 1, 5, 5, 0))
    End Sub

    Public Sub Raise(target As Object, method As String, e As EventArgs)
        target.GetType().GetMethod(method, BindingFlags.NonPublic Or BindingFlags.Instance, Nothing, {e.GetType()}, Nothing).Invoke(target, {e})
    End Sub

    Public Function Rows(grid As DataGridView) As DataTable
        Return CType(grid.DataSource, DataTable)
    End Function

    Public Function Column(grid As DataGridView, name As String) As Object()
        Return Rows(grid).AsEnumerable().Select(Function(r) r(name)).ToArray()
    End Function
End Module

''' <summary>
''' A test on the program's screens: a keeper made from schema.sql, chosen on the start screen, and
''' the main menu shown as the login shows it. Every screen left open is closed afterwards.
''' </summary>
Public MustInherit Class ScreenTest
    Implements IDisposable

    Friend ReadOnly Box As New MessageBoxCloser
    Friend ReadOnly Menu As MainMenuForm

    Protected Sub New()
        Keeper.Make()
        Menu = AppHost.MainApp.GetMainForm()
        Menu.Show()
    End Sub

    Friend Function Open(Of T As Form)(item As ToolStripMenuItem) As T
        item.PerformClick()
        Return Application.OpenForms.OfType(Of T).Single()
    End Function

    Public Sub Dispose() Implements IDisposable.Dispose
        For Each screen In Application.OpenForms.Cast(Of Form).Where(Function(f) TypeOf f IsNot MainMenuForm AndAlso TypeOf f IsNot UserListForm).ToList()
            screen.Close()
        Next
        Menu.Hide()
        AppHost.MainApp.GetUserListForm().Hide()
        Box.Dispose()
    End Sub
End Class
