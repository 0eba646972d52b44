<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrPCRPrimerCombination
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

    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents DataGrid1 As System.Windows.Forms.DataGrid
    Friend WithEvents cbForward As System.Windows.Forms.ComboBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents cbReverse As System.Windows.Forms.ComboBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents TxTarget As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents TxAnnealingTemp As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents TxExpectedFragmentSize As System.Windows.Forms.TextBox
    Friend WithEvents ButAdd As System.Windows.Forms.Button
    Friend WithEvents ButUpdate As System.Windows.Forms.Button
    Friend WithEvents ButDelete As System.Windows.Forms.Button
    Friend WithEvents ButQuit As System.Windows.Forms.Button

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.Label1 = New System.Windows.Forms.Label
        Me.DataGrid1 = New System.Windows.Forms.DataGrid
        Me.cbForward = New System.Windows.Forms.ComboBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.cbReverse = New System.Windows.Forms.ComboBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.TxTarget = New System.Windows.Forms.TextBox
        Me.Label4 = New System.Windows.Forms.Label
        Me.TxAnnealingTemp = New System.Windows.Forms.TextBox
        Me.Label5 = New System.Windows.Forms.Label
        Me.TxExpectedFragmentSize = New System.Windows.Forms.TextBox
        Me.ButAdd = New System.Windows.Forms.Button
        Me.ButUpdate = New System.Windows.Forms.Button
        Me.ButDelete = New System.Windows.Forms.Button
        Me.ButQuit = New System.Windows.Forms.Button
        CType(Me.DataGrid1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(8, 200)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(96, 16)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Forward Primer"
        '
        'DataGrid1
        '
        Me.DataGrid1.DataMember = ""
        Me.DataGrid1.HeaderForeColor = System.Drawing.SystemColors.ControlText
        Me.DataGrid1.Location = New System.Drawing.Point(0, 0)
        Me.DataGrid1.Name = "DataGrid1"
        Me.DataGrid1.Size = New System.Drawing.Size(512, 184)
        Me.DataGrid1.TabIndex = 1
        '
        'cbForward
        '
        Me.cbForward.Location = New System.Drawing.Point(113, 197)
        Me.cbForward.Name = "cbForward"
        Me.cbForward.Size = New System.Drawing.Size(200, 21)
        Me.cbForward.TabIndex = 2
        Me.cbForward.Text = "ComboBox1"
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(8, 233)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(96, 24)
        Me.Label2.TabIndex = 3
        Me.Label2.Text = "Reverse Primer"
        '
        'cbReverse
        '
        Me.cbReverse.Location = New System.Drawing.Point(112, 232)
        Me.cbReverse.Name = "cbReverse"
        Me.cbReverse.Size = New System.Drawing.Size(200, 21)
        Me.cbReverse.TabIndex = 4
        Me.cbReverse.Text = "ComboBox1"
        '
        'Label3
        '
        Me.Label3.Location = New System.Drawing.Point(8, 266)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(96, 22)
        Me.Label3.TabIndex = 5
        Me.Label3.Text = "Target"
        '
        'TxTarget
        '
        Me.TxTarget.Location = New System.Drawing.Point(112, 264)
        Me.TxTarget.Name = "TxTarget"
        Me.TxTarget.Size = New System.Drawing.Size(200, 20)
        Me.TxTarget.TabIndex = 6
        Me.TxTarget.Text = "TextBox1"
        '
        'Label4
        '
        Me.Label4.Location = New System.Drawing.Point(8, 296)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(152, 24)
        Me.Label4.TabIndex = 7
        Me.Label4.Text = "Annealing Temperature"
        '
        'TxAnnealingTemp
        '
        Me.TxAnnealingTemp.Location = New System.Drawing.Point(168, 296)
        Me.TxAnnealingTemp.Name = "TxAnnealingTemp"
        Me.TxAnnealingTemp.Size = New System.Drawing.Size(144, 20)
        Me.TxAnnealingTemp.TabIndex = 8
        Me.TxAnnealingTemp.Text = "TextBox1"
        '
        'Label5
        '
        Me.Label5.Location = New System.Drawing.Point(8, 328)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(144, 24)
        Me.Label5.TabIndex = 9
        Me.Label5.Text = "Expected Fragment Size"
        '
        'TxExpectedFragmentSize
        '
        Me.TxExpectedFragmentSize.Location = New System.Drawing.Point(168, 328)
        Me.TxExpectedFragmentSize.Name = "TxExpectedFragmentSize"
        Me.TxExpectedFragmentSize.Size = New System.Drawing.Size(144, 20)
        Me.TxExpectedFragmentSize.TabIndex = 10
        Me.TxExpectedFragmentSize.Text = "TextBox1"
        '
        'ButAdd
        '
        Me.ButAdd.Location = New System.Drawing.Point(328, 192)
        Me.ButAdd.Name = "ButAdd"
        Me.ButAdd.Size = New System.Drawing.Size(176, 40)
        Me.ButAdd.TabIndex = 11
        Me.ButAdd.Text = "Add a PCR Primer Combination"
        '
        'ButUpdate
        '
        Me.ButUpdate.Location = New System.Drawing.Point(328, 239)
        Me.ButUpdate.Name = "ButUpdate"
        Me.ButUpdate.Size = New System.Drawing.Size(176, 40)
        Me.ButUpdate.TabIndex = 12
        Me.ButUpdate.Text = "Update"
        '
        'ButDelete
        '
        Me.ButDelete.Location = New System.Drawing.Point(328, 288)
        Me.ButDelete.Name = "ButDelete"
        Me.ButDelete.Size = New System.Drawing.Size(176, 40)
        Me.ButDelete.TabIndex = 13
        Me.ButDelete.Text = "Delete"
        '
        'ButQuit
        '
        Me.ButQuit.Location = New System.Drawing.Point(328, 336)
        Me.ButQuit.Name = "ButQuit"
        Me.ButQuit.Size = New System.Drawing.Size(176, 40)
        Me.ButQuit.TabIndex = 14
        Me.ButQuit.Text = "Quit"
        '
        'FrPCRPrimerCombination
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(512, 382)
        Me.Controls.Add(Me.ButQuit)
        Me.Controls.Add(Me.ButDelete)
        Me.Controls.Add(Me.ButUpdate)
        Me.Controls.Add(Me.ButAdd)
        Me.Controls.Add(Me.TxExpectedFragmentSize)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.TxAnnealingTemp)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.TxTarget)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.cbReverse)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.cbForward)
        Me.Controls.Add(Me.DataGrid1)
        Me.Controls.Add(Me.Label1)
        Me.Name = "FrPCRPrimerCombination"
        Me.Text = "PCR Primer Combinations"
        CType(Me.DataGrid1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
End Class
