' Maintains the PCR_product table through a grid and a set of input fields, over OleDb. Loading
' fills the grid and the lookup combo boxes. Clicking a grid row copies it into the fields, and
' Update then writes the fields back. Add, Delete and a tissue change steer that cycle through the
' shared ID, Mode and TissueID fields. Database access goes through Init with strConn or OpenConn
' with myConnection, and through ReportError, which is checked after each command.
Option Strict Off
Option Explicit On 
Imports System.Data.OleDb
Public Class frPCRproduct

	Public Sub New()
		MyBase.New()

		'This call is required by the Windows Form Designer.
		InitializeComponent()

	End Sub

    ''' <summary>
    ''' productID of the row last picked in the grid. The UPDATE WHERE clause and the DELETE both
    ''' use it, so DataGrid1_Click must set it before Mode 1 or Delete runs.
    ''' </summary>
    Private ID As Integer
    ''' <summary>
    ''' 0 means the fields describe a new product and Update inserts. 1 means they came from grid
    ''' row ID and Update rewrites that row. It is set by DataGrid1_Click and ButAdd_Click.
    ''' </summary>
    Private Mode As Integer
    ''' <summary>
    ''' Numeric key found for the description in cbTissue. The tissue change handler and Update each
    ''' set it, and each has its own fallback for an unknown description.
    ''' </summary>
    Private TissueID As Integer

    Private Sub PCRproduct_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ShowToolTip()
        Load_PCRproduct()

    End Sub
	''' <summary>
	''' Rebuilds the grid from PCR_product and resets every input, and it also runs after a delete.
	''' Under On Error Resume Next a failing step is skipped and the rest still run, so a failed
	''' fill leaves an empty grid while the combo boxes still load.
	''' </summary>
	Private Sub Load_PCRproduct()
        On Error Resume Next
        Dim da As OleDbDataAdapter
        Dim ds As DataSet
        Dim strSQL As String

        'Open DB
        Init()

        Dim conn As New System.Data.OleDb.OleDbConnection
        conn.ConnectionString = strConn
        'Get data in datagrid

		strSQL = "SELECT productID,Description,ForwardPrimer,ReversePrimer,[ng/uL], GelImageFile,  " & _
		 " Target,Method,SequenceDataFile,Comments,Source ,Date1,Column1,Row, Location,PurificationMethod, TissueID" & _
		 " FROM PCR_product" & _
		 " ORDER BY cint(productID)"

		' The SELECT order fixes the grid's column indexes, 0 productID through 16 TissueID, which
		' DataGrid1_Click and Update read and write by number. cint(productID) sorts numerically,
		' so 10 follows 9 rather than 1.
		da = New OleDbDataAdapter(strSQL, conn)

        ds = New DataSet()
        da.Fill(ds, "PCR_product")
        ' The result of ReportError is not tested here, so loading continues after a failed fill.
        ReportError()

        DataGrid1.DataSource = ds.DefaultViewManager
        DataGrid1.DataMember = "PCR_product"


        DataGrid1.ColumnHeadersVisible = True
        DataGrid1.Refresh()
        conn.Close()

        'Load comboboxes
        TxDescription.Text = ""

        ' Each list is cleared first so every reload starts it from empty.
        cbForward.Items.Clear()
        FillComboBox(cbForward, "Primer_sequences", "PrimerId")
        cbForward.Text = ""

        cbReverse.Items.Clear()
        FillComboBox(cbReverse, "Primer_sequences", "PrimerId")
        cbReverse.Text = ""
        ' "0.0" keeps the value convertible by CDbl in Update when the user leaves it unchanged.
        TxnguL.Text = "0.0"

        TxGelImageFile.Text = ""

        cbTarget.Items.Clear()
        FillComboBox(cbTarget, "cbPCR_Target", "Target")
        cbTarget.Text = ""
        TxMethod.Text = ""
        TxSource.Text = ""
        CbSeqDataFile.Text = ""
        TxComments.Text = ""

        cbLocation.Items.Clear()
        FillComboBox(cbLocation, "cbLocation", "Location")
        cbLocation.Text = ""

        TxColumn.Text = ""
        TxRow.Text = ""
        TxDate.Text = ""
        cbPurificationMethod.Items.Clear()
        FillComboBox(cbPurificationMethod, "cbPCR_PurificationMethod", "PurificationMethod")
        cbPurificationMethod.Text = ""


        cbTissue.Items.Clear()
        FillComboBox(cbTissue, "Tissues", "Description")
        cbTissue.Text = ""

    End Sub
	''' <summary>
	''' Copies the first selected grid row into the fields and switches to Mode 1. Rows are scanned
	''' from 0 until IsSelected is true, so with several selected the lowest index wins. If none is
	''' selected, the fields stay cleared in Mode 0 and the Update button keeps its state.
	''' </summary>
	Private Sub DataGrid1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles DataGrid1.Click

		Dim flag As Boolean = False
		Dim i As Integer

        Flush()
        ' Add mode until a selected row is found: a click on a cell alone selects no row and leaves
        ' the cleared fields for a new product.
        Mode = 0
        ButDelete.Enabled = False

        i = 0

        On Error Resume Next
        ' The count comes from the binding context of the bound table, so it follows whichever
        ' table the grid currently shows, including the one reloaded after an insert.
        Dim rowCount As Integer = DataGrid1.BindingContext(DataGrid1.DataSource, DataGrid1.DataMember).Count
        While (flag = False) And i < rowCount

			If DataGrid1.IsSelected(i) = True Then
				' Column 0 is productID, and CInt keeps it an Integer for the SQL built by Update
				' and Delete.
				ID = CInt(DataGrid1.Item(i, 0))

				TxDescription.Text = CStr(DataGrid1.Item(i, 1))
				cbForward.Text = CStr(DataGrid1.Item(i, 2))
				cbReverse.Text = CStr(DataGrid1.Item(i, 3))
				TxnguL.Text = CStr(DataGrid1.Item(i, 4))
				TxGelImageFile.Text = CStr(DataGrid1.Item(i, 5))
                cbTarget.Text = CStr(DataGrid1.Item(i, 6))
				TxMethod.Text = CStr(DataGrid1.Item(i, 7))
				TxComments.Text = CStr(DataGrid1.Item(i, 9))
                TxSource.Text = CStr(DataGrid1.Item(i, 10))
                TxDate.Text = CStr(DataGrid1.Item(i, 11))
                TxColumn.Text = CStr(DataGrid1.Item(i, 12))
                TxRow.Text = CStr(DataGrid1.Item(i, 13))
                cbLocation.Text = CStr(DataGrid1.Item(i, 14))
                cbPurificationMethod.Text = CStr(DataGrid1.Item(i, 15))

                ' Column 16 holds the tissue key, and getName turns it into the description, the
                ' reverse of the getID lookups in this form.
                cbTissue.Text = getName("tissues", "tissueID", "Description", CStr(DataGrid1.Item(i, 16)))
                ' Set after the tissue, whose change lists that tissue's files in this box.
                CbSeqDataFile.Text = CStr(DataGrid1.Item(i, 8))

				'############## BUTTONS ######################################
				Mode = 1
				ButUpdate.Enabled = True
				ButDelete.Enabled = True
				flag = True

			End If
			i = i + 1
		End While

	End Sub

    ''' <summary>
    ''' Hide keeps the form and its loaded grid, and the Load event is not raised again when the
    ''' same instance is shown later.
    ''' </summary>
    Private Sub ButQuit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButQuit.Click
        Me.Hide()
    End Sub

    ''' <summary>
    ''' Lists the FileName values of Sequences rows for the chosen tissue. An unmatched description
    ''' sets TissueID to -1, so the WHERE clause still gets a number.
    ''' </summary>
    Private Sub CbTissue_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbTissue.SelectedIndexChanged

        On Error Resume Next

        Dim strTissueID As String
        Dim strSQL1 As String
        Dim cn As OleDbConnection
        Dim da As OleDbDataAdapter
        Dim ds As DataSet

        strTissueID = getID("tissues", "tissueID", "Description", Me.cbTissue.Text)

        If Len(strTissueID) > 0 Then
            TissueID = CInt(strTissueID)
        Else
            TissueID = -1
        End If

        ' TissueID is an Integer, so only digits or -1 are concatenated into the SQL.
        strSQL1 = "SELECT FileName FROM Sequences" & _
        " WHERE TissueID= " & TissueID

        Init()

        cn = New System.Data.OleDb.OleDbConnection
        cn.ConnectionString = strConn

        da = New OleDbDataAdapter(strSQL1, cn)

        ds = New DataSet()
        da.Fill(ds, "sequences")

        ' Binding the box to the table replaces its items with one entry per Sequences row, shown
        ' by FileName.
        CbSeqDataFile.DataSource = ds.Tables("Sequences")
        CbSeqDataFile.DisplayMember = "FileName"
        CbSeqDataFile.Refresh()

    End Sub

    ''' <summary>
    ''' Mode 0 inserts a new PCR_product row and reloads the grid, while Mode 1 updates row ID and
    ''' patches the current grid row in place. Both use myConnection from OpenConn, and a True from
    ''' ReportError after the command ends the handler before the grid is touched.
    ''' </summary>
    Private Sub ButUpdate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButUpdate.Click

        ' With On Error Resume Next, a failing statement is skipped and the following statements
        ' still run; a failed save is reported after the command and stops here.
        On Error Resume Next
        OpenConn()
        Dim strUpdSQL As String
        Dim strInsSQL As String
        Dim strTissueID As String
        strTissueID = getID("tissues", "tissueID", "Description", Me.cbTissue.Text)

        ' Here an unknown tissue stores 0, unlike the -1 used when listing sequence files.
        If Len(strTissueID) > 0 Then
            TissueID = CInt(strTissueID)
        Else
            TissueID = 0
        End If

        If Mode = 0 Then 'ADD

            ' VALUES has 15 markers followed by TissueID as a literal, matching the 16 columns
            ' named. For TissueID 12 the text ends "?,12)".
            strInsSQL = "INSERT INTO PCR_product(Description,ForwardPrimer,ReversePrimer,[ng/uL],GelImageFile, Target,Method,SequenceDataFile,Comments,Source,Date1,column1,row, Location,PurificationMethod,TissueID) VALUES (?,?,?,?," & _
             "?,?,?,?,?,?,?,?,?,?,?," & _
             TissueID & ")"

            Dim insertCMD As OleDbCommand = New OleDbCommand(strInsSQL, myConnection)
            insertCMD.Connection = myConnection
            ' The same positional rule applies here: 15 parameters for the 15 ? markers, skipping
            ' TissueID, which is concatenated into strInsSQL.
            insertCMD.Parameters.AddWithValue("@Description", TxDescription.Text)
            insertCMD.Parameters.AddWithValue("@ForwardPrimer", cbForward.Text)
            insertCMD.Parameters.AddWithValue("@ReversePrimer", cbReverse.Text)
            ' If CDbl cannot convert the text, this statement fails and is skipped, leaving the
            ' command one parameter short. The execute then fails and ReportError can end the
            ' handler.
            insertCMD.Parameters.AddWithValue("@nguL", CDbl(TxnguL.Text))
            insertCMD.Parameters.AddWithValue("@GelImageFile", TxGelImageFile.Text)
            insertCMD.Parameters.AddWithValue("@Target", cbTarget.Text)
            insertCMD.Parameters.AddWithValue("@Method", TxMethod.Text)
            insertCMD.Parameters.AddWithValue("@SequenceDataFile", CbSeqDataFile.Text)
            insertCMD.Parameters.AddWithValue("@Comments", TxComments.Text)
            insertCMD.Parameters.AddWithValue("@Source", TxSource.Text)
            insertCMD.Parameters.AddWithValue("@Date1", TxDate.Text)
            insertCMD.Parameters.AddWithValue("@Column1", TxColumn.Text)
            insertCMD.Parameters.AddWithValue("@Row", TxRow.Text)
            insertCMD.Parameters.AddWithValue("@Location", cbLocation.Text)
            insertCMD.Parameters.AddWithValue("@PurificationMethod", cbPurificationMethod.Text)
            insertCMD.ExecuteNonQuery()
            If ReportError() Then Exit Sub
            insertCMD.Dispose()

            Init()

            Dim da As OleDbDataAdapter
            Dim dtTable As DataSet

            ' This reload uses SELECT * without ORDER BY, so the column and row order come from
            ' the table itself, not from the list in Load_PCRproduct.
            da = New OleDbDataAdapter("Select * FROM PCR_product", myConnection)
            dtTable = New DataSet
            da.Fill(dtTable, "PCR_product")

            DataGrid1.DataSource = dtTable.DefaultViewManager
            DataGrid1.DataMember = "PCR_product"

            DataGrid1.ColumnHeadersVisible = True
            DataGrid1.Refresh()
            da.Dispose()
            dtTable.Dispose()
            ' Another Update would store the same product again, so it waits for Add or a grid row.
            ButUpdate.Enabled = False
        End If

        If Mode = 1 Then 'UPDATE   Mode

            ' With ID 7 and TissueID 3 the text ends ",TissueID=3  WHERE  ProductID=7".
            strUpdSQL = "UPDATE PCR_product SET Description=?" & _
             ",ForwardPrimer=?" & _
             ",ReversePrimer=?" & _
             ",[ng/uL]=?" & _
             ",GelImageFile=?" & _
             ",Target=?" & _
             ",Method=?" & _
             ",SequenceDataFile=?" & _
             ",Comments=?" & _
             ",Source=?" & _
             ",Date1=?" & _
             ",Column1=?" & _
             ",Row=?" & _
             ",Location=?" & _
             ",PurificationMethod=?" & _
             ",TissueID=" & TissueID & _
             "  WHERE  ProductID=" & ID

            Dim cmd As OleDbCommand
            cmd = New OleDbCommand(strUpdSQL)
            cmd.Connection = myConnection
            ' OleDb fills the ? markers by position, not by name, so these calls must follow the
            ' order of the ? in strUpdSQL. TissueID and ID are written into the text and get no
            ' parameter.
            cmd.Parameters.AddWithValue("@Description", TxDescription.Text)
            cmd.Parameters.AddWithValue("@ForwardPrimer", cbForward.Text)
            cmd.Parameters.AddWithValue("@ReversePrimer", cbReverse.Text)
            cmd.Parameters.AddWithValue("@nguL", CDbl(TxnguL.Text))
            cmd.Parameters.AddWithValue("@GelImageFile", TxGelImageFile.Text)
            cmd.Parameters.AddWithValue("@Target", cbTarget.Text)
            cmd.Parameters.AddWithValue("@Method", TxMethod.Text)
            cmd.Parameters.AddWithValue("@SequenceDataFile", CbSeqDataFile.Text)
            cmd.Parameters.AddWithValue("@Comments", TxComments.Text)
            cmd.Parameters.AddWithValue("@Source", TxSource.Text)
            cmd.Parameters.AddWithValue("@Date1", TxDate.Text)
            cmd.Parameters.AddWithValue("@Column1", TxColumn.Text)
            cmd.Parameters.AddWithValue("@Row", TxRow.Text)
            cmd.Parameters.AddWithValue("@Location", cbLocation.Text)
            cmd.Parameters.AddWithValue("@PurificationMethod", cbPurificationMethod.Text)
            cmd.ExecuteNonQuery()
            If ReportError() Then Exit Sub
            cmd.Dispose()

            ' Instead of reloading, the saved values go into the row at CurrentRowIndex, using the
            ' column numbers of the SELECT in Load_PCRproduct. Column 16 gets the tissue key
            ' looked up again from the description.
            DataGrid1.Item(DataGrid1.CurrentRowIndex, 1) = TxDescription.Text
            DataGrid1.Item(DataGrid1.CurrentRowIndex, 2) = cbForward.Text
            DataGrid1.Item(DataGrid1.CurrentRowIndex, 3) = cbReverse.Text
            DataGrid1.Item(DataGrid1.CurrentRowIndex, 4) = TxnguL.Text
            DataGrid1.Item(DataGrid1.CurrentRowIndex, 5) = TxGelImageFile.Text
            DataGrid1.Item(DataGrid1.CurrentRowIndex, 6) = cbTarget.Text
            DataGrid1.Item(DataGrid1.CurrentRowIndex, 7) = TxMethod.Text
            DataGrid1.Item(DataGrid1.CurrentRowIndex, 8) = CbSeqDataFile.Text
            DataGrid1.Item(DataGrid1.CurrentRowIndex, 9) = TxComments.Text
            DataGrid1.Item(DataGrid1.CurrentRowIndex, 10) = TxSource.Text
            DataGrid1.Item(DataGrid1.CurrentRowIndex, 11) = TxDate.Text
            DataGrid1.Item(DataGrid1.CurrentRowIndex, 12) = TxColumn.Text
            DataGrid1.Item(DataGrid1.CurrentRowIndex, 13) = TxRow.Text
            DataGrid1.Item(DataGrid1.CurrentRowIndex, 14) = cbLocation.Text
            DataGrid1.Item(DataGrid1.CurrentRowIndex, 15) = cbPurificationMethod.Text
            DataGrid1.Item(DataGrid1.CurrentRowIndex, 16) = getID("tissues", "tissueID", "Description", Me.cbTissue.Text)

        End If

        ' Reached only when no ReportError check ended the handler.
        myConnection.Close()

    End Sub

    ''' <summary>
    ''' Clears the fields and sets Mode 0 so the next Update inserts. Unlike Flush, it leaves
    ''' cbTissue as it is, so the insert uses the tissue already chosen.
    ''' </summary>
    Private Sub ButAdd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButAdd.Click
        TxDescription.Text = ""
        cbForward.Text = ""
        cbReverse.Text = ""
        TxnguL.Text = "0.0"
        TxGelImageFile.Text = ""
        cbTarget.Text = ""
        TxMethod.Text = ""
        CbSeqDataFile.Text = ""
        TxComments.Text = ""
        TxSource.Text = ""
        TxDate.Text = ""
        TxColumn.Text = ""
        TxRow.Text = ""
        cbLocation.Text = ""
        cbPurificationMethod.Text = ""
        ButUpdate.Enabled = True
        ButDelete.Enabled = False
        Mode = 0
        TxDescription.Focus()
    End Sub

	''' <summary>
	''' Empties every input, cbTissue included, and resets ng/uL to "0.0". DataGrid1_Click calls it
	''' first, so when a cell read fails and is skipped, that field stays empty rather than keeping
	''' the previous row's value.
	''' </summary>
	Private Sub Flush()
		TxDescription.Text = ""
		cbForward.Text = ""
		cbReverse.Text = ""
		TxnguL.Text = "0.0"
		TxGelImageFile.Text = ""
		cbTarget.Text = ""
		TxMethod.Text = ""
		CbSeqDataFile.Text = ""
		TxComments.Text = ""
		TxSource.Text = ""
		TxDate.Text = ""
		TxColumn.Text = ""
		TxRow.Text = ""
		cbLocation.Text = ""
		cbPurificationMethod.Text = ""
		cbTissue.Text = ""
	End Sub

    Private Sub Load_cbSeqFile()
    End Sub

    ''' <summary>
    ''' Delays are in milliseconds: a tip appears after 1 s and stays 5 s, and moving to another
    ''' label reshows after 0.5 s. ShowAlways shows tips even when the form is not the active
    ''' window.
    ''' </summary>
    Private Sub ShowToolTip()
        Dim ToolTip1 As New ToolTip()
        ToolTip1.AutoPopDelay = 5000
        ToolTip1.InitialDelay = 1000
        ToolTip1.ReshowDelay = 500
        ToolTip1.ShowAlways = True

        'Set up the ToolTip text for the Labels
        ToolTip1.SetToolTip(Label1, "The description of the sample as it is writen on the sample label")
        ToolTip1.SetToolTip(Label2, "Primer that binds to the sense strand, usually shown to the left of the product")
        ToolTip1.SetToolTip(Label3, "Primer that binds to the sense strand, usually shown to the right of the product")
        ToolTip1.SetToolTip(Label4, "Concentration of DNA in the column purified PCR product")
        ToolTip1.SetToolTip(Label5, "*.doc and 1D files of gels that were run using DNA from this sample")
        ToolTip1.SetToolTip(Label6, "DNA region that is targeted by the primer combination used (ie. ascomycete ITS, small subunit DNA, etc.)")
        ToolTip1.SetToolTip(Label8, "if amplified DNA has been sequenced, where are the sequence files located ?")
        ToolTip1.SetToolTip(Label11, "Genomic DNA ID of the PCR template DNA")
        ToolTip1.SetToolTip(Label13, "The day that the PCR reaction was run")
        ToolTip1.SetToolTip(Label14, "Box column located in")
        ToolTip1.SetToolTip(Label15, "Box row located in")
        ToolTip1.SetToolTip(Label16, "Where PCR product is located (eg. Freeze #2). PCR products should be only stored in the refrigerator boxes temporarilly, until gels can be run and samples can be column purified if necessary")
        ToolTip1.SetToolTip(Label17, "How was the PCR product purified ? (choose protocol or not purified)")
        ToolTip1.SetToolTip(Label10, "Any further information needed for this particular sample")

    End Sub

    ''' <summary>
    ''' Asks for confirmation, deletes row ID, then rebuilds the form through Load_PCRproduct.
    ''' vbDefaultButton2 makes No the default, so pressing Enter cancels.
    ''' </summary>
    Private Sub ButDelete_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ButDelete.Click

        On Error Resume Next
        Dim response As MsgBoxResult
        response = MsgBox("Do you  really want to delete the PCR product ID :" & ID & " ?", _
                        vbYesNo + vbDefaultButton2 + vbCritical, "Delete Comfirmation")
        If response = vbYes Then

            ' ID is an Integer, so only digits reach the WHERE clause.
            strSQL = "DELETE FROM PCR_product WHERE productID= " & ID
            OpenConn()
            Dim deleteCMD As OleDbCommand = New OleDbCommand(strSQL)
            deleteCMD.Connection = myConnection
            deleteCMD.ExecuteNonQuery()
            If ReportError() Then Exit Sub
            DataGrid1.Refresh()
            deleteCMD.Dispose()
            myConnection.Close()

            ' Reloading rebuilds the grid from the database and empties the input fields; Update
            ' waits for Add or a grid row, as its ID is gone.
            Load_PCRproduct()
            ButUpdate.Enabled = False
        Else
            Exit Sub
        End If


    End Sub

    Private Sub DataGrid1_Navigate(ByVal sender As System.Object, ByVal ne As System.Windows.Forms.NavigateEventArgs) Handles DataGrid1.Navigate

    End Sub
End Class
