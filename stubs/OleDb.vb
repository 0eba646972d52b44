' Stand-in for the Jet OLE DB provider, which Mono lacks (its System.Data.OleDb throws
' NotImplementedException). Compiled into the program, these classes take the place of
' System.Data's OleDb classes and hand the work on to SQLite through Mono.Data.Sqlite. They hold
' only the members the program calls. The connection string's Data Source names the database
' file, which must exist; parameters bind by position, as in OLE DB, their names ignored; the Jet
' functions Mid and CInt that the program's SQL calls are given to SQLite with Visual Basic's
' meaning.
Imports System.Data.Common
Imports Mono.Data.Sqlite

Namespace Global.System.Data.OleDb

    Public Class OleDbConnection
        Private mInner As SqliteConnection
        Public Property ConnectionString As String

        Shared Sub New()
            SqliteFunction.RegisterFunction(GetType(JetMid))
            SqliteFunction.RegisterFunction(GetType(JetCInt))
        End Sub

        Public Sub New()
        End Sub

        Public Sub New(ByVal connectionString As String)
            Me.ConnectionString = connectionString
        End Sub

        Friend ReadOnly Property Inner As SqliteConnection
            Get
                If mInner Is Nothing Then
                    Dim builder As New DbConnectionStringBuilder()
                    builder.ConnectionString = ConnectionString
                    mInner = New SqliteConnection("Data Source=" & CStr(builder("Data Source")) & ";FailIfMissing=True")
                End If
                Return mInner
            End Get
        End Property

        Public Sub Open()
            Inner.Open()
        End Sub

        Public Sub Close()
            If mInner IsNot Nothing Then mInner.Close()
        End Sub
    End Class

    Public Class OleDbParameter
        Public ReadOnly Value As Object

        Public Sub New(ByVal name As String, ByVal value As Object)
            Me.Value = value
        End Sub
    End Class

    Public Class OleDbParameterCollection
        Friend ReadOnly Items As New List(Of OleDbParameter)

        Public Function Add(ByVal value As OleDbParameter) As OleDbParameter
            Items.Add(value)
            Return value
        End Function

        Public Function AddWithValue(ByVal name As String, ByVal value As Object) As OleDbParameter
            Return Add(New OleDbParameter(name, value))
        End Function
    End Class

    Public Class OleDbCommand
        Implements IDisposable
        Public Property Connection As OleDbConnection
        Public Property CommandType As CommandType = CommandType.Text
        Public ReadOnly Parameters As New OleDbParameterCollection
        Private ReadOnly CommandText As String

        Public Sub New(ByVal text As String)
            CommandText = text
        End Sub

        Public Sub New(ByVal text As String, ByVal connection As OleDbConnection)
            Me.New(text)
            Me.Connection = connection
        End Sub

        ''' <summary>The SQLite command for this text, on this connection, with the values in order.</summary>
        Friend Function ToSqlite() As SqliteCommand
            Dim cmd As New SqliteCommand(CommandText, Connection.Inner)
            For Each p As OleDbParameter In Parameters.Items
                cmd.Parameters.Add(New SqliteParameter With {.Value = If(p.Value, DBNull.Value)})
            Next
            Return cmd
        End Function

        Public Function ExecuteNonQuery() As Integer
            Using cmd As SqliteCommand = ToSqlite()
                Return cmd.ExecuteNonQuery()
            End Using
        End Function

        Public Sub Dispose() Implements IDisposable.Dispose
        End Sub
    End Class

    Public Class OleDbDataAdapter
        Implements IDisposable
        Private ReadOnly Inner As New SqliteDataAdapter
        Public Property SelectCommand As OleDbCommand

        Public Sub New()
        End Sub

        Public Sub New(ByVal selectText As String, ByVal connection As OleDbConnection)
            SelectCommand = New OleDbCommand(selectText, connection)
        End Sub

        Public ReadOnly Property TableMappings As DataTableMappingCollection
            Get
                Return Inner.TableMappings
            End Get
        End Property

        Public Function Fill(ByVal dataSet As DataSet) As Integer
            Return Fill(dataSet, "Table")
        End Function

        Public Function Fill(ByVal dataSet As DataSet, ByVal table As String) As Integer
            Inner.SelectCommand = SelectCommand.ToSqlite()
            Return Inner.Fill(dataSet, table)
        End Function

        Public Sub Dispose() Implements IDisposable.Dispose
            Inner.Dispose()
        End Sub
    End Class

    ''' <summary>Jet's Mid(text, start, length), as Visual Basic's Mid.</summary>
    <SqliteFunction(Name:="MID", Arguments:=3, FuncType:=FunctionType.Scalar)>
    Friend Class JetMid
        Inherits SqliteFunction

        Public Overrides Function Invoke(ByVal args() As Object) As Object
            If IsDBNull(args(0)) Then Return DBNull.Value
            Return Mid(CStr(args(0)), CInt(args(1)), CInt(args(2)))
        End Function
    End Class

    ''' <summary>Jet's CInt(value), as Visual Basic's CInt.</summary>
    <SqliteFunction(Name:="CINT", Arguments:=1, FuncType:=FunctionType.Scalar)>
    Friend Class JetCInt
        Inherits SqliteFunction

        Public Overrides Function Invoke(ByVal args() As Object) As Object
            If IsDBNull(args(0)) Then Return DBNull.Value
            Return CInt(args(0))
        End Function
    End Class

End Namespace
