' A form for viewing and editing the primer_sequences table through a grid and three text boxes. A
' grid click copies the selected row into the boxes and sets Mode, which ButUpdate_Click reads to
' choose between INSERT and UPDATE. The ID field carries the picked row's key from the click to
' the UPDATE and DELETE statements. After an insert or a delete the grid is refilled from a fresh
' query into a new DataSet. Each ? parameter is bound in the order its statement lists it, since
' OleDb matches parameters by position, not by name.
Imports System.Data.OleDb
Partial Class FrPrimerSeq
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Mode decides what Update does: 0 inserts a new row, 1 edits the selected row; a confirmed
    ''' Delete sets 2, and Update then does nothing.
    ''' </summary>
    Dim Mode As Integer
    Dim strSQL As String
    ''' <summary>
    ''' Holds the Primer ID as it was when the row was picked or last saved, so Update and Delete can
    ''' still find that row after the ID box is edited.
    ''' </summary>
    Dim ID As String


    Private Sub FrPrimerSeq_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Load_PrimerSeq()
    End Sub
    ''' <summary>
    ''' Under On Error Resume Next a failing statement is skipped and the next one runs, so the grid
    ''' is still rebound and the boxes cleared even if Fill fails.
    ''' </summary>
    Private Sub Load_PrimerSeq()
        On Error Resume Next
        Dim MyAdapter2 As OleDbDataAdapter
        Dim DTSet2 As DataSet
        Init()
        Dim MyConnection2 As New OleDbConnection
        ' The connection is not opened here, because OleDbDataAdapter.Fill opens a closed
        ' connection itself and closes it again afterwards.
        MyConnection2.ConnectionString = strConn
        ' The sequence column name needs brackets because it holds spaces and a quote mark.
        MyAdapter2 = New OleDbDataAdapter("Select PrimerID,[5' to 3' sequence], Reference from primer_sequences", MyConnection2)
        DTSet2 = New DataSet
        ' The table name must match DataGrid1.DataMember, set again after each new DataSource, or
        ' the grid shows no rows.
        MyAdapter2.Fill(DTSet2, "Primer_sequences")
        ReportError()
        DataGrid1.DataSource = DTSet2.DefaultViewManager
        DataGrid1.DataMember = "Primer_sequences"
        DataGrid1.ColumnHeadersVisible = True
        TxPrimerID.Text = ""
        TxSequence.Text = ""
        TxReference.Text = ""
        DataGrid1.Refresh()
    End Sub

    ''' <summary>
    ''' Hiding rather than closing keeps this form instance, so showing it again does not raise
    ''' Load, and the grid is not requeried.
    ''' </summary>
    Private Sub ButQuit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButQuit.Click
        Me.Hide()
    End Sub

    Private Sub DataGrid1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles DataGrid1.Click
        Dim row As Integer
        Dim done As Boolean
        done = False
        ' Add mode until a selected row is found: a click on a cell alone selects no row and leaves
        ' the cleared fields for a new primer.
        Mode = 0
        ButDelete.Enabled = False
        row = 0
        Flush()

        On Error Resume Next
        ' The count comes from the currency manager for the same DataSource and DataMember pair,
        ' so it matches the rows the grid shows. For example, with 5 rows the loop checks rows 0
        ' to 4 and stops at the first selected one.
        Dim rowCount As Integer = DataGrid1.BindingContext(DataGrid1.DataSource, DataGrid1.DataMember).Count
        Do While done = False And row < rowCount
            If DataGrid1.IsSelected(row) = True Then
                ID = DataGrid1.Item(row, 0)
                TxPrimerID.Text = DataGrid1.Item(row, 0)
                ' If a cell is DBNull, its conversion to String fails and On Error Resume Next
                ' skips the assignment, so that box stays empty as Flush left it.
                TxSequence.Text = DataGrid1.Item(row, 1)
                TxReference.Text = DataGrid1.Item(row, 2)
                Mode = 1
                ButUpdate.Enabled = True
                ButDelete.Enabled = True
                done = True
            End If
            row = row + 1
        Loop

    End Sub

    ''' <summary>
    ''' The next Update inserts whatever is typed, and Delete stays off because no row key is
    ''' picked.
    ''' </summary>
    Private Sub ButAdd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButAdd.Click
        TxPrimerID.Text = ""
        TxSequence.Text = ""
        TxReference.Text = ""
        TxPrimerID.Focus()
        ButUpdate.Enabled = True
        ButDelete.Enabled = False
        Mode = 0

    End Sub
    ''' <summary>
    ''' Clears the boxes as ButAdd_Click does, but leaves Mode and the buttons to the caller.
    ''' </summary>
    Private Sub Flush()
        TxPrimerID.Text = ""
        TxSequence.Text = ""
        TxReference.Text = ""
        TxPrimerID.Focus()
    End Sub

    Private Sub DataGrid1_Navigate(ByVal sender As Object, ByVal ne As System.Windows.Forms.NavigateEventArgs) Handles DataGrid1.Navigate

    End Sub

    ''' <summary>
    ''' Mode 2 matches neither branch, so after a confirmed Delete this only opens and closes the
    ''' connection.
    ''' </summary>
    Private Sub ButUpdate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButUpdate.Click
        On Error Resume Next

        Dim MyAdapter3 As OleDbDataAdapter
        Dim DTSet3 As DataSet
        Dim MyCommand3 As OleDbCommand
        Dim MyCommand2 As OleDbCommand

        OpenConn()
        If Mode = 0 Then
            'add the selection
            If TxPrimerID.Text = "" Then
                MsgBox("Primer ID can not be left blank, pls enter Primer ID")
                TxPrimerID.Focus()
                Exit Sub
            End If
            ' With no column list, the three values fill the table's columns in table order: ID,
            ' sequence, reference.
            strSQL = "INSERT INTO Primer_sequences VALUES (?,?,?)"
            MyCommand3 = New OleDbCommand(strSQL)
            MyCommand3.Parameters.AddWithValue("?", TxPrimerID.Text)
            MyCommand3.Parameters.AddWithValue("?", TxSequence.Text)
            MyCommand3.Parameters.AddWithValue("?", TxReference.Text)
            MyCommand3.Connection = myConnection
            MyCommand3.ExecuteNonQuery()
            If ReportError() Then Exit Sub
            MyCommand3.Dispose()
            Init()
            ' The inserted row is shown by requerying the whole table into a new DataSet rather
            ' than adding it to the grid's old one.
            MyAdapter3 = New OleDbDataAdapter("Select PrimerID,[5' to 3' sequence], Reference from primer_sequences", myConnection)
            DTSet3 = New DataSet
            MyAdapter3.Fill(DTSet3, "Primer_sequences")
            DataGrid1.DataSource = DTSet3.DefaultViewManager
            DataGrid1.DataMember = "Primer_sequences"
            DataGrid1.ColumnHeadersVisible = True
            DataGrid1.Refresh()
            MyAdapter3.Dispose()
            DTSet3.Dispose()
            ' Another Update would store the same primer again, so it waits for Add or a grid row.
            ButUpdate.Enabled = False
        End If
        If Mode = 1 Then
            If TxPrimerID.Text = "" Then
                MsgBox("Primer ID can not be left blank, pls enter Primer ID")
                TxPrimerID.Focus()
                Exit Sub
            End If
            ' The WHERE value is ID, not the box, so the key itself can change. For example,
            ' picking P1 and typing P2 sends SET PrimerID = 'P2' ... WHERE PrimerID = 'P1'.
            strSQL = "UPDATE Primer_sequences SET PrimerID = ?,[5' to 3' sequence]= ?,Reference= ? WHERE PrimerID=?"
            MyCommand2 = New OleDbCommand(strSQL)
            MyCommand2.Parameters.AddWithValue("?", TxPrimerID.Text)
            MyCommand2.Parameters.AddWithValue("?", TxSequence.Text)
            MyCommand2.Parameters.AddWithValue("?", TxReference.Text)
            MyCommand2.Parameters.AddWithValue("?", ID)
            MyCommand2.Connection = myConnection
            MyCommand2.ExecuteNonQuery()
            If ReportError() Then Exit Sub
            ' The row is now stored under the Primer ID in the box.
            ID = TxPrimerID.Text
            ' The grid's current row is overwritten from the boxes instead of requerying the
            ' table.
            DataGrid1.Item(DataGrid1.CurrentRowIndex, 0) = TxPrimerID.Text
            DataGrid1.Item(DataGrid1.CurrentRowIndex, 1) = TxSequence.Text
            DataGrid1.Item(DataGrid1.CurrentRowIndex, 2) = TxReference.Text
            MyCommand2.Dispose()
        End If
        myConnection.Close()
    End Sub

    Private Sub ButDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButDelete.Click
        Dim MyCommand3 As OleDbCommand
        Dim Message As String
        Dim Choice As MsgBoxResult

        On Error Resume Next
        Message = "Do you  really want to delete the Primer :" & ID & " ?"
        ' DefaultButton2 makes No the default, so pressing Enter keeps the row.
        Choice = MsgBox(Message, MsgBoxStyle.YesNo Or MsgBoxStyle.Critical Or MsgBoxStyle.DefaultButton2, "Delete Comfirmation")
        If Choice = MsgBoxResult.Yes Then
            Mode = 2
            strSQL = "DELETE FROM Primer_sequences WHERE PrimerID = ?"
            OpenConn()
            MyCommand3 = New OleDbCommand(strSQL)
            ' The row is deleted by ID, the key from the last grid click or save, not by the text
            ' now in the ID box.
            MyCommand3.Parameters.AddWithValue("?", ID)
            MyCommand3.Connection = myConnection
            MyCommand3.ExecuteNonQuery()
            If ReportError() Then Exit Sub
            DataGrid1.Refresh()
            MyCommand3.Dispose()
            myConnection.Close()
            ' Requerying drops the deleted row from the grid and clears the boxes.
            Load_PrimerSeq()
        End If
        myConnection.Close()

    End Sub


End Class
