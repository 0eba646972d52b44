''' <summary>
''' Checks the lookup helpers against a fresh database. getID turns a description into its key as
''' text, getName turns a key back into its description, and FillComboBox lists a column's values.
''' </summary>
Public Class DatabaseTests
    Inherits FormTest

    <Fact>
    Sub GetIdAndGetNameMapDescriptionAndKeyBothWays()
        Exec("INSERT INTO Tissues(Description) VALUES ('leaf'), ('root')")
        Assert.Equal("2", Module1.getID("tissues", "tissueID", "Description", "root"))
        Assert.Equal("root", Module1.getName("tissues", "tissueID", "Description", "2"))
        Assert.Null(Module1.getID("tissues", "tissueID", "Description", "stem"))
    End Sub

    <Fact>
    Sub FillComboBoxListsDistinctValuesSorted()
        ' The repeated 'Shelf 2' must show once, and 'Freezer' must come before it.
        Exec("INSERT INTO cbLocation VALUES ('Shelf 2'), ('Freezer'), ('Shelf 2')")
        Dim cb As New ComboBox
        Module1.FillComboBox(cb, "cbLocation", "Location")
        Assert.Equal({"Freezer", "Shelf 2"}, cb.Items.Cast(Of String))
    End Sub
End Class
