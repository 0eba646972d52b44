Partial Public Class FrFungal
    Inherits System.Windows.Forms.Form

    Friend WithEvents DataGrid1 As System.Windows.Forms.DataGrid
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents TxID As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents TxDateIsolate As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents TxGenus As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents TxSpecies As System.Windows.Forms.TextBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents TxFreezeDriedStocks As System.Windows.Forms.TextBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents TxGlycerolStocks As System.Windows.Forms.TextBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents TxDriedAgarStocks As System.Windows.Forms.TextBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents TxMAcroscopicAppearance As System.Windows.Forms.TextBox
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents TxMicroscopicAppearance As System.Windows.Forms.TextBox
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents TxComment As System.Windows.Forms.TextBox
    Friend WithEvents ButAdd As System.Windows.Forms.Button
    Friend WithEvents ButUpdate As System.Windows.Forms.Button
    Friend WithEvents ButDelete As System.Windows.Forms.Button
    Friend WithEvents ButQuit As System.Windows.Forms.Button
    Friend WithEvents CkAvailable As System.Windows.Forms.CheckBox
    Friend WithEvents cbCultureMedium As System.Windows.Forms.ComboBox

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'Form overrides dispose to clean up the component list.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.DataGrid1 = New System.Windows.Forms.DataGrid
        Me.Label1 = New System.Windows.Forms.Label
        Me.TxID = New System.Windows.Forms.TextBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.CkAvailable = New System.Windows.Forms.CheckBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.TxDateIsolate = New System.Windows.Forms.TextBox
        Me.Label4 = New System.Windows.Forms.Label
        Me.TxGenus = New System.Windows.Forms.TextBox
        Me.Label5 = New System.Windows.Forms.Label
        Me.TxSpecies = New System.Windows.Forms.TextBox
        Me.Label6 = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.TxFreezeDriedStocks = New System.Windows.Forms.TextBox
        Me.Label8 = New System.Windows.Forms.Label
        Me.TxGlycerolStocks = New System.Windows.Forms.TextBox
        Me.Label9 = New System.Windows.Forms.Label
        Me.TxDriedAgarStocks = New System.Windows.Forms.TextBox
        Me.Label10 = New System.Windows.Forms.Label
        Me.TxMAcroscopicAppearance = New System.Windows.Forms.TextBox
        Me.Label11 = New System.Windows.Forms.Label
        Me.TxMicroscopicAppearance = New System.Windows.Forms.TextBox
        Me.Label12 = New System.Windows.Forms.Label
        Me.TxComment = New System.Windows.Forms.TextBox
        Me.ButAdd = New System.Windows.Forms.Button
        Me.ButUpdate = New System.Windows.Forms.Button
        Me.ButDelete = New System.Windows.Forms.Button
        Me.ButQuit = New System.Windows.Forms.Button
        Me.cbCultureMedium = New System.Windows.Forms.ComboBox
        CType(Me.DataGrid1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'DataGrid1
        '
        Me.DataGrid1.DataMember = "Fungal_Isolates"
        Me.DataGrid1.HeaderForeColor = System.Drawing.SystemColors.ControlText
        Me.DataGrid1.Location = New System.Drawing.Point(8, 8)
        Me.DataGrid1.Name = "DataGrid1"
        Me.DataGrid1.Size = New System.Drawing.Size(688, 216)
        Me.DataGrid1.TabIndex = 0
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(8, 232)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(112, 32)
        Me.Label1.TabIndex = 1
        Me.Label1.Text = "Fungal ID"
        '
        'TxID
        '
        Me.TxID.Location = New System.Drawing.Point(121, 232)
        Me.TxID.Name = "TxID"
        Me.TxID.Size = New System.Drawing.Size(136, 20)
        Me.TxID.TabIndex = 2
        Me.TxID.Text = "TextBox1"
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(8, 264)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(112, 24)
        Me.Label2.TabIndex = 3
        Me.Label2.Text = "Available"
        '
        'CkAvailable
        '
        Me.CkAvailable.AllowDrop = True
        Me.CkAvailable.Location = New System.Drawing.Point(120, 264)
        Me.CkAvailable.Name = "CkAvailable"
        Me.CkAvailable.Size = New System.Drawing.Size(112, 16)
        Me.CkAvailable.TabIndex = 4
        '
        'Label3
        '
        Me.Label3.Location = New System.Drawing.Point(8, 297)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(112, 24)
        Me.Label3.TabIndex = 5
        Me.Label3.Text = "Date Isolates"
        '
        'TxDateIsolate
        '
        Me.TxDateIsolate.Location = New System.Drawing.Point(120, 296)
        Me.TxDateIsolate.Name = "TxDateIsolate"
        Me.TxDateIsolate.Size = New System.Drawing.Size(136, 20)
        Me.TxDateIsolate.TabIndex = 6
        Me.TxDateIsolate.Text = "TextBox1"
        '
        'Label4
        '
        Me.Label4.Location = New System.Drawing.Point(8, 328)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(112, 24)
        Me.Label4.TabIndex = 7
        Me.Label4.Text = "Genus"
        '
        'TxGenus
        '
        Me.TxGenus.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxGenus.Location = New System.Drawing.Point(120, 328)
        Me.TxGenus.Name = "TxGenus"
        Me.TxGenus.Size = New System.Drawing.Size(136, 20)
        Me.TxGenus.TabIndex = 8
        Me.TxGenus.Text = "TextBox1"
        '
        'Label5
        '
        Me.Label5.Location = New System.Drawing.Point(8, 360)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(112, 24)
        Me.Label5.TabIndex = 9
        Me.Label5.Text = "Species"
        '
        'TxSpecies
        '
        Me.TxSpecies.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxSpecies.Location = New System.Drawing.Point(120, 360)
        Me.TxSpecies.Name = "TxSpecies"
        Me.TxSpecies.Size = New System.Drawing.Size(136, 20)
        Me.TxSpecies.TabIndex = 10
        Me.TxSpecies.Text = "TextBox1"
        '
        'Label6
        '
        Me.Label6.Location = New System.Drawing.Point(285, 232)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(112, 24)
        Me.Label6.TabIndex = 11
        Me.Label6.Text = "Culture Medium"
        '
        'Label7
        '
        Me.Label7.Location = New System.Drawing.Point(285, 262)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(120, 24)
        Me.Label7.TabIndex = 13
        Me.Label7.Text = "Freeze Dried Stocks"
        '
        'TxFreezeDriedStocks
        '
        Me.TxFreezeDriedStocks.Location = New System.Drawing.Point(400, 264)
        Me.TxFreezeDriedStocks.Name = "TxFreezeDriedStocks"
        Me.TxFreezeDriedStocks.Size = New System.Drawing.Size(136, 20)
        Me.TxFreezeDriedStocks.TabIndex = 14
        Me.TxFreezeDriedStocks.Text = "TextBox1"
        '
        'Label8
        '
        Me.Label8.Location = New System.Drawing.Point(285, 296)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(120, 32)
        Me.Label8.TabIndex = 15
        Me.Label8.Text = "Glycerol Stocks"
        '
        'TxGlycerolStocks
        '
        Me.TxGlycerolStocks.Location = New System.Drawing.Point(400, 296)
        Me.TxGlycerolStocks.Name = "TxGlycerolStocks"
        Me.TxGlycerolStocks.Size = New System.Drawing.Size(136, 20)
        Me.TxGlycerolStocks.TabIndex = 16
        Me.TxGlycerolStocks.Text = "TextBox1"
        '
        'Label9
        '
        Me.Label9.Location = New System.Drawing.Point(287, 328)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(112, 24)
        Me.Label9.TabIndex = 17
        Me.Label9.Text = "Dried Agar Stocks"
        '
        'TxDriedAgarStocks
        '
        Me.TxDriedAgarStocks.Location = New System.Drawing.Point(400, 328)
        Me.TxDriedAgarStocks.Name = "TxDriedAgarStocks"
        Me.TxDriedAgarStocks.Size = New System.Drawing.Size(136, 20)
        Me.TxDriedAgarStocks.TabIndex = 18
        Me.TxDriedAgarStocks.Text = "TextBox1"
        '
        'Label10
        '
        Me.Label10.Location = New System.Drawing.Point(8, 392)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(176, 24)
        Me.Label10.TabIndex = 20
        Me.Label10.Text = "Macroscopic Appearance"
        '
        'TxMAcroscopicAppearance
        '
        Me.TxMAcroscopicAppearance.Location = New System.Drawing.Point(152, 392)
        Me.TxMAcroscopicAppearance.Name = "TxMAcroscopicAppearance"
        Me.TxMAcroscopicAppearance.Size = New System.Drawing.Size(384, 20)
        Me.TxMAcroscopicAppearance.TabIndex = 21
        Me.TxMAcroscopicAppearance.Text = "TextBox1"
        '
        'Label11
        '
        Me.Label11.Location = New System.Drawing.Point(8, 424)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(136, 24)
        Me.Label11.TabIndex = 22
        Me.Label11.Text = "Microscopic  Characters"
        '
        'TxMicroscopicAppearance
        '
        Me.TxMicroscopicAppearance.Location = New System.Drawing.Point(152, 424)
        Me.TxMicroscopicAppearance.Name = "TxMicroscopicAppearance"
        Me.TxMicroscopicAppearance.Size = New System.Drawing.Size(384, 20)
        Me.TxMicroscopicAppearance.TabIndex = 23
        Me.TxMicroscopicAppearance.Text = "TextBox1"
        '
        'Label12
        '
        Me.Label12.Location = New System.Drawing.Point(8, 456)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(136, 32)
        Me.Label12.TabIndex = 24
        Me.Label12.Text = "Comments"
        '
        'TxComment
        '
        Me.TxComment.Location = New System.Drawing.Point(152, 456)
        Me.TxComment.Name = "TxComment"
        Me.TxComment.Size = New System.Drawing.Size(384, 20)
        Me.TxComment.TabIndex = 25
        Me.TxComment.Text = "TextBox1"
        '
        'ButAdd
        '
        Me.ButAdd.Location = New System.Drawing.Point(552, 232)
        Me.ButAdd.Name = "ButAdd"
        Me.ButAdd.Size = New System.Drawing.Size(136, 48)
        Me.ButAdd.TabIndex = 26
        Me.ButAdd.Text = "Add a fungal"
        '
        'ButUpdate
        '
        Me.ButUpdate.Location = New System.Drawing.Point(552, 295)
        Me.ButUpdate.Name = "ButUpdate"
        Me.ButUpdate.Size = New System.Drawing.Size(136, 48)
        Me.ButUpdate.TabIndex = 27
        Me.ButUpdate.Text = "Update"
        '
        'ButDelete
        '
        Me.ButDelete.Location = New System.Drawing.Point(552, 361)
        Me.ButDelete.Name = "ButDelete"
        Me.ButDelete.Size = New System.Drawing.Size(136, 48)
        Me.ButDelete.TabIndex = 28
        Me.ButDelete.Text = "Delete"
        '
        'ButQuit
        '
        Me.ButQuit.Location = New System.Drawing.Point(552, 425)
        Me.ButQuit.Name = "ButQuit"
        Me.ButQuit.Size = New System.Drawing.Size(136, 48)
        Me.ButQuit.TabIndex = 29
        Me.ButQuit.Text = "Quit"
        '
        'cbCultureMedium
        '
        Me.cbCultureMedium.Location = New System.Drawing.Point(400, 232)
        Me.cbCultureMedium.Name = "cbCultureMedium"
        Me.cbCultureMedium.Size = New System.Drawing.Size(136, 21)
        Me.cbCultureMedium.TabIndex = 30
        Me.cbCultureMedium.Text = "ComboBox1"
        '
        'FrFungal
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(696, 494)
        Me.Controls.Add(Me.cbCultureMedium)
        Me.Controls.Add(Me.ButQuit)
        Me.Controls.Add(Me.ButDelete)
        Me.Controls.Add(Me.ButUpdate)
        Me.Controls.Add(Me.ButAdd)
        Me.Controls.Add(Me.TxComment)
        Me.Controls.Add(Me.TxMicroscopicAppearance)
        Me.Controls.Add(Me.TxMAcroscopicAppearance)
        Me.Controls.Add(Me.TxDriedAgarStocks)
        Me.Controls.Add(Me.TxGlycerolStocks)
        Me.Controls.Add(Me.TxFreezeDriedStocks)
        Me.Controls.Add(Me.TxSpecies)
        Me.Controls.Add(Me.TxGenus)
        Me.Controls.Add(Me.TxDateIsolate)
        Me.Controls.Add(Me.TxID)
        Me.Controls.Add(Me.Label12)
        Me.Controls.Add(Me.Label11)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.CkAvailable)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.DataGrid1)
        Me.Name = "FrFungal"
        Me.Text = "Fungal Isolates"
        CType(Me.DataGrid1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
