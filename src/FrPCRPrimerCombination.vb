Public Class FrPCRPrimerCombination
    ''' <summary>
    ''' 0 means the next Update inserts a new row (set by Add). 1 means it updates the clicked row
    ''' (set by a grid click).
    ''' </summary>
    Dim Mode As Integer

    ''' <summary>
    ''' Holds the forward and reverse primer of the clicked row, as last saved. They are the key for
    ''' UPDATE and DELETE. Before any click they are Nothing and are sent as "".
    ''' </summary>
    Dim Forward, Reverse As String

    Private Sub FrPCRPrimerCombination_Load(ByVal sender As System.Object, _
    ByVal e As System.EventArgs) Handles MyBase.Load
        Dim myToolTip As New ToolTip()
        With myToolTip
            .AutoPopDelay = 5000
            .InitialDelay = 1000
            .ReshowDelay = 500
            .ShowAlways = True
        End With
        ' set tooltip
        With myToolTip
            myToolTip.SetToolTip(Label1, "Forward primer comes from the Primer_Sequences table")
        End With

        Load_PCRPrimerCombination()

    End Sub

    Private Sub Load_PCRPrimerCombination()
        On Error Resume Next
        Init()
        Dim myDataadapter As OleDb.OleDbDataAdapter
        Dim myDataSet As DataSet

        Dim strTable As String
        Dim MyConn As New OleDb.OleDbConnection

        MyConn.ConnectionString = strConn
        strTable = "SELECT * FROM PCRprimer_Combinations"
        myDataadapter = New OleDb.OleDbDataAdapter(strTable, MyConn)

        myDataSet = New DataSet

        myDataadapter.Fill(myDataSet, "PCRprimer_Combinations")
        ReportError()

        'DataGrid
        DataGrid1.DataSource = myDataSet.DefaultViewManager
        ' Without DataMember, a grid bound to DefaultViewManager shows a table link instead of the
        ' rows.
        DataGrid1.DataMember = "PCRprimer_Combinations"
        DataGrid1.ColumnHeadersVisible = True
        DataGrid1.Refresh()
        MyConn.Close()

        cbForward.Items.Clear()
        FillComboBox(cbForward, "Primer_sequences", "PrimerId")
        ' Cleared after filling so that no primer is preselected.
        cbForward.Text = ""

        cbReverse.Items.Clear()
        FillComboBox(cbReverse, "Primer_sequences", "PrimerId")
        cbReverse.Text = ""

        TxTarget.Text = ""
        TxAnnealingTemp.Text = ""
        TxExpectedFragmentSize.Text = ""
    End Sub

    Private Sub DataGrid1_Click(ByVal sender As Object, ByVal e As EventArgs) _
    Handles DataGrid1.Click
        Dim i As Integer
        Dim finished As Boolean = False

        Flush()
        ' Add mode until a selected row is found: a click on a cell alone selects no row and leaves
        ' the cleared inputs for a new combination.
        Mode = 0
        ButDelete.Enabled = False

        i = 0
        On Error Resume Next
        Dim rowCount As Integer = DataGrid1.BindingContext(DataGrid1.DataSource, DataGrid1.DataMember).Count
        While finished = False And i < rowCount
            ' Only the first selected row is loaded into the inputs; the loop ends there.
            If DataGrid1.IsSelected(i) Then
                ' Columns are read by position 0 to 4. This assumes the grid shows ForwardPrimer,
                ' ReversePrimer, Target, AnnealingTemp and ExpectedFragmentSize in that order.
                Forward = CStr(DataGrid1(i, 0))
                Reverse = CStr(DataGrid1(i, 1))
                cbForward.Text = CStr(DataGrid1(i, 0))
                cbReverse.Text = CStr(DataGrid1(i, 1))
                TxTarget.Text = CStr(DataGrid1(i, 2))
                TxAnnealingTemp.Text = CStr(DataGrid1(i, 3))
                TxExpectedFragmentSize.Text = CStr(DataGrid1(i, 4))

                Mode = 1
                ButUpdate.Enabled = True
                ButDelete.Enabled = True
                finished = True
            End If
            i = i + 1
        End While
    End Sub

    Private Sub ButQuit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButQuit.Click
        ' Hide keeps this form instance and its state for the next Show.
        Me.Hide()
    End Sub

    Private Sub ButAdd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButAdd.Click
        cbForward.Text = ""
        cbReverse.Text = ""
        TxTarget.Text = ""
        TxAnnealingTemp.Text = "0.0"
        TxExpectedFragmentSize.Text = "0"
        ButUpdate.Enabled = True
        Mode = 0
    End Sub

    Private Sub Flush()
        cbForward.Text = ""
        cbReverse.Text = ""
        TxTarget.Text = ""
        TxAnnealingTemp.Text = "0.0"
        TxExpectedFragmentSize.Text = "0"
    End Sub

    Private Sub ButUpdate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButUpdate.Click
        ' Under On Error Resume Next a failing statement is skipped and the rest still run. A
        ' failed save, for example from a non-numeric temperature in CDbl, is reported after the
        ' command and stops here.
        On Error Resume Next
        OpenConn()
        Dim s As String
        Dim myDataadapter As OleDb.OleDbDataAdapter
        Dim myDataSet As DataSet

        If Mode = 0 Then
            s = "INSERT INTO PCRprimer_Combinations (ForwardPrimer,ReversePrimer,Target,AnnealingTemp,ExpectedFragmentSize) " _
                  & "  VALUES (?,?,?,?,?)"
            ' Create a connection
            Dim MyConn As OleDb.OleDbConnection

            ' Create a new connection object with our connectin string
            MyConn = New OleDb.OleDbConnection(strConn)

            ' Create a new command object, passing our SQL and connection object
            Dim objCmd As New OleDb.OleDbCommand(s, MyConn)
            ' The order here must follow the column list of the INSERT, because the ? markers are
            ' bound by position.
            objCmd.Parameters.AddWithValue("@ForwardPrimer", cbForward.Text)
            objCmd.Parameters.AddWithValue("@ReversePrimer", cbReverse.Text)
            objCmd.Parameters.AddWithValue("@Target", TxTarget.Text)
            objCmd.Parameters.AddWithValue("@AnnealingTemp", CDbl(TxAnnealingTemp.Text))
            objCmd.Parameters.AddWithValue("@ExpectedFragmentSize", CInt(TxExpectedFragmentSize.Text))

            ' Open the connection
            MyConn.Open()

            ' Associate the command object with our connection
            objCmd.Connection = MyConn

            ' Execute our SQL
            objCmd.ExecuteNonQuery()
            If ReportError() Then
                MyConn.Close()
                Exit Sub
            End If

            ' Close the command object
            objCmd.Dispose()

            ' Refresh the DataGrid so our added record will be shown
            Init()

            ' Now create a new data adapter
            myDataAdapter = New OleDb.OleDbDataAdapter("Select ForwardPrimer,ReversePrimer,Target,AnnealingTemp,ExpectedFragmentSize FROM PCRprimer_Combinations", MyConn)
            ' to build the contents of a data grid.  As with a connection object
            ' we create a new dataset object and we'll call it myDataSet
            myDataSet = New DataSet()

            ' Finally, with our data adapter object, we can call the Fill method
            ' to insert the results from our statement into a tempory table
            ' within the dataset.  This table name we'll call 
            ' "PCRprimer_Combinations".

            myDataAdapter.Fill(myDataSet, "PCRprimer_Combinations")

            ' The "PCRprimer_Combinations" table can now be located via the 
            ' "DefaultViewManger" property of the dataset
            DataGrid1.DataSource = myDataSet.DefaultViewManager
            DataGrid1.DataMember = "PCRprimer_Combinations"
            DataGrid1.ColumnHeadersVisible = True
            DataGrid1.Refresh()

            myDataAdapter.Dispose()
            myDataSet.Dispose()
            MyConn.Close()
            ' Another Update would store the same combination again, so it waits for Add or a row.
            ButUpdate.Enabled = False
        End If

        If Mode = 1 Then

            s = "UPDATE PCRprimer_Combinations SET ForwardPrimer=?" _
            & ",ReversePrimer=?,Target=?,AnnealingTemp=?" _
            & ",ExpectedFragmentSize=?" & " WHERE " _
            & "ForwardPrimer= ? AND ReversePrimer=?"

            Dim myUpdCmd As OleDb.OleDbCommand
            myUpdCmd = New OleDb.OleDbCommand(s)
            ' These five values fill the SET markers in order; do not move them after the two key
            ' parameters below.
            myUpdCmd.Parameters.AddWithValue("@ForwardPrimer", cbForward.Text)
            myUpdCmd.Parameters.AddWithValue("@ReversePrimer", cbReverse.Text)
            myUpdCmd.Parameters.AddWithValue("@Target", TxTarget.Text)
            myUpdCmd.Parameters.AddWithValue("@AnnealingTemp", CDbl(TxAnnealingTemp.Text))
            myUpdCmd.Parameters.AddWithValue("@ExpectedFragmentSize", CInt(TxExpectedFragmentSize.Text))
            ' OleDb binds the ? markers by position and ignores the parameter names, so these two
            ' must come last, after the five SET values. They hold the key as it was when the row
            ' was clicked, so the row can still be found after the primers are changed in the
            ' combo boxes.
            myUpdCmd.Parameters.AddWithValue("@OldForwardPrimer", If(Forward, ""))
            myUpdCmd.Parameters.AddWithValue("@OldReversePrimer", If(Reverse, ""))
            myUpdCmd.Connection = myConnection
            myUpdCmd.ExecuteNonQuery()
            If ReportError() Then Exit Sub
            ' The row is now stored under the primers in the combo boxes.
            Forward = cbForward.Text
            Reverse = cbReverse.Text

            ' The grid row is changed in place instead of being reloaded. CurrentRowIndex must
            ' therefore still be the row that was clicked.
            DataGrid1(DataGrid1.CurrentRowIndex, 0) = cbForward.Text
            DataGrid1(DataGrid1.CurrentRowIndex, 1) = cbReverse.Text
            DataGrid1(DataGrid1.CurrentRowIndex, 2) = TxTarget.Text
            DataGrid1(DataGrid1.CurrentRowIndex, 3) = TxAnnealingTemp.Text
            DataGrid1(DataGrid1.CurrentRowIndex, 4) = TxExpectedFragmentSize.Text
            myUpdCmd.Dispose()
        End If

        myConnection.Close()
    End Sub

    Private Sub ButDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButDelete.Click
        On Error Resume Next
        Dim s As String
        s = "Do you  really want to delete the PCR primer combination in which forward :" & Forward _
        & " and reverse: " & Reverse & " ?"
        Dim msgResult As MsgBoxResult, _
        msgStyle As MsgBoxStyle, msgTitle As String
        ' DefaultButton2 makes No the default, so pressing Enter does not delete.
        msgStyle = MsgBoxStyle.Exclamation + MsgBoxStyle.YesNo + MsgBoxStyle.DefaultButton2
        msgTitle = "Delete Comfirmation"

        'Display a message box with the Yes and No buttons.        
        msgResult = MsgBox(s, msgStyle, msgTitle)


        If msgResult = MsgBoxResult.Yes Then

            strSQL = "DELETE FROM PCRprimer_Combinations  WHERE ForwardPrimer=?" & _
            " AND ReversePrimer=?"

            OpenConn()
            Dim cmd As New OleDb.OleDbCommand(strSQL)
            cmd.Parameters.AddWithValue("@ForwardPrimer", If(Forward, ""))
            cmd.Parameters.AddWithValue("@ReversePrimer", If(Reverse, ""))
            cmd.Connection = myConnection
            cmd.ExecuteNonQuery()
            If ReportError() Then Exit Sub
            DataGrid1.Refresh()
            cmd.Dispose()
            myConnection.Close()

            ' Reloading re-reads the table and clears the inputs, so the deleted row disappears
            ' from the grid. Update waits for Add or a row, as its key is gone.
            Load_PCRPrimerCombination()
            ButUpdate.Enabled = False
        Else
        End If

    End Sub

End Class
