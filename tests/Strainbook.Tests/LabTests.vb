''' <summary>
''' Runs the genomic DNA, PCR product and clone windows through the same cycle. That means list, add
''' with defaults, edit a picked row, refuse a bad number, add after a cell click, then delete after
''' a No and again after a Yes. The constructor seeds two tissues, leaf with key 1 and root with key
''' 2, which the first two tests pick by description. Each step checks the table, through Query,
''' Flat or Column, and what the grid shows.
''' </summary>
Public Class LabTests
    Inherits FormTest

    Sub New()
        ' A derived constructor first runs FormTest's, so the schema already exists and these rows
        ' land in this test's own database.
        Exec("INSERT INTO Tissues(Description) VALUES ('leaf'), ('root')")
    End Sub

    <Fact>
    Sub GenomicDnaListAddEditDeleteByTissueDescription()
        Exec("INSERT INTO GenomicDNA_Stocks(ID, BoxName, TissueID) VALUES (5, 'Box A', 1)")
        Dim f = Open(Of FrGenomicDNA)()
        Assert.Equal({"leaf", "root"}, f.cbTissue.Items.Cast(Of String))
        Assert.Equal(1, GridRows(f.DataGrid1).Count)

        f.ButAdd.PerformClick()
        Assert.Equal("0", f.Tx260_280Ratio.Text)
        f.cbTissue.Text = "root"
        f.TxDescription.Text = "root DNA"
        f.Tx260_280Ratio.Text = "1.8"
        f.ButUpdate.PerformClick()
        ' Update is pressed twice after Add. Later the table holds only keys 5, 6 and 7, so the
        ' second press does not store another stock.
        f.ButUpdate.PerformClick()
        ' The expected row is key 6, the next after the seeded 5. It holds the form's defaults for
        ' fields left alone, root stored as key 2, and the 1.8 typed. Empty fields flatten to
        ' nothing between bars.
        Assert.Equal("6|Genomic DNA 2004-2005 Box #1|||True|Freeze #1 - 20C|2|root DNA|||1.8|0||||MoBio Ultra Clean Plant DNA Isolation Kit",
                     Flat(Query("SELECT * FROM GenomicDNA_Stocks WHERE ID = 6")))
        ' Grid column 1 holds the key, read back as a Long.
        Assert.Equal(6L, f.DataGrid1(1, 0))
        Assert.Equal(2, GridRows(f.DataGrid1).Count)

        ClickRow(f.DataGrid1, 1)
        ' Picking the row shows its TissueID 2 by description again.
        Assert.Equal("root", f.cbTissue.Text)
        f.cbTissue.Text = "leaf"
        f.TxSource.Text = "field"
        f.ButUpdate.PerformClick()
        ' The edit rewrote stock 6 in place: leaf became key 1, Source was saved, and Description
        ' was kept.
        Assert.Equal("1|root DNA|field", Flat(Query("SELECT TissueID, Description, Source FROM GenomicDNA_Stocks WHERE ID = 6")))
        ' Grid column 6 already shows the new TissueID, so the grid is reloaded after the save.
        Assert.Equal("1", CStr(f.DataGrid1(1, 6)))

        ' A ratio that is not a number is refused, and the grid keeps the stored row.
        f.TxSource.Text = "lab"
        f.Tx230_260Ratio.Text = "high"
        Answer("OK")
        f.ButUpdate.PerformClick()
        ' Single also proves the refusal showed exactly one box.
        Assert.StartsWith("Error: ", Messages.Single())
        Assert.Equal("field", f.DataGrid1(1, 8))

        ' A click on a cell picks no row: Update then adds a stock and leaves stock 6 as it was.
        ClickCell(f.DataGrid1, 0)
        f.TxDescription.Text = "leaf DNA"
        f.ButUpdate.PerformClick()
        Assert.Equal("1|root DNA|field", Flat(Query("SELECT TissueID, Description, Source FROM GenomicDNA_Stocks WHERE ID = 6")))
        ' The new stock takes key 7, one past the highest.
        Assert.Equal("5|6|7", Column("SELECT ID FROM GenomicDNA_Stocks ORDER BY 1"))

        ClickRow(f.DataGrid1, 0)
        ' Row 0 is stock 5. After No it stays, and the Yes that follows deletes it.
        Answer("No")
        f.ButDelete.PerformClick()
        Assert.Equal(3, Query("SELECT * FROM GenomicDNA_Stocks").Rows.Count)
        Answer("Yes")
        f.ButDelete.PerformClick()
        Assert.Equal("6|7", Column("SELECT ID FROM GenomicDNA_Stocks ORDER BY 1"))
        Assert.Equal(2, GridRows(f.DataGrid1).Count)
        f.TxDescription.Text = "stray DNA"
        f.Tx260_280Ratio.Text = "0"
        f.Tx230_260Ratio.Text = "0"
        f.ButUpdate.PerformClick()
        ' Update with fresh text right after a delete must not overwrite a surviving stock, so the
        ' top row still shows root DNA in column 7.
        Assert.Equal("root DNA", f.DataGrid1(0, 7))
    End Sub

    <Fact>
    Sub PcrProductsListAddEditDeleteAndTissueFiles()
        Exec("INSERT INTO Primer_Sequences VALUES ('P1', '', '')")
        Exec("INSERT INTO cbPCR_Target VALUES ('ITS')")
        Exec("INSERT INTO cbLocation VALUES ('Fridge')")
        Exec("INSERT INTO cbPCR_PurificationMethod VALUES ('Column')")
        Exec("INSERT INTO Sequences(FileName, TissueID) VALUES ('a.ab1', 2), ('b.ab1', 1)")
        ' Product 10 has no sequence file. Product 9 belongs to root and is tied to b.ab1, and the
        ' grid shows it first although it was inserted second.
        Exec("INSERT INTO PCR_product(productID, Description, TissueID, SequenceDataFile) VALUES (10, 'first', 1, NULL), (9, 'second', 2, 'b.ab1')")
        Dim f = Open(Of frPCRproduct)()
        Assert.Equal(9L, f.DataGrid1(0, 0))
        Assert.Equal({"P1"}, f.cbForward.Items.Cast(Of String))
        Assert.Equal({"P1"}, f.cbReverse.Items.Cast(Of String))
        Assert.Equal({"ITS"}, f.cbTarget.Items.Cast(Of String))
        Assert.Equal({"Fridge"}, f.cbLocation.Items.Cast(Of String))
        Assert.Equal({"Column"}, f.cbPurificationMethod.Items.Cast(Of String))
        Assert.Equal({"leaf", "root"}, f.cbTissue.Items.Cast(Of String))

        ' Choosing root, key 2, limits the file list to a.ab1, the only file stored under tissue
        ' 2.
        f.cbTissue.SelectedIndex = 1
        Assert.Equal({"a.ab1"}, Enumerable.Range(0, f.CbSeqDataFile.Items.Count).Select(Function(i) f.CbSeqDataFile.GetItemText(f.CbSeqDataFile.Items(i))))

        ' A lab with a decimal comma types the concentration with one.
        Threading.Thread.CurrentThread.CurrentCulture = New Globalization.CultureInfo("de-DE")
        f.ButAdd.PerformClick()
        f.TxDescription.Text = "third"
        ' Under de-DE, 2,5 is two and a half. It comes back as 2,5 because Flat prints in the same
        ' culture.
        f.TxnguL.Text = "2,5"
        f.cbTarget.Text = "ITS"
        f.ButUpdate.PerformClick()
        f.ButUpdate.PerformClick()
        ' The new product takes key 11, and tissue 2, still chosen in the box, is stored as its
        ' TissueID.
        Assert.Equal("11|third|2,5|ITS|2", Flat(Query("SELECT productID, Description, [ng/uL], Target, TissueID FROM PCR_product WHERE productID = 11")))
        Assert.Equal(3, GridRows(f.DataGrid1).Count)

        ClickRow(f.DataGrid1, 0)
        Assert.Equal("root", f.cbTissue.Text)
        Assert.Equal("b.ab1", f.CbSeqDataFile.Text)
        ' stem is no tissue description, so the save stores TissueID 0.
        f.cbTissue.Text = "stem"
        f.TxMethod.Text = "touchdown"
        f.TxnguL.Text = "1,5"
        f.ButUpdate.PerformClick()
        Assert.Equal("second|touchdown|0|1,5", Flat(Query("SELECT Description, Method, TissueID, [ng/uL] FROM PCR_product WHERE productID = 9")))
        Assert.Equal("touchdown", f.DataGrid1(0, 7))

        ' A concentration that is not a number is refused, and the grid keeps the stored row.
        f.TxMethod.Text = "hot start"
        f.TxnguL.Text = "much"
        Answer("OK")
        f.ButUpdate.PerformClick()
        Assert.StartsWith("Error: ", Messages.Single())
        Assert.Equal("touchdown", f.DataGrid1(0, 7))

        ' A click on a cell picks no row: Update then adds a product and leaves product 9 as it was.
        ClickCell(f.DataGrid1, 0)
        f.TxDescription.Text = "fourth"
        f.ButUpdate.PerformClick()
        Assert.Equal("second|touchdown|0", Flat(Query("SELECT Description, Method, TissueID FROM PCR_product WHERE productID = 9")))
        ' Keys 9 to 12 show that the save after the cell click inserted a product under the next
        ' key.
        Assert.Equal("9|10|11|12", Column("SELECT productID FROM PCR_product ORDER BY 1"))

        ClickRow(f.DataGrid1, 0)
        Answer("No")
        f.ButDelete.PerformClick()
        Assert.Equal(4, Query("SELECT * FROM PCR_product").Rows.Count)
        Answer("Yes")
        f.ButDelete.PerformClick()
        Assert.Equal("10|11|12", Column("SELECT productID FROM PCR_product ORDER BY 1"))
        Assert.Equal(3, GridRows(f.DataGrid1).Count)
        ' The tissue box still has two entries after the delete, so they are not duplicated.
        Assert.Equal(2, f.cbTissue.Items.Count)
        f.ButUpdate.PerformClick()
        ' Update straight after the delete leaves product 10, now the top row, as it was.
        Assert.Equal("first", f.DataGrid1(0, 1))
    End Sub

    <Fact>
    Sub ClonesListAddEditDeleteByProductDescription()
        ' Clones pick their PCR product by description, and the table stores the product's key, 3
        ' or 4.
        Exec("INSERT INTO PCR_product(productID, Description) VALUES (3, 'ITS leaf'), (4, 'ITS root')")
        Dim f = Open(Of FrClones)()
        Assert.Equal({"ITS leaf", "ITS root"}, f.CbPCRproduct.Items.Cast(Of String))

        f.ButAdd.PerformClick()
        Assert.Equal("pCR2.1", f.TxVector.Text)
        f.CbPCRproduct.Text = "ITS root"
        f.ckSuccess.Checked = False
        f.ButUpdate.PerformClick()
        f.ButUpdate.PerformClick()
        ' Clone 1 stores product 4 for ITS root and Success False from the unchecked box. Every
        ' other field holds the new-clone defaults.
        Assert.Equal("1|4|pCR2.1||TA CLONING|False||TOP 10|FREEZER (-80Oc)|730||Probably all BGC_ clones are one of two sequences, 630 or 730 bps",
                     Flat(Query("SELECT * FROM CLONE")))
        Assert.Equal(1, GridRows(f.DataGrid1).Count)

        ClickRow(f.DataGrid1, 0)
        Assert.Equal("ITS root", f.CbPCRproduct.Text)
        Assert.False(f.ckSuccess.Checked)
        f.CbPCRproduct.Text = "ITS leaf"
        f.ckSuccess.Checked = True
        f.ButUpdate.PerformClick()
        Assert.Equal("3|True", Flat(Query("SELECT PCRproductID, Success FROM CLONE WHERE CloneID = 1")))
        ' Grid column 5 holds Success as a Boolean.
        Assert.Equal(True, f.DataGrid1(0, 5))

        ' An insert size that is not a number is refused, and the grid keeps the stored row.
        f.TxVector.Text = "pGEM"
        f.TxInsertSize.Text = "long"
        Answer("OK")
        f.ButUpdate.PerformClick()
        Assert.StartsWith("Error: ", Messages.Single())
        Assert.Equal("pCR2.1", f.DataGrid1(0, 2))

        ' A click on a cell picks no row: Update then adds a clone and leaves clone 1 as it was.
        ClickCell(f.DataGrid1, 0)
        f.CbPCRproduct.Text = "ITS root"
        f.ButUpdate.PerformClick()
        ' The cell click led to a new clone 2 for product 4 with the default vector, while clone 1
        ' kept product 3.
        Assert.Equal("1|3|pCR2.1" & vbLf & "2|4|pCR2.1", Flat(Query("SELECT CloneID, PCRproductID, Vector FROM CLONE")))

        ' Clone 9 goes straight into the table with only a product key, and the grid lists it by
        ' the end.
        Exec("INSERT INTO CLONE(CloneID, PCRproductID) VALUES (9, 3)")
        ClickRow(f.DataGrid1, 0)
        Answer("No")
        f.ButDelete.PerformClick()
        Assert.Equal(3, Query("SELECT * FROM CLONE").Rows.Count)
        Answer("Yes")
        f.ButDelete.PerformClick()
        Assert.Equal("2|9", Column("SELECT CloneID FROM CLONE ORDER BY 1"))
        Assert.Equal(2, GridRows(f.DataGrid1).Count)
        f.ButUpdate.PerformClick()
        ' Update straight after the delete leaves the surviving clone's vector as stored.
        Assert.Equal("pCR2.1", f.DataGrid1(0, 2))

        ' A clone stored with empty fields shows them empty, not as the defaults of a new clone.
        ClickRow(f.DataGrid1, 1)
        Assert.Equal("ITS leaf", f.CbPCRproduct.Text)
        Assert.Equal("", f.TxVector.Text)
    End Sub
End Class
