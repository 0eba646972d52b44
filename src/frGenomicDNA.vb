' Keeps the GenomicDNA_Stocks table in step with a form: rows are loaded into DataGrid1, a
' selected row is copied into the edit fields, and the Update button writes the fields back
' through OleDb commands. Two fields carry state between the handlers: Mode decides whether Update
' inserts or updates, and ID holds the key of the row last taken from the grid. Add or a grid
' click must come before Update, since those set Mode and ID. A grid click starts in add mode and
' switches to edit only when it finds a selected row. After a Yes, Delete removes the row by ID
' and reloads the form.
Imports System.Data.OleDb
Public Class FrGenomicDNA
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' 0 makes Update insert a new row and 1 makes it update the row keyed by ID. Add and every
    ''' grid click set it to 0, and a grid click sets it to 1 once it finds a selected row. A
    ''' finished insert leaves it at 0.
    ''' </summary>
    Dim Mode As Integer
    ''' <summary>
    ''' Key of the row, copied from column 0 of the grid. The UPDATE and DELETE statements use it in
    ''' their WHERE clauses, so a grid click must set it before either runs.
    ''' </summary>
    Dim ID As Integer

    Public Sub New()
        MyBase.New()
        InitializeComponent()
    End Sub

    Private Sub ButQuit_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ButQuit.Click
        Me.Hide()
    End Sub
    ''' <summary>
    ''' Loads the whole table into the grid and resets the edit fields; it is called on form load
    ''' and after a delete.
    ''' </summary>
    Private Sub Load_GenomicDNA()
        Dim ds As DataSet
        Dim da As OleDbDataAdapter
        Dim strSQL, varSQL As String
        Call Init()
        Dim objDC As New OleDbConnection
        objDC.ConnectionString = strConn
        varSQL$ = "SELECT ID,BoxName,Column1,Row, Available, " & _
            "  Location,TissueID,Description,Source,[ng/uLDNA],[260/280ratio],[230/260ratio], " & _
            "  EstimatedVolume, DateIsolate, Comments, KitUsed FROM GenomicDNA_Stocks ORDER BY ID"
        ' SELECT * hands the table's columns to the grid in table order, and DataGrid1_Click reads
        ' cells by position 0 to 15, so that order decides which field each cell lands in.
        strSQL$ = "SELECT * FROM GenomicDNA_Stocks ORDER BY ID "

        da = New OleDbDataAdapter(strSQL, objDC)
        ds = New DataSet
        ' The table name given to Fill is the one set as DataMember below; the two must match for
        ' the grid to show the rows.
        da.Fill(ds, "GenomicDNA_Stocks")
        DataGrid1.DataSource = ds.DefaultViewManager
        DataGrid1.DataMember = "GenomicDNA_Stocks"
        DataGrid1.ColumnHeadersVisible = True
        DataGrid1.Refresh()
        ' Fill opens a closed connection itself and closes it again, so the connection is already
        ' closed by this point.
        objDC.Close()
        TxBoxname.Text = ""
        TxColumn.Text = ""
        TxRow.Text = ""
        ckAvailable.Checked = True

        TxLocation.Text = ""

        ' The list is emptied before FillComboBox runs, so entries from an earlier load are not
        ' kept alongside the new ones.
        cbTissue.Items.Clear()
        Call FillComboBox(cbTissue, "Tissues", "Description")
        cbTissue.Text = ""
        TxDescription.Text = ""
        TxSource.Text = ""
        TxnguLDNA.Text = ""
        Tx260_280Ratio.Text = ""
        Tx230_260Ratio.Text = ""
        TxEstimatedVolume.Text = ""
        TxDate.Text = ""

        TxPurificationMethod.Text = ""
        TxKitUsed.Text = ""
    End Sub

    ''' <summary>
    ''' Tooltips are attached first, then the grid is filled and the fields are reset.
    ''' </summary>
    Private Sub FrGenomicDNA_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Call ShowToolTip()
        Call Load_GenomicDNA()
    End Sub
    Private Sub DataGrid1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles DataGrid1.Click
        Dim i As Integer
        Dim flag As Boolean
        Dim rowCount As Integer
        flag = False
        ' Flush clears every field first, so a click that finds no selected row leaves a blank
        ' form.
        Call Flush()
        ' Add mode until a selected row is found: a click on a cell alone selects no row and leaves
        ' the cleared fields for a new stock.
        Mode = 0
        ButDelete.Enabled = False
        i = 0
        ' With Resume Next, a cell that cannot be assigned is skipped and the next line runs. If
        ' the count itself fails, rowCount stays 0 and the loop does not run.
        On Error Resume Next
        rowCount = DataGrid1.BindingContext(DataGrid1.DataSource, DataGrid1.DataMember).Count
        ' Rows are scanned from index 0 and the loop stops at the first selected one, so with
        ' several rows selected only the lowest-numbered one is loaded; for example, with rows 2
        ' and 5 selected, row 2 is loaded.
        Do While flag = False And i < rowCount
            If DataGrid1.IsSelected(i) = True Then
                ID = DataGrid1.Item(i, 0)
                TxBoxname.Text = DataGrid1.Item(i, 1)
                TxColumn.Text = DataGrid1.Item(i, 2)
                TxRow.Text = DataGrid1.Item(i, 3)
                ckAvailable.Checked = DataGrid1.Item(i, 4)
                TxLocation.Text = DataGrid1.Item(i, 5)
                ' Column 6 holds the tissue ID. It is passed to getName along with the tissues
                ' table and its tissueID and Description columns, and the result is shown in the
                ' combo as text.
                cbTissue.Text = getName("tissues", "tissueID", "Description", DataGrid1.Item(i, 6))
                TxDescription.Text = DataGrid1.Item(i, 7)
                TxSource.Text = DataGrid1.Item(i, 8)
                TxnguLDNA.Text = DataGrid1.Item(i, 9)
                Tx260_280Ratio.Text = DataGrid1.Item(i, 10)
                Tx230_260Ratio.Text = DataGrid1.Item(i, 11)
                TxEstimatedVolume.Text = DataGrid1.Item(i, 12)
                TxDate.Text = DataGrid1.Item(i, 13)

                TxPurificationMethod.Text = DataGrid1.Item(i, 14)
                TxKitUsed.Text = DataGrid1.Item(i, 15)
                ' From here on, Update rewrites this row and Delete removes it.
                Mode = 1
                ButUpdate.Enabled = True
                ButDelete.Enabled = True
                flag = True

            End If
            i = i + 1
        Loop

    End Sub

    Private Sub TxBoxNumber_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
    End Sub

    Private Sub Label5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    ''' <summary>
    ''' Sends the edit fields to the database: an INSERT in add mode, or an UPDATE of the row keyed
    ''' by ID in edit mode.
    ''' </summary>
    Private Sub ButUpdate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButUpdate.Click

        ' Errors do not stop the handler: each failing statement is skipped, and ReportError is
        ' consulted after the command runs.
        On Error Resume Next
        OpenConn()
        Dim strSQL As String
        Dim strTissueID As String
        If Mode = 0 Then 'Add mode
            strTissueID = getID("tissues", "tissueID", "Description", Me.cbTissue.Text)

            ' OleDb matches ? placeholders by position, not by the names given to AddWithValue, so
            ' the parameters below must be added in the same order as this column list.
            strSQL = "INSERT INTO GenomicDNA_Stocks(BoxName,Column1,Row," & _
            "Available,Location,TissueID,Description,Source,[ng/uLDNA],[260/280ratio],[230/260ratio], " & _
            "EstimatedVolume,DateIsolate,Comments,KitUsed) " & _
            "VALUES (?,?,?,?,?,?,?,?,?,?,?,?,?,?,?)"

            Dim cmd As New OleDbCommand(strSQL, myConnection)
            cmd.Connection = myConnection
            cmd.Parameters.AddWithValue("@BoxName", TxBoxname.Text)
            cmd.Parameters.AddWithValue("@Column1", TxColumn.Text)
            cmd.Parameters.AddWithValue("@Row", TxRow.Text)
            cmd.Parameters.AddWithValue("@Available", ckAvailable.Checked)
            cmd.Parameters.AddWithValue("@Location", TxLocation.Text)
            ' The combo text is turned back into a tissue ID by getID and stored as an integer.
            cmd.Parameters.AddWithValue("@TissueID", CInt(strTissueID))
            cmd.Parameters.AddWithValue("@Description", TxDescription.Text)
            cmd.Parameters.AddWithValue("@Source", TxSource.Text)
            cmd.Parameters.AddWithValue("@nguLDNA", TxnguLDNA.Text)
            ' Both ratios go in as numbers. Add and Flush preset them to "0", so an untouched
            ' field gives CDbl("0") = 0.0.
            cmd.Parameters.AddWithValue("@Ratio260_280", CDbl(Tx260_280Ratio.Text))
            cmd.Parameters.AddWithValue("@Ratio230_260", CDbl(Tx230_260Ratio.Text))
            cmd.Parameters.AddWithValue("@EstimatedVolume", TxEstimatedVolume.Text)
            cmd.Parameters.AddWithValue("@DateIsolate", TxDate.Text)
            cmd.Parameters.AddWithValue("@Comments", TxPurificationMethod.Text)
            cmd.Parameters.AddWithValue("@KitUsed", TxKitUsed.Text)
            cmd.ExecuteNonQuery()
            ' A True result from ReportError ends the handler at this point.
            If ReportError() Then Exit Sub
            cmd.Dispose()
            ' The grid is filled from a fresh query so the database-assigned ID of the new row
            ' shows up. Update then waits for Add or a grid row, so the record is not added twice.
            Init()
            Dim da As New OleDbDataAdapter("Select * FROM GenomicDNA_Stocks ORDER BY ID", myConnection)
            Dim ds As New DataSet
            da.Fill(ds, "GenomicDNA_Stocks")
            DataGrid1.DataSource = ds.DefaultViewManager
            DataGrid1.DataMember = "GenomicDNA_Stocks"
            DataGrid1.ColumnHeadersVisible = True
            DataGrid1.Refresh()
            da.Dispose()
            ds.Dispose()
            ButUpdate.Enabled = False
        End If
        ' This is a separate If, not ElseIf: after an insert Mode is still 0, so this block does
        ' not run in the same click.
        If Mode = 1 Then 'Edit or Update mode
            strTissueID = getID("tissues", "tissueID", "Description", Me.cbTissue.Text)

            ' Only the key is joined into the text, and ID is an Integer, so only its number goes
            ' into the statement.
            strSQL = "UPDATE GenomicDNA_Stocks SET Boxname=?" & _
            ",Column1=?" & _
            ",Row=?" & _
            ",Available=?" & _
            ",Location=?" & _
            ",TissueID=?" & _
            ",Description=?" & _
            ",Source=?" & _
             ",[ng/uLDNA]=?" & _
             ",[260/280ratio]=?" & _
             ",[230/260ratio]=?" & _
             ",EstimatedVolume=?" & _
             ",DateIsolate=?" & _
             ",Comments=?" & _
             ",KitUsed=?" & _
             "  WHERE ID=" & ID.ToString

            ' Create to command object.
            Dim cmd As New OleDbCommand(strSQL)
            cmd.Connection = myConnection
            cmd.Parameters.AddWithValue("@BoxName", TxBoxname.Text)
            cmd.Parameters.AddWithValue("@Column1", TxColumn.Text)
            cmd.Parameters.AddWithValue("@Row", TxRow.Text)
            cmd.Parameters.AddWithValue("@Available", ckAvailable.Checked)
            cmd.Parameters.AddWithValue("@Location", TxLocation.Text)
            cmd.Parameters.AddWithValue("@TissueID", CInt(strTissueID))
            cmd.Parameters.AddWithValue("@Description", TxDescription.Text)
            cmd.Parameters.AddWithValue("@Source", TxSource.Text)
            cmd.Parameters.AddWithValue("@nguLDNA", TxnguLDNA.Text)
            cmd.Parameters.AddWithValue("@Ratio260_280", CDbl(Tx260_280Ratio.Text))
            cmd.Parameters.AddWithValue("@Ratio230_260", CDbl(Tx230_260Ratio.Text))
            cmd.Parameters.AddWithValue("@EstimatedVolume", TxEstimatedVolume.Text)
            cmd.Parameters.AddWithValue("@DateIsolate", TxDate.Text)
            cmd.Parameters.AddWithValue("@Comments", TxPurificationMethod.Text)
            cmd.Parameters.AddWithValue("@KitUsed", TxKitUsed.Text)

            ' Execute SQL query.
            cmd.ExecuteNonQuery()
            If ReportError() Then Exit Sub

            ' Rather than re-querying, the grid row at CurrentRowIndex is overwritten with the
            ' saved values, so it must still be the row the fields came from. Column 0 gets ID
            ' back unchanged.
            DataGrid1.Item(DataGrid1.CurrentRowIndex, 0) = ID
            DataGrid1.Item(DataGrid1.CurrentRowIndex, 1) = TxBoxname.Text
            DataGrid1.Item(DataGrid1.CurrentRowIndex, 2) = TxColumn.Text
            DataGrid1.Item(DataGrid1.CurrentRowIndex, 3) = TxRow.Text
            DataGrid1.Item(DataGrid1.CurrentRowIndex, 4) = ckAvailable.Checked
            DataGrid1.Item(DataGrid1.CurrentRowIndex, 5) = TxLocation.Text
            ' Column 6 gets the tissue ID rather than the description, matching what the table
            ' holds in that column.
            DataGrid1.Item(DataGrid1.CurrentRowIndex, 6) = getID("tissues", "tissueID", "Description", Me.cbTissue.Text)
            cbTissue.Items.Clear()
            Call FillComboBox(cbTissue, "Tissues", "Description")
            DataGrid1.Item(DataGrid1.CurrentRowIndex, 7) = TxDescription.Text
            DataGrid1.Item(DataGrid1.CurrentRowIndex, 8) = TxSource.Text

            DataGrid1.Item(DataGrid1.CurrentRowIndex, 9) = TxnguLDNA.Text
            DataGrid1.Item(DataGrid1.CurrentRowIndex, 10) = Tx260_280Ratio.Text
            DataGrid1.Item(DataGrid1.CurrentRowIndex, 11) = Tx230_260Ratio.Text
            DataGrid1.Item(DataGrid1.CurrentRowIndex, 12) = TxEstimatedVolume.Text
            DataGrid1.Item(DataGrid1.CurrentRowIndex, 13) = TxDate.Text

            DataGrid1.Item(DataGrid1.CurrentRowIndex, 14) = TxPurificationMethod.Text
            DataGrid1.Item(DataGrid1.CurrentRowIndex, 15) = TxKitUsed.Text

            cmd.Dispose()
        End If
        ' Closes the connection for both modes; this line is reached unless ReportError ended the
        ' handler earlier.
        myConnection.Close()

    End Sub

    ''' <summary>
    ''' Prepares the form for a new stock: it presets the box, location and kit text, sets the
    ''' ratios to "0", then enters add mode with Delete off so no earlier row can be removed.
    ''' </summary>
    Private Sub ButAdd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButAdd.Click
        TxBoxname.Text = "Genomic DNA 2004-2005 Box #1" 'update this if moving to a new box
        TxColumn.Text = ""
        TxRow.Text = ""
        ckAvailable.Checked = True

        TxLocation.Text = "Freeze #1 - 20C"
        cbTissue.Text = ""
        TxDescription.Text = ""
        TxSource.Text = ""
        TxnguLDNA.Text = ""
        Tx260_280Ratio.Text = "0"
        Tx230_260Ratio.Text = "0"
        TxEstimatedVolume.Text = ""
        TxDate.Text = ""

        TxPurificationMethod.Text = ""
        TxKitUsed.Text = "MoBio Ultra Clean Plant DNA Isolation Kit"
        TxBoxname.Focus()
        ButUpdate.Enabled = True
        ButDelete.Enabled = False
        Mode = 0
    End Sub
    ''' <summary>
    ''' Blanks the fields before a grid click loads a row. The ratios are set to "0" instead of left
    ''' empty so CDbl in Update can convert them. Unlike Add, it leaves Mode and the buttons
    ''' unchanged.
    ''' </summary>
    Private Sub Flush()

        TxBoxname.Text = ""
        TxColumn.Text = ""
        TxRow.Text = ""
        ckAvailable.Checked = True

        TxLocation.Text = ""
        cbTissue.Text = ""
        TxDescription.Text = ""
        TxSource.Text = ""
        TxnguLDNA.Text = ""
        Tx260_280Ratio.Text = "0"
        Tx230_260Ratio.Text = "0"
        TxEstimatedVolume.Text = ""
        TxDate.Text = ""

        TxPurificationMethod.Text = ""
        TxKitUsed.Text = ""
        TxBoxname.Focus()
    End Sub

    Private Sub ShowToolTip()
        ' Instantiate the ToolTip
        Dim toolTip1 As New ToolTip
        '** Set up the delays for the ToolTip
        toolTip1.AutoPopDelay = 5000
        ' Delays are in milliseconds: a tip appears 1 s after the pointer rests on a control,
        ' stays for 5 s, and 0.5 s passes before the next control's tip shows.
        toolTip1.InitialDelay = 1000
        toolTip1.ReshowDelay = 500
        '' ** Force the ToolTip text to be displayed whether or not the form is active.
        toolTip1.ShowAlways = True
        toolTip1.SetToolTip(Me.Label2, "Name of the box tissue is stored in")
        toolTip1.SetToolTip(Me.Label3, "Box column located in")
        toolTip1.SetToolTip(Me.Label4, "Box row located in")
        toolTip1.SetToolTip(Me.ckAvailable, "Check if the sample is available in the in storage. Remove checkmark whenever you use the last of a sample")
        toolTip1.SetToolTip(Me.Label7, "The tissue ID of the tissue DNA was isolated from. Use pull down menu")
        toolTip1.SetToolTip(Me.Label6, "Where preserved form is located (eg. Freeze #2)")
        toolTip1.SetToolTip(Me.Label8, "The description of the sample as it is writen on the sample label joined with an underscore to the autogenerated Genomic DNA ID")
        toolTip1.SetToolTip(Me.Label9, "The database tissue number corresponding to the sample this DNA was isolated from")
        toolTip1.SetToolTip(Me.Label10, "DNA concentration readings taken from the Nano-Drop Spectrophotometer")
        toolTip1.SetToolTip(Me.Label11, "readings taken from the Nano-Drop Spectrophotometer")
        toolTip1.SetToolTip(Me.Label12, "readings taken from the Nano-Drop Spectrophotometer")
        toolTip1.SetToolTip(Me.Label14, "volume of the sample in microliters (uL)")
        toolTip1.SetToolTip(Me.Label15, "Date the DNA was isolated")
        toolTip1.SetToolTip(Me.Label16, "which kit used to obtain DNA (ie. MoBio Plant DNA Isolation Kit)")
        toolTip1.SetToolTip(Me.Label17, "Any further information needed in this particular tissue sample")
    End Sub

    ''' <summary>
    ''' Removes the row whose key is in ID after a Yes answer. DefaultButton2 makes No the default,
    ''' so pressing Enter alone does not delete.
    ''' </summary>
    Private Sub ButDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButDelete.Click
        Dim msgresult As MsgBoxResult
        On Error Resume Next
        msgresult = MsgBox("Do you  really want to delete the Genomic DNA ID :" & ID & " ?", MsgBoxStyle.YesNo + MsgBoxStyle.Critical + MsgBoxStyle.DefaultButton2, "Delete Comfirmation")
        If msgresult = MsgBoxResult.Yes Then
            ' The row is chosen only by ID, which the grid click set when it found a selected row.
            strSQL = "DELETE FROM GenomicDNA_Stocks  WHERE ID=" & ID
            OpenConn()
            Dim cmd As New OleDbCommand(strSQL)
            cmd.Connection = myConnection
            cmd.ExecuteNonQuery()
            If ReportError() Then Exit Sub
            DataGrid1.Refresh()
            cmd.Dispose()
            myConnection.Close()
            ' Reloading also clears every field, and Update waits for Add or a grid row, so no
            ' deleted record is left on screen to edit.
            Call Load_GenomicDNA()
            ButUpdate.Enabled = False
        Else

        End If
    End Sub

    Private Sub DataGrid1_Navigate(ByVal sender As Object, ByVal ne As System.Windows.Forms.NavigateEventArgs) Handles DataGrid1.Navigate

    End Sub
End Class
