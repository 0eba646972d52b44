' Shows a fixed help text for the data entry forms and the search screen. The Load handler fills
' ListBox1 with one item per line, and Button1 hides the form.
Option Explicit On 
Option Strict On

Public Class FrHelp

    Public Sub New()
        ' The base constructor runs first, then InitializeComponent sets up the designer controls
        ' that the Load and Click handlers use.
        MyBase.New()
        InitializeComponent()
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        ' Hiding instead of closing keeps this instance and its filled list, so it can be shown
        ' again without rebuilding.
        Hide()

    End Sub

    Private Sub FrHelp_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Each call adds one list item, so every line of help text is its own row, in the order
        ' added.
        ListBox1.Items.Add("1. How To use entry data forms")
        ListBox1.Items.Add("-----------------------------")
        ListBox1.Items.Add("1.1 Add data")
        ListBox1.Items.Add("Step 1: Click Add command button, eg. to add a new tissue, go to tissue form and click add a tissue")

        ListBox1.Items.Add("Step 2: fill out data fields")
        ListBox1.Items.Add("Step 3: Click Update")
        ListBox1.Items.Add("-----------------------------")

        ListBox1.Items.Add("1.2 Modify/Edit data")
        ListBox1.Items.Add("Step 1: Click the row in the table you want to edit so that the row will appear in texts")
        ListBox1.Items.Add("Step 2: edit in data in texts")
        ListBox1.Items.Add("Step 3: Click Update")
        ListBox1.Items.Add("-----------------------------")

        ListBox1.Items.Add("1.3 Delete a data row")
        ListBox1.Items.Add("Step 1: Click the row in the table you want to remove")
        ListBox1.Items.Add("Step 2: Click Delete")
        ListBox1.Items.Add("The system will ask you to confirm your deletion. If you are sure to delete, click Yes. Otherwise, click No")


        ListBox1.Items.Add("")
        ListBox1.Items.Add("-----------------------------")
        ListBox1.Items.Add("")
        ListBox1.Items.Add("2. How To use Search")
        ListBox1.Items.Add("step 1: choose the type of sample from the drop list; eg. Tissue ")
        ListBox1.Items.Add("step 2: type the (a part/full)name/description of the sample(s) you want to find")
        ListBox1.Items.Add("step 3: click Search")

        Dim i As Integer = 0
        ' Both bounds are inclusive, so 0 To 7 adds eight blank rows before the closing lines.
        For i = 0 To 7
            ListBox1.Items.Add("")
        Next

        ListBox1.Items.Add("Thank for your using")
        ListBox1.Items.Add("The StrainBook system version 1.0 By Alex Morgan, Jane Doe, and Sam")
    End Sub
End Class
