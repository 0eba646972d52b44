''' <summary>
''' Acts as the main menu and launches the program's other windows. Each Click handler builds a
''' fresh instance of one form and opens it modelessly with Show, so the menu stays usable and no
''' state passes between the menu and the windows it opens. Several forms can be opened from both a
''' button and a menu item, and each pair of handlers does the same thing. The exit choices call
''' End, which stops the whole process at once.
''' </summary>
Public Class FrMenu

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call

    End Sub

    Private Sub MenuItem14_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        End
    End Sub

    Private Sub ButLoadSeqFile_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButLoadSeqFile.Click
        ' Because a new instance is created on every click, repeated clicks open several
        ' independent windows rather than bringing an existing one forward.
        Dim Seq As New frLoadseqfile
        Seq.Show()
    End Sub

    Private Sub MenuItem4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem4.Click
        Dim PrimerSeq As New FrPrimerSeq
        PrimerSeq.Show()
    End Sub

    ''' <summary>
    ''' End halts the whole program at once and closes every open child window without running their
    ''' closing handlers.
    ''' </summary>
    Private Sub MenuItem13_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem13.Click
        End
    End Sub

    Private Sub MenuItem5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem5.Click
        Dim MenuInventory As New FrInventory
        MenuInventory.Show()
    End Sub

    Private Sub ButBacterialStrain_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButBacterialStrain.Click
        ' The MenuItem12 handler opens FrBacterial the same way, so a change to how this form is
        ' opened belongs in both places.
        Dim Bacterial As New FrBacterial
        Bacterial.Show()
    End Sub

    Private Sub MenuItem12_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem12.Click
        Dim Bacterial As New FrBacterial
        Bacterial.Show()
    End Sub

    Private Sub MenuItem6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem6.Click
        ' This handler is paired with ButfungalIsolate, and both open FrFungal.
        Dim fungal As New FrFungal
        fungal.Show()
    End Sub

    Private Sub ButfungalIsolate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButfungalIsolate.Click
        Dim fungal As New FrFungal
        fungal.Show()
    End Sub

    ''' <summary>
    ''' This button exits the same way as MenuItem13.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        End
    End Sub

    Private Sub ButTissue_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButTissue.Click
        ' The tissue, genomic DNA, PCR product and clone buttons mirror MenuItem8 to MenuItem11 in
        ' that order.
        Dim tissue As New FrTissue
        tissue.Show()
    End Sub

    Private Sub ButGenomicDNA_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButGenomicDNA.Click
        Dim genomicdna As New FrGenomicDNA
        genomicdna.Show()
    End Sub

    Private Sub ButPCRProduct_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButPCRProduct.Click
        Dim PCR As New frPCRproduct
        PCR.Show()
    End Sub

    Private Sub ButClone_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButClone.Click
        Dim clones As New FrClones
        clones.Show()
    End Sub

    Private Sub MenuItem8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem8.Click
        Dim tissue As New FrTissue
        tissue.Show()
    End Sub

    Private Sub MenuItem9_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem9.Click
        Dim genomicdna As New FrGenomicDNA
        genomicdna.Show()
    End Sub

    Private Sub MenuItem10_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem10.Click
        Dim PCR As New frPCRproduct
        PCR.Show()
    End Sub

    Private Sub MenuItem11_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem11.Click
        Dim clones As New FrClones
        clones.Show()
    End Sub

    Private Sub ButSearchSample_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButSearchSample.Click
        Dim FindSample As New FrFind
        FindSample.Show()
    End Sub

    Private Sub MenuItem18_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem18.Click
        ' Show, rather than ShowDialog, leaves the menu active while the About window is open.
        Dim about As New FrAbout
        about.Show()
    End Sub

    Private Sub MenuItem7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem7.Click
        Dim Primerpairs As New FrPCRPrimerCombination
        Primerpairs.Show()
    End Sub

    Private Sub MenuItem19_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem19.Click
        Dim help As New FrHelp
        help.Show()
    End Sub

    Private Sub FrMenu_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

    End Sub

End Class
