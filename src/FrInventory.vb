' Maintains the Primer_Inventory table from one form. Loading shows every row in DataGrid1 and
' fills the primer ID list with the distinct IDs from Primer_Sequences. A click on a grid row
' copies its eight columns into the edit boxes, and the Add, Update and Delete buttons write to
' the table with positional OleDb parameters. The fields OrderNum, PrimerID and Mode carry state
' between handlers, so Update inserts or edits depending on whether Add or a grid row came last.
' Update and Delete find the stored row by the saved key pair, not by what is in the boxes.
Partial Public Class FrInventory
    Inherits System.Windows.Forms.Form

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call
    End Sub

    ''' <summary>
    ''' OrderNum and PrimerID keep the key of the row picked in the grid, or last saved, so Update and
    ''' Delete still find that row after the user edits the text boxes. Mode is 0 for a new order, 1
    ''' for editing a picked row and 2 once a delete has been confirmed.
    ''' </summary>
    Dim OrderNum, PrimerID As String
    Dim Mode As Integer
    ''' <summary>
    ''' Shared by the Update and Delete handlers; each one builds its statement here just before
    ''' running it.
    ''' </summary>
    Dim strSQL As String
    Private Sub FrInventory_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Load_FrInventory()
    End Sub
    ''' <summary>
    ''' Rebinds the grid to a fresh DataSet and resets the edit boxes, so it serves both the first
    ''' load and the refresh after a delete. Under On Error Resume Next a failing statement is
    ''' skipped and the next one runs, so ReportError is where a failed fill shows up.
    ''' </summary>
    Private Sub Load_FrInventory()
        On Error Resume Next
        Init()
        Dim myConnection As New OleDb.OleDbConnection
        myConnection.ConnectionString = strConn
        Dim myDataAdapter As New OleDb.OleDbDataAdapter("Select OrderNum,PrimerID,Company, MonthPurchased, YearPurchased, Purification, Length,TM FROM Primer_Inventory", myConnection)

        Dim myDataSet As New DataSet
        ' The table name given to Fill must match the grid's DataMember "Primer_Inventory", set
        ' again after each new DataSource, or the grid shows no rows.
        myDataAdapter.Fill(myDataSet, "Primer_Inventory")
        ReportError()
        DataGrid1.DataSource = myDataSet.DefaultViewManager
        DataGrid1.DataMember = "Primer_Inventory"
        DataGrid1.ColumnHeadersVisible = True
        DataGrid1.Refresh()
        Dim i As Integer
        ' The list is cleared first because this method runs again after each delete; otherwise
        ' the months 1 to 12 would be added once more each time.
        CbMonth.Items.Clear()
        For i = 1 To 12
            CbMonth.Items.Add(i)
        Next

        Init()

        Dim myDataSet1 As New DataSet
        Dim myDataAdapter1 As New OleDb.OleDbDataAdapter("SELECT DISTINCT PrimerID FROM Primer_Sequences", myConnection)
        myDataAdapter1.Fill(myDataSet1, "Primer_Sequences")


        ' Only distinct IDs are listed, so a primer with several sequence rows appears once.
        CbPrimerID.DataSource = myDataSet1.Tables("Primer_Sequences")
        CbPrimerID.DisplayMember = "PrimerID"
        CbPrimerID.Refresh()


        'initialize textboxes
        TxOrderNum.Text = ""
        ' Clearing Text after binding makes the form open with no primer chosen.
        CbPrimerID.Text = ""
        ' Defaults for a new order; ButAdd_Click sets the same values, while Flush clears them.
        TxCompany.Text = "QIAGEN"
        CbMonth.Text = ""
        TxYear.Text = ""
        TxPurification.Text = "Salt-free"
        TxLength.Text = ""
        TxTemperature.Text = ""

    End Sub


    Private Sub TxOrderNum_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxOrderNum.TextChanged

    End Sub

    Private Sub CbPrimerID_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CbPrimerID.SelectedIndexChanged

    End Sub

    Private Sub Label2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label2.Click

    End Sub

    Private Sub TxCompany_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxCompany.TextChanged

    End Sub

    Private Sub Label3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label3.Click

    End Sub

    Private Sub Label1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label1.Click

    End Sub

    Private Sub Label6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label6.Click

    End Sub

    Private Sub Label7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label7.Click

    End Sub

    Private Sub Label4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label4.Click

    End Sub

    Private Sub ButQuit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButQuit.Click
        ' Hide keeps the form and its fields alive, and Load runs only on the first Show, so a
        ' later Show finds the grid as it was left.
        Me.Hide()

    End Sub

    Private Sub DataGrid1_Navigate(ByVal sender As Object, ByVal ne As System.Windows.Forms.NavigateEventArgs) Handles DataGrid1.Navigate

    End Sub

    ''' <summary>
    ''' Scans rows in index order and copies the first selected one into the boxes; the column
    ''' numbers follow the SELECT in Load_FrInventory, from 0 OrderNum to 7 TM.
    ''' </summary>
    Private Sub DataGrid1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles DataGrid1.Click
        On Error Resume Next
        Dim index As Integer
        Dim bSelected As Boolean
        Dim rowCount As Integer
        bSelected = False
        ' Flush empties the boxes first, so nothing from an earlier row is left when no row is
        ' selected.
        Flush()
        ' Add mode until a selected row is found: a click on a cell alone selects no row and leaves
        ' the cleared fields for a new order.
        Mode = 0
        ButDelete.Enabled = False
        index = 0
        On Error Resume Next
        ' The number of rows in the grid's binding is the upper bound of the scan; if reading it
        ' fails, rowCount stays 0 and the loop does not run.
        rowCount = DataGrid1.BindingContext(DataGrid1.DataSource, DataGrid1.DataMember).Count
        Do While bSelected = False And index < rowCount
            If (DataGrid1.IsSelected(index)) Then
                ' Example: with rows 0 and 2 both selected, row 0 fills the boxes and bSelected
                ' ends the scan before row 2.
                OrderNum = DataGrid1.Item(index, 0)
                PrimerID = DataGrid1.Item(index, 1)
                TxOrderNum.Text = DataGrid1.Item(index, 0)
                CbPrimerID.Text = DataGrid1.Item(index, 1)
                TxCompany.Text = DataGrid1.Item(index, 2)
                CbMonth.Text = DataGrid1.Item(index, 3)
                TxYear.Text = DataGrid1.Item(index, 4)
                TxPurification.Text = DataGrid1.Item(index, 5)
                TxLength.Text = DataGrid1.Item(index, 6)
                TxTemperature.Text = DataGrid1.Item(index, 7)

                Mode = 1
                ButUpdate.Enabled = True
                ButDelete.Enabled = True
                bSelected = True
            End If
            index = index + 1
        Loop
    End Sub

    ''' <summary>
    ''' Starts a new order: refills the boxes with the default company and purification, sets Mode
    ''' to 0 so the next Update inserts, and disables Delete because no stored row is picked.
    ''' </summary>
    Private Sub ButAdd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButAdd.Click
        TxOrderNum.Text = ""
        CbPrimerID.Text = ""
        TxCompany.Text = "QIAGEN"
        CbMonth.Text = ""
        TxYear.Text = ""
        TxPurification.Text = "Salt-free"
        TxLength.Text = ""
        TxTemperature.Text = ""
        Mode = 0
        ButUpdate.Enabled = True
        ButDelete.Enabled = False
        TxOrderNum.Focus()
    End Sub
    ''' <summary>
    ''' Empties every box, the defaulted ones included; ButAdd_Click is the path that restores the
    ''' defaults.
    ''' </summary>
    Private Sub Flush()

        TxOrderNum.Text = ""
        CbPrimerID.Text = ""
        TxCompany.Text = ""
        CbMonth.Text = ""
        TxYear.Text = ""
        TxPurification.Text = ""
        TxLength.Text = ""
        TxTemperature.Text = ""

    End Sub
    ''' <summary>
    ''' Inserts when Mode is 0 and edits the stored row when Mode is 1; when Mode is 2 it does
    ''' neither and only closes the connection. Both statements run on the connection opened by
    ''' OpenConn.
    ''' </summary>
    Private Sub ButUpdate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButUpdate.Click
        On Error Resume Next
        OpenConn()

        If Mode = 0 Then
            If TxOrderNum.Text = "" Then
                MsgBox("Order Number can not be left blank, pls enter Order Number")
                TxOrderNum.Focus()
                Exit Sub
            End If
            ' OleDb binds ? placeholders by position, not by name, so the AddWithValue calls below
            ' must follow this column list, with PrimerID first and OrderNum second.
            strSQL = "INSERT INTO Primer_Inventory (PrimerID,OrderNum,Company,MonthPurchased,YearPurchased,Purification,Length,TM) VALUES " & _
            "(?,?,?,?,?,?,?,?)"

            Dim cmdAdd As New OleDb.OleDbCommand(strSQL, myConnection)
            cmdAdd.Connection = myConnection
            cmdAdd.Parameters.AddWithValue("PrimerID", CbPrimerID.Text)
            cmdAdd.Parameters.AddWithValue("OrderNum", TxOrderNum.Text)
            cmdAdd.Parameters.AddWithValue("Company", TxCompany.Text)
            cmdAdd.Parameters.AddWithValue("MonthPurchased", CbMonth.Text)
            cmdAdd.Parameters.AddWithValue("YearPurchased", TxYear.Text)
            cmdAdd.Parameters.AddWithValue("Purification", TxPurification.Text)
            ' Length is sent as a number converted with CDbl; the other fields go as the text
            ' typed.
            cmdAdd.Parameters.AddWithValue("Length", CDbl(TxLength.Text))
            cmdAdd.Parameters.AddWithValue("TM", TxTemperature.Text)
            cmdAdd.ExecuteNonQuery()
            ' When ReportError returns True the handler stops here, so the grid is not reloaded
            ' and Update stays enabled.
            If ReportError() Then Exit Sub
            cmdAdd.Dispose()

            Init()

            ' Rereads the whole table so that the new row appears, then rebinds the grid the same
            ' way Load_FrInventory does.
            Dim myDataAdapter As New OleDb.OleDbDataAdapter("Select OrderNum,PrimerID,Company, MonthPurchased, YearPurchased, Purification, Length,TM FROM Primer_Inventory", myConnection)
            Dim myDataSet As New DataSet

            myDataAdapter.Fill(myDataSet, "Primer_Inventory")
            DataGrid1.DataSource = myDataSet.DefaultViewManager
            DataGrid1.DataMember = "Primer_Inventory"
            DataGrid1.ColumnHeadersVisible = True
            DataGrid1.Refresh()
            myDataAdapter.Dispose()
            myDataSet.Dispose()

            ' Another Update would store the same order again, so it waits for Add or a grid row.
            ButUpdate.Enabled = False

        End If

        If Mode = 1 Then
            If TxOrderNum.Text = "" Then
                MsgBox("Order Number can not be left blank, pls enter OrderNum")
                TxOrderNum.Focus()
                Exit Sub
            End If
            ' The first eight placeholders carry the new values and the last two match the old
            ' key. Example: with order A1 and primer P5 picked and the order box changed to A2,
            ' this runs SET OrderNum = A2 ... WHERE OrderNum = A1 AND PrimerID = P5.
            strSQL = "UPDATE Primer_Inventory SET OrderNum= ?, " & "PrimerID= ?, " & _
             "Company= ?, " & _
             "MonthPurchased= ?, " & _
             "YearPurchased= ?, " & _
             "Purification= ?, " & _
             "length= ?, " & _
             "TM= ? " & _
             "WHERE OrderNum=? AND PrimerID=?"
            Dim cmdUpdate As New OleDb.OleDbCommand(strSQL)
            cmdUpdate.Connection = myConnection
            cmdUpdate.Parameters.AddWithValue("OrderNum", TxOrderNum.Text)
            cmdUpdate.Parameters.AddWithValue("PrimerID", CbPrimerID.Text)
            cmdUpdate.Parameters.AddWithValue("Company", TxCompany.Text)
            cmdUpdate.Parameters.AddWithValue("MonthPurchased", CbMonth.Text)
            cmdUpdate.Parameters.AddWithValue("YearPurchased", TxYear.Text)
            cmdUpdate.Parameters.AddWithValue("Purification", TxPurification.Text)
            cmdUpdate.Parameters.AddWithValue("length", CDbl(TxLength.Text))
            cmdUpdate.Parameters.AddWithValue("TM", TxTemperature.Text)
            ' The old key comes from the last grid pick or save and is bound last, matching the
            ' position of the WHERE placeholders.
            cmdUpdate.Parameters.AddWithValue("OldOrderNum", OrderNum)
            cmdUpdate.Parameters.AddWithValue("OldPrimerID", PrimerID)
            cmdUpdate.ExecuteNonQuery()
            If ReportError() Then Exit Sub
            ' The row is now stored under the key in the boxes.
            OrderNum = TxOrderNum.Text
            PrimerID = CbPrimerID.Text
            ' The grid's current row is written in place rather than rereading the table, so the
            ' grid shows the edit without a reload.
            DataGrid1.Item(DataGrid1.CurrentRowIndex, 0) = TxOrderNum.Text
            DataGrid1.Item(DataGrid1.CurrentRowIndex, 1) = CbPrimerID.Text
            DataGrid1.Item(DataGrid1.CurrentRowIndex, 2) = TxCompany.Text
            DataGrid1.Item(DataGrid1.CurrentRowIndex, 3) = CbMonth.Text
            DataGrid1.Item(DataGrid1.CurrentRowIndex, 4) = TxYear.Text
            DataGrid1.Item(DataGrid1.CurrentRowIndex, 5) = TxPurification.Text
            DataGrid1.Item(DataGrid1.CurrentRowIndex, 6) = CDbl(TxLength.Text)
            DataGrid1.Item(DataGrid1.CurrentRowIndex, 7) = TxTemperature.Text
            cmdUpdate.Dispose()
        End If
        myConnection.Close()
    End Sub

    ''' <summary>
    ''' After a Yes on the prompt, deletes by the key kept from the last grid pick or save, not by
    ''' what is in the boxes.
    ''' </summary>
    Private Sub ButDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButDelete.Click
        On Error Resume Next
        Dim answer As MsgBoxResult
        Dim msg As String
        Dim style As MsgBoxStyle
        Dim title As String
        msg = "Do you  really want to delete the Order :" & OrderNum & " ?"
        ' DefaultButton2 makes No the default answer, so pressing Enter does not delete.
        style = MsgBoxStyle.Critical + MsgBoxStyle.YesNo + MsgBoxStyle.DefaultButton2
        title = "Delete Comfirmation"
        answer = MsgBox(msg, style, title)
        If answer = MsgBoxResult.Yes Then
            Mode = 2
            strSQL = "DELETE FROM Primer_Inventory " & _
            " WHERE OrderNum=? AND PrimerID=?"
            OpenConn()

            Dim cmdDelete As New OleDb.OleDbCommand(strSQL)
            cmdDelete.Connection = myConnection
            cmdDelete.Parameters.AddWithValue("OrderNum", OrderNum)
            cmdDelete.Parameters.AddWithValue("PrimerID", PrimerID)
            cmdDelete.ExecuteNonQuery()
            If ReportError() Then Exit Sub
            DataGrid1.Refresh()
            cmdDelete.Dispose()

            myConnection.Close()
            ' Reloading rebinds the grid without the deleted row and resets the boxes; Mode stays
            ' 2, so Update does nothing until Add or a grid click sets it again.
            Load_FrInventory()

        End If
    End Sub
End Class
