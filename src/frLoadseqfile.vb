' This form links sequence files in the Sequences table to tissues. On load it fills the tissue
' combo box and lists files with TissueID 0 whose creation date starts with today's date. Adding a
' file writes the chosen tissue's ID into its TissueID, and removing one sets it back to 0. Both
' then reload the grid of files for the selected tissue. The grid click handler stores the clicked
' file name in the shared FileName field that removal uses, so a row should be clicked before
' removing.
Imports System.IO
Imports System.Data
Imports System.Data.OleDb
Public Class frLoadseqfile
    Inherits System.Windows.Forms.Form
    ' To load the sequence files to Database, you should enter path ( e.g , c:\strainbook\gene\)
    'the path should not contain any directory within it

    Dim ID As Integer
    Dim FileName As String
    ''' <summary>
    ''' DateSearch is the date prefix that Load_SequenceFile matches; it is refreshed from TxDate
    ''' before each reload of the list.
    ''' </summary>
    Dim D, DateSearch As String


    Private Sub frLoadseqfile_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        TxSearch.Text = ""
        ' The date alone, with no time, so that a short date leaves no hour digit in the search.
        D = Today
        Text2.Text = "*.*"
        ' Keeps at most the first ten characters of the date text, the same cut the query makes on
        ' DateCreated.
        DateSearch = Mid(Trim(D), 1, 10)
        TxDate.Text = DateSearch
        Call FillComboBox(Me.CbTissue, "Tissues", "Description") ' Load Tissue
        CbTissue.Text = ""

        Load_SequenceFile()

    End Sub

    Private Sub Load_SequenceFile()
        ' A failure in any later step is skipped, so the combo box may end up bound to an empty or
        ' missing table. ReportError is checked right after Fill.
        On Error Resume Next
        Dim adoDataAdapter As OleDbDataAdapter
        Dim adoDataSet As DataSet
        Dim SQLstring As String

        ' Load sequence file name to cbListFile
        Init()

        Dim myConnection As New OleDbConnection
        myConnection.ConnectionString = strConn

        ' The single ? is filled with DateSearch plus "%", so the match is a prefix test on the
        ' first ten characters of DateCreated. Only files still at TissueID 0 are listed.
        SQLstring = " SELECT FileName  FROM Sequences WHERE TissueID=0 AND Mid(trim(DateCreated),1,10) LIKE ?"
        adoDataAdapter = New OleDbDataAdapter(SQLstring, myConnection)
        adoDataAdapter.SelectCommand.Parameters.Add(New OleDbParameter("DateCreated", DateSearch + "%"))
        adoDataSet = New DataSet

        adoDataAdapter.Fill(adoDataSet, "sequences")
        ReportError()

        ' The table was filled as "sequences"; DataSet table lookup ignores case when only one
        ' such name exists, so "Sequences" finds it.
        Me.CbListFile.DataSource = adoDataSet.Tables("Sequences")
        Me.CbListFile.DisplayMember = ("FileName")
        CbListFile.Refresh()
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Me.Hide()
    End Sub

    Private Sub ButAddFile_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButAddFile.Click
        Dim mycommand As OleDbCommand
        Dim strSQL As String
        Dim strID As String

        ' find tissue ID to add 
        strID = getID("tissues", "tissueID", "Description", Me.CbTissue.Text)

        If Len(strID) > 0 Then
            ID = CInt(strID)
        Else
            ' With no tissue chosen, the update writes 0, the same value that unlinks a file.
            ID = 0
        End If

        DateSearch = Mid(Trim(TxDate.Text), 1, 10)

        Call OpenConn()
        ' ID is joined in as integer text. The file name goes through the positional ? parameter;
        ' OleDb matches parameters by order, not by name.
        strSQL = ("UPDATE Sequences SET TissueID = " + ID.ToString + " WHERE FileName=?")
        mycommand = New OleDb.OleDbCommand(strSQL)
        mycommand.Parameters.Add(New OleDbParameter("FileName", CbListFile.Text))
        mycommand.Connection = myConnection
        mycommand.ExecuteNonQuery()

        ' Shows the files now linked to the selected tissue, including the one just added.
        Load_DataGrid()
        DataGrid1.Refresh()

    End Sub
    ''' <summary>
    ''' Runs the same query and binding as CbTissue_SelectedIndexChanged, so a change to one should
    ''' be mirrored in the other.
    ''' </summary>
    Private Sub Load_DataGrid()
        On Error Resume Next
        Dim myConnection As OleDbConnection
        Dim SQLstring As String
        Dim strID As String
        Dim adoDataAdapter As OleDbDataAdapter
        Dim adoDataSet As DataSet

        ' find tissue ID 
        strID = getID("tissues", "tissueID", "Description", Me.CbTissue.Text)

        If Len(strID) > 0 Then
            ID = CInt(strID)
        Else
            ID = -1
        End If
        SQLstring = ("SELECT FileName FROM Sequences WHERE TissueID= " + CStr(ID))
        Init()

        myConnection = New OleDbConnection
        myConnection.ConnectionString = strConn

        adoDataAdapter = New OleDbDataAdapter(SQLstring, myConnection)
        adoDataSet = New DataSet

        adoDataAdapter.Fill(adoDataSet, "sequences")
        DataGrid1.DataSource = adoDataSet.DefaultViewManager

        DataGrid1.DataMember = "Sequences"

        DataGrid1.Refresh()

    End Sub

    Private Sub ButRemoveFile_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButRemoveFile.Click
        Dim SQLstring As String
        Dim mycommand As OleDbCommand

        ' TissueID 0 returns the file to the unlinked list that Load_SequenceFile shows.
        ID = 0
        Call OpenConn()
        SQLstring = ("UPDATE Sequences SET TissueID = " + ID.ToString + " WHERE FileName=?")
        mycommand = New OleDb.OleDbCommand(SQLstring)
        ' FileName is set only by clicking a grid row; with no click it is still Nothing, sent as "".
        mycommand.Parameters.Add(New OleDbParameter("FileName", If(FileName, "")))
        mycommand.Connection = myConnection

        mycommand.ExecuteNonQuery()

        ' The grid reloads even if no row matched the file name.
        Call Load_DataGrid()

        DataGrid1.Refresh()
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        On Error Resume Next
        Dim i As Integer
        Dim count As Integer
        Dim path, myFiles As String

        List1.Items.Clear()
        path = Trim(TxSearch.Text)

        ' An empty path stops the search before FindFiles runs.
        If Len(path) = 0 Then
            MsgBox("You must enter the path")
            TxSearch.Focus()
            Exit Sub
        End If

        myFiles = Text2.Text
        ' i and count start at zero and are passed along; this handler does not read them
        ' afterwards.
        FindFiles(path, myFiles, i, count, List1)
        If Not ReportError() Then MsgBox("Loading sequence files into the Database... done!")
        List1.Visible = False
    End Sub

    Private Sub ButLoadListFile_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButLoadListFile.Click
        ' Re-reads the date box so an edited date filters the list.
        DateSearch = Mid(Trim(TxDate.Text), 1, 10)
        Load_SequenceFile()
    End Sub

    Private Sub CbTissue_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CbTissue.SelectedIndexChanged
        On Error Resume Next
        Dim adoDataAdapter As OleDbDataAdapter
        Dim adoDataSet As DataSet
        Dim SQLstring As String
        Dim strID As String
        Dim myConnection As OleDbConnection

        ' find tissue ID 
        strID = getID("tissues", "tissueID", "Description", Me.CbTissue.Text)

        If Len(strID) > 0 Then
            ID = CInt(strID)
        Else
            ID = -1
        End If
        SQLstring = ("SELECT FileName FROM Sequences WHERE TissueID= " + CStr(ID))
        Init()

        myConnection = New OleDbConnection
        myConnection.ConnectionString = strConn

        adoDataAdapter = New OleDbDataAdapter(SQLstring, myConnection)
        adoDataSet = New DataSet

        adoDataAdapter.Fill(adoDataSet, "sequences")
        DataGrid1.DataSource = adoDataSet.DefaultViewManager

        DataGrid1.DataMember = "Sequences"

        DataGrid1.Refresh()
    End Sub

    Private Sub DataGrid1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles DataGrid1.Click
        Dim selected As Boolean = False
        Dim i As Integer = 0
        On Error Resume Next
        ' Row count comes from the grid's current binding; if the grid is unbound, the error is
        ' skipped and rowCount stays 0.
        Dim rowCount As Integer = DataGrid1.BindingContext(DataGrid1.DataSource, DataGrid1.DataMember).Count
        ' Stops at the first selected row. Column 0 holds FileName because the grid query selects
        ' only that column.
        Do While selected = False And i < rowCount
            If DataGrid1.IsSelected(i) = True Then
                FileName = DataGrid1(i, 0)
                selected = True
            End If
            i = i + 1
        Loop
    End Sub

End Class
