Module Module1
    Public strConn, strSQL As String
    Public myConnection As System.Data.OleDb.OleDbConnection


    Function Init()
        strConn = "Provider=Microsoft.Jet.OLEDB.4.0;" & _
            "Data Source=" & If(Environment.GetEnvironmentVariable("STRAINBOOK_DB"), "C:\Privira\Strainbook\strainbook.mdb")
    End Function

    Function OpenConn()
        On Error Resume Next

        Init()
        myConnection = New System.Data.OleDb.OleDbConnection(strConn)
        myConnection.Open()
        ReportError()

    End Function

    ''' <summary>
    ''' Under On Error Resume Next: shows the error the last failed step raised, if any, and closes
    ''' the shared connection; True tells the caller to stop before it shows unsaved values as saved.
    ''' </summary>
    Function ReportError() As Boolean
        If Err.Number = 0 Then Return False
        MsgBox("Error: " & Err.Number & " - " & Err.Description, , "Unexpected Error")
        If myConnection IsNot Nothing Then myConnection.Close()
        Return True
    End Function

    Function CloseConn()
        myConnection.Close()

    End Function

    Function getID(ByVal tableName As String, ByVal IDName As String, ByVal colName As String, ByVal keySearch As String) As String
        On Error Resume Next

        Init()
        Dim DA As System.Data.OleDb.OleDbDataAdapter
        Dim Cmd As System.Data.OleDb.OleDbCommand
        Dim Conn As New System.Data.OleDb.OleDbConnection(strConn)
        Dim myQuery As String
        Dim MyDS As New DataSet
        Dim MyTable As DataTable
        Dim MyRow As DataRow

        Conn.Open()
        DA = New System.Data.OleDb.OleDbDataAdapter
        DA.TableMappings.Add("Table", tableName)
        myQuery = "SELECT " & IDName & "  FROM  " & tableName & " WHERE " & colName & "=?"
        Cmd = New System.Data.OleDb.OleDbCommand(myQuery, Conn)
        Cmd.Parameters.Add(New System.Data.OleDb.OleDbParameter("?", keySearch))
        Cmd.CommandType = CommandType.Text
        DA.SelectCommand = Cmd
        DA.Fill(MyDS)
        DA.Dispose()
        DA = Nothing
        MyDS.AcceptChanges()
        MyTable = MyDS.Tables(0)

        MyDS.Dispose()
        Conn.Close()

        For Each MyRow In MyTable.Rows
            Return MyRow(IDName).ToString
        Next


    End Function

    Function getName(ByVal tableName As String, ByVal IDName As String, ByVal colName As String, ByVal keySearch As String) As String
        On Error Resume Next

        Init()
        Dim DA As System.Data.OleDb.OleDbDataAdapter
        Dim Cmd As System.Data.OleDb.OleDbCommand
        Dim Conn As New System.Data.OleDb.OleDbConnection(strConn)
        Dim myQuery As String
        Dim MyDS As New DataSet
        Dim MyTable As DataTable
        Dim MyRow As DataRow

        Conn.Open()
        DA = New System.Data.OleDb.OleDbDataAdapter
        DA.TableMappings.Add("Table", tableName)
        myQuery = "SELECT " & colName & "  FROM  " & tableName & " WHERE " & IDName & " = ?"
        Cmd = New System.Data.OleDb.OleDbCommand(myQuery, Conn)
        Cmd.Parameters.Add(New System.Data.OleDb.OleDbParameter("?", keySearch))
        Cmd.CommandType = CommandType.Text
        DA.SelectCommand = Cmd
        DA.Fill(MyDS)
        DA.Dispose()
        DA = Nothing
        MyDS.AcceptChanges()
        MyTable = MyDS.Tables(0)

        MyDS.Dispose()
        Conn.Close()

        For Each MyRow In MyTable.Rows
            Return MyRow(colName).ToString
        Next


    End Function

    Function verifyPass(ByVal user As String, ByVal pass As String) As Boolean
        On Error Resume Next

        Init()

        Dim dbConnection As New OleDb.OleDbConnection

        dbConnection.ConnectionString = strConn

        'create a query that checks the user table for a matching username and password.
        Dim dbComm As New OleDb.OleDbDataAdapter("SELECT username,password,right FROM User WHERE username=? AND password =?", dbConnection)
        dbComm.SelectCommand.Parameters.Add(New OleDb.OleDbParameter("?", user))
        dbComm.SelectCommand.Parameters.Add(New OleDb.OleDbParameter("?", pass))
        Dim dbSet As New DataSet
        ' on execution we fill the dataset with the disconnected data
        dbComm.Fill(dbSet, "user")

        'now all we have to do is check to see if we have data passed back from the database.
        'since our select query will only return data if the username and password match,
        'checking if there were any rows returned is all we need.
        If dbSet.Tables.Count > 0 AndAlso dbSet.Tables(0).Rows.Count > 0 Then
            Return True
        Else
            Return False
        End If

    End Function

    Function FillComboBox(ByVal cb As ComboBox, ByVal tableName As String, ByVal colName As String)
        On Error Resume Next

        Init()
        Dim DA As System.Data.OleDb.OleDbDataAdapter
        Dim Cmd As System.Data.OleDb.OleDbCommand
        Dim Conn As New System.Data.OleDb.OleDbConnection(strConn)
        Dim myQuery As String
        Dim MyDS As New DataSet
        Dim MyTable As DataTable
        Dim MyRow As DataRow

        Conn.Open()
        DA = New System.Data.OleDb.OleDbDataAdapter
        DA.TableMappings.Add("Table", tableName)
        myQuery = "SELECT DISTINCT " & colName & "  FROM " & tableName & " ORDER BY " & colName
        Cmd = New System.Data.OleDb.OleDbCommand(myQuery, Conn)
        Cmd.CommandType = CommandType.Text
        DA.SelectCommand = Cmd
        DA.Fill(MyDS)
        DA.Dispose()
        DA = Nothing
        MyDS.AcceptChanges()
        MyTable = MyDS.Tables(0)

        MyDS.Dispose()
        Conn.Close()
        cb.BeginUpdate()
        For Each MyRow In MyTable.Rows
            cb.Items.Add(MyRow(colName).ToString)
        Next
        cb.EndUpdate()

    End Function

    Function FindFiles(ByVal path As String, ByVal SearchStr As String, ByVal FileCount As Integer, _
        ByVal DirCount As Integer, ByVal List1 As ListBox)
        On Error Resume Next

        OpenConn()

        On Error GoTo ErrorHandler
        If Right(path, 1) <> "\" Then
            path = path & "\"
        End If
        Dim FileName As String

        Dim DirNames(0 To 0) As String
        Dim nDir As Integer = 0
        Dim x As Integer = 0


        ' Search for subdirectories.
        FileName = Dir(path, &H37)  ' Get first subdirectory.
        Do While Len(FileName) > 0
            If ((FileName <> ".") And (FileName <> "..")) Then
                If (GetAttr(path & FileName) And vbDirectory) Then
                    DirNames(nDir) = FileName
                    DirCount = DirCount + 1
                    nDir = nDir + 1
                    ReDim Preserve DirNames(0 To nDir)
                End If
            End If
