Partial Class FrClones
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
    Friend WithEvents DataGrid1 As System.Windows.Forms.DataGrid
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents CbPCRproduct As System.Windows.Forms.ComboBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents TxVector As System.Windows.Forms.TextBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents TxDateLigated As System.Windows.Forms.TextBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents TxMethodUsed As System.Windows.Forms.TextBox
    Friend WithEvents ckSuccess As System.Windows.Forms.CheckBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents TxDateTransformed As System.Windows.Forms.TextBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents TxCellLine As System.Windows.Forms.TextBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents TxGlycerolStockLocation As System.Windows.Forms.TextBox
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents TxInsertSize As System.Windows.Forms.TextBox
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents TxSeqFileName As System.Windows.Forms.TextBox
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents TxComments As System.Windows.Forms.TextBox
    Friend WithEvents ButAdd As System.Windows.Forms.Button
    Friend WithEvents ButUpdate As System.Windows.Forms.Button
    Friend WithEvents ButDelete As System.Windows.Forms.Button
    Friend WithEvents ButQuit As System.Windows.Forms.Button
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.DataGrid1 = New System.Windows.Forms.DataGrid
        Me.Label1 = New System.Windows.Forms.Label
        Me.CbPCRproduct = New System.Windows.Forms.ComboBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.TxVector = New System.Windows.Forms.TextBox
        Me.Label6 = New System.Windows.Forms.Label
        Me.TxDateLigated = New System.Windows.Forms.TextBox
        Me.Label7 = New System.Windows.Forms.Label
        Me.TxMethodUsed = New System.Windows.Forms.TextBox
        Me.ckSuccess = New System.Windows.Forms.CheckBox
        Me.Label8 = New System.Windows.Forms.Label
        Me.TxDateTransformed = New System.Windows.Forms.TextBox
        Me.Label9 = New System.Windows.Forms.Label
        Me.TxCellLine = New System.Windows.Forms.TextBox
        Me.Label10 = New System.Windows.Forms.Label
        Me.TxGlycerolStockLocation = New System.Windows.Forms.TextBox
        Me.Label11 = New System.Windows.Forms.Label
        Me.TxInsertSize = New System.Windows.Forms.TextBox
        Me.Label12 = New System.Windows.Forms.Label
        Me.TxSeqFileName = New System.Windows.Forms.TextBox
        Me.Label16 = New System.Windows.Forms.Label
        Me.TxComments = New System.Windows.Forms.TextBox
        Me.ButAdd = New System.Windows.Forms.Button
        Me.ButUpdate = New System.Windows.Forms.Button
        Me.ButDelete = New System.Windows.Forms.Button
        Me.ButQuit = New System.Windows.Forms.Button
        CType(Me.DataGrid1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'DataGrid1
        '
        Me.DataGrid1.DataMember = ""
        Me.DataGrid1.HeaderForeColor = System.Drawing.SystemColors.ControlText
        Me.DataGrid1.Location = New System.Drawing.Point(0, 0)
        Me.DataGrid1.Name = "DataGrid1"
        Me.DataGrid1.Size = New System.Drawing.Size(752, 252)
        Me.DataGrid1.TabIndex = 0
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(8, 261)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(104, 27)
        Me.Label1.TabIndex = 1
        Me.Label1.Text = "Insert"
        '
        'CbPCRproduct
        '
        Me.CbPCRproduct.Location = New System.Drawing.Point(128, 263)
        Me.CbPCRproduct.Name = "CbPCRproduct"
        Me.CbPCRproduct.Size = New System.Drawing.Size(168, 21)
        Me.CbPCRproduct.TabIndex = 2
        Me.CbPCRproduct.Text = "ComboBox1"
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(9, 290)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(112, 24)
        Me.Label2.TabIndex = 3
        Me.Label2.Text = "Vector"
        '
        'TxVector
        '
        Me.TxVector.Location = New System.Drawing.Point(128, 291)
        Me.TxVector.Name = "TxVector"
        Me.TxVector.Size = New System.Drawing.Size(168, 20)
        Me.TxVector.TabIndex = 4
        Me.TxVector.Text = "TextBox1"
        '
        'Label6
        '
        Me.Label6.Location = New System.Drawing.Point(8, 320)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(112, 24)
        Me.Label6.TabIndex = 11
        Me.Label6.Text = "Date Ligated"
        '
        'TxDateLigated
        '
        Me.TxDateLigated.Location = New System.Drawing.Point(128, 320)
        Me.TxDateLigated.Name = "TxDateLigated"
        Me.TxDateLigated.Size = New System.Drawing.Size(168, 20)
        Me.TxDateLigated.TabIndex = 12
        Me.TxDateLigated.Text = "TextBox1"
        '
        'Label7
        '
        Me.Label7.Location = New System.Drawing.Point(8, 352)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(104, 24)
        Me.Label7.TabIndex = 13
        Me.Label7.Text = "Method Used"
        '
        'TxMethodUsed
        '
        Me.TxMethodUsed.Location = New System.Drawing.Point(128, 352)
        Me.TxMethodUsed.Name = "TxMethodUsed"
        Me.TxMethodUsed.Size = New System.Drawing.Size(168, 20)
        Me.TxMethodUsed.TabIndex = 14
        Me.TxMethodUsed.Text = "TextBox1"
        '
        'ckSuccess
        '
        Me.ckSuccess.Location = New System.Drawing.Point(128, 384)
        Me.ckSuccess.Name = "ckSuccess"
        Me.ckSuccess.Size = New System.Drawing.Size(176, 24)
        Me.ckSuccess.TabIndex = 15
        Me.ckSuccess.Text = "Success"
        '
        'Label8
        '
        Me.Label8.Location = New System.Drawing.Point(336, 264)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(96, 24)
        Me.Label8.TabIndex = 16
        Me.Label8.Text = "Date Transformed"
        '
        'TxDateTransformed
        '
        Me.TxDateTransformed.Location = New System.Drawing.Point(432, 262)
        Me.TxDateTransformed.Name = "TxDateTransformed"
        Me.TxDateTransformed.Size = New System.Drawing.Size(158, 20)
        Me.TxDateTransformed.TabIndex = 17
        Me.TxDateTransformed.Text = "TextBox1"
        '
        'Label9
        '
        Me.Label9.Location = New System.Drawing.Point(336, 291)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(88, 21)
        Me.Label9.TabIndex = 18
        Me.Label9.Text = "Cell Line"
        '
        'TxCellLine
        '
        Me.TxCellLine.Location = New System.Drawing.Point(432, 288)
        Me.TxCellLine.Name = "TxCellLine"
        Me.TxCellLine.Size = New System.Drawing.Size(160, 20)
        Me.TxCellLine.TabIndex = 19
        Me.TxCellLine.Text = "TextBox1"
        '
        'Label10
        '
        Me.Label10.Location = New System.Drawing.Point(296, 322)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(128, 24)
        Me.Label10.TabIndex = 20
        Me.Label10.Text = "Glycerol Stock Location"
        '
        'TxGlycerolStockLocation
        '
        Me.TxGlycerolStockLocation.Location = New System.Drawing.Point(432, 320)
        Me.TxGlycerolStockLocation.Name = "TxGlycerolStockLocation"
        Me.TxGlycerolStockLocation.Size = New System.Drawing.Size(160, 20)
        Me.TxGlycerolStockLocation.TabIndex = 21
        Me.TxGlycerolStockLocation.Text = "TextBox1"
        '
        'Label11
        '
        Me.Label11.Location = New System.Drawing.Point(336, 352)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(88, 24)
        Me.Label11.TabIndex = 22
        Me.Label11.Text = "Insert Size"
        '
        'TxInsertSize
        '
        Me.TxInsertSize.Location = New System.Drawing.Point(432, 352)
        Me.TxInsertSize.Name = "TxInsertSize"
        Me.TxInsertSize.Size = New System.Drawing.Size(160, 20)
        Me.TxInsertSize.TabIndex = 23
        Me.TxInsertSize.Text = "TextBox1"
        '
        'Label12
        '
        Me.Label12.Location = New System.Drawing.Point(336, 386)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(80, 24)
        Me.Label12.TabIndex = 24
        Me.Label12.Text = "Sequence File"
        '
        'TxSeqFileName
        '
        Me.TxSeqFileName.Location = New System.Drawing.Point(432, 384)
        Me.TxSeqFileName.Name = "TxSeqFileName"
        Me.TxSeqFileName.Size = New System.Drawing.Size(160, 20)
        Me.TxSeqFileName.TabIndex = 25
        Me.TxSeqFileName.Text = "TextBox1"
        '
        'Label16
        '
        Me.Label16.Location = New System.Drawing.Point(10, 416)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(88, 24)
        Me.Label16.TabIndex = 32
        Me.Label16.Text = "Comments"
        '
        'TxComments
        '
        Me.TxComments.Location = New System.Drawing.Point(129, 417)
        Me.TxComments.Name = "TxComments"
        Me.TxComments.Size = New System.Drawing.Size(464, 20)
        Me.TxComments.TabIndex = 33
        Me.TxComments.Text = "TextBox1"
        '
        'ButAdd
        '
        Me.ButAdd.Location = New System.Drawing.Point(600, 264)
        Me.ButAdd.Name = "ButAdd"
        Me.ButAdd.Size = New System.Drawing.Size(144, 40)
        Me.ButAdd.TabIndex = 34
        Me.ButAdd.Text = "Add Clone"
        '
        'ButUpdate
        '
        Me.ButUpdate.Location = New System.Drawing.Point(600, 310)
        Me.ButUpdate.Name = "ButUpdate"
        Me.ButUpdate.Size = New System.Drawing.Size(144, 40)
        Me.ButUpdate.TabIndex = 35
        Me.ButUpdate.Text = "Update"
        '
        'ButDelete
        '
        Me.ButDelete.Location = New System.Drawing.Point(600, 357)
        Me.ButDelete.Name = "ButDelete"
        Me.ButDelete.Size = New System.Drawing.Size(144, 36)
        Me.ButDelete.TabIndex = 36
        Me.ButDelete.Text = "Delete"
        '
        'ButQuit
        '
        Me.ButQuit.Location = New System.Drawing.Point(602, 400)
        Me.ButQuit.Name = "ButQuit"
        Me.ButQuit.Size = New System.Drawing.Size(144, 40)
        Me.ButQuit.TabIndex = 37
        Me.ButQuit.Text = "Quit"
        '
        'FrClones
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(752, 454)
        Me.Controls.Add(Me.ButQuit)
        Me.Controls.Add(Me.ButDelete)
        Me.Controls.Add(Me.ButUpdate)
        Me.Controls.Add(Me.ButAdd)
        Me.Controls.Add(Me.TxComments)
        Me.Controls.Add(Me.Label16)
        Me.Controls.Add(Me.TxSeqFileName)
        Me.Controls.Add(Me.Label12)
        Me.Controls.Add(Me.TxInsertSize)
        Me.Controls.Add(Me.Label11)
        Me.Controls.Add(Me.TxGlycerolStockLocation)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.TxCellLine)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.TxDateTransformed)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.ckSuccess)
        Me.Controls.Add(Me.TxMethodUsed)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.TxDateLigated)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.TxVector)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.CbPCRproduct)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.DataGrid1)
        Me.Name = "FrClones"
        Me.Text = "Clones"
        CType(Me.DataGrid1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
