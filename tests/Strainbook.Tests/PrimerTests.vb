''' <summary>
''' Runs the primer sequence, primer inventory and primer combination windows through add, edit,
''' refusal, cell click and delete. The table is checked with Query, Flat or Column, and the grid
''' with GridRows. Two short tests show the warning when the key field is left blank, and show that
''' nothing is then stored. Each edit is saved by two Updates in a row on the same picked row, and
''' the second still reaches the row the first one changed.
''' </summary>
Public Class PrimerTests
    Inherits FormTest

    <Fact>
    Sub PrimerSequencesListAddEditDelete()
        Exec("INSERT INTO Primer_Sequences VALUES ('P1', 'ACGT', 'ref 1')")
        Dim f = Open(Of FrPrimerSeq)()
        Assert.Equal(1, GridRows(f.DataGrid1).Count)

        f.ButAdd.PerformClick()
        f.TxPrimerID.Text = "P2"
        f.TxSequence.Text = "GGCC"
        f.TxReference.Text = "ref 2"
        f.ButUpdate.PerformClick()
        ' The second Update repeats the same fields but adds nothing, as the grid then holds just
        ' P1 and P2.
        f.ButUpdate.PerformClick()
        Assert.Equal(2, GridRows(f.DataGrid1).Count)
        Assert.Equal("P2|GGCC|ref 2", Flat(Query("SELECT * FROM Primer_Sequences WHERE PrimerID = 'P2'")))

        ClickRow(f.DataGrid1, 1)
        Assert.Equal("ref 2", f.TxReference.Text)
        ' The key itself changes from P2 to P3. The next Update, with only the reference new,
        ' still finds this row under P3.
        f.TxPrimerID.Text = "P3"
        f.TxSequence.Text = "TTAA"
        f.ButUpdate.PerformClick()
        f.TxReference.Text = "ref 3"
        f.ButUpdate.PerformClick()
        Assert.Equal("P3|TTAA|ref 3", Flat(Query("SELECT * FROM Primer_Sequences WHERE PrimerID <> 'P1'")))
        Assert.Equal("P3", f.DataGrid1(1, 0))

        ' A primer ID that the table already holds is refused, and the grid keeps the stored row.
        Exec("CREATE UNIQUE INDEX PrimerKey ON Primer_Sequences(PrimerID)")
        f.TxPrimerID.Text = "P1"
        Answer("OK")
        f.ButUpdate.PerformClick()
        Assert.StartsWith("Error: ", Messages.Single())
        Assert.Equal("P3", f.DataGrid1(1, 0))

        ' A click on a cell picks no row: the cleared fields make a new primer, not an edit of P3.
        ClickCell(f.DataGrid1, 0)
        Assert.False(f.ButDelete.Enabled)
        f.TxPrimerID.Text = "P4"
        f.ButUpdate.PerformClick()
        ' P4 is inserted beside P1 and P3, with an empty sequence and reference as the cleared
        ' fields give, as the final table shows.
        Assert.Equal("P1|P3|P4", Column("SELECT PrimerID FROM Primer_Sequences ORDER BY 1"))

        ClickRow(f.DataGrid1, 1)
        Answer("No")
        ' After No, row 1 stays picked. The next Update changes only P3's sequence, and the Yes
        ' after it deletes P3.
        f.ButDelete.PerformClick()
        Assert.Equal(3, Query("SELECT * FROM Primer_Sequences").Rows.Count)
        f.TxSequence.Text = "TTAAC"
        f.ButUpdate.PerformClick()
        Assert.Equal("TTAAC", Query("SELECT * FROM Primer_Sequences WHERE PrimerID = 'P3'").Rows(0)(1))
        Answer("Yes")
        f.ButDelete.PerformClick()
        Assert.Equal("P1|ACGT|ref 1" & vbLf & "P4||", Flat(Query("SELECT * FROM Primer_Sequences")))
        Assert.Equal(2, GridRows(f.DataGrid1).Count)
    End Sub

    <Fact>
    Sub PrimerSequenceWithoutIdIsRefused()
        Dim f = Open(Of FrPrimerSeq)()
        f.ButAdd.PerformClick()
        f.TxSequence.Text = "ACGT"
        Answer("OK")
        f.ButUpdate.PerformClick()
        Assert.Equal({"Primer ID can not be left blank, pls enter Primer ID"}, Messages)
        ' The warning stops the save before anything reaches Primer_Sequences.
        Assert.Equal(0, Query("SELECT * FROM Primer_Sequences").Rows.Count)
    End Sub

    <Fact>
    Sub PrimerInventoryListAddEditDelete()
        Exec("INSERT INTO Primer_Sequences VALUES ('P1', 'ACGT', ''), ('P2', 'GGCC', '')")
        Exec("INSERT INTO Primer_Inventory VALUES ('O1', 'P1', 'QIAGEN', '3', '2005', 'Salt-free', 20, '55')")
        Dim f = Open(Of FrInventory)()
        Assert.Equal(1, GridRows(f.DataGrid1).Count)
        ' The primer box's items are read through GetItemText, which gives the text each item
        ' shows. They come from Primer_Sequences.
        Assert.Equal({"P1", "P2"}, Enumerable.Range(0, f.CbPrimerID.Items.Count).Select(Function(i) f.CbPrimerID.GetItemText(f.CbPrimerID.Items(i))))
        ' The month box holds the integers 1 to 12, not their text.
        Assert.Equal(Enumerable.Range(1, 12), f.CbMonth.Items.Cast(Of Integer))

        f.ButAdd.PerformClick()
        ' Add fills the company and purification boxes before anything is typed.
        Assert.Equal("QIAGEN", f.TxCompany.Text)
        Assert.Equal("Salt-free", f.TxPurification.Text)
        f.TxOrderNum.Text = "O2"
        f.CbPrimerID.Text = "P2"
        f.CbMonth.Text = "4"
        f.TxYear.Text = "2006"
        f.TxLength.Text = "22"
        f.TxTemperature.Text = "58"
        f.ButUpdate.PerformClick()
        f.ButUpdate.PerformClick()
        ' All eight fields come back in column order, the month typed as 4 and the year as 2006.
        Assert.Equal("O2|P2|QIAGEN|4|2006|Salt-free|22|58", Flat(Query("SELECT * FROM Primer_Inventory WHERE OrderNum = 'O2'")))
        Assert.Equal(2, GridRows(f.DataGrid1).Count)

        ClickRow(f.DataGrid1, 1)
        Assert.Equal("P2", f.CbPrimerID.Text)
        f.TxOrderNum.Text = "O3"
        f.TxCompany.Text = "IDT"
        ' The order number changes from O2 to O3. The next Update, with only the temperature new,
        ' finds the row again under O3.
        f.ButUpdate.PerformClick()
        f.TxTemperature.Text = "60"
        f.ButUpdate.PerformClick()
        Assert.Equal("O3|P2|IDT|4|2006|Salt-free|22|60", Flat(Query("SELECT * FROM Primer_Inventory WHERE OrderNum <> 'O1'")))
        Assert.Equal("IDT", f.DataGrid1(1, 2))

        ' A length that is not a number is refused, and the grid keeps the stored row.
        f.TxCompany.Text = "Sigma"
        f.TxLength.Text = "x"
        Answer("OK")
        f.ButUpdate.PerformClick()
        Assert.StartsWith("Error: ", Messages.Single())
        Assert.Equal("IDT", f.DataGrid1(1, 2))

        ' A click on a cell picks no row: Update then adds the order typed, not an edit of O3.
        ClickCell(f.DataGrid1, 0)
        f.TxOrderNum.Text = "O4"
        f.TxLength.Text = "18"
        f.ButUpdate.PerformClick()
        ' The save after the cell click inserted O4 beside O1 and O3.
        Assert.Equal("O1|O3|O4", Column("SELECT OrderNum FROM Primer_Inventory ORDER BY 1"))

        ClickRow(f.DataGrid1, 1)
        Answer("No")
        f.ButDelete.PerformClick()
        ' After No, O3 stays picked, so the year change saves to O3.
        f.TxYear.Text = "2007"
        f.ButUpdate.PerformClick()
        Assert.Equal("2007", Query("SELECT YearPurchased FROM Primer_Inventory WHERE OrderNum = 'O3'").Rows(0)(0))
        Answer("Yes")
        f.ButDelete.PerformClick()
        Assert.Equal("O1|O4", Column("SELECT OrderNum FROM Primer_Inventory ORDER BY 1"))
        Assert.Equal(2, GridRows(f.DataGrid1).Count)
        ' The month box still holds twelve entries after the delete, so they are not doubled.
        Assert.Equal(12, f.CbMonth.Items.Count)
    End Sub

    <Fact>
    Sub PrimerOrderWithoutNumberIsRefused()
        Dim f = Open(Of FrInventory)()
        f.ButAdd.PerformClick()
        f.TxLength.Text = "20"
        Answer("OK")
        f.ButUpdate.PerformClick()
        Assert.Equal({"Order Number can not be left blank, pls enter Order Number"}, Messages)
        Assert.Equal(0, Query("SELECT * FROM Primer_Inventory").Rows.Count)
    End Sub

    <Fact>
    Sub PcrPrimerCombinationsListAddEditDelete()
        ' The primers go in as P2 then P1, and both boxes still list P1 first.
        Exec("INSERT INTO Primer_Sequences VALUES ('P2', 'GGCC', ''), ('P1', 'ACGT', '')")
        Exec("INSERT INTO PCRprimer_Combinations VALUES ('P1', 'P2', 'ITS', 55.5, 600)")
        Dim f = Open(Of FrPCRPrimerCombination)()
        Assert.Equal(1, GridRows(f.DataGrid1).Count)
        Assert.Equal({"P1", "P2"}, f.cbForward.Items.Cast(Of String))
        Assert.Equal({"P1", "P2"}, f.cbReverse.Items.Cast(Of String))

        f.ButAdd.PerformClick()
        f.cbForward.Text = "P2"
        f.cbReverse.Text = "P1"
        f.TxTarget.Text = "16S"
        f.TxAnnealingTemp.Text = "52.5"
        f.TxExpectedFragmentSize.Text = "1500"
        f.ButUpdate.PerformClick()
        f.ButUpdate.PerformClick()
        ' The new row comes back as forward, reverse, target, temperature and size, with 52.5 kept
        ' as given.
        Assert.Equal("P2|P1|16S|52.5|1500", Flat(Query("SELECT * FROM PCRprimer_Combinations WHERE Target = '16S'")))
        Assert.Equal(2, GridRows(f.DataGrid1).Count)

        ClickRow(f.DataGrid1, 1)
        Assert.Equal("16S", f.TxTarget.Text)
        f.cbReverse.Text = "P2"
        f.TxExpectedFragmentSize.Text = "1450"
        ' The reverse primer and size are saved first, then the temperature alone. Both saves
        ' reach the same row, found again by target 16S.
        f.ButUpdate.PerformClick()
        f.TxAnnealingTemp.Text = "53"
        f.ButUpdate.PerformClick()
        Assert.Equal("P2|P2|16S|53|1450", Flat(Query("SELECT * FROM PCRprimer_Combinations WHERE Target = '16S'")))
        Assert.Equal("P2", f.DataGrid1(1, 1))

        ' A temperature that is not a number is refused, and the grid keeps the stored row.
        f.TxTarget.Text = "18S"
        f.TxAnnealingTemp.Text = "warm"
        Answer("OK")
        f.ButUpdate.PerformClick()
        Assert.StartsWith("Error: ", Messages.Single())
        Assert.Equal("16S", f.DataGrid1(1, 2))

        ' A click on a cell picks no row: Update then adds the combination typed, not an edit.
        ClickCell(f.DataGrid1, 1)
        f.cbForward.Text = "P1"
        f.cbReverse.Text = "P1"
        f.ButUpdate.PerformClick()
        Assert.Equal(3, Query("SELECT * FROM PCRprimer_Combinations").Rows.Count)

        ClickRow(f.DataGrid1, 0)
        Answer("No")
        f.ButDelete.PerformClick()
        Assert.Equal(3, Query("SELECT * FROM PCRprimer_Combinations").Rows.Count)
        Answer("Yes")
        f.ButDelete.PerformClick()
        ' Row 0, the seeded P1 with P2, is gone. The row added after the cell click has an empty
        ' target and 0 for both numbers.
        Assert.Equal("P2|P2|16S|53|1450" & vbLf & "P1|P1||0|0", Flat(Query("SELECT * FROM PCRprimer_Combinations")))
        Assert.Equal(2, GridRows(f.DataGrid1).Count)
        f.TxTarget.Text = "stray"
        f.TxAnnealingTemp.Text = "50"
        f.TxExpectedFragmentSize.Text = "500"
        f.ButUpdate.PerformClick()
        ' Update straight after the delete must leave the surviving 16S row at the top of the grid
        ' unchanged.
        Assert.Equal("16S", f.DataGrid1(0, 2))
    End Sub
End Class
