' Lets the user pick a sample type and a description or ID, then shows the matching rows of that
' type's table in a grid. Loading fills the type list. Changing the type refills the description
' box from that table through FillComboBox. Clicking Search runs a parameterized LIKE query on the
' table the type names and binds the resulting DataSet to DataGrid1. Init is called before strConn
' is read, and the private Search routine does exact-match lookups on the same tables.
Option Strict Off
Option Explicit On

Imports System.Data.OleDb
Public Class FrFind

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

    End Sub

    Private Sub FrFind_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Starting empty means a search with no text sends the pattern "%%", which matches every
        ' row whose searched column is not null.
        cbDes.Text = ""
        ' Clearing before adding keeps the five types from being listed twice.
        cbType.Items.Clear()
        cbType.Items.Add("Bacterial")
        cbType.Items.Add("Tissue")
        cbType.Items.Add("Genomic DNA")
        cbType.Items.Add("PCR Product")
        cbType.Items.Add("Clone")
        cbType.Text = "Tissue"


    End Sub

    Private Sub ButQuit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButQuit.Click

        ' Hide leaves the form instance, its combo boxes and its grid results in place for the
        ' next time it is shown.
        Me.Hide()

    End Sub

    Private Sub ButSearch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButSearch.Click
        ' Init runs before strConn is read below.
        Call Init()
        ' From here on any error, including a failed connection or query, is skipped and execution
        ' continues with the next statement; a failed search is reported and the box keeps its
        ' text. Init above still raises errors normally.
        On Error Resume Next

        Dim Conn As New OleDbConnection()
        ' The connection is never opened here; each adapter.Fill opens the closed connection for
        ' its query and closes it again afterwards.
        Conn.ConnectionString = strConn

        Dim strT As String
        ' Only one branch can match, since each compares cbType.Text to a different exact string.
        If cbType.Text = "Tissue" Then

            strT = "SELECT * FROM Tissues WHERE Description LIKE ?"
            Dim adapter As New OleDbDataAdapter(strT, Conn)
            ' Example: " liver " is trimmed to "liver" and sent as "%liver%", matching any
            ' Description containing liver. The text travels as a parameter, so quotes in it are
            ' not read as SQL.
            adapter.SelectCommand.Parameters.AddWithValue("?", "%" & Trim(cbDes.Text) & "%")
            Dim ds As New DataSet
            adapter.Fill(ds, "Tissues")
            ' Binding the grid to the DefaultViewManager, with DataMember naming the filled table,
            ' shows that table. Each search builds a new DataSet, so earlier results are replaced.
            DataGrid1.DataSource = ds.DefaultViewManager
            DataGrid1.DataMember = "Tissues"
        End If

        If cbType.Text = "Genomic DNA" Then
            strT = "SELECT * FROM GenomicDNA_Stocks WHERE Description LIKE ?"

            Dim adapter As New OleDbDataAdapter(strT, Conn)
            adapter.SelectCommand.Parameters.AddWithValue("?", "%" & Trim(cbDes.Text) & "%")
            Dim ds As New DataSet
            adapter.Fill(ds, "GenomicDNA_Stocks")
            DataGrid1.DataSource = ds.DefaultViewManager
            DataGrid1.DataMember = "GenomicDNA_Stocks"
        End If

        If cbType.Text = "PCR Product" Then
            strT = "SELECT * FROM PCR_Product WHERE Description LIKE ?"

            Dim adapter As New OleDbDataAdapter(strT, Conn)
            adapter.SelectCommand.Parameters.AddWithValue("?", "%" & Trim(cbDes.Text) & "%")
            Dim ds As New DataSet
            adapter.Fill(ds, "PCR_Product")
            DataGrid1.DataSource = ds.DefaultViewManager
            DataGrid1.DataMember = "PCR_Product"
        End If

        If cbType.Text = "Bacterial" Then
            ' Bacterial strains are matched on BacterialID, the same column their description list
            ' is filled from.
            strT = "SELECT * FROM Bacterial_Strains WHERE BacterialID LIKE ?"

            Dim adapter As New OleDbDataAdapter(strT, Conn)
            adapter.SelectCommand.Parameters.AddWithValue("?", "%" & Trim(cbDes.Text) & "%")
            Dim ds As New DataSet
            adapter.Fill(ds, "Bacterial_Strains")
            DataGrid1.DataSource = ds.DefaultViewManager
            DataGrid1.DataMember = "Bacterial_Strains"
        End If

        If cbType.Text = "Clone" Then
            ' Clones are matched on CloneID, as they have no description.
            strT = "SELECT * FROM CLONE WHERE CloneID LIKE ?"

            Dim adapter As New OleDbDataAdapter(strT, Conn)
            adapter.SelectCommand.Parameters.AddWithValue("?", "%" & Trim(cbDes.Text) & "%")
            Dim ds As New DataSet
            adapter.Fill(ds, "CLONE")
            DataGrid1.DataSource = ds.DefaultViewManager
            DataGrid1.DataMember = "CLONE"
        End If
        ' If ReportError returns True, the handler exits before the grid is refreshed and cbDes is
        ' cleared. If cbType holds text matching none of the five types, no query runs and the
        ' grid keeps its previous results.
        If ReportError() Then Exit Sub

        DataGrid1.ColumnHeadersVisible = True

        DataGrid1.Refresh()
        Conn.Close()
        ' Clearing the box after a search means a repeated click with no new text matches all
        ' rows.
        cbDes.Text = ""
    End Sub

    ''' <summary>
    ''' Exact-match lookup. For the chosen type it refills cbDes, then selects rows whose
    ''' Description or BacterialID equals the trimmed text. For the three non-bacterial tables it
    ''' returns only the description and storage columns.
    ''' </summary>
    Private Sub Search()
        Call Init()
        On Error Resume Next

        Dim Conn As New OleDbConnection()
        Conn.ConnectionString = strConn

        Dim strT As String
        If cbType.Text = "Tissue" Then
            cbDes.Items.Clear()

            Call FillComboBox(cbDes, "Tissues", "Description")

            strT = "SELECT Description,Column1,Row, BoxName,Location FROM Tissues WHERE Description =?"
            Dim adapter As New OleDbDataAdapter(strT, Conn)
            ' No wildcards are added here, so " liver " matches only a Description of exactly
            ' "liver".
            adapter.SelectCommand.Parameters.AddWithValue("?", Trim(cbDes.Text))
            Dim ds As New DataSet
            adapter.Fill(ds, "Tissues")
            DataGrid1.DataSource = ds.DefaultViewManager
            DataGrid1.DataMember = "Tissues"
        End If

        If cbType.Text = "Genomic DNA" Then
            cbDes.Items.Clear()
            Call FillComboBox(cbDes, "GenomicDNA_Stocks", "Description")

            strT = "SELECT Description,Column1,Row, BoxName,Location FROM GenomicDNA_Stocks WHERE Description =?"

            Dim adapter As New OleDbDataAdapter(strT, Conn)
            adapter.SelectCommand.Parameters.AddWithValue("?", Trim(cbDes.Text))
            Dim ds As New DataSet
            adapter.Fill(ds, "GenomicDNA_Stocks")
            DataGrid1.DataSource = ds.DefaultViewManager
            DataGrid1.DataMember = "GenomicDNA_Stocks"
        End If

        If cbType.Text = "PCR Product" Then
            cbDes.Items.Clear()

            Call FillComboBox(cbDes, "PCR_Product", "Description")

            strT = "SELECT Description,Column1,Row, BoxName,Location FROM PCR_Product WHERE Description =?"

            Dim adapter As New OleDbDataAdapter(strT, Conn)
            adapter.SelectCommand.Parameters.AddWithValue("?", Trim(cbDes.Text))
            Dim ds As New DataSet
            adapter.Fill(ds, "PCR_Product")
            DataGrid1.DataSource = ds.DefaultViewManager
            DataGrid1.DataMember = "PCR_Product"
        End If

        If cbType.Text = "Bacterial" Then
            cbDes.Items.Clear()

            Call FillComboBox(cbDes, "Bacterial_Strains", "BacterialID")

            strT = "SELECT * FROM Bacterial_Strains WHERE BacterialID =?"

            Dim adapter As New OleDbDataAdapter(strT, Conn)
            adapter.SelectCommand.Parameters.AddWithValue("?", Trim(cbDes.Text))
            Dim ds As New DataSet
            adapter.Fill(ds, "Bacterial_Strains")
            DataGrid1.DataSource = ds.DefaultViewManager
            DataGrid1.DataMember = "Bacterial_Strains"
        End If
        If ReportError() Then Exit Sub

        DataGrid1.ColumnHeadersVisible = True

        DataGrid1.Refresh()
        Conn.Close()
        cbDes.Text = ""

    End Sub

    Private Sub cbDes_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbDes.SelectedIndexChanged
    End Sub

    ''' <summary>
    ''' Keeps the description list in step with the chosen type. Each branch empties cbDes.Items
    ''' before refilling it, so lists from earlier types do not pile up. The column used is the one
    ''' the click search queries for that type.
    ''' </summary>
    Private Sub cbType_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbType.SelectedIndexChanged
        If cbType.Text = "Tissue" Then
            cbDes.Items.Clear()

            Call FillComboBox(cbDes, "Tissues", "Description")

        End If

        If cbType.Text = "Genomic DNA" Then
            cbDes.Items.Clear()
            Call FillComboBox(cbDes, "GenomicDNA_Stocks", "Description")
        End If

        If cbType.Text = "PCR Product" Then
            cbDes.Items.Clear()

            Call FillComboBox(cbDes, "PCR_Product", "Description")
        End If

        If cbType.Text = "Bacterial" Then
            cbDes.Items.Clear()

            Call FillComboBox(cbDes, "Bacterial_Strains", "BacterialID")
        End If

        If cbType.Text = "Clone" Then
            cbDes.Items.Clear()

            ' The Clone list comes from CloneID, the same column the Clone search matches.
            Call FillComboBox(cbDes, "CLONE", "CloneID")
        End If

    End Sub

End Class
