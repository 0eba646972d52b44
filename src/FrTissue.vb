' Maintains the Tissues table through one form: a grid lists all rows, while the text boxes, check
' box and combos hold one record. Load fills the grid and blanks the fields. A grid click copies
' the first selected row into the fields, keeps its TissueID in ID and sets Mode to 1, while Add
' blanks the fields and sets Mode to 0. Update then inserts or updates according to Mode, and both
' paths take their values from AddTissueParameters, so the field-to-column order is kept in one
' place. Delete removes the row held in ID and reloads everything through Load_Tissue.
Imports System.Data.OleDb

Public Class FrTissue

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call

    End Sub

    ''' <summary>
    ''' Key of the record loaded from the grid. It is set only when DataGrid1_Click finds a selected
    ''' row, and Update (in mode 1) and Delete read it for their WHERE clause.
    ''' </summary>
    Dim ID As String
    ''' <summary>
    ''' 0 makes Update insert a new row and 1 makes it overwrite the row whose key is in ID. It
    ''' starts at 0, so an Update before any grid click inserts.
    ''' </summary>
    Dim Mode As Integer

    ''' <summary>
    ''' Tooltips are attached before the first load. This handler runs once for each form instance.
    ''' </summary>
    Private Sub FrTissue_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ShowToolTip()
        Load_Tissue()
    End Sub

    ''' <summary>
    ''' Reloads the grid from the database and resets every input to its blank state. It runs both
    ''' when the form loads and after each delete, so it must give the same result when repeated.
    ''' </summary>
    Private Sub Load_Tissue()

        ' Init runs before the grid is filled, here and again in the insert branch of Update,
        ' ahead of each refill.
        Init()
        '  Create a DataAdapter object.
        Dim myOleDbConnection As New OleDbConnection
        myOleDbConnection.ConnectionString = strConn

        Dim selectString As String
        selectString = "SELECT TissueID,Description,Column1,Row,Available  ,BoxName,Location,DateCollected,Type,SpeciesCode,Species,Genus,Variety  ,Authority, CollectedBy, Treatment, Tissue, CultivationMethod, GPS_Unit,X_GPS, Y_GPS, Z_GPS,Datum,Accuracy,estimatedAmount,  Comments FROM Tissues ORDER BY TissueID"

        Dim selectString1 As String
        selectString1 = "SELECT * FROM Tissues ORDER BY TissueID"
        Dim myOleDbDataAdapter As OleDbDataAdapter

        '   TissueID, Description,Column1,Row, Available,BoxName,Location,DateCollected,Type,SpeciesCode,Species,Genus,Variety,Authority,CollectedBy,Treatment,Tissue,CultivationMethod ,Comments 

        myOleDbDataAdapter = New OleDbDataAdapter(selectString1, myOleDbConnection)
        '  Fill the DataSet with the data from the query
        Dim myDataSet As New DataSet()
        ' Fill opens the closed connection itself and closes it again afterwards, so no explicit
        ' Open or Close is needed. The table name given here must match the DataMember set below,
        ' or the grid binds to no table.
        myOleDbDataAdapter.Fill(myDataSet, "Tissues")
        '  Bind the DataGrid to the DataView
        DataGrid1.DataSource = myDataSet.DefaultViewManager
        DataGrid1.DataMember = "Tissues"
        DataGrid1.ColumnHeadersVisible = True
        DataGrid1.Refresh()
        ' Clear the screen
        TxDescription.Text = ""
        TxColumn.Text = ""
        TxRow.Text = ""
        ' New or cleared records default to available, as in Flush and the Add button.
        ckAvailable.Checked = True
        TxBoxName.Text = ""
        ' The lists are cleared before refilling because this routine runs again after every
        ' delete; without the Clear calls, each reload would add the entries a second time.
        cbLocation.Items.Clear()
        FillComboBox(cbLocation, "cbLocation", "Location")
        cbLocation.Text = ""
        TxDatecollected.Text = ""
        cbType.Items.Clear()
        cbType.Items.Add("Plant")
        cbType.Items.Add("Fungal Isolate")
        cbType.Items.Add("Animal")
        cbType.Items.Add("Bacterial")
        cbType.Text = ""
        TxSpeciesCode.Text = ""
        TxSpecies.Text = ""
        TxGenus.Text = ""
        TxVariety.Text = ""
        TxAuthority.Text = ""
        TxCollectedBy.Text = ""
        TxTreatment.Text = ""
        TxTissue.Text = ""
        TxCultivationMethod.Text = ""
        TxGPS_Unit.Text = ""
        TxX_GPS.Text = "0.0"
        TxY_GPS.Text = "0.0"
        TxZ_GPS.Text = "0.0"
        TxDatum.Text = ""
        TxAccuracy.Text = ""
        TxEstimatedAmount.Text = ""
        TxComments.Text = ""

    End Sub

    ''' <summary>
    ''' Copies the chosen grid row into the input fields and switches the form to update mode. If no
    ''' row is selected, the form is left blank in add mode.
    ''' </summary>
    Private Sub DataGrid1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles DataGrid1.Click

        Dim recordNo As Integer
        Dim found As Boolean = False
        recordNo = 0

        '   TissueID, Description,Column1,Row, Available,BoxName,Location,DateCollected,Type,SpeciesCode,Species,Genus,Variety,Authority,CollectedBy,Treatment,Tissue,CultivationMethod ,Comments 

        Flush()
        ' Add mode until a selected row is found: a click on a cell alone selects no row and leaves
        ' the cleared fields for a new tissue, whatever ID held before.
        Mode = 0
        ' After this click, Delete is enabled only if the loop below loads a row, so it matches
        ' the ID set by this click.
        ButDelete.Enabled = False
        '   click to get selected row
        '  At this point you have to find if a row has been clicked and if so 
        'which row it is. Note that while the row is always the CurrentRecord 
        'property of the datagrid, a double click does not always SELECT the row. 
        ' check if a row is selected with a loop as follows: 
        '  
        On Error Resume Next

        ' Row count of the bound Tissues table, taken from the form's BindingContext for the same
        ' source and member the grid uses; the scan checks indices 0 to rowCount-1. Example: with
        ' 5 rows and row 2 selected, rows 0 and 1 fail IsSelected, row 2 loads, recordNo becomes
        ' 3, and found ends the loop.
        Dim rowCount As Integer = BindingContext(DataGrid1.DataSource, DataGrid1.DataMember).Count

        ' Only the first selected row is loaded, because found stops the scan at the first match.
        While Not found And recordNo < rowCount
            ' Fields are read by position: 0 is TissueID, and 1 to 25 follow the column order
            ' written in selectString. If the table's columns were reordered, every value would
            ' land in the wrong box.
            If DataGrid1.IsSelected(recordNo) = True Then
                ID = CInt(DataGrid1(recordNo, 0))
                ' Under Resume Next, a conversion that fails, such as CStr or CBool on a null
                ' database value, skips only that assignment, so that field keeps the blank value
                ' Flush gave it.
                TxDescription.Text = CStr(DataGrid1.Item(recordNo, 1))
                TxColumn.Text = CStr(DataGrid1.Item(recordNo, 2))
                TxRow.Text = CStr(DataGrid1.Item(recordNo, 3))
                ckAvailable.Checked = CBool(DataGrid1.Item(recordNo, 4))
                TxBoxName.Text = CStr(DataGrid1.Item(recordNo, 5))
                cbLocation.Text = CStr(DataGrid1.Item(recordNo, 6))
                TxDatecollected.Text = CStr(DataGrid1.Item(recordNo, 7))
                cbType.Text = CStr(DataGrid1.Item(recordNo, 8))
                TxSpeciesCode.Text = CStr(DataGrid1.Item(recordNo, 9))
                TxSpecies.Text = CStr(DataGrid1.Item(recordNo, 10))
                TxGenus.Text = CStr(DataGrid1.Item(recordNo, 11))
                TxVariety.Text = CStr(DataGrid1.Item(recordNo, 12))
                TxAuthority.Text = CStr(DataGrid1.Item(recordNo, 13))
                TxCollectedBy.Text = CStr(DataGrid1.Item(recordNo, 14))
                TxTreatment.Text = CStr(DataGrid1.Item(recordNo, 15))
                TxTissue.Text = CStr(DataGrid1.Item(recordNo, 16))
                TxCultivationMethod.Text = CStr(DataGrid1.Item(recordNo, 17))
                TxGPS_Unit.Text = CStr(DataGrid1.Item(recordNo, 18))
                TxX_GPS.Text = CStr(DataGrid1.Item(recordNo, 19))
                TxY_GPS.Text = CStr(DataGrid1.Item(recordNo, 20))
                TxZ_GPS.Text = CStr(DataGrid1.Item(recordNo, 21))
                TxDatum.Text = CStr(DataGrid1.Item(recordNo, 22))
                TxAccuracy.Text = CStr(DataGrid1.Item(recordNo, 23))
                TxEstimatedAmount.Text = CStr(DataGrid1.Item(recordNo, 24))
                TxComments.Text = CStr(DataGrid1.Item(recordNo, 25))
                ' Mode 1 and the enabled Delete button both depend on ID having just been set from
                ' this row.
                Mode = 1
                ButUpdate.Enabled = True
                ButDelete.Enabled = True
                found = True
            End If

            recordNo = recordNo + 1
        End While
    End Sub

    ''' <summary>
    ''' Hide keeps this form instance alive. Its Load event does not fire again when it is shown, so
    ''' the grid and fields reappear as they were left.
    ''' </summary>
    Private Sub ButQuit_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ButQuit.Click
        Hide()
    End Sub
    ''' <summary>
    ''' Blanks every input to the same defaults as Load_Tissue, but leaves the combo lists, the
    ''' grid, Mode and ID untouched.
    ''' </summary>
    Private Sub Flush()
        TxDescription.Text = ""
        TxColumn.Text = ""
        TxRow.Text = ""
        ckAvailable.Checked = True
        TxBoxName.Text = ""
        cbLocation.Text = ""
        TxDatecollected.Text = ""
        cbType.Text = ""
        TxSpeciesCode.Text = ""
        TxSpecies.Text = ""
        TxGenus.Text = ""
        TxVariety.Text = ""
        TxAuthority.Text = ""
        TxCollectedBy.Text = ""
        TxTreatment.Text = ""
        TxTissue.Text = ""
        TxCultivationMethod.Text = ""
        TxGPS_Unit.Text = ""
        TxX_GPS.Text = "0.0"
        TxY_GPS.Text = "0.0"
        TxZ_GPS.Text = "0.0"
        TxDatum.Text = ""
        TxAccuracy.Text = ""
        TxEstimatedAmount.Text = ""
        TxComments.Text = ""

    End Sub

    ''' <summary>
    ''' Most tips are attached to captions rather than to input boxes, so the help appears when the
    ''' pointer rests on a field's label; ckAvailable and Type carry their own tips.
    ''' </summary>
    Private Sub ShowToolTip()
        Dim ToolTip1 As New ToolTip

        ' Delays are in milliseconds: a tip appears after 1 second of hovering and stays for 5
        ' seconds, and moving to another control shows its tip after half a second.
        ToolTip1.AutoPopDelay = 5000
        ToolTip1.InitialDelay = 1000
        ToolTip1.ReshowDelay = 500
        ' Force the ToolTip text to be displayed 
        ToolTip1.ShowAlways = True

        ToolTip1.SetToolTip(Label21, "Description given to sample at the time it was collected joined with an underscore to the autogenerated Tissue number")
        ' Label3 and Label4 share one text, as both describe the position of the sample within its
        ' box.
        ToolTip1.SetToolTip(Label3, "Location of sample within a box")
        ToolTip1.SetToolTip(Label4, "Location of sample within a box")
        ToolTip1.SetToolTip(ckAvailable, "Check if the sample is available in the in storage. Remove checkmark whenever you use the last of a sample")
        ToolTip1.SetToolTip(Label5, "Name of the box tissue is stored in")
        ToolTip1.SetToolTip(Label6, "Where preserved form is located (eg. Freeze #2)")
        ToolTip1.SetToolTip(Type, "What type of tissue is the sample (i.e. plant, fungal, bacterial, animal,soil, water...)")
        ToolTip1.SetToolTip(Label9, "The symbol used to identify this species in the USDA_NRCS Plants database http://plants.usda.gov/")
        ToolTip1.SetToolTip(Label10, "taxonomic group whose members can interbreed")
        ToolTip1.SetToolTip(Label11, "taxonomic group containing one or more species ")
        ToolTip1.SetToolTip(Label12, "a lineage or race (breed, strain, cultivar, etc.)")
        ToolTip1.SetToolTip(Label13, "individual(s) responsible for the name")
        ToolTip1.SetToolTip(Label14, "person who collected or cultured the material")
        ToolTip1.SetToolTip(Label15, "was the sample/tissue changed in any way (i.e. Black gramma innoculated)?")
        ToolTip1.SetToolTip(Label16, "The tissue of the organism (this will usually be a plant) from which sample was taken. Eg. whole,root,leaf,callus,seed...")
        ToolTip1.SetToolTip(Label1, "The make and model of the GPS unit used to map the geographic location of the site where the plant was sampled. This is only important for field collected samples")
        ToolTip1.SetToolTip(Label2, "X_GPS coordinate of the sampling site, based on Zone 13 of the UTM Coordinate System. This is only important for field collected samples")
        ToolTip1.SetToolTip(Label8, "Y_GPS coordinate of the sampling site, based on Zone 13 of the UTM Coordinate System. This is only important for field collected samples")
        ToolTip1.SetToolTip(Label20, "Z_GPS coordinate of the sampling site, based on Zone 13 of the UTM Coordinate System. This is only important for field collected samples")
        ToolTip1.SetToolTip(Label23, "The reference against which surface points are measure. This is only important for field collected samples")
        ToolTip1.SetToolTip(Label24, "The estimated accuracy of the GPS measurement. This is only important for field collected samples")

        ToolTip1.SetToolTip(Label18, "amount of tissue obtained. Specify whether this represents fresh weight (FW) or dry weight(DW). Be sure to update this as tissue is used")
        ToolTip1.SetToolTip(Label19, "Any further information needed on this particular tissue sample")

    End Sub

    ''' <summary>
    ''' Prepares the form for a new tissue. It blanks the same fields as Flush, then sets Mode 0 so
    ''' the next Update inserts instead of overwriting the row held in ID, which keeps its old value
    ''' but is not used by an insert.
    ''' </summary>
    Private Sub ButAdd_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ButAdd.Click

        TxDescription.Text = ""
        TxColumn.Text = ""
        TxRow.Text = ""
        ckAvailable.Checked = True
        TxBoxName.Text = ""
        cbLocation.Text = ""
        TxDatecollected.Text = ""
        cbType.Text = ""
        TxSpeciesCode.Text = ""
        TxSpecies.Text = ""
        TxGenus.Text = ""
        TxVariety.Text = ""
        TxAuthority.Text = ""
        TxCollectedBy.Text = ""
        TxTreatment.Text = ""
        TxTissue.Text = ""
        TxCultivationMethod.Text = ""
        TxGPS_Unit.Text = ""
        TxX_GPS.Text = "0.0"
        TxY_GPS.Text = "0.0"
        TxZ_GPS.Text = "0.0"
        TxDatum.Text = ""
        TxAccuracy.Text = ""
        TxEstimatedAmount.Text = ""
        TxComments.Text = ""

        '   Activate the Update button and disable the Delete button
        ButUpdate.Enabled = True
        ButDelete.Enabled = False
        Mode = 0
        ' Focus moves to the first field so typing can start at once.
        TxDescription.Focus()

    End Sub

    ''' <summary>
    ''' Adds one value per field to myCommand, in the order of the column lists in both the INSERT
    ''' and the UPDATE statements. OleDb binds ? placeholders by position only, so inserting,
    ''' removing or moving a line here shifts every later column.
    ''' </summary>
    Private Sub AddTissueParameters(ByVal myCommand As OleDbCommand)
        myCommand.Parameters.AddWithValue("?", TxDescription.Text)
        myCommand.Parameters.AddWithValue("?", TxColumn.Text)
        myCommand.Parameters.AddWithValue("?", TxRow.Text)
        myCommand.Parameters.AddWithValue("?", ckAvailable.Checked)
        myCommand.Parameters.AddWithValue("?", TxBoxName.Text)
        myCommand.Parameters.AddWithValue("?", cbLocation.Text)
        ' The date goes in as the box's raw text, so the database must accept whatever format was
        ' typed.
        myCommand.Parameters.AddWithValue("?", TxDatecollected.Text)
        myCommand.Parameters.AddWithValue("?", cbType.Text)
        myCommand.Parameters.AddWithValue("?", TxSpeciesCode.Text)
        myCommand.Parameters.AddWithValue("?", TxSpecies.Text)
        myCommand.Parameters.AddWithValue("?", TxGenus.Text)
        myCommand.Parameters.AddWithValue("?", TxVariety.Text)
        myCommand.Parameters.AddWithValue("?", TxAuthority.Text)
        myCommand.Parameters.AddWithValue("?", TxCollectedBy.Text)
        myCommand.Parameters.AddWithValue("?", TxTreatment.Text)
        myCommand.Parameters.AddWithValue("?", TxTissue.Text)
        myCommand.Parameters.AddWithValue("?", TxCultivationMethod.Text)
        myCommand.Parameters.AddWithValue("?", TxGPS_Unit.Text)
        ' CDbl throws on empty or non-numeric text, and the Update handler then reports the failed
        ' save. That is why every clearing routine resets the three GPS boxes to "0.0" rather than "".
        myCommand.Parameters.AddWithValue("?", CDbl(TxX_GPS.Text))
        myCommand.Parameters.AddWithValue("?", CDbl(TxY_GPS.Text))
        myCommand.Parameters.AddWithValue("?", CDbl(TxZ_GPS.Text))
        myCommand.Parameters.AddWithValue("?", TxDatum.Text)
        myCommand.Parameters.AddWithValue("?", TxAccuracy.Text)
        myCommand.Parameters.AddWithValue("?", TxEstimatedAmount.Text)
        myCommand.Parameters.AddWithValue("?", TxComments.Text)
    End Sub

    ''' <summary>
    ''' Saves the fields. Mode 0 inserts a new row and reloads the grid. Mode 1 updates the row with
    ''' key ID and patches the current grid row in place.
    ''' </summary>
    Private Sub ButUpdate_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ButUpdate.Click

        '   TissueID, Description,Column1,Row, Available,BoxName,Location,DateCollected,Type,SpeciesCode,Species,Genus,Variety,Authority,CollectedBy,Treatment,Tissue,CultivationMethod ,Comments 

        ' A failing step is skipped; the failed save is reported after the command runs.
        On Error Resume Next
        ' OpenConn runs for both modes. The update branch executes on myConnection, which the last
        ' line closes, while the insert branch works on its own connection built from strConn.
        OpenConn()
        Dim strSQL As String
        Dim myOleDbDataAdapter As OleDbDataAdapter
        Dim myDataSet As DataSet
        '   Insert a new record into the Tissues table 
        If Mode = 0 Then
            ' TissueID is left out of the column list, so the table supplies its value, and the
            ' new key only becomes visible through the reload below.
            strSQL = "INSERT INTO Tissues (Description,Column1,Row, Available,BoxName,Location,DateCollected,Type,SpeciesCode,Species,Genus,Variety,Authority,CollectedBy,Treatment,Tissue,CultivationMethod,GPS_Unit,X_GPS,Y_GPS,Z_GPS,Datum,Accuracy,EstimatedAmount,Comments)   VALUES (?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?)"

            Dim myConnection1 As OleDbConnection
            Dim myCommand1 As OleDbCommand
            myConnection1 = New OleDbConnection(strConn)
            myCommand1 = New OleDbCommand(strSQL, myConnection1)
            AddTissueParameters(myCommand1)
            myConnection1.Open()
            myCommand1.Connection = myConnection1
            myCommand1.ExecuteNonQuery()
            ' On a reported failure, the connection is closed and the grid is not reloaded. The
            ' fields keep what the user typed, and Update stays enabled for another try.
            If ReportError() Then
                myConnection1.Close()
                Exit Sub
            End If
            myCommand1.Dispose()
            '   Refresh the grid to reflect the addition of the new record
            Init()
            ' The reload reuses myConnection1, which is still open, and closes it only after the
            ' grid has been refilled.
            myOleDbDataAdapter = New OleDbDataAdapter("Select * FROM Tissues ORDER BY TissueID", myConnection1)
            myDataSet = New DataSet
            myOleDbDataAdapter.Fill(myDataSet, "Tissues")
            DataGrid1.DataSource = myDataSet.DefaultViewManager
            DataGrid1.DataMember = "Tissues"
            DataGrid1.ColumnHeadersVisible = True
            DataGrid1.Refresh()
            myOleDbDataAdapter.Dispose()
            myDataSet.Dispose()
            myConnection1.Close()
            ' Another Update would store the same tissue again, so it waits for Add or a grid row.
            ButUpdate.Enabled = False

        End If
        ' The insert branch never changes Mode, so at most one of the two branches runs for each
        ' click.
        If Mode = 1 Then
            strSQL = "UPDATE Tissues SET Description=?,Column1=?,Row=?,Available=?,BoxName=?,Location=?,Datecollected=?,Type=?,SpeciesCode=?,Species=?,Genus=?,Variety=?,Authority=?,CollectedBy=?,Treatment=?,Tissue=?,CultivationMethod=?,GPS_Unit=?,X_GPS=?,Y_GPS=?,Z_GPS=?,Datum=?,Accuracy=?,EstimatedAmount=?,Comments=? WHERE TissueID= ?"


            Dim myAccessCommand As OleDbCommand
            myAccessCommand = New OleDbCommand(strSQL)
            AddTissueParameters(myAccessCommand)
            ' The key is added last because it fills the ? in the WHERE clause, which follows the
            ' 25 SET placeholders supplied by AddTissueParameters.
            myAccessCommand.Parameters.AddWithValue("?", CInt(ID))
            myAccessCommand.Connection = myConnection
            myAccessCommand.ExecuteNonQuery() 'Execute statement
            ' Exiting before the grid is touched keeps the grid showing the values the database
            ' still holds when the update fails.
            If ReportError() Then Exit Sub
            ' The current grid row is patched instead of re-querying the table, so the grid keeps
            ' its position. The column indices mirror those read in DataGrid1_Click.
            DataGrid1.Item(DataGrid1.CurrentRowIndex, 0) = ID
            DataGrid1.Item(DataGrid1.CurrentRowIndex, 1) = TxDescription.Text
            DataGrid1.Item(DataGrid1.CurrentRowIndex, 2) = TxColumn.Text
            DataGrid1.Item(DataGrid1.CurrentRowIndex, 3) = TxRow.Text
            DataGrid1.Item(DataGrid1.CurrentRowIndex, 4) = ckAvailable.Checked
            DataGrid1.Item(DataGrid1.CurrentRowIndex, 5) = TxBoxName.Text
            DataGrid1.Item(DataGrid1.CurrentRowIndex, 6) = cbLocation.Text

            DataGrid1.Item(DataGrid1.CurrentRowIndex, 7) = TxDatecollected.Text
            DataGrid1.Item(DataGrid1.CurrentRowIndex, 8) = cbType.Text
            DataGrid1.Item(DataGrid1.CurrentRowIndex, 9) = TxSpeciesCode.Text
            DataGrid1.Item(DataGrid1.CurrentRowIndex, 10) = TxSpecies.Text
            DataGrid1.Item(DataGrid1.CurrentRowIndex, 11) = TxGenus.Text
            DataGrid1.Item(DataGrid1.CurrentRowIndex, 12) = TxVariety.Text
            DataGrid1.Item(DataGrid1.CurrentRowIndex, 13) = TxAuthority.Text
            DataGrid1.Item(DataGrid1.CurrentRowIndex, 14) = TxCollectedBy.Text
            DataGrid1.Item(DataGrid1.CurrentRowIndex, 15) = TxTreatment.Text
            DataGrid1.Item(DataGrid1.CurrentRowIndex, 16) = TxTissue.Text
            DataGrid1.Item(DataGrid1.CurrentRowIndex, 17) = TxCultivationMethod.Text
            DataGrid1.Item(DataGrid1.CurrentRowIndex, 18) = TxGPS_Unit.Text
            DataGrid1.Item(DataGrid1.CurrentRowIndex, 19) = TxX_GPS.Text
            DataGrid1.Item(DataGrid1.CurrentRowIndex, 20) = TxY_GPS.Text
            DataGrid1.Item(DataGrid1.CurrentRowIndex, 21) = TxZ_GPS.Text
            DataGrid1.Item(DataGrid1.CurrentRowIndex, 22) = TxDatum.Text
            DataGrid1.Item(DataGrid1.CurrentRowIndex, 23) = TxAccuracy.Text
            DataGrid1.Item(DataGrid1.CurrentRowIndex, 24) = TxEstimatedAmount.Text
            DataGrid1.Item(DataGrid1.CurrentRowIndex, 25) = TxComments.Text
            myAccessCommand.Dispose() 'Release resources

        End If

        ' This line runs after either branch, so myConnection is closed even after an insert that
        ' never used it.
        myConnection.Close() ' Release connection
    End Sub

    ''' <summary>
    ''' Asks for confirmation, deletes the row whose key is in ID, then reloads the grid and fields.
    ''' </summary>
    Private Sub ButDelete_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ButDelete.Click

        ' check of user really wants to delete current record by
        ' showing a message to him/her.
        On Error Resume Next
        ' DefaultButton2 makes No the default answer, so pressing Enter does not delete.
        Dim delRecord As MsgBoxResult = MsgBox("Do you  really want to delete the Tissue ID :" + ID + " ?", MsgBoxStyle.YesNo + MsgBoxStyle.Critical + MsgBoxStyle.DefaultButton2, "Delete Comfirmation")


        If delRecord = MsgBoxResult.Yes Then
            ' Delete the record if the user answers the MsgBox with "Yes"
            strSQL = "DELETE FROM Tissues  WHERE TissueID=?"
            OpenConn()
            Dim myAccessCommand As OleDbCommand
            myAccessCommand = New OleDbCommand(strSQL)
            ' CInt turns the stored key back into the integer that the WHERE clause compares
            ' against TissueID.
            myAccessCommand.Parameters.AddWithValue("?", CInt(ID))
            myAccessCommand.Connection = myConnection
            myAccessCommand.ExecuteNonQuery() 'Execute statement
            ' On a reported failure, the routine exits before the reload, so the grid and fields
            ' still show the row.
            If ReportError() Then Exit Sub
            ' Refresh the grid to reflect the deletion of the record
            DataGrid1.Refresh()
            myAccessCommand.Dispose() 'Release resources  
            myConnection.Close() ' Release connection
            ' The grid is reloaded and every field is cleared, so the deleted row's values do not
            ' stay on screen. Update waits for Add or a grid row, as its ID is gone.
            Load_Tissue()
            ButUpdate.Enabled = False
        Else
        End If
    End Sub

End Class
