Imports System.Reflection
Imports Mono.Data.Sqlite

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Each test gets its own database made from the shipped schema, reads the tables back, drives the
''' forms' grids as a click would, answers message boxes from a timer, and closes its windows after.
''' </summary>
Public MustInherit Class FormTest
    Implements IDisposable

    Protected ReadOnly DbPath As String = IO.Path.Combine(IO.Path.GetTempPath(), Guid.NewGuid().ToString() & ".db")
    ''' <summary>The text of each message box answered, in order.</summary>
    Protected ReadOnly Messages As New List(Of String)
    Private ReadOnly Answers As New Queue(Of String)
    Private WithEvents Clicker As New Timer With {.Interval = 50}
    Private ReadOnly Culture As Globalization.CultureInfo = Threading.Thread.CurrentThread.CurrentCulture

    Protected Sub New()
        Exec(IO.File.ReadAllText(IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "strainbook.sql")))
        Environment.SetEnvironmentVariable("STRAINBOOK_DB", DbPath)
    End Sub

    Protected Sub Exec(ByVal sql As String)
        Using conn As New SqliteConnection("Data Source=" & DbPath), cmd As New SqliteCommand(sql, conn)
            conn.Open()
            cmd.ExecuteNonQuery()
        End Using
    End Sub

    Protected Function Query(ByVal sql As String) As DataTable
        Dim table As New DataTable
        Using adapter As New SqliteDataAdapter(sql, "Data Source=" & DbPath)
            adapter.Fill(table)
        End Using
        Return table
    End Function

    ''' <summary>The first field of each row a query returns, joined by |.</summary>
    Protected Function Column(ByVal sql As String) As String
        Return String.Join("|", Query(sql).Rows.Cast(Of DataRow).Select(Function(r) r(0)))
    End Function

    ''' <summary>A table's rows as text, fields joined by |, rows by newlines.</summary>
    Protected Shared Function Flat(ByVal table As DataTable) As String
        Return String.Join(vbLf, table.Rows.Cast(Of DataRow).Select(Function(r) String.Join("|", r.ItemArray)))
    End Function

    ''' <summary>Shows a window as the menu does; its Load runs.</summary>
    Protected Function Open(Of T As {Form, New})() As T
        Dim f As New T
        f.Show()
        Application.DoEvents()
        Return f
    End Function

    ''' <summary>The next message boxes and file dialogs are answered with these buttons (Yes, No, OK, Cancel), in order.</summary>
    Protected Sub Answer(ByVal ParamArray buttons() As String)
        For Each b In buttons
            Answers.Enqueue(b)
        Next
        Clicker.Start()
    End Sub

    ''' <summary>A rooted path answers a file dialog: it is typed as the file name and Open is clicked.</summary>
    Private Sub Clicker_Tick(ByVal sender As Object, ByVal e As EventArgs) Handles Clicker.Tick
        Dim f = Application.OpenForms.Cast(Of Form).FirstOrDefault(Function(x) x.Modal)
        If f Is Nothing OrElse Answers.Count = 0 Then Return
        Dim button = Answers.Dequeue()
        If IO.Path.IsPathRooted(button) Then
            For Each c In f.Controls.OfType(Of ComboBox)()
                c.Text = button
            Next
            button = "Open"
        Else
            Dim text = f.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance)
            If text IsNot Nothing Then Messages.Add(CStr(text.GetValue(f)))
        End If
        f.Controls.OfType(Of Button)().First(Function(c) c.Text.Replace("&", "") = button).PerformClick()
    End Sub

    ''' <summary>Picks a grid row as a mouse click on its header does: it becomes the current, only selected row and Click runs.</summary>
    Protected Shared Sub ClickRow(ByVal grid As DataGrid, ByVal row As Integer)
        ClickGrid(grid, row, True)
    End Sub

    ''' <summary>Clicks a cell of a row as a mouse does: the row becomes current, no row is selected, and Click runs.</summary>
    Protected Shared Sub ClickCell(ByVal grid As DataGrid, ByVal row As Integer)
        ClickGrid(grid, row, False)
    End Sub

    Private Shared Sub ClickGrid(ByVal grid As DataGrid, ByVal row As Integer, ByVal selectRow As Boolean)
        For i = 0 To GridRows(grid).Count - 1
            grid.UnSelect(i)
        Next
        grid.CurrentRowIndex = row
        If selectRow Then grid.Select(row)
        GetType(Control).GetMethod("OnClick", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(grid, {EventArgs.Empty})
    End Sub

    ''' <summary>The rows the grid shows, as its own list.</summary>
    Protected Shared Function GridRows(ByVal grid As DataGrid) As CurrencyManager
        Return CType(grid.BindingContext(grid.DataSource, grid.DataMember), CurrencyManager)
    End Function

    Public Sub Dispose() Implements IDisposable.Dispose
        Clicker.Stop()
        For Each f As Form In Application.OpenForms.Cast(Of Form).ToList()
            f.Dispose()
        Next
        Environment.SetEnvironmentVariable("STRAINBOOK_DB", Nothing)
        Threading.Thread.CurrentThread.CurrentCulture = Culture
        IO.File.Delete(DbPath)
    End Sub
End Class
