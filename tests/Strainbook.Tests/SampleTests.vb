''' <summary>
''' Drives the bacterial, fungal and tissue forms as a user would, against tables filled with Exec,
''' and checks both the stored rows and the grid. Each test queues a reply with Answer before the
''' click that raises a dialog, and reads shown texts back from Messages. Stored rows are compared
''' as Flat strings, with columns joined by a bar in table order, so an empty field shows as two
''' adjacent bars. ClickRow picks a record for editing, while ClickCell leaves none picked, so the
''' next Update inserts instead.
''' </summary>
Public Class SampleTests
    Inherits FormTest

    <Fact>
    Sub BacterialStrainsListAddEditDelete()
        ' The single seeded row gives the grid its starting count of one.
        Exec("INSERT INTO Bacterial_Strains(BacterialID, Genus) VALUES ('B1', 'Bacillus')")
        Dim f = Open(Of FrBacterial)()
        Assert.Equal(1, GridRows(f.DataGrid1).Count)

        f.ButAdd.PerformClick()
        ' Add fills the location with the default " -80 Freezer ", spaces included, which
        ' reappears in the stored row below.
        Assert.Equal(" -80 Freezer ", f.TxLocation.Text)
        f.TxBacterialID.Text = "B2"
        f.TxGenus.Text = "Pseudomonas"
        f.TxDescription.Text = "soil"
        f.ButUpdate.PerformClick()
        ' A second Update straight after an add must not store a duplicate: the query for B2
        ' flattens to one row, and the grid grows only from one row to two.
        f.ButUpdate.PerformClick()
        Assert.Equal("B2|Pseudomonas|||| -80 Freezer ||||soil", Flat(Query("SELECT * FROM Bacterial_Strains WHERE BacterialID = 'B2'")))
        Assert.Equal(2, GridRows(f.DataGrid1).Count)

        ClickRow(f.DataGrid1, 1)
        Assert.Equal("Pseudomonas", f.TxGenus.Text)
        ' Changing the ID of a picked row renames it rather than adding one: after both Updates a
        ' single Pseudomonas row remains, now B3, holding both the strain and the later source.
        f.TxBacterialID.Text = "B3"
        f.TxStrain.Text = "PA14"
        f.ButUpdate.PerformClick()
        f.TxSource.Text = "field"
        f.ButUpdate.PerformClick()
        Assert.Equal("B3|Pseudomonas|PA14||| -80 Freezer ||field||soil", Flat(Query("SELECT * FROM Bacterial_Strains WHERE Genus = 'Pseudomonas'")))
        ' DataGrid1(row, column) reads a cell; strain is column 2, the third field of the stored
        ' row.
        Assert.Equal("PA14", f.DataGrid1(1, 2))

        ' An ID that the table already holds is refused, and the grid keeps the stored row.
        Exec("CREATE UNIQUE INDEX BacterialKey ON Bacterial_Strains(BacterialID)")
        ' B1 already exists, so saving the picked strain as B1 breaks the unique index; OK answers
        ' the error box, whose text must start with "Error: ".
        f.TxBacterialID.Text = "B1"
        Answer("OK")
        f.ButUpdate.PerformClick()
        Assert.StartsWith("Error: ", Messages.Single())
        Assert.Equal("B3", f.DataGrid1(1, 0))

        ' A click on a cell picks no row: Update then adds the strain typed, not an edit of B3.
        ClickCell(f.DataGrid1, 0)
        f.TxBacterialID.Text = "B4"
        f.ButUpdate.PerformClick()
        Assert.Equal("B1|B3|B4", Column("SELECT BacterialID FROM Bacterial_Strains ORDER BY 1"))

        ' A strain with no location shows none, rather than the default location.
        ClickRow(f.DataGrid1, 0)
        Assert.Equal("", f.TxLocation.Text)

        ClickRow(f.DataGrid1, 1)
        ' No on the confirmation keeps the row, so the count stays at three.
        Answer("No")
        f.ButDelete.PerformClick()
        Assert.Equal(3, Query("SELECT * FROM Bacterial_Strains").Rows.Count)
        Answer("Yes")
        f.ButDelete.PerformClick()
        Assert.Equal("B1|B4", Column("SELECT BacterialID FROM Bacterial_Strains ORDER BY 1"))
        Assert.Equal(2, GridRows(f.DataGrid1).Count)
        ' After a delete, Update with a new ID must not overwrite the first remaining row, which
        ' still shows B1.
        f.TxBacterialID.Text = "B7"
        f.ButUpdate.PerformClick()
        Assert.Equal("B1", f.DataGrid1(0, 0))
    End Sub

    <Fact>
    Sub BacterialImageIsPickedAndShown()
        ' A GUID file name keeps the temp image apart from other runs; the 6 by 4 size lets the
        ' reloaded image be recognised by its width.
        Dim png = IO.Path.Combine(IO.Path.GetTempPath(), Guid.NewGuid().ToString() & ".png")
        Using b As New Drawing.Bitmap(6, 4)
            b.Save(png, Drawing.Imaging.ImageFormat.Png)
        End Using
        Dim f = Open(Of FrBacterial)()
        f.ButAdd.PerformClick()
        f.TxBacterialID.Text = "B1"
        ' The queued path is the reply to the dialog Button1 raises, and Button1 copies it into
        ' Tximagepath.
        Answer(png)
        f.Button1.PerformClick()
        Assert.Equal(png, f.Tximagepath.Text)
        f.ButUpdate.PerformClick()
        ' Picking the saved row loads the file named by the stored path into img, so a width of 6
        ' shows it was read back.
        ClickRow(f.DataGrid1, 0)
        Assert.Equal(6, f.img.Image.Width)
        f.Tximagepath.Text = "gram.png"
        ' Cancel on the dialog leaves the typed path untouched.
        Answer("Cancel")
        f.Button1.PerformClick()
        Assert.Equal("gram.png", f.Tximagepath.Text)
        IO.File.Delete(png)
    End Sub

    <Fact>
    Sub EmptyBacterialAndFungalIdsAreRefused()
        Dim b = Open(Of FrBacterial)()
        b.ButAdd.PerformClick()
        ' Each form refuses an empty ID with its own message; both messages are collected in
        ' order, and neither table gains a row.
        Answer("OK")
        b.ButUpdate.PerformClick()
        Dim f = Open(Of FrFungal)()
        f.ButAdd.PerformClick()
        Answer("OK")
        f.ButUpdate.PerformClick()
        Assert.Equal({"Bacterial ID can not be left blank, pls enter Bacterial ID", "Fungal ID can not be left blank, pls enter Fungal ID"}, Messages)
        Assert.Equal(0, Query("SELECT * FROM Bacterial_Strains").Rows.Count + Query("SELECT * FROM Fungal_Isolates").Rows.Count)
    End Sub

    <Fact>
    Sub FungalIsolatesListAddEditDelete()
        Exec("INSERT INTO cbCultureMedium VALUES ('PDA'), ('MEA')")
        Dim f = Open(Of FrFungal)()
        ' The combo is filled from the cbCultureMedium table in sorted order, not insert order.
        Assert.Equal({"MEA", "PDA"}, f.cbCultureMedium.Items.Cast(Of String))

        f.ButAdd.PerformClick()
        ' New isolates start as available, stored as True in the second column.
        Assert.True(f.CkAvailable.Checked)
        f.TxID.Text = "F1"
        f.TxGenus.Text = "Fusarium"
        f.cbCultureMedium.Text = "PDA"
        f.ButUpdate.PerformClick()
        ' As with strains, the repeated Update leaves one row and one grid line.
        f.ButUpdate.PerformClick()
        Assert.Equal("F1|True||Fusarium||PDA||||||", Flat(Query("SELECT * FROM Fungal_Isolates")))
        Assert.Equal(1, GridRows(f.DataGrid1).Count)

        ClickRow(f.DataGrid1, 0)
        Assert.Equal("PDA", f.cbCultureMedium.Text)
        f.TxID.Text = "F2"
        ' Unchecking is stored as False and shows as False in grid column 1.
        f.CkAvailable.Checked = False
        f.ButUpdate.PerformClick()
        f.TxSpecies.Text = "oxysporum"
        f.ButUpdate.PerformClick()
        Assert.Equal("F2|False||Fusarium|oxysporum|PDA||||||", Flat(Query("SELECT * FROM Fungal_Isolates")))
        Assert.Equal(False, f.DataGrid1(0, 1))

        ' An ID that the table already holds is refused, and the grid keeps the stored row.
        Exec("INSERT INTO Fungal_Isolates(ID) VALUES ('F9')")
        Exec("CREATE UNIQUE INDEX FungalKey ON Fungal_Isolates(ID)")
        ' F9 already exists, so saving the picked isolate as F9 breaks the unique index and the
        ' grid keeps showing F2.
        f.TxID.Text = "F9"
        Answer("OK")
        f.ButUpdate.PerformClick()
        Assert.StartsWith("Error: ", Messages.Single())
        Assert.Equal("F2", f.DataGrid1(0, 0))

        ' A click on a cell picks no row: Update then adds the isolate typed, not an edit of F2.
        ClickCell(f.DataGrid1, 0)
        f.TxID.Text = "F5"
        f.ButUpdate.PerformClick()
        Assert.Equal("F2|F5|F9", Column("SELECT ID FROM Fungal_Isolates ORDER BY 1"))

        ' Row 0 holds F2 here, which the later ID list confirms as the deleted one.
        ClickRow(f.DataGrid1, 0)
        Answer("No")
        f.ButDelete.PerformClick()
        Assert.Equal(3, Query("SELECT * FROM Fungal_Isolates").Rows.Count)
        Answer("Yes")
        f.ButDelete.PerformClick()
        Assert.Equal("F5|F9", Column("SELECT ID FROM Fungal_Isolates ORDER BY 1"))
        Assert.Equal(2, GridRows(f.DataGrid1).Count)
        ' After the delete, the first grid row stays F9 when Update is pressed with a new ID.
        f.TxID.Text = "F7"
        f.ButUpdate.PerformClick()
        Assert.Equal("F9", f.DataGrid1(0, 0))
    End Sub

    <Fact>
    Sub TissuesListAddEditDelete()
        Exec("INSERT INTO cbLocation VALUES ('Freezer #2')")
        Exec("INSERT INTO Tissues(TissueID, Description, Available) VALUES (7, 'old leaf', 1)")
        Dim f = Open(Of FrTissue)()
        ' The location combo comes from its table, while the type combo holds four fixed entries
        ' in this order, unsorted.
        Assert.Equal({"Freezer #2"}, f.cbLocation.Items.Cast(Of String))
        Assert.Equal({"Plant", "Fungal Isolate", "Animal", "Bacterial"}, f.cbType.Items.Cast(Of String))

        f.ButAdd.PerformClick()
        ' Add defaults X GPS to "0.0", stored as 0; the new tissue gets ID 8, after the seeded 7.
        Assert.Equal("0.0", f.TxX_GPS.Text)
        f.TxDescription.Text = "root tip"
        f.cbLocation.Text = "Freezer #2"
        f.cbType.Text = "Plant"
        f.ckAvailable.Checked = False
        f.TxY_GPS.Text = "45.5"
        f.TxComments.Text = "washed"
        f.ButUpdate.PerformClick()
        f.ButUpdate.PerformClick()
        Assert.Equal("8|root tip|||False||Freezer #2||Plant|||||||||||0|45.5|0||||washed", Flat(Query("SELECT * FROM Tissues WHERE TissueID = 8")))
        Assert.Equal(2, GridRows(f.DataGrid1).Count)
        Assert.Equal(26, Query("SELECT * FROM Tissues").Columns.Count)

        ClickRow(f.DataGrid1, 1)
        Assert.False(f.ckAvailable.Checked)
        Assert.Equal("washed", f.TxComments.Text)
        f.ckAvailable.Checked = True
        f.TxGenus.Text = "Pinus"
        f.ButUpdate.PerformClick()
        Assert.Equal("8|root tip|||True||Freezer #2||Plant|||Pinus||||||||0|45.5|0||||washed", Flat(Query("SELECT * FROM Tissues WHERE TissueID = 8")))
        ' Grid column 11 matches Genus as the twelfth stored field.
        Assert.Equal("Pinus", f.DataGrid1(1, 11))

        ' A click on a cell picks no row: Update then adds a tissue and leaves tissue 8 as it was.
        ClickCell(f.DataGrid1, 0)
        f.TxDescription.Text = "stem"
        f.ButUpdate.PerformClick()
        Assert.Equal("8|root tip|||True||Freezer #2||Plant|||Pinus||||||||0|45.5|0||||washed", Flat(Query("SELECT * FROM Tissues WHERE TissueID = 8")))
        ' The added tissue takes the next ID, 9.
        Assert.Equal("stem", Query("SELECT Description FROM Tissues WHERE TissueID = 9").Rows(0)(0))

        ClickRow(f.DataGrid1, 0)
        Answer("No")
        f.ButDelete.PerformClick()
        Assert.Equal(3, Query("SELECT * FROM Tissues").Rows.Count)
        Answer("Yes")
        f.ButDelete.PerformClick()
        ' Only tissue 7 is gone, leaving 8 and 9.
        Assert.Equal("8|9", Column("SELECT TissueID FROM Tissues"))
        Assert.Equal(2, GridRows(f.DataGrid1).Count)
        ' Update with no row picked after a delete leaves tissue 8 as the first grid row,
        ' description "root tip".
        f.ButUpdate.PerformClick()
        Assert.Equal("root tip", f.DataGrid1(0, 1))
    End Sub
End Class
