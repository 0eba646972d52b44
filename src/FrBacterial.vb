''' <summary>
''' Lets the user browse, add, edit and delete rows of the Bacterial_Strains table through OleDb,
''' with a DataGrid listing every row and one text box per column. Loading the form fills the grid
''' and clears the boxes; clicking a selected grid row copies it into the boxes, stores its key in
''' ID and sets Mode to 1, while Add clears the boxes and sets Mode to 0. ButUpdate then inserts a
''' row when Mode is 0, or updates the row whose BacterialID equals ID when Mode is 1. Delete
''' removes the row keyed by ID and reloads the grid. The handlers share Mode, ID and myConnection,
''' which is opened through OpenConn and closed at the end of the update and delete paths.
''' </summary>
Public Class FrBacterial

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call

    End Sub

    ''' <summary>
    ''' Bitmap currently shown in img; ShowMyImage disposes the previous one before loading the
    ''' next.
    ''' </summary>
    Dim MyImage As System.Drawing.Bitmap

    ''' <summary>
    ''' BacterialID of the row last clicked in the grid, or last saved; update and delete use it as
    ''' the WHERE value, so renaming an ID in the text box still finds the stored row.
    ''' </summary>
    Dim ID As String
    ''' <summary>
    ''' 0 makes Update insert a new row, 1 makes it update the row keyed by ID; only ButAdd_Click
    ''' and DataGrid1_Click set it.
    ''' </summary>
    Dim Mode As Integer

    Private Sub Label7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label7.Click

    End Sub

    Private Sub Label3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label3.Click

    End Sub

    Private Sub TxImgPath_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxImgPath.TextChanged

    End Sub

    Private Sub Label6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label6.Click

    End Sub

    Private Sub TxGenus_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxGenus.TextChanged

    End Sub

    ''' <summary>
    ''' Rebinds the grid to a fresh read of the whole table and clears every box, including
    ''' Location, which Flush would set to its default instead.
    ''' </summary>
    Private Sub Load_Bacterial()

        ' Errors are not raised, so each failing step is skipped and the next one runs;
        ' ReportError is called after Fill, but its result is ignored here, so the grid is bound
        ' and the boxes cleared either way.
        On Error Resume Next

        Init()
        Dim BacterialConnection As New OleDb.OleDbConnection()
        BacterialConnection.ConnectionString = strConn
        Dim MyDataSet1 As New DataSet()
        ' The column order of this SELECT fixes the grid column indexes 0 to 9 that
        ' DataGrid1_Click reads and that Update writes back, so reordering it breaks both.
        Dim myOleDbDataAdapter As New OleDb.OleDbDataAdapter("Select BacterialID,Genus, Strain, Species,PreservedForm, Location,datecollected,Source,Imagepath,description from Bacterial_Strains", BacterialConnection)
        myOleDbDataAdapter.Fill(MyDataSet1, "Bacterial_Strains")
        ReportError()
        ' DefaultViewManager together with DataMember makes the grid show the Bacterial_Strains
        ' table of the dataset.
        DataGrid1.DataSource = MyDataSet1.DefaultViewManager
        DataGrid1.ColumnHeadersVisible = True
        DataGrid1.DataMember = "Bacterial_Strains"
        DataGrid1.Refresh()
        TxBacterialID.Text = ""
        TxGenus.Text = ""
        TxStrain.Text = ""
        TxSpecies.Text = ""
        TxPreservedForm.Text = ""
        TxLocation.Text = ""
        TxDateCollected.Text = ""
        TxSource.Text = ""
        Tximagepath.Text = ""
        TxDescription.Text = ""
    End Sub

    ''' <summary>
    ''' Tooltips are attached first, then the grid is filled.
    ''' </summary>
    Private Sub FrBacterial_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ShowToolTip()
        Load_Bacterial()
    End Sub

    Private Sub ButUpdate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButUpdate.Click
        On Error Resume Next
        OpenConn()
        Dim sql As String
        ' Neither block changes Mode, so exactly one of the two blocks runs for a given click.
        If Mode = 0 Then
            If TxBacterialID.Text = "" Then
                MsgBox("Bacterial ID can not be left blank, pls enter Bacterial ID")
                TxBacterialID.Focus()
                Exit Sub
            End If
            ' OleDb binds the ? placeholders by the order in which parameters are added, not by
            ' their names, so the AddWithValue calls below must follow this column list.
            sql = "INSERT INTO Bacterial_Strains(BacterialID,Genus,Strain,Species,PreservedForm,Location,DateCollected,Source, ImagePath, Description) VALUES (?,?,?,?,?,?,?,?,?,?)"
            Dim cmd_add As OleDb.OleDbCommand
            cmd_add = New OleDb.OleDbCommand(sql, myConnection)
            cmd_add.Connection = myConnection
            cmd_add.Parameters.AddWithValue("@BacterialID", TxBacterialID.Text)
            cmd_add.Parameters.AddWithValue("@Genus", TxGenus.Text)
            cmd_add.Parameters.AddWithValue("@Strain", TxStrain.Text)
            cmd_add.Parameters.AddWithValue("@Species", TxSpecies.Text)
            cmd_add.Parameters.AddWithValue("@PreservedForm", TxPreservedForm.Text)
            cmd_add.Parameters.AddWithValue("@Location", TxLocation.Text)
            cmd_add.Parameters.AddWithValue("@DateCollected", TxDateCollected.Text)
            cmd_add.Parameters.AddWithValue("@Source", TxSource.Text)
            cmd_add.Parameters.AddWithValue("@ImagePath", Tximagepath.Text)
            cmd_add.Parameters.AddWithValue("@Description", TxDescription.Text)
            cmd_add.ExecuteNonQuery()
            ' When ReportError returns True the handler leaves at once, before the grid reload and
            ' before the connection is closed.
            If ReportError() Then Exit Sub
            cmd_add.Dispose()
            Init()
            ' The grid is reloaded so the new row appears; unlike Load_Bacterial, the text boxes
            ' keep the values just saved.
            Dim MyDataSet1 As DataSet
            Dim myOleDbDataAdapter As OleDb.OleDbDataAdapter

            MyDataSet1 = New DataSet()
            myOleDbDataAdapter = New OleDb.OleDbDataAdapter("Select BacterialID,Genus, Strain, Species,PreservedForm, Location,datecollected,Source,Imagepath,description from Bacterial_Strains", myConnection)
            myOleDbDataAdapter.Fill(MyDataSet1, "Bacterial_Strains")
            DataGrid1.DataSource = MyDataSet1.DefaultViewManager
            DataGrid1.DataMember = "Bacterial_Strains"
            DataGrid1.ColumnHeadersVisible = True
            DataGrid1.Refresh()
            myOleDbDataAdapter.Dispose()
            MyDataSet1.Dispose()
            ' Another Update would store the same strain again, so it waits for Add or a grid row.
            ButUpdate.Enabled = False
        End If
        If Mode = 1 Then
            If TxBacterialID.Text = "" Then
                MsgBox("Bacterial ID can not be left blank, pls enter Bacterial ID")
                TxBacterialID.Focus()
                Exit Sub
            End If
            Dim sqlupdate As String
            ' Eleven placeholders: the first sets the key from the box and the last matches the
            ' stored key in ID, so clicking row B12 and typing B13 runs SET BacterialID='B13'
            ' WHERE BacterialID='B12'.
            sqlupdate = "UPDATE Bacterial_Strains SET BacterialID= ?, Genus= ?, Strain= ?, Species= ?, PreservedForm= ?, Location= ?, Datecollected= ?, Source= ?, ImagePath= ?, Description= ? WHERE BacterialID=?"
            Dim cmdUpdate As OleDb.OleDbCommand
            cmdUpdate = New OleDb.OleDbCommand(sqlupdate)
            cmdUpdate.Connection = myConnection
            cmdUpdate.Parameters.AddWithValue("@BacterialID", TxBacterialID.Text)
            cmdUpdate.Parameters.AddWithValue("@Genus", TxGenus.Text)
            cmdUpdate.Parameters.AddWithValue("@Strain", TxStrain.Text)
            cmdUpdate.Parameters.AddWithValue("@Species", TxSpecies.Text)
            cmdUpdate.Parameters.AddWithValue("@PreservedForm", TxPreservedForm.Text)
            cmdUpdate.Parameters.AddWithValue("@Location", TxLocation.Text)
            cmdUpdate.Parameters.AddWithValue("@Datecollected", TxDateCollected.Text)
            cmdUpdate.Parameters.AddWithValue("@Source", TxSource.Text)
            cmdUpdate.Parameters.AddWithValue("@ImagePath", Tximagepath.Text)
            cmdUpdate.Parameters.AddWithValue("@Description", TxDescription.Text)
            ' The differing name does not matter, because it binds to the eleventh ? by position;
            ' If(ID, "") sends an empty string rather than Nothing when no row was ever picked.
            cmdUpdate.Parameters.AddWithValue("@OldBacterialID", If(ID, ""))
            cmdUpdate.ExecuteNonQuery()
            If ReportError() Then Exit Sub
            ' The row is now stored under the Bacterial ID in the box.
            ID = TxBacterialID.Text

            ' The current grid row is patched in place instead of being reloaded, which keeps the
            ' grid position; this relies on CurrentRowIndex still being the row that was clicked,
            ' and the indexes follow the SELECT order.
            DataGrid1.Item(DataGrid1.CurrentRowIndex, 0) = TxBacterialID.Text
            DataGrid1.Item(DataGrid1.CurrentRowIndex, 1) = TxGenus.Text
            DataGrid1.Item(DataGrid1.CurrentRowIndex, 2) = TxStrain.Text
            DataGrid1.Item(DataGrid1.CurrentRowIndex, 3) = TxSpecies.Text
            DataGrid1.Item(DataGrid1.CurrentRowIndex, 4) = TxPreservedForm.Text
            DataGrid1.Item(DataGrid1.CurrentRowIndex, 5) = TxLocation.Text
            DataGrid1.Item(DataGrid1.CurrentRowIndex, 6) = TxDateCollected.Text
            DataGrid1.Item(DataGrid1.CurrentRowIndex, 7) = TxSource.Text
            DataGrid1.Item(DataGrid1.CurrentRowIndex, 8) = Tximagepath.Text
            DataGrid1.Item(DataGrid1.CurrentRowIndex, 9) = TxDescription.Text
            cmdUpdate.Dispose()
        End If
        ' Reached on both mode paths when the command succeeded; the early Exit Sub paths return
        ' before it.
        myConnection.Close()

    End Sub

    Private Sub Label5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label5.Click

    End Sub

    Private Sub Label1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label1.Click

    End Sub

    Private Sub Label2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label2.Click

    End Sub

    Private Sub ButQuit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButQuit.Click
        ' Hiding rather than closing keeps this instance, with its Mode, ID and grid contents, for
        ' the next time it is shown.
        Me.Hide()
    End Sub

    Private Sub Label8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label8.Click

    End Sub

    Private Sub TxBacterialID_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxBacterialID.TextChanged

    End Sub

    Private Sub TxDateCollected_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxDateCollected.TextChanged

    End Sub

    Private Sub DataGrid1_Navigate(ByVal sender As Object, ByVal ne As System.Windows.Forms.NavigateEventArgs) Handles DataGrid1.Navigate

    End Sub

    Private Sub TxLocation_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxLocation.TextChanged

    End Sub

    Private Sub TxStrain_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxStrain.TextChanged

    End Sub

    Private Sub TxSpecies_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxSpecies.TextChanged

    End Sub

    Private Sub Label4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label4.Click

    End Sub

    ''' <summary>
    ''' Same reset as ButAdd_Click, including the default location with its surrounding spaces, but
    ''' it changes neither Mode nor the buttons.
    ''' </summary>
    Private Sub Flush()
        TxBacterialID.Text = ""
        TxGenus.Text = ""
        TxStrain.Text = ""
        TxSpecies.Text = ""
        TxPreservedForm.Text = ""
        TxLocation.Text = " -80 Freezer "
        TxDateCollected.Text = ""
        TxSource.Text = ""
        Tximagepath.Text = ""
        TxDescription.Text = ""
    End Sub

    ''' <summary>
    ''' Delays are in milliseconds: a tip appears after 1 s, stays for 5 s and takes 0.5 s to move
    ''' to another label; ShowAlways shows tips even when the form is not active.
    ''' </summary>
    Private Sub ShowToolTip()
        Dim myToolTip As New ToolTip()
        myToolTip.AutoPopDelay = 5000
        myToolTip.InitialDelay = 1000
        myToolTip.ReshowDelay = 500
        myToolTip.ShowAlways = True

        ' Set up the ToolTip text for the Object.
        myToolTip.SetToolTip(Label1, "Name given to bacterial sample isolated")
        myToolTip.SetToolTip(Label2, "Taxonomic group containing one or more species")
        myToolTip.SetToolTip(Label3, "a lineage or race (breed, variety, etc )")
        myToolTip.SetToolTip(Label5, "What medium can the isolate be grown on eg. PDA,LB, GNSA etc. for removing contaminating strains")
        myToolTip.SetToolTip(Label6, "Location of Glycerol Stocks")
        myToolTip.SetToolTip(Label7, "Date purified (Date of So)")
        myToolTip.SetToolTip(Label8, "Where sample came from (was it a plant endophyte? If so, what genus and species was it isolated from? Did it come from soil ? water?)")
        myToolTip.SetToolTip(Label10, "Where image of bacteria is located (ie. Gram stain slides or pics in Microbiology folder, etc.)")
        myToolTip.SetToolTip(Label9, "Any further information needed on this particular strain... Include comments such as how long the stocks take to appear on agar media, approximate doubling time, other media the strain is known to grow on, etc.")

    End Sub

    ''' <summary>
    ''' Prepares an insert: fresh boxes, focus on the key, Update enabled and Mode 0, while ID keeps
    ''' its last value because insert does not use it.
    ''' </summary>
    Private Sub ButAdd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButAdd.Click
        TxBacterialID.Text = ""
        TxGenus.Text = ""
        TxStrain.Text = ""
        TxSpecies.Text = ""
        TxPreservedForm.Text = ""
        TxLocation.Text = " -80 Freezer "
        TxDateCollected.Text = ""
        TxSource.Text = ""
        Tximagepath.Text = ""
        TxDescription.Text = ""
        TxBacterialID.Focus()
        ButUpdate.Enabled = True
        Mode = 0
    End Sub

    Private Sub DataGrid1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DataGrid1.Click
        Dim row As Integer
        Dim find As Boolean = False
        ' Add mode until a selected row is found: a click on a cell alone selects no row and leaves
        ' the cleared fields for a new strain.
        Mode = 0
        ButDelete.Enabled = False
        row = 0
        ' Fields start cleared, so a cell whose read fails leaves its box empty; an empty location
        ' is read as empty, not as the default location.
        Flush()
        On Error Resume Next
        ' Number of rows in the bound table, taken from the grid's binding manager, which bounds
        ' the scan below.
        Dim rowCount As Integer = DataGrid1.BindingContext(DataGrid1.DataSource, DataGrid1.DataMember).Count
        ' The scan starts at row 0 and stops at the first selected row, so with several rows
        ' selected only the lowest index is loaded.
        While find = False And row < rowCount
            If DataGrid1.IsSelected(row) = True Then
                ID = DataGrid1.Item(row, 0)
                TxBacterialID.Text = DataGrid1.Item(row, 0)
                TxGenus.Text = DataGrid1.Item(row, 1)
                TxStrain.Text = DataGrid1.Item(row, 2)
                TxSpecies.Text = DataGrid1.Item(row, 3)
                TxPreservedForm.Text = DataGrid1.Item(row, 4)
                TxLocation.Text = DataGrid1.Item(row, 5).ToString()
                TxDateCollected.Text = DataGrid1.Item(row, 6)
                TxSource.Text = DataGrid1.Item(row, 7)
                Tximagepath.Text = ""
                Tximagepath.Text = DataGrid1.Item(row, 8)
                TxDescription.Text = DataGrid1.Item(row, 9)
                ' With an empty path the picture box keeps whatever image it showed before.
                If Len(Tximagepath.Text) > 0 Then
                    ' If the file cannot be loaded, the error returns to this handler, which
                    ' resumes after the call, so the row still loads and Mode still becomes 1.
                    ShowMyImage(Tximagepath.Text, 192, 128, True)
                Else
                End If
                ' From here on Update runs the UPDATE keyed by ID rather than an insert.
                Mode = 1
                ButUpdate.Enabled = True
                ButDelete.Enabled = True
                find = True
            End If
            row = row + 1
        End While
        Exit Sub
    End Sub

    Private Sub ButDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButDelete.Click
        Dim ans As MsgBoxResult
        On Error Resume Next
        ' DefaultButton2 makes No the default, so pressing Enter does not delete.
        ans = (MsgBox("Do you  really want to delete the bacterial :" & ID & " ?", MsgBoxStyle.YesNo + MsgBoxStyle.Critical + MsgBoxStyle.DefaultButton2, "Delete Comfirmation"))
        If ans = MsgBoxResult.Yes Then
            ' strSQL is not declared in this method, so the statement goes into a variable shared
            ' beyond this handler.
            strSQL = "DELETE FROM Bacterial_Strains  WHERE BacterialID=?"
            OpenConn()
            Dim cmdDelete As OleDb.OleDbCommand
            cmdDelete = New OleDb.OleDbCommand(strSQL)
            cmdDelete.Connection = myConnection
            ' Deletes by the key stored at the last grid click or save, not by the text now in the
            ' box.
            cmdDelete.Parameters.AddWithValue("@BacterialID", If(ID, ""))
            cmdDelete.ExecuteNonQuery()
            If ReportError() Then Exit Sub
            DataGrid1.Refresh()
            cmdDelete.Dispose()
            myConnection.Close()
            ' Reloads the grid and clears the text boxes; ID keeps the deleted value, so Update
            ' waits for Add or a grid row.
            Call Load_Bacterial()
            ButUpdate.Enabled = False
        Else
            Exit Sub
        End If
    End Sub

    ''' <summary>
    ''' Loads the file into a new Bitmap and fits it, through StretchImage, into a client area of
    ''' xSize by ySize pixels; b chooses between showing the box and disposing the bitmap, and the
    ''' only caller shown passes True.
    ''' </summary>
    Sub ShowMyImage(ByVal fileToDisplay As String, ByVal xSize As Integer, ByVal ySize As Integer, ByVal b As Boolean)
        ' The previous bitmap is released before it is replaced, so repeated clicks do not keep
        ' every image loaded.
        If Not (MyImage Is Nothing) Then MyImage.Dispose()
        img.SizeMode = PictureBoxSizeMode.StretchImage
        MyImage = New Bitmap(fileToDisplay)
        img.ClientSize = New Size(xSize, ySize)
        img.Image = MyImage
        If b = False Then
            MyImage.Dispose()
        Else
            img.Show()
        End If
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        ' Cancel leaves the path as it is.
        If OpenFileDialog1.ShowDialog() <> DialogResult.OK Then Exit Sub
        ' Only the path is stored, trimmed of surrounding spaces; the picture is not loaded here,
        ' because ShowMyImage runs only from a grid click.
        Tximagepath.Text = Trim(OpenFileDialog1.FileName)
    End Sub

End Class
