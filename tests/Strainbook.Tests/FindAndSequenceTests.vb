''' <summary>
''' Drives the find window across every record type and the sequence-file window through its scan,
''' list, assign and remove steps. Each test seeds rows with Exec, opens a window with Open and
''' presses its buttons. It reads results from the grid through GridRows and from the database
''' through Query. Message boxes are answered ahead of each click with Answer, and the texts they
''' showed are checked in Messages.
''' </summary>
Public Class FindAndSequenceTests
    Inherits FormTest

    <Fact>
    Sub FindSearchesEachTypeAndFillsItsDropList()
        Exec("INSERT INTO Bacterial_Strains(BacterialID) VALUES ('BX-1'), ('C-2')")
        Exec("INSERT INTO Tissues(Description) VALUES ('pine leaf'), ('oak root')")
        Exec("INSERT INTO GenomicDNA_Stocks(Description) VALUES ('pine DNA'), ('oak DNA')")
        Exec("INSERT INTO PCR_product(Description) VALUES ('ITS pine'), ('16S oak')")
        ' Clones are searched by their numeric key, so their drop list holds the keys as text and
        ' the search types a digit.
        Exec("INSERT INTO CLONE(CloneID) VALUES (12), (30)")
        Dim f = Open(Of FrFind)()
        Assert.Equal({"Bacterial", "Tissue", "Genomic DNA", "PCR Product", "Clone"}, f.cbType.Items.Cast(Of String))
        ' type | an entry of its drop list | text searched | grid column | the one row found
        For Each search In {"Bacterial|BX-1|x|0|BX-1", "Tissue|oak root|pine|1|pine leaf", "Genomic DNA|oak DNA|pin|7|pine DNA",
                            "PCR Product|16S oak|ITS|1|ITS pine", "Clone|12|3|0|30"}
            ' Each entry splits into five fields. In the Clone case, "3" matches 30 but not 12,
            ' and the one hit is read from grid column 0.
            Dim part = search.Split("|"c)
            f.cbType.SelectedItem = part(0)
            Assert.Contains(part(1), f.cbDes.Items.Cast(Of String))
            ' Each type's list must hold exactly its own two rows, so a change of type replaces
            ' the entries rather than adding to them.
            Assert.Equal(2, f.cbDes.Items.Count)
            f.cbDes.Text = part(2)
            f.ButSearch.PerformClick()
            Assert.Equal(1, GridRows(f.DataGrid1).Count)
            Assert.Equal(part(4), CStr(f.DataGrid1(0, CInt(part(3)))))
            Assert.Equal("", f.cbDes.Text)
        Next
        ' The last search left the box empty and the type on Clone, so this search matches both
        ' clones.
        f.ButSearch.PerformClick()
        Assert.Equal(2, GridRows(f.DataGrid1).Count)
    End Sub

    <Fact>
    Sub SequenceFilesLoadListAssignAndRemove()
        Exec("INSERT INTO Tissues(Description) VALUES ('leaf')")
        Dim folder = IO.Path.Combine(IO.Path.GetTempPath(), Guid.NewGuid().ToString())
        IO.Directory.CreateDirectory(IO.Path.Combine(folder, "run2"))
        IO.File.WriteAllText(IO.Path.Combine(folder, "a.ab1"), "A")
        IO.File.WriteAllText(IO.Path.Combine(folder, "run2", "b.ab1"), "B")
        ' Files written earlier today, at an hour that starts with another digit than the hour now,
        ' found on a machine whose short date is "dd-MM-yy".
        For Each file In IO.Directory.GetFiles(folder, "*.ab1", IO.SearchOption.AllDirectories)
            IO.File.SetLastWriteTime(file, Today.AddHours(If(Now.Hour < 10, 12, 5)))
        Next
        ' FormTest's Dispose puts back the culture it saved at construction, so this change lasts
        ' only for this test.
        Threading.Thread.CurrentThread.CurrentCulture = New Globalization.CultureInfo("fr-BE")
        Dim f = Open(Of frLoadseqfile)()
        f.TxSearch.Text = folder
        Answer("OK")
        f.Button1.PerformClick()
        Assert.Equal({"Loading sequence files into the Database... done!"}, Messages)
        ' Both files are stored with TissueID 0. The file at the top sits under the folder, the
        ' other under run2, and each path ends in a backslash.
        Assert.Equal("a.ab1|0|" & folder & "\" & vbLf & "b.ab1|0|" & folder & "\run2\",
                     Flat(Query("SELECT FileName, TissueID, FilePath FROM Sequences ORDER BY FileName")))

        f.ButLoadListFile.PerformClick()
        Assert.Equal(2, f.CbListFile.Items.Count)
        ' Index 0 of the tissue box is leaf, key 1, and index 1 of the file list is b.ab1, as the
        ' next asserts confirm.
        f.CbTissue.SelectedIndex = 0
        f.CbListFile.SelectedIndex = 1
        f.ButAddFile.PerformClick()
        Assert.Equal("b.ab1", Query("SELECT FileName FROM Sequences WHERE TissueID = 1").Rows(0)(0))
        Assert.Equal("b.ab1", f.DataGrid1(0, 0))

        ' ClickRow makes row 0 the current and only selected row before Remove runs. Afterwards no
        ' Sequences row keeps TissueID 1, and the grid is empty.
        ClickRow(f.DataGrid1, 0)
        f.ButRemoveFile.PerformClick()
        Assert.Equal(0, Query("SELECT FileName FROM Sequences WHERE TissueID = 1").Rows.Count)
        Assert.Equal(0, GridRows(f.DataGrid1).Count)
        IO.Directory.Delete(folder, True)
    End Sub

    <Fact>
    Sub SequenceScanWithoutDatabaseSaysSoAndNotDone()
        Dim folder = IO.Path.Combine(IO.Path.GetTempPath(), Guid.NewGuid().ToString())
        IO.Directory.CreateDirectory(folder)
        IO.File.WriteAllText(IO.Path.Combine(folder, "a.ab1"), "A")
        Dim f = Open(Of frLoadseqfile)()
        Environment.SetEnvironmentVariable("STRAINBOOK_DB", DbPath & ".missing")
        f.TxSearch.Text = folder
        ' Three OKs are queued but only two boxes appear. Both must start with "Error: ", so no
        ' done message is shown.
        Answer("OK", "OK", "OK")
        f.Button1.PerformClick()
        Assert.Equal(2, Messages.Count)
        Assert.All(Messages, Sub(m) Assert.StartsWith("Error: ", m))
        IO.Directory.Delete(folder, True)
    End Sub

    <Fact>
    Sub SequenceFolderScanNeedsPath()
        Dim f = Open(Of frLoadseqfile)()
        Answer("OK")
        f.Button1.PerformClick()
        ' With no path typed, the scan stops at its single warning and writes nothing to
        ' Sequences.
        Assert.Equal({"You must enter the path"}, Messages)
        Assert.Equal(0, Query("SELECT * FROM Sequences").Rows.Count)
    End Sub
End Class
