''' <summary>
''' A Windows form for listing, adding, editing and deleting rows of the CLONE table. On load, every
''' clone is read into a grid and the PCR product list is filled. Clicking a grid row copies its
''' cells into the edit controls, stores its CloneID in ID and sets Mode to 1. Add resets the
''' controls to defaults and sets Mode to 0. Update then inserts or rewrites a row according to
''' Mode, turning the product description back into its id. Delete removes the row with ID after a
''' confirmation and reloads the grid, so Update and Delete rely on an earlier Add or grid click.
''' </summary>
Public Class FrClones

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call

    End Sub

    ''' <summary>
    ''' ID holds the CloneID of the grid row last loaded, used by the UPDATE's WHERE clause and by
    ''' Delete; Mode 0 makes Update insert a new clone and Mode 1 makes it rewrite row ID.
    ''' </summary>
    Private ID, Mode As Integer
    Private PCRproductID As Integer
    ''' <summary>
    ''' Hide only makes the form invisible, so the same instance and its ID and Mode stay in place
    ''' if the form is shown again.
    ''' </summary>
    Private Sub ButQuit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButQuit.Click
        Hide()
    End Sub
    ''' <summary>
    ''' Reads every CLONE row through its own connection into a DataSet table named CLONE, binds the
    ''' grid to it, refills the product list and blanks the edit controls; On Error Resume Next
    ''' makes any failing step fall through to the next.
    ''' </summary>
    Private Sub Load_Clones()
        'Fill List Box with clones list
        On Error Resume Next
        Dim a As System.Data.OleDb.OleDbDataAdapter
        Dim ds As DataSet
        Init()
        Dim strSQL As String

        Dim cn As System.Data.OleDb.OleDbConnection
        cn = New System.Data.OleDb.OleDbConnection
        cn.ConnectionString = strConn


        ' The column order here fixes the grid indices 0 to 11 that DataGrid1_Click reads and
        ' ButUpdate_Click writes, so reordering these columns means changing those indices too.
        strSQL = "SELECT CloneID,PCRproductID,Vector, dateLigated,MethodUsed,Success,DateTransformed,CellLine,GlycerolStockLocation, " & _
                 " InsertSize,SequenceFileName,Comments FROM CLONE ORDER BY cloneID"

        ' Use the select string and the connection info as inputs to a data adapter 
        a = New System.Data.OleDb.OleDbDataAdapter(strSQL, cn)

        'Create dataset
        ds = New DataSet()

        'Fill the Dataset with Adapater
        a.Fill(ds, "CLONE")
        ReportError()

        ' DataMember must match the table name given to Fill, or the grid has no table to show.
        DataGrid1.DataSource = ds.DefaultViewManager
        DataGrid1.DataMember = "CLONE"
        DataGrid1.ColumnHeadersVisible = True
        DataGrid1.Refresh()

        cn.Close()

        'load product list drop down
        CbPCRproduct.Items.Clear()
        ' The list is cleared first, so each reload after a delete holds only what this
        ' FillComboBox call adds.
        FillComboBox(CbPCRproduct, "PCR_product", "Description")

        CbPCRproduct.Text = ""
        TxVector.Text = ""
        TxDateLigated.Text = ""
        TxMethodUsed.Text = ""
        ckSuccess.Checked = True
        TxDateTransformed.Text = ""
        TxCellLine.Text = ""
        TxGlycerolStockLocation.Text = ""
        ' Insert size starts as "0.0" rather than empty, so CDbl in Update gets a number if the
        ' box is left untouched.
        TxInsertSize.Text = "0.0"
        TxSeqFileName.Text = ""
        TxComments.Text = ""


    End Sub

    Private Sub FrClones_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ShowToolTip()
        Load_Clones()
    End Sub

    Private Sub DataGrid1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles DataGrid1.Click
        'Load selected row data into the text boxes to Edit
        Dim i As Integer
        Dim Done As Boolean = False
        ' Flush puts the new-clone defaults in every box, which stay there when no selected row is
        ' found below.
        Flush()

        ' Add mode until a selected row is found: a click on a cell alone selects no row and leaves
        ' the cleared fields for a new clone.
        Mode = 0
        ButDelete.Enabled = False
        i = 0
        On Error Resume Next
        ' The row count comes from the same DataSource and DataMember pair that Load_Clones or the
        ' insert branch of Update bound; the loop checks rows 0 to rowCount-1 and stops at the
        ' first selected one, so with rows 3 and 5 selected only row 3 is loaded.
        Dim rowCount As Integer = DataGrid1.BindingContext(DataGrid1.DataSource, DataGrid1.DataMember).Count
        ' gets value from selected row
        Do Until Done Or i >= rowCount
            If DataGrid1.IsSelected(i) Then
                ' DataGrid1(i, j) is the cell in row i and column j, in the order of the SELECT in
                ' Load_Clones.
                ID = DataGrid1(i, 0)
                ' Column 1 holds the numeric product id; getName turns it into the Description
                ' shown in the combo, and Update turns it back with getID.
                CbPCRproduct.Text = getName("PCR_product", "productID", "Description", CStr(DataGrid1(i, 1)))
                ' ToString reads an empty (DBNull) cell as "", so no default that Flush put in a box
                ' stays there to be saved as this clone's value.
                TxVector.Text = DataGrid1(i, 2).ToString()
                TxDateLigated.Text = DataGrid1(i, 3).ToString()
                TxMethodUsed.Text = DataGrid1(i, 4).ToString()
                ' If the cell cannot convert to Boolean, On Error Resume Next skips this line and
                ' the box keeps the True that Flush set.
                ckSuccess.Checked = (DataGrid1(i, 5))
                TxDateTransformed.Text = DataGrid1(i, 6).ToString()
                TxCellLine.Text = DataGrid1(i, 7).ToString()
                TxGlycerolStockLocation.Text = DataGrid1(i, 8).ToString()
                TxInsertSize.Text = DataGrid1(i, 9).ToString()
                TxSeqFileName.Text = DataGrid1(i, 10).ToString()
                TxComments.Text = DataGrid1(i, 11).ToString()
                Mode = 1
                ButUpdate.Enabled = True
                ButDelete.Enabled = True
                Done = True
            End If
            i = i + 1

        Loop


    End Sub

    ''' <summary>
    ''' Runs the insert branch for Mode 0 or the update branch for Mode 1. OLE DB binds the ?
    ''' placeholders by position, not by the parameter names, so each AddWithValue call must stay in
    ''' the same order as its placeholder.
    ''' </summary>
    Private Sub ButUpdate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButUpdate.Click
        Dim strSQL, productID As String
        On Error Resume Next
        OpenConn()
        If Mode = 0 Then
            productID = getID("PCR_product", "productID", "Description", CbPCRproduct.Text)
            strSQL = "INSERT INTO CLONE " & _
            "(PCRproductID,Vector,dateLigated,MethodUsed,Success,DateTransformed,CellLine,GlycerolStockLocation, " & _
            "InsertSize,SequenceFileName,Comments) " & _
              " VALUES (?,?,?,?,?,?,?,?,?,?,?)"
            Dim cmd As New OleDb.OleDbCommand(strSQL, myConnection)
            cmd.Parameters.AddWithValue("@PCRproductID", CInt(productID))
            cmd.Parameters.AddWithValue("@Vector", TxVector.Text)
            cmd.Parameters.AddWithValue("@dateLigated", TxDateLigated.Text)
            cmd.Parameters.AddWithValue("@MethodUsed", TxMethodUsed.Text)
            cmd.Parameters.AddWithValue("@Success", ckSuccess.Checked)
            cmd.Parameters.AddWithValue("@DateTransformed", TxDateTransformed.Text)
            cmd.Parameters.AddWithValue("@CellLine", TxCellLine.Text)
            cmd.Parameters.AddWithValue("@GlycerolStockLocation", TxGlycerolStockLocation.Text)
            ' CDbl turns the insert size text into a number, so "730" is sent as 730.0.
            cmd.Parameters.AddWithValue("@InsertSize", CDbl(TxInsertSize.Text))
            cmd.Parameters.AddWithValue("@SequenceFileName", TxSeqFileName.Text)
            cmd.Parameters.AddWithValue("@Comments", TxComments.Text)
            cmd.Connection = myConnection
            cmd.ExecuteNonQuery()
            ' When ReportError returns True, the sub leaves before the grid is refreshed.
            If ReportError() Then Exit Sub
            cmd.Dispose()
            Init()
            ' The grid is rebound to a fresh query so the new row appears with the CloneID that
            ' the database assigned, since the INSERT leaves that column out.
            Dim da3 As New OleDb.OleDbDataAdapter("Select * FROM CLONE", myConnection)
            Dim ds3 As New DataSet
            da3.Fill(ds3, "CLONE")
            DataGrid1.DataSource = ds3.DefaultViewManager
            DataGrid1.DataMember = "CLONE"
            DataGrid1.ColumnHeadersVisible = True
            DataGrid1.Refresh()
            da3.Dispose()
            ds3.Dispose()
            ' Another Update would store the same clone again, so it waits for Add or a grid row.
            ButUpdate.Enabled = False
        End If
        ' This is a separate If, not an ElseIf, but the insert branch leaves Mode at 0, so only
        ' one branch runs per click.
        If Mode = 1 Then
            productID = getID("PCR_product", "productID", "Description", CbPCRproduct.Text)
            strSQL = "UPDATE CLONE SET " & _
            "PCRproductID= ?,Vector=?,DateLigated=?,MethodUsed=?," & _
            "Success=?,DateTransformed=?,CellLine=?," & _
            "GlycerolStockLocation=?,InsertSize=?,SequenceFileName=?," & _
            "Comments=? WHERE  CloneID=?"

            Dim cmd As New OleDb.OleDbCommand(strSQL)
            cmd.Parameters.AddWithValue("@PCRproductID", CInt(productID))
            cmd.Parameters.AddWithValue("@Vector", TxVector.Text)
            cmd.Parameters.AddWithValue("@DateLigated", TxDateLigated.Text)
            cmd.Parameters.AddWithValue("@MethodUsed", TxMethodUsed.Text)
            cmd.Parameters.AddWithValue("@Success", ckSuccess.Checked)
            cmd.Parameters.AddWithValue("@DateTransformed", TxDateTransformed.Text)
            cmd.Parameters.AddWithValue("@CellLine", TxCellLine.Text)
            cmd.Parameters.AddWithValue("@GlycerolStockLocation", TxGlycerolStockLocation.Text)
            cmd.Parameters.AddWithValue("@InsertSize", CDbl(TxInsertSize.Text))
            cmd.Parameters.AddWithValue("@SequenceFileName", TxSeqFileName.Text)
            cmd.Parameters.AddWithValue("@Comments", TxComments.Text)
            ' CloneID is added last because it fills the final ? in the WHERE clause.
            cmd.Parameters.AddWithValue("@CloneID", ID)

            cmd.Connection = myConnection
            cmd.ExecuteNonQuery()
            If ReportError() Then Exit Sub
            cmd.Dispose()
            ' Instead of querying again, the saved values are copied into the grid's current row;
            ' column 1 gets the numeric id from getID, matching what Load_Clones shows there.
            DataGrid1(DataGrid1.CurrentRowIndex, 0) = ID
            DataGrid1(DataGrid1.CurrentRowIndex, 1) = productID
            DataGrid1(DataGrid1.CurrentRowIndex, 2) = TxVector.Text
            DataGrid1(DataGrid1.CurrentRowIndex, 3) = TxDateLigated.Text
            DataGrid1(DataGrid1.CurrentRowIndex, 4) = TxMethodUsed.Text
            DataGrid1(DataGrid1.CurrentRowIndex, 5) = ckSuccess.Checked
            DataGrid1(DataGrid1.CurrentRowIndex, 6) = TxDateTransformed.Text
            DataGrid1(DataGrid1.CurrentRowIndex, 7) = TxCellLine.Text
            DataGrid1(DataGrid1.CurrentRowIndex, 8) = TxGlycerolStockLocation.Text
            DataGrid1(DataGrid1.CurrentRowIndex, 9) = TxInsertSize.Text
            DataGrid1(DataGrid1.CurrentRowIndex, 10) = TxSeqFileName.Text
            DataGrid1(DataGrid1.CurrentRowIndex, 11) = TxComments.Text
        End If
        myConnection.Close()
    End Sub
    ''' <summary>
    ''' Sets the defaults for a new clone; ButAdd_Click writes the same values, so changing a
    ''' default means changing both.
    ''' </summary>
    Private Sub Flush()
        CbPCRproduct.Text = ""
        TxVector.Text = "pCR2.1"
        TxDateLigated.Text = ""
        TxMethodUsed.Text = "TA CLONING"
        ckSuccess.Checked = True
        TxDateTransformed.Text = ""
        TxCellLine.Text = "TOP 10"
        TxGlycerolStockLocation.Text = "FREEZER (-80Oc)"
        TxInsertSize.Text = "730"
        TxSeqFileName.Text = ""
        TxComments.Text = "Probably all BGC_ clones are one of two sequences, 630 or 730 bps"
    End Sub

    Private Sub ShowToolTip()
        Dim myToolTip As ToolTip
        myToolTip = New ToolTip()
        ' Delays are in milliseconds: a tip shows after one second of hovering, stays five seconds
        ' and takes half a second to show again when moving between controls; ShowAlways shows
        ' tips even when the form is not active.
        myToolTip.AutoPopDelay = 5000
        myToolTip.InitialDelay = 1000
        myToolTip.ReshowDelay = 500
        myToolTip.ShowAlways = True

        myToolTip.SetToolTip(Me.Label1, "PCR product that was ligated to the cloning vector")
        myToolTip.SetToolTip(Me.Label2, "Name of vector used for cloning (eg. pCR 2.1 etc.) ")
        myToolTip.SetToolTip(Me.Label6, "Date ligation was performed")
        myToolTip.SetToolTip(Me.Label7, "Cloning protocol (ie. TA cloning, etc.) ")
        myToolTip.SetToolTip(Me.ckSuccess, "Transformation efficiency")
        myToolTip.SetToolTip(Me.Label8, "Date that clones were plated on selective agar")
        myToolTip.SetToolTip(Me.Label10, "Clones preserved in 15% glycerol and location stored (ie. Freezer #1)")
        myToolTip.SetToolTip(Me.Label11, "How long is the insert in base pairs")
        myToolTip.SetToolTip(Me.Label12, "Once plasmid is sequenced, where that file is located")
        myToolTip.SetToolTip(Me.Label16, "Any further information needed on this particular clone or set of clones. Be sure to include the location of unused ligation products that might still be available if cloning was successful")


    End Sub

    ''' <summary>
    ''' Mode 0 makes the next Update insert a new row, and Delete is disabled because no existing
    ''' clone is chosen.
    ''' </summary>
    Private Sub ButAdd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButAdd.Click
        'Clears the Text boxes and gets them ready for input.
        CbPCRproduct.Text = ""
        TxVector.Text = "pCR2.1"
        TxDateLigated.Text = ""
        TxMethodUsed.Text = "TA CLONING"
        ckSuccess.Checked = True
        TxDateTransformed.Text = ""
        TxCellLine.Text = "TOP 10"
        TxGlycerolStockLocation.Text = "FREEZER (-80Oc)"
        TxInsertSize.Text = "730"
        TxSeqFileName.Text = ""
        TxComments.Text = "Probably all BGC_ clones are one of two sequences, 630 or 730 bps"

        ButUpdate.Enabled = True
        ButDelete.Enabled = False
        Mode = 0
        CbPCRproduct.Focus()
    End Sub


    Private Sub ButDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButDelete.Click
        'Deletes the selected record from the database
        On Error Resume Next
        Dim iResult As Integer
        Dim strMsg, strTitle As String
        strMsg = "Do you  really want to delete the Clone ID :" + CStr(ID) + " ?"
        strTitle = "Delete Comfirmation"
        ' DefaultButton2 makes No the default, so pressing Enter does not delete.
        iResult = MsgBox(strMsg, MsgBoxStyle.YesNo + MsgBoxStyle.DefaultButton2 + MsgBoxStyle.Critical, strTitle)

        If iResult = MsgBoxResult.Yes Then
            ' ID is an Integer, so the concatenation adds only digits: an ID of 42 gives "DELETE
            ' FROM Clone WHERE cloneID=42".
            strSQL = "DELETE FROM Clone WHERE cloneID=" & ID
            OpenConn()
            Dim cmd As New OleDb.OleDbCommand(strSQL)
            cmd.Connection = myConnection
            cmd.ExecuteNonQuery()
            If ReportError() Then Exit Sub
            DataGrid1.Refresh()
            cmd.Dispose()
            myConnection.Close()
            'Reload clones; Update waits for Add or a grid row, as its ID is gone
            Load_Clones()
            ButUpdate.Enabled = False
        Else
            Exit Sub
        End If
    End Sub

End Class
