''' <summary>
''' A Windows form for browsing, adding, editing and deleting rows of the Fungal_Isolates table,
''' shown in DataGrid1 with one input control per column. Load_Fungal fills the grid and clears the
''' inputs. A grid click copies the selected row into the inputs and switches to edit mode. Add
''' clears the inputs for a new isolate. ButUpdate_Click then inserts or updates according to Mode,
''' and delete removes the row matching ID and reloads. Mode and ID are the state these handlers
''' share, and every database command goes through myConnection after OpenConn.
''' </summary>
Public Class FrFungal

    Public Sub New()
        MyBase.New()
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' 0 means add and 1 means edit; ButUpdate_Click branches on this value. As an Integer it
    ''' starts at 0, so the form opens in add mode until a grid row is picked.
    ''' </summary>
    Dim Mode As Integer
    ''' <summary>
    ''' This is the key of the record loaded from the grid, or last saved. It is used as the WHERE
    ''' value for update and delete.
    ''' </summary>
    Dim ID As String
    ''' <summary>
    ''' Tooltips are attached once per load, then the grid and the inputs are filled.
    ''' </summary>
    Private Sub FrFungal_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ShowToolTip()
        Load_Fungal()
    End Sub

    ''' <summary>
    ''' With On Error Resume Next, a failing step is skipped rather than thrown; ReportError after
    ''' Fill is where a load failure surfaces.
    ''' </summary>
    Private Sub Load_Fungal()
        On Error Resume Next

        Init()

        Dim myConnection As New OleDb.OleDbConnection
        myConnection.ConnectionString = strConn

        ' The column order here fixes grid indices 0 to 11, with ID at 0 and Comments at 11.
        ' DataGrid1_Click reads by these indices and ButUpdate_Click writes by them, so reordering
        ' the SELECT means changing both.
        Dim DataAdapter1 As New System.Data.OleDb.OleDbDataAdapter("Select ID,Available,DateIsolate,Genus,Species,CultureMedium,FreezeDriedStocks,GlycerolStocks,DriedAgarStocks,MacroscopicAppearance,MicroscopicCharacters,Comments from Fungal_Isolates", myConnection)

        Dim DB As New DataSet()

        DataAdapter1.Fill(DB, "Fungal_Isolates")
        ReportError()

        ' Binding the view manager and naming the table in DataMember makes the grid show that
        ' table directly instead of a list of tables.
        DataGrid1.DataSource = DB.DefaultViewManager
        DataGrid1.DataMember = "Fungal_Isolates"
        DataGrid1.ColumnHeadersVisible = True

        DataGrid1.Refresh()

        TxID.Text = ""
        CkAvailable.Checked = True
        TxDateIsolate.Text = ""
        TxGenus.Text = ""
        TxSpecies.Text = ""
        ' The list is emptied first so each reload, including the one after a delete, starts fresh
        ' rather than appending the media again.
        cbCultureMedium.Items.Clear()
        FillComboBox(Me.cbCultureMedium, "cbCultureMedium", "CultureMedium")
        cbCultureMedium.Text = ""
        TxFreezeDriedStocks.Text = ""
        TxGlycerolStocks.Text = ""
        TxDriedAgarStocks.Text = ""
        TxMAcroscopicAppearance.Text = ""
        TxMicroscopicAppearance.Text = ""
        TxComment.Text = ""

    End Sub

    ''' <summary>
    ''' The handler scans rows from 0 and stops at the first selected one. Example: with five rows
    ''' and row 2 selected, rows 0 and 1 are passed, row 2 fills the inputs, and flag ends the loop.
    ''' ButUpdate is not touched when no row is selected.
    ''' </summary>
    Private Sub DataGrid1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles DataGrid1.Click
        Dim i As Integer, flag As Boolean = False

        Flush()
        ' Add mode until a selected row is found: a click on a cell alone selects no row and leaves
        ' the cleared fields for a new isolate.
        Mode = 0
        ButDelete.Enabled = False
        i = 0

        ' If a cell cannot be converted for its control, that assignment is skipped and the
        ' control keeps the value Flush gave it.
        On Error Resume Next
        ' The count comes from the currency manager for the same source and member the grid is
        ' bound to, so it matches the rows shown.
        Dim rowCount As Integer = DataGrid1.BindingContext(DataGrid1.DataSource, DataGrid1.DataMember).Count
        Do Until flag Or i >= rowCount
            If DataGrid1.IsSelected(i) Then

                ' The key is kept apart from TxID so that editing the ID box still updates or
                ' deletes the row that was loaded.
                ID = DataGrid1.Item(i, 0)
                TxID.Text = DataGrid1.Item(i, 0)
                CkAvailable.Checked = DataGrid1.Item(i, 1)
                TxDateIsolate.Text = DataGrid1.Item(i, 2)
                TxGenus.Text = DataGrid1.Item(i, 3)
                TxSpecies.Text = DataGrid1.Item(i, 4)
                cbCultureMedium.Text = DataGrid1.Item(i, 5)
                TxFreezeDriedStocks.Text = DataGrid1.Item(i, 6)
                TxGlycerolStocks.Text = DataGrid1.Item(i, 7)
                TxDriedAgarStocks.Text = DataGrid1.Item(i, 8)
                TxMAcroscopicAppearance.Text = DataGrid1.Item(i, 9)
                TxMicroscopicAppearance.Text = DataGrid1.Item(i, 10)
                TxComment.Text = DataGrid1.Item(i, 11)
                Mode = 1 ' Set Edit Mode
                ButUpdate.Enabled = True
                ButDelete.Enabled = True
                flag = True
            End If
            i = i + 1
        Loop
    End Sub

    Private Sub ButQuit_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ButQuit.Click
        ' Hiding keeps this instance and its Mode and ID for the next time the form is shown.
        Me.Hide()
    End Sub

    ''' <summary>
    ''' Delete is disabled because the cleared inputs match no stored row.
    ''' </summary>
    Private Sub ButAdd_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ButAdd.Click
        TxID.Text = ""
        CkAvailable.Checked = True
        TxDateIsolate.Text = ""
        TxGenus.Text = ""
        TxSpecies.Text = ""
        cbCultureMedium.Text = ""
        TxFreezeDriedStocks.Text = ""
        TxGlycerolStocks.Text = ""
        TxDriedAgarStocks.Text = ""
        TxMAcroscopicAppearance.Text = ""
        TxMicroscopicAppearance.Text = ""
        TxComment.Text = ""
        ButUpdate.Enabled = True
        ButDelete.Enabled = False
        Mode = 0  'add mode
        TxID.Focus()
    End Sub

    ''' <summary>
    ''' Only the inputs are reset; Mode and the buttons are left for the caller to set.
    ''' </summary>
    Private Sub Flush()
        TxID.Text = ""
        CkAvailable.Checked = True
        TxDateIsolate.Text = ""
        TxGenus.Text = ""
        TxSpecies.Text = ""
        cbCultureMedium.Text = ""
        TxFreezeDriedStocks.Text = ""
        TxGlycerolStocks.Text = ""
        TxDriedAgarStocks.Text = ""
        TxMAcroscopicAppearance.Text = ""
        TxMicroscopicAppearance.Text = ""
        TxComment.Text = ""
    End Sub

    ''' <summary>
    ''' Delays are in milliseconds: a tip appears after 1 second of hovering, stays for 5 seconds,
    ''' and takes 0.5 seconds to switch between labels.
    ''' </summary>
    Private Sub ShowToolTip()
        Dim toolTip1 As New ToolTip()

        ' Set up the delays for the ToolTip.
        toolTip1.AutoPopDelay = 5000
        toolTip1.InitialDelay = 1000
        toolTip1.ReshowDelay = 500
        ' Force the ToolTip text to be displayed whether or not the form is active.
        toolTip1.ShowAlways = True

        ' Set up the ToolTip text for the Objects.
        toolTip1.SetToolTip(Me.Label1, "Name or number used to identify the strain")
        toolTip1.SetToolTip(Me.Label4, "Taxonomic group containing one or more species")
        toolTip1.SetToolTip(Me.Label5, "Taxonomic group whose members can interbreed")
        toolTip1.SetToolTip(Me.Label6, "What medium can the isolate be grown on eg. PDA,LB, GNSA etc. for removing contaminating strains")
        toolTip1.SetToolTip(Me.Label2, "Check if the sample is available in storage. Remove checkmark whenever you use the last of a sample")
        toolTip1.SetToolTip(Me.Label7, "Location stored and date the stock was prepared")
        toolTip1.SetToolTip(Me.Label9, "location stored and date the stock was prepared")
        toolTip1.SetToolTip(Me.Label10, "What fungal tissue looked like without the aid of magnifying")
        toolTip1.SetToolTip(Me.Label11, "How fungus looked under microscope")
        toolTip1.SetToolTip(Me.Label12, "Any further information needed on this particular fungus. Include comments such as how long the stocks take to produce hyphae on agar media, and any alternative media that the fungus is known to grow on")
    End Sub

    Private Sub ButUpdate_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ButUpdate.Click
        ' A failed command is reported after it runs, and the grid is then left as it was.
        On Error Resume Next

        ' Perform field validation before updating database. 

        OpenConn()
        ' Only the ID is required; every other field may be stored blank.
        If Mode = 0 Then ' Add Mode
            If TxID.Text = "" Then
                MsgBox("Fungal ID can not be left blank, pls enter Fungal ID")
                TxID.Focus()
                Exit Sub
            End If

            'Add fungal to database
            Dim sql As String, oCmd As OleDb.OleDbCommand
            ' OLE DB placeholders are positional, so the AddWithValue calls below must follow this
            ' column list exactly. The "?" names play no part in matching.
            sql = "INSERT INTO Fungal_Isolates(ID,Available,DateIsolate,Genus,Species,CultureMedium,FreezeDriedStocks,GlycerolStocks,DriedAgarStocks,MAcroscopicAppearance, MicroscopicCharacters, Comments) VALUES (?,?,?,?,?,?,?,?,?,?,?,?)"
            oCmd = New OleDb.OleDbCommand(sql, myConnection)
            oCmd.Parameters.AddWithValue("?", TxID.Text)
            oCmd.Parameters.AddWithValue("?", CkAvailable.Checked())
            oCmd.Parameters.AddWithValue("?", TxDateIsolate.Text)
            oCmd.Parameters.AddWithValue("?", TxGenus.Text)
            oCmd.Parameters.AddWithValue("?", TxSpecies.Text)
            oCmd.Parameters.AddWithValue("?", cbCultureMedium.Text)
            oCmd.Parameters.AddWithValue("?", TxFreezeDriedStocks.Text)
            oCmd.Parameters.AddWithValue("?", TxGlycerolStocks.Text)
            oCmd.Parameters.AddWithValue("?", TxDriedAgarStocks.Text)
            oCmd.Parameters.AddWithValue("?", TxMAcroscopicAppearance.Text)
            oCmd.Parameters.AddWithValue("?", TxMicroscopicAppearance.Text)
            oCmd.Parameters.AddWithValue("?", TxComment.Text)

            oCmd.Connection = myConnection
            oCmd.ExecuteNonQuery()
            ' On failure the handler stops here, leaving the grid and the Update button as they
            ' were.
            If ReportError() Then Exit Sub
            oCmd.Dispose()
            Init() ' Refresh Database Connection


            ' The grid is rebuilt from the same SELECT so the new row appears with the column
            ' indices the click handler expects.
            Dim DataAdapter1 As New OleDb.OleDbDataAdapter("Select ID,Available,DateIsolate,Genus,Species,CultureMedium,FreezeDriedStocks,GlycerolStocks,DriedAgarStocks,MacroscopicAppearance,MicroscopicCharacters,Comments from Fungal_Isolates", myConnection)
            Dim DB As New DataSet()

            DataAdapter1.Fill(DB, "Fungal_Isolates")
            DataGrid1.DataSource = DB.DefaultViewManager
            DataGrid1.DataMember = "Fungal_Isolates"
            DataGrid1.ColumnHeadersVisible = True
            DataGrid1.Refresh()
            DataAdapter1.Dispose()
            DB.Dispose()
            ' Another Update would store the same isolate again, so it waits for Add or a grid row.
            ButUpdate.Enabled = False
        End If

        ' This is a separate If rather than ElseIf; the add branch leaves Mode at 0, so one click
        ' never runs both branches.
        If Mode = 1 Then ' Edit Mode
            If TxID.Text = "" Then
                MsgBox("Fungal ID can not be left blank, pls enter Fungal ID")
                TxID.Focus()
                Exit Sub
            End If

            'Modify Current fungal record while in Edit Mode,Update button is enabled.
            Dim sql As String, oCmd As OleDb.OleDbCommand
            ' The command takes thirteen values: the first twelve fill SET in order, and the last
            ' matches WHERE against the stored ID. Example: a row loaded as F12 and retyped as
            ' F12a runs SET ID=F12a WHERE ID=F12, which renames the row.
            sql = "UPDATE Fungal_Isolates SET ID= ?, Available= ?,  DateIsolate=?, Genus=?, Species= ?, CultureMedium= ?, FreezeDriedStocks= ?, GlycerolStocks=?, DriedAgarStocks=?, MAcroscopicAppearance=?, MicroscopicCharacters=?,Comments=? WHERE ID=?"
            oCmd = New OleDb.OleDbCommand(sql)
            oCmd.Connection = myConnection
            oCmd.Parameters.AddWithValue("?", TxID.Text)
            oCmd.Parameters.AddWithValue("?", CkAvailable.Checked())
            oCmd.Parameters.AddWithValue("?", TxDateIsolate.Text)
            oCmd.Parameters.AddWithValue("?", TxGenus.Text)
            oCmd.Parameters.AddWithValue("?", TxSpecies.Text)
            oCmd.Parameters.AddWithValue("?", cbCultureMedium.Text)
            oCmd.Parameters.AddWithValue("?", TxFreezeDriedStocks.Text)
            oCmd.Parameters.AddWithValue("?", TxGlycerolStocks.Text)
            oCmd.Parameters.AddWithValue("?", TxDriedAgarStocks.Text)
            oCmd.Parameters.AddWithValue("?", TxMAcroscopicAppearance.Text)
            oCmd.Parameters.AddWithValue("?", TxMicroscopicAppearance.Text)
            oCmd.Parameters.AddWithValue("?", TxComment.Text)
            oCmd.Parameters.AddWithValue("?", ID)
            oCmd.ExecuteNonQuery()
            If ReportError() Then Exit Sub
            ' The row is now stored under the ID in the box.
            ID = TxID.Text

            ' The current grid row is changed in place instead of reloading, using the same
            ' indices as the SELECT.
            DataGrid1.Item(DataGrid1.CurrentRowIndex, 0) = TxID.Text
            DataGrid1.Item(DataGrid1.CurrentRowIndex, 1) = CkAvailable.Checked()
            DataGrid1.Item(DataGrid1.CurrentRowIndex, 2) = TxDateIsolate.Text
            DataGrid1.Item(DataGrid1.CurrentRowIndex, 3) = TxGenus.Text
            DataGrid1.Item(DataGrid1.CurrentRowIndex, 4) = TxSpecies.Text
            DataGrid1.Item(DataGrid1.CurrentRowIndex, 5) = cbCultureMedium.Text
            DataGrid1.Item(DataGrid1.CurrentRowIndex, 6) = TxFreezeDriedStocks.Text
            DataGrid1.Item(DataGrid1.CurrentRowIndex, 7) = TxGlycerolStocks.Text
            DataGrid1.Item(DataGrid1.CurrentRowIndex, 8) = TxDriedAgarStocks.Text
            DataGrid1.Item(DataGrid1.CurrentRowIndex, 9) = TxMAcroscopicAppearance.Text
            DataGrid1.Item(DataGrid1.CurrentRowIndex, 10) = TxMicroscopicAppearance.Text
            DataGrid1.Item(DataGrid1.CurrentRowIndex, 11) = TxComment.Text
            oCmd.Dispose()
        End If
        myConnection.Close() 'Close connection to database

    End Sub

    ''' <summary>
    ''' No is the default button (DefaultButton2), so pressing Enter does not delete. The row
    ''' removed is the one matching ID, not the text in TxID.
    ''' </summary>
    Private Sub ButDelete_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ButDelete.Click
        On Error Resume Next
        Dim msg As String = "Do you  really want to delete the Fungal ID :" & ID & " ?"
        Dim ans As MsgBoxResult = MsgBox(msg, MsgBoxStyle.DefaultButton2 + MsgBoxStyle.Critical + MsgBoxStyle.YesNo, "Delete Comfirmation")
        Dim oCmd As OleDb.OleDbCommand
        If ans = MsgBoxResult.Yes Then ' User chose "yes"
            strSQL = "DELETE FROM Fungal_Isolates  WHERE ID=?"
            OpenConn()
            oCmd = New OleDb.OleDbCommand(strSQL)
            oCmd.Connection = myConnection
            oCmd.Parameters.AddWithValue("?", ID)
            oCmd.ExecuteNonQuery()
            If ReportError() Then Exit Sub
            DataGrid1.Refresh()
            oCmd.Dispose()
            myConnection.Close()

            ' Reloading drops the deleted row from the grid, clears the fields and refills the
            ' medium list. Update waits for Add or a grid row, as its ID is gone.
            Load_Fungal()
            ButUpdate.Enabled = False
        Else ' User chose No

        End If
    End Sub


End Class