NextEntry:
            FileName = Dir()   ' Get next subdirectory.
        Loop


        ' List the files and add the files to the list and 
        ' add the file sizes for total
        Dim File As String
        File = Dir(path & SearchStr, 39)
        Dim cmd As OleDb.OleDbCommand
        Dim FileFormat, Myquery As String
        Do While Len(File) <> 0
            FindFiles = FindFiles + FileLen(path & File)
            FileCount = FileCount + 1
            FileFormat = ""
            ' The date is sent as its text, whose first characters frLoadseqfile's day search compares.
            Myquery = "INSERT INTO Sequences(FileName,TissueID,FileFormat,DateCreated,FilePath) VALUES (?,0,'" & FileFormat & "',?,?);"
            cmd = New OleDb.OleDbCommand(Myquery)
            cmd.Parameters.Add(New OleDb.OleDbParameter("?", File))
            cmd.Parameters.Add(New OleDb.OleDbParameter("?", CStr(FileDateTime(path & File))))
            cmd.Parameters.Add(New OleDb.OleDbParameter("?", path))
            cmd.Connection = myConnection
            ' A failed insert is not handled here: it ends the whole load and reaches the caller.
            On Error GoTo 0
            cmd.ExecuteNonQuery()
            File = Dir()   ' Get next file
        Loop
        myConnection.Close()

        ' check if it has any subdirectories
        On Error GoTo 0
        If nDir > 0 Then
            For x = 0 To nDir - 1
                ' Total it with the rest
                FindFiles = FindFiles + FindFiles(path & DirNames(x) & "\", SearchStr, FileCount, DirCount, List1)
            Next x
        Else
            Exit Function
        End If
ExitPoint:
        Exit Function
ErrorHandler:      ' Error-handling routine.
        If Right(FileName, 4) = ".sys" Then Resume NextEntry
        MsgBox("Error: " & Err.Number & " - " & Err.Description, , _
            "Unexpected Error")
        Resume ExitPoint
    End Function
    

End Module
