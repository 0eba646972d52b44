Partial Public Class FrInventory
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents TxOrderNum As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents CbPrimerID As System.Windows.Forms.ComboBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents TxCompany As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents CbMonth As System.Windows.Forms.ComboBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents TxPurification As System.Windows.Forms.TextBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents TxLength As System.Windows.Forms.TextBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents TxTemperature As System.Windows.Forms.TextBox
    Friend WithEvents ButAdd As System.Windows.Forms.Button
    Friend WithEvents ButUpdate As System.Windows.Forms.Button
    Friend WithEvents ButDelete As System.Windows.Forms.Button
    Friend WithEvents ButQuit As System.Windows.Forms.Button
    Friend WithEvents DataGrid1 As System.Windows.Forms.DataGrid
    Friend WithEvents TxYear As System.Windows.Forms.TextBox
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.Label1 = New System.Windows.Forms.Label
        Me.TxOrderNum = New System.Windows.Forms.TextBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.CbPrimerID = New System.Windows.Forms.ComboBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.TxCompany = New System.Windows.Forms.TextBox
        Me.Label4 = New System.Windows.Forms.Label
        Me.CbMonth = New System.Windows.Forms.ComboBox
        Me.Label5 = New System.Windows.Forms.Label
        Me.TxYear = New System.Windows.Forms.TextBox
        Me.Label6 = New System.Windows.Forms.Label
        Me.TxPurification = New System.Windows.Forms.TextBox
        Me.Label7 = New System.Windows.Forms.Label
        Me.TxLength = New System.Windows.Forms.TextBox
        Me.Label8 = New System.Windows.Forms.Label
        Me.TxTemperature = New System.Windows.Forms.TextBox
        Me.ButAdd = New System.Windows.Forms.Button
        Me.ButUpdate = New System.Windows.Forms.Button
        Me.ButDelete = New System.Windows.Forms.Button
        Me.ButQuit = New System.Windows.Forms.Button
        Me.DataGrid1 = New System.Windows.Forms.DataGrid
        CType(Me.DataGrid1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(16, 176)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(144, 32)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Order Number"
        '
        'TxOrderNum
        '
        Me.TxOrderNum.Location = New System.Drawing.Point(160, 176)
        Me.TxOrderNum.Name = "TxOrderNum"
        Me.TxOrderNum.Size = New System.Drawing.Size(232, 20)
        Me.TxOrderNum.TabIndex = 1
        Me.TxOrderNum.Text = "TextBox1"
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(16, 208)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(128, 24)
        Me.Label2.TabIndex = 2
        Me.Label2.Text = "Primer ID"
        '
        'CbPrimerID
        '
        Me.CbPrimerID.DisplayMember = "Primer_Sequences.PrimerID"
        Me.CbPrimerID.Location = New System.Drawing.Point(160, 208)
        Me.CbPrimerID.Name = "CbPrimerID"
        Me.CbPrimerID.Size = New System.Drawing.Size(232, 21)
        Me.CbPrimerID.TabIndex = 3
        Me.CbPrimerID.Text = "Combobox1"
        '
        'Label3
        '
        Me.Label3.Location = New System.Drawing.Point(16, 240)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(112, 24)
        Me.Label3.TabIndex = 4
        Me.Label3.Text = "Company"
        '
        'TxCompany
        '
        Me.TxCompany.Location = New System.Drawing.Point(160, 240)
        Me.TxCompany.Name = "TxCompany"
        Me.TxCompany.Size = New System.Drawing.Size(232, 20)
        Me.TxCompany.TabIndex = 5
        Me.TxCompany.Text = "TextBox1"
        '
        'Label4
        '
        Me.Label4.Location = New System.Drawing.Point(16, 272)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(136, 24)
        Me.Label4.TabIndex = 6
        Me.Label4.Text = "Month Purchase"
        '
        'CbMonth
        '
        Me.CbMonth.Location = New System.Drawing.Point(160, 272)
        Me.CbMonth.Name = "CbMonth"
        Me.CbMonth.Size = New System.Drawing.Size(72, 21)
        Me.CbMonth.TabIndex = 7
        Me.CbMonth.Text = "ComboBox1"
        '
        'Label5
        '
        Me.Label5.Location = New System.Drawing.Point(264, 272)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(58, 24)
        Me.Label5.TabIndex = 8
        Me.Label5.Text = "Year"
        '
        'TxYear
        '
        Me.TxYear.Location = New System.Drawing.Point(328, 272)
        Me.TxYear.Name = "TxYear"
        Me.TxYear.Size = New System.Drawing.Size(64, 20)
        Me.TxYear.TabIndex = 9
        Me.TxYear.Text = "TextBox1"
        '
        'Label6
        '
        Me.Label6.Location = New System.Drawing.Point(16, 303)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(136, 24)
        Me.Label6.TabIndex = 10
        Me.Label6.Text = "Purification Method"
        '
        'TxPurification
        '
        Me.TxPurification.Location = New System.Drawing.Point(160, 304)
        Me.TxPurification.Name = "TxPurification"
        Me.TxPurification.Size = New System.Drawing.Size(232, 20)
        Me.TxPurification.TabIndex = 11
        Me.TxPurification.Text = "TextBox1"
        '
        'Label7
        '
        Me.Label7.Location = New System.Drawing.Point(16, 335)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(136, 24)
        Me.Label7.TabIndex = 12
        Me.Label7.Text = "Length"
        '
        'TxLength
        '
        Me.TxLength.Location = New System.Drawing.Point(160, 336)
        Me.TxLength.Name = "TxLength"
        Me.TxLength.Size = New System.Drawing.Size(232, 20)
        Me.TxLength.TabIndex = 13
        Me.TxLength.Text = "TextBox1"
        '
        'Label8
        '
        Me.Label8.Location = New System.Drawing.Point(16, 365)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(136, 24)
        Me.Label8.TabIndex = 14
        Me.Label8.Text = "Temperature"
        '
        'TxTemperature
        '
        Me.TxTemperature.Location = New System.Drawing.Point(160, 368)
        Me.TxTemperature.Name = "TxTemperature"
        Me.TxTemperature.Size = New System.Drawing.Size(232, 20)
        Me.TxTemperature.TabIndex = 15
        Me.TxTemperature.Text = "TextBox2"
        '
        'ButAdd
        '
        Me.ButAdd.Location = New System.Drawing.Point(408, 176)
        Me.ButAdd.Name = "ButAdd"
        Me.ButAdd.Size = New System.Drawing.Size(144, 40)
        Me.ButAdd.TabIndex = 16
        Me.ButAdd.Text = "Add  Inventory"
        '
        'ButUpdate
        '
        Me.ButUpdate.Location = New System.Drawing.Point(408, 232)
        Me.ButUpdate.Name = "ButUpdate"
        Me.ButUpdate.Size = New System.Drawing.Size(144, 40)
        Me.ButUpdate.TabIndex = 17
        Me.ButUpdate.Text = "Update"
        '
        'ButDelete
        '
        Me.ButDelete.Location = New System.Drawing.Point(408, 288)
        Me.ButDelete.Name = "ButDelete"
        Me.ButDelete.Size = New System.Drawing.Size(144, 40)
        Me.ButDelete.TabIndex = 18
        Me.ButDelete.Text = "Delete"
        '
        'ButQuit
        '
        Me.ButQuit.Location = New System.Drawing.Point(408, 344)
        Me.ButQuit.Name = "ButQuit"
        Me.ButQuit.Size = New System.Drawing.Size(144, 40)
        Me.ButQuit.TabIndex = 19
        Me.ButQuit.Text = "Quit"
        '
        'DataGrid1
        '
        Me.DataGrid1.DataMember = "Primer_Inventory"
        Me.DataGrid1.HeaderForeColor = System.Drawing.SystemColors.ControlText
        Me.DataGrid1.Location = New System.Drawing.Point(8, 0)
        Me.DataGrid1.Name = "DataGrid1"
        Me.DataGrid1.Size = New System.Drawing.Size(544, 168)
        Me.DataGrid1.TabIndex = 20
        '
        'FrInventory
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(560, 406)
        Me.Controls.Add(Me.DataGrid1)
        Me.Controls.Add(Me.ButQuit)
        Me.Controls.Add(Me.ButDelete)
        Me.Controls.Add(Me.ButUpdate)
        Me.Controls.Add(Me.ButAdd)
        Me.Controls.Add(Me.TxTemperature)
        Me.Controls.Add(Me.TxLength)
        Me.Controls.Add(Me.TxPurification)
        Me.Controls.Add(Me.TxYear)
        Me.Controls.Add(Me.TxCompany)
        Me.Controls.Add(Me.TxOrderNum)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.CbMonth)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.CbPrimerID)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Name = "FrInventory"
        Me.Text = "Primer Inventory"
        CType(Me.DataGrid1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
