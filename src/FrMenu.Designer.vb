Partial Class FrMenu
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
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents MainMenu1 As System.Windows.Forms.MainMenu
    Friend WithEvents MenuItem1 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem2 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem3 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem4 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem5 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem6 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem8 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem9 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem10 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem11 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem12 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem13 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem15 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem16 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem17 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem18 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem19 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem20 As System.Windows.Forms.MenuItem
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents ButLoadSeqFile As System.Windows.Forms.Button
    Friend WithEvents ButSearchSample As System.Windows.Forms.Button
    Friend WithEvents ButBacterialStrain As System.Windows.Forms.Button
    Friend WithEvents ButfungalIsolate As System.Windows.Forms.Button
    Friend WithEvents ButTissue As System.Windows.Forms.Button
    Friend WithEvents ButGenomicDNA As System.Windows.Forms.Button
    Friend WithEvents ButPCRProduct As System.Windows.Forms.Button
    Friend WithEvents ButClone As System.Windows.Forms.Button
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents MenuItem7 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem14 As System.Windows.Forms.MenuItem
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(FrMenu))
        Me.PictureBox1 = New System.Windows.Forms.PictureBox
        Me.MainMenu1 = New System.Windows.Forms.MainMenu
        Me.MenuItem1 = New System.Windows.Forms.MenuItem
        Me.MenuItem4 = New System.Windows.Forms.MenuItem
        Me.MenuItem5 = New System.Windows.Forms.MenuItem
        Me.MenuItem7 = New System.Windows.Forms.MenuItem
        Me.MenuItem12 = New System.Windows.Forms.MenuItem
        Me.MenuItem6 = New System.Windows.Forms.MenuItem
        Me.MenuItem8 = New System.Windows.Forms.MenuItem
        Me.MenuItem9 = New System.Windows.Forms.MenuItem
        Me.MenuItem10 = New System.Windows.Forms.MenuItem
        Me.MenuItem11 = New System.Windows.Forms.MenuItem
        Me.MenuItem13 = New System.Windows.Forms.MenuItem
        Me.MenuItem2 = New System.Windows.Forms.MenuItem
        Me.MenuItem14 = New System.Windows.Forms.MenuItem
        Me.MenuItem15 = New System.Windows.Forms.MenuItem
        Me.MenuItem16 = New System.Windows.Forms.MenuItem
        Me.MenuItem17 = New System.Windows.Forms.MenuItem
        Me.MenuItem3 = New System.Windows.Forms.MenuItem
        Me.MenuItem18 = New System.Windows.Forms.MenuItem
        Me.MenuItem19 = New System.Windows.Forms.MenuItem
        Me.MenuItem20 = New System.Windows.Forms.MenuItem
        Me.Label1 = New System.Windows.Forms.Label
        Me.ButLoadSeqFile = New System.Windows.Forms.Button
        Me.ButSearchSample = New System.Windows.Forms.Button
        Me.ButBacterialStrain = New System.Windows.Forms.Button
        Me.ButfungalIsolate = New System.Windows.Forms.Button
        Me.ButTissue = New System.Windows.Forms.Button
        Me.ButGenomicDNA = New System.Windows.Forms.Button
        Me.ButPCRProduct = New System.Windows.Forms.Button
        Me.ButClone = New System.Windows.Forms.Button
        Me.Button1 = New System.Windows.Forms.Button
        Me.SuspendLayout()
        '
        'PictureBox1
        '
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.PictureBox1.Location = New System.Drawing.Point(11, 17)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(350, 233)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox1.TabIndex = 0
        Me.PictureBox1.TabStop = False
        '
        'MainMenu1
        '
        Me.MainMenu1.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.MenuItem1, Me.MenuItem2, Me.MenuItem3})
        '
        'MenuItem1
        '
        Me.MenuItem1.Index = 0
        Me.MenuItem1.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.MenuItem4, Me.MenuItem5, Me.MenuItem7, Me.MenuItem12, Me.MenuItem6, Me.MenuItem8, Me.MenuItem9, Me.MenuItem10, Me.MenuItem11, Me.MenuItem13})
        Me.MenuItem1.Text = "Update Data"
        '
        'MenuItem4
        '
        Me.MenuItem4.Index = 0
        Me.MenuItem4.Text = "Primer Sequences"
        '
        'MenuItem5
        '
        Me.MenuItem5.Index = 1
        Me.MenuItem5.Text = "Primer Inventory"
        '
        'MenuItem7
        '
        Me.MenuItem7.Index = 2
        Me.MenuItem7.Text = "PCR Primer Combinations"
        '
        'MenuItem12
        '
        Me.MenuItem12.Index = 3
        Me.MenuItem12.Text = "Bacterial Strains"
        '
        'MenuItem6
        '
        Me.MenuItem6.Index = 4
        Me.MenuItem6.Text = "Fungal Isolates"
        '
        'MenuItem8
        '
        Me.MenuItem8.Index = 5
        Me.MenuItem8.Text = "Tissue"
        '
        'MenuItem9
        '
        Me.MenuItem9.Index = 6
        Me.MenuItem9.Text = "Genomic DNA"
        '
        'MenuItem10
        '
        Me.MenuItem10.Index = 7
        Me.MenuItem10.Text = "PCR Products"
        '
        'MenuItem11
        '
        Me.MenuItem11.Index = 8
        Me.MenuItem11.Text = "Clone"
        '
        'MenuItem13
        '
        Me.MenuItem13.Index = 9
        Me.MenuItem13.Text = "Exit"
        '
        'MenuItem2
        '
        Me.MenuItem2.Index = 1
        Me.MenuItem2.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.MenuItem14, Me.MenuItem15, Me.MenuItem16, Me.MenuItem17})
        Me.MenuItem2.Text = "Utilities"
        '
        'MenuItem14
        '
        Me.MenuItem14.Index = 0
        Me.MenuItem14.Text = "Drop list Update"
        '
        'MenuItem15
        '
        Me.MenuItem15.Index = 1
        Me.MenuItem15.Text = "User Management"
        '
        'MenuItem16
        '
        Me.MenuItem16.Index = 2
        Me.MenuItem16.Text = "Back up Database"
        '
        'MenuItem17
        '
        Me.MenuItem17.Index = 3
        Me.MenuItem17.Text = "Restore Database"
        '
        'MenuItem3
        '
        Me.MenuItem3.Index = 2
        Me.MenuItem3.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.MenuItem18, Me.MenuItem19, Me.MenuItem20})
        Me.MenuItem3.Text = "Help"
        '
        'MenuItem18
        '
        Me.MenuItem18.Index = 0
        Me.MenuItem18.Text = "About Us"
        '
        'MenuItem19
        '
        Me.MenuItem19.Index = 1
        Me.MenuItem19.Text = "How to use"
        '
        'MenuItem20
        '
        Me.MenuItem20.Index = 2
        Me.MenuItem20.Text = "Relax"
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.SystemColors.InactiveCaption
        Me.Label1.Location = New System.Drawing.Point(8, 261)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(352, 91)
        Me.Label1.TabIndex = 1
        Me.Label1.Text = "Sample Tracker system version 1.0, 2005. Developed by Alex Morgan, Jamie Rivera, an" & _
        "d Sam Turner . "
        '
        'ButLoadSeqFile
        '
        Me.ButLoadSeqFile.Location = New System.Drawing.Point(368, 6)
        Me.ButLoadSeqFile.Name = "ButLoadSeqFile"
        Me.ButLoadSeqFile.Size = New System.Drawing.Size(128, 32)
        Me.ButLoadSeqFile.TabIndex = 2
        Me.ButLoadSeqFile.Text = "Load sequence files"
        '
        'ButSearchSample
        '
        Me.ButSearchSample.Location = New System.Drawing.Point(368, 46)
        Me.ButSearchSample.Name = "ButSearchSample"
        Me.ButSearchSample.Size = New System.Drawing.Size(128, 32)
        Me.ButSearchSample.TabIndex = 3
        Me.ButSearchSample.Text = "Find Sample"
        '
        'ButBacterialStrain
        '
        Me.ButBacterialStrain.Location = New System.Drawing.Point(368, 86)
        Me.ButBacterialStrain.Name = "ButBacterialStrain"
        Me.ButBacterialStrain.Size = New System.Drawing.Size(128, 32)
        Me.ButBacterialStrain.TabIndex = 4
        Me.ButBacterialStrain.Text = "Bacterial Strains"
        '
        'ButfungalIsolate
        '
        Me.ButfungalIsolate.Location = New System.Drawing.Point(368, 126)
        Me.ButfungalIsolate.Name = "ButfungalIsolate"
        Me.ButfungalIsolate.Size = New System.Drawing.Size(128, 32)
        Me.ButfungalIsolate.TabIndex = 5
        Me.ButfungalIsolate.Text = "Fungal Isolates"
        '
        'ButTissue
        '
        Me.ButTissue.Location = New System.Drawing.Point(368, 166)
        Me.ButTissue.Name = "ButTissue"
        Me.ButTissue.Size = New System.Drawing.Size(128, 32)
        Me.ButTissue.TabIndex = 7
        Me.ButTissue.Text = "Tissue"
        '
        'ButGenomicDNA
        '
        Me.ButGenomicDNA.Location = New System.Drawing.Point(368, 207)
        Me.ButGenomicDNA.Name = "ButGenomicDNA"
        Me.ButGenomicDNA.Size = New System.Drawing.Size(128, 32)
        Me.ButGenomicDNA.TabIndex = 8
        Me.ButGenomicDNA.Text = "Genomic DNA"
        '
        'ButPCRProduct
        '
        Me.ButPCRProduct.Location = New System.Drawing.Point(368, 248)
        Me.ButPCRProduct.Name = "ButPCRProduct"
        Me.ButPCRProduct.Size = New System.Drawing.Size(128, 32)
        Me.ButPCRProduct.TabIndex = 9
        Me.ButPCRProduct.Text = "PCR Products"
        '
        'ButClone
        '
        Me.ButClone.Location = New System.Drawing.Point(368, 287)
        Me.ButClone.Name = "ButClone"
        Me.ButClone.Size = New System.Drawing.Size(128, 32)
        Me.ButClone.TabIndex = 10
        Me.ButClone.Text = "Clones"
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(368, 325)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(128, 32)
        Me.Button1.TabIndex = 11
        Me.Button1.Text = "Quit"
        '
        'FrMenu
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(504, 361)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.ButClone)
        Me.Controls.Add(Me.ButPCRProduct)
        Me.Controls.Add(Me.ButGenomicDNA)
        Me.Controls.Add(Me.ButTissue)
        Me.Controls.Add(Me.ButfungalIsolate)
        Me.Controls.Add(Me.ButBacterialStrain)
        Me.Controls.Add(Me.ButSearchSample)
        Me.Controls.Add(Me.ButLoadSeqFile)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.PictureBox1)
        Me.Menu = Me.MainMenu1
        Me.Name = "FrMenu"
        Me.Text = "Strainbook Menu"
        Me.ResumeLayout(False)

    End Sub

End Class
