Partial Class FrGenomicDNA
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

    Friend WithEvents DataGrid1 As System.Windows.Forms.DataGrid
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents TxBoxname As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents TxColumn As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents TxRow As System.Windows.Forms.TextBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents TxLocation As System.Windows.Forms.TextBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents TxDescription As System.Windows.Forms.TextBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents TxSource As System.Windows.Forms.TextBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Tx260_280Ratio As System.Windows.Forms.TextBox
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Tx230_260Ratio As System.Windows.Forms.TextBox
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents TxEstimatedVolume As System.Windows.Forms.TextBox
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents TxDate As System.Windows.Forms.TextBox
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents TxKitUsed As System.Windows.Forms.TextBox
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents TxPurificationMethod As System.Windows.Forms.TextBox
    Friend WithEvents ButAdd As System.Windows.Forms.Button
    Friend WithEvents ButUpdate As System.Windows.Forms.Button
    Friend WithEvents ButDelete As System.Windows.Forms.Button
    Friend WithEvents ButQuit As System.Windows.Forms.Button
    Friend WithEvents TxnguLDNA As System.Windows.Forms.TextBox
    Friend WithEvents cbTissue As System.Windows.Forms.ComboBox
    Friend WithEvents ckAvailable As System.Windows.Forms.CheckBox
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.DataGrid1 = New System.Windows.Forms.DataGrid
        Me.Label2 = New System.Windows.Forms.Label
        Me.TxBoxname = New System.Windows.Forms.TextBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.TxColumn = New System.Windows.Forms.TextBox
        Me.Label4 = New System.Windows.Forms.Label
        Me.TxRow = New System.Windows.Forms.TextBox
        Me.Label6 = New System.Windows.Forms.Label
        Me.TxLocation = New System.Windows.Forms.TextBox
        Me.Label7 = New System.Windows.Forms.Label
        Me.cbTissue = New System.Windows.Forms.ComboBox
        Me.Label8 = New System.Windows.Forms.Label
        Me.TxDescription = New System.Windows.Forms.TextBox
        Me.Label9 = New System.Windows.Forms.Label
        Me.TxSource = New System.Windows.Forms.TextBox
        Me.Label10 = New System.Windows.Forms.Label
        Me.TxnguLDNA = New System.Windows.Forms.TextBox
        Me.Label11 = New System.Windows.Forms.Label
        Me.Tx260_280Ratio = New System.Windows.Forms.TextBox
        Me.Label12 = New System.Windows.Forms.Label
        Me.Tx230_260Ratio = New System.Windows.Forms.TextBox
        Me.Label14 = New System.Windows.Forms.Label
        Me.TxEstimatedVolume = New System.Windows.Forms.TextBox
        Me.Label15 = New System.Windows.Forms.Label
        Me.TxDate = New System.Windows.Forms.TextBox
        Me.Label16 = New System.Windows.Forms.Label
        Me.TxKitUsed = New System.Windows.Forms.TextBox
        Me.Label17 = New System.Windows.Forms.Label
        Me.TxPurificationMethod = New System.Windows.Forms.TextBox
        Me.ButAdd = New System.Windows.Forms.Button
        Me.ButUpdate = New System.Windows.Forms.Button
        Me.ButDelete = New System.Windows.Forms.Button
        Me.ButQuit = New System.Windows.Forms.Button
        Me.ckAvailable = New System.Windows.Forms.CheckBox
        CType(Me.DataGrid1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'DataGrid1
        '
        Me.DataGrid1.DataMember = "GenomicDNA_Stocks"
        Me.DataGrid1.HeaderForeColor = System.Drawing.SystemColors.ControlText
        Me.DataGrid1.Location = New System.Drawing.Point(0, 0)
        Me.DataGrid1.Name = "DataGrid1"
        Me.DataGrid1.Size = New System.Drawing.Size(720, 248)
        Me.DataGrid1.TabIndex = 0
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(0, 260)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(88, 24)
        Me.Label2.TabIndex = 3
        Me.Label2.Text = "Box Name"
        '
        'TxBoxname
        '
        Me.TxBoxname.Location = New System.Drawing.Point(96, 260)
        Me.TxBoxname.Name = "TxBoxname"
        Me.TxBoxname.Size = New System.Drawing.Size(176, 20)
        Me.TxBoxname.TabIndex = 4
        Me.TxBoxname.Text = "TextBox1"
        '
        'Label3
        '
        Me.Label3.Location = New System.Drawing.Point(1, 292)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(80, 24)
        Me.Label3.TabIndex = 5
        Me.Label3.Text = "Column"
        '
        'TxColumn
        '
        Me.TxColumn.Location = New System.Drawing.Point(96, 292)
        Me.TxColumn.Name = "TxColumn"
        Me.TxColumn.Size = New System.Drawing.Size(176, 20)
        Me.TxColumn.TabIndex = 6
        Me.TxColumn.Text = "TextBox1"
        '
        'Label4
        '
        Me.Label4.Location = New System.Drawing.Point(0, 328)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(88, 24)
        Me.Label4.TabIndex = 7
        Me.Label4.Text = "Row"
        '
        'TxRow
        '
        Me.TxRow.Location = New System.Drawing.Point(96, 328)
        Me.TxRow.Name = "TxRow"
        Me.TxRow.Size = New System.Drawing.Size(176, 20)
        Me.TxRow.TabIndex = 8
        Me.TxRow.Text = "TextBox1"
        '
        'Label6
        '
        Me.Label6.Location = New System.Drawing.Point(0, 392)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(80, 24)
        Me.Label6.TabIndex = 11
        Me.Label6.Text = "Location"
        '
        'TxLocation
        '
        Me.TxLocation.Location = New System.Drawing.Point(96, 392)
        Me.TxLocation.Name = "TxLocation"
        Me.TxLocation.Size = New System.Drawing.Size(176, 20)
        Me.TxLocation.TabIndex = 12
        Me.TxLocation.Text = "TextBox1"
        '
        'Label7
        '
        Me.Label7.Location = New System.Drawing.Point(0, 426)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(80, 24)
        Me.Label7.TabIndex = 13
        Me.Label7.Text = "Tissue"
        '
        'cbTissue
        '
        Me.cbTissue.Location = New System.Drawing.Point(96, 426)
        Me.cbTissue.Name = "cbTissue"
        Me.cbTissue.Size = New System.Drawing.Size(176, 21)
        Me.cbTissue.TabIndex = 14
        Me.cbTissue.Text = "ComboBox1"
        '
        'Label8
        '
        Me.Label8.Location = New System.Drawing.Point(0, 457)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(72, 24)
        Me.Label8.TabIndex = 15
        Me.Label8.Text = "Description"
        '
        'TxDescription
        '
        Me.TxDescription.Location = New System.Drawing.Point(96, 461)
        Me.TxDescription.Name = "TxDescription"
        Me.TxDescription.Size = New System.Drawing.Size(176, 20)
        Me.TxDescription.TabIndex = 16
        Me.TxDescription.Text = "TextBox1"
        '
        'Label9
        '
        Me.Label9.Location = New System.Drawing.Point(307, 260)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(64, 24)
        Me.Label9.TabIndex = 17
        Me.Label9.Text = "Source"
        '
        'TxSource
        '
        Me.TxSource.Location = New System.Drawing.Point(393, 261)
        Me.TxSource.Name = "TxSource"
        Me.TxSource.Size = New System.Drawing.Size(181, 20)
        Me.TxSource.TabIndex = 18
        Me.TxSource.Text = "TextBox1"
        '
        'Label10
        '
        Me.Label10.Location = New System.Drawing.Point(307, 296)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(72, 21)
        Me.Label10.TabIndex = 19
        Me.Label10.Text = "ng/uL DNA"
        '
        'TxnguLDNA
        '
        Me.TxnguLDNA.Location = New System.Drawing.Point(393, 294)
        Me.TxnguLDNA.Name = "TxnguLDNA"
        Me.TxnguLDNA.Size = New System.Drawing.Size(182, 20)
        Me.TxnguLDNA.TabIndex = 20
        Me.TxnguLDNA.Text = "TextBox1"
        '
        'Label11
        '
        Me.Label11.Location = New System.Drawing.Point(307, 331)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(75, 24)
        Me.Label11.TabIndex = 21
        Me.Label11.Text = "260/280 ratio"
        '
        'Tx260_280Ratio
        '
        Me.Tx260_280Ratio.Location = New System.Drawing.Point(393, 326)
        Me.Tx260_280Ratio.Name = "Tx260_280Ratio"
        Me.Tx260_280Ratio.Size = New System.Drawing.Size(183, 20)
        Me.Tx260_280Ratio.TabIndex = 22
        Me.Tx260_280Ratio.Text = "TextBox1"
        '
        'Label12
        '
        Me.Label12.Location = New System.Drawing.Point(307, 361)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(80, 24)
        Me.Label12.TabIndex = 23
        Me.Label12.Text = "230/260 ratio"
        '
        'Tx230_260Ratio
        '
        Me.Tx230_260Ratio.Location = New System.Drawing.Point(392, 359)
        Me.Tx230_260Ratio.Name = "Tx230_260Ratio"
        Me.Tx230_260Ratio.Size = New System.Drawing.Size(184, 20)
        Me.Tx230_260Ratio.TabIndex = 24
        Me.Tx230_260Ratio.Text = "TextBox2"
        '
        'Label14
        '
        Me.Label14.Location = New System.Drawing.Point(288, 397)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(96, 24)
        Me.Label14.TabIndex = 27
        Me.Label14.Text = "Estimated Volume"
        '
        'TxEstimatedVolume
        '
        Me.TxEstimatedVolume.Location = New System.Drawing.Point(392, 393)
        Me.TxEstimatedVolume.Name = "TxEstimatedVolume"
        Me.TxEstimatedVolume.Size = New System.Drawing.Size(176, 20)
        Me.TxEstimatedVolume.TabIndex = 28
        Me.TxEstimatedVolume.Text = "TextBox1"
        '
        'Label15
        '
        Me.Label15.Location = New System.Drawing.Point(309, 429)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(54, 24)
        Me.Label15.TabIndex = 29
        Me.Label15.Text = "Date"
        '
        'TxDate
        '
        Me.TxDate.Location = New System.Drawing.Point(392, 425)
        Me.TxDate.Name = "TxDate"
        Me.TxDate.Size = New System.Drawing.Size(184, 20)
        Me.TxDate.TabIndex = 30
        Me.TxDate.Text = "TextBox1"
        '
        'Label16
        '
        Me.Label16.Location = New System.Drawing.Point(310, 459)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(66, 16)
        Me.Label16.TabIndex = 31
        Me.Label16.Text = "Kit used"
        '
        'TxKitUsed
        '
        Me.TxKitUsed.Location = New System.Drawing.Point(392, 457)
        Me.TxKitUsed.Name = "TxKitUsed"
        Me.TxKitUsed.Size = New System.Drawing.Size(184, 20)
        Me.TxKitUsed.TabIndex = 32
        Me.TxKitUsed.Text = "TextBox1"
        '
        'Label17
        '
        Me.Label17.Location = New System.Drawing.Point(0, 506)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(88, 24)
        Me.Label17.TabIndex = 33
        Me.Label17.Text = "Comments"
        '
        'TxPurificationMethod
        '
        Me.TxPurificationMethod.Location = New System.Drawing.Point(95, 506)
        Me.TxPurificationMethod.Name = "TxPurificationMethod"
        Me.TxPurificationMethod.Size = New System.Drawing.Size(625, 20)
        Me.TxPurificationMethod.TabIndex = 34
        Me.TxPurificationMethod.Text = "TextBox1"
        '
        'ButAdd
        '
        Me.ButAdd.Location = New System.Drawing.Point(584, 256)
        Me.ButAdd.Name = "ButAdd"
        Me.ButAdd.Size = New System.Drawing.Size(136, 48)
        Me.ButAdd.TabIndex = 35
        Me.ButAdd.Text = "Add Genomic DNA"
        '
        'ButUpdate
        '
        Me.ButUpdate.Location = New System.Drawing.Point(584, 320)
        Me.ButUpdate.Name = "ButUpdate"
        Me.ButUpdate.Size = New System.Drawing.Size(136, 48)
        Me.ButUpdate.TabIndex = 36
        Me.ButUpdate.Text = "Update"
        '
        'ButDelete
        '
        Me.ButDelete.Location = New System.Drawing.Point(586, 383)
        Me.ButDelete.Name = "ButDelete"
        Me.ButDelete.Size = New System.Drawing.Size(136, 48)
        Me.ButDelete.TabIndex = 37
        Me.ButDelete.Text = "Delete"
        '
        'ButQuit
        '
        Me.ButQuit.Location = New System.Drawing.Point(584, 448)
        Me.ButQuit.Name = "ButQuit"
        Me.ButQuit.Size = New System.Drawing.Size(136, 48)
        Me.ButQuit.TabIndex = 38
        Me.ButQuit.Text = "Quit"
        '
        'ckAvailable
        '
        Me.ckAvailable.Location = New System.Drawing.Point(96, 360)
        Me.ckAvailable.Name = "ckAvailable"
        Me.ckAvailable.Size = New System.Drawing.Size(176, 24)
        Me.ckAvailable.TabIndex = 39
        Me.ckAvailable.Text = "Available"
        '
        'FrGenomicDNA
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(736, 550)
        Me.Controls.Add(Me.ckAvailable)
        Me.Controls.Add(Me.ButQuit)
        Me.Controls.Add(Me.ButDelete)
        Me.Controls.Add(Me.ButUpdate)
        Me.Controls.Add(Me.ButAdd)
        Me.Controls.Add(Me.TxPurificationMethod)
        Me.Controls.Add(Me.Label17)
        Me.Controls.Add(Me.TxKitUsed)
        Me.Controls.Add(Me.Label16)
        Me.Controls.Add(Me.TxDate)
        Me.Controls.Add(Me.Label15)
        Me.Controls.Add(Me.TxEstimatedVolume)
        Me.Controls.Add(Me.Label14)
        Me.Controls.Add(Me.Tx230_260Ratio)
        Me.Controls.Add(Me.Label12)
        Me.Controls.Add(Me.Tx260_280Ratio)
        Me.Controls.Add(Me.Label11)
        Me.Controls.Add(Me.TxnguLDNA)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.TxSource)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.TxDescription)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.cbTissue)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.TxLocation)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.TxRow)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.TxColumn)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.TxBoxname)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.DataGrid1)
        Me.Name = "FrGenomicDNA"
        Me.Text = "Genomic DNA Stocks"
        CType(Me.DataGrid1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
