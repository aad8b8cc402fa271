''' <summary>
''' Checks CSV import and export against a temp data folder. An export read back by importCSV is
''' expected to give every field again, both in memory and after LoadPasswords reads the store. An
''' imported line whose name and detail match an existing entry leaves that entry as it was. Blank
''' or short lines are skipped while the others are still saved. Emptying clsPass.colPasswords
''' between steps means each comparison sees only what was read back.
''' </summary>
Public Class ImportTests
    Inherits DataFolder

    <Fact>
    Public Sub ExportedEntriesImportBackWithEveryField()
        AgregaPassword(Entry("Bank", "p1", "www.bank.example", "joe", "pin"))
        AgregaPassword(Entry("Mail", "p2", "", "", ""))
        Dim expected As List(Of String) = AllFields()
        Dim csv As String = IO.Path.Combine(Folder, "out.csv")
        exportCSV(csv)

        clsPass.colPasswords = New Collection
        importCSV(csv)

        Assert.Equal(expected, AllFields())
        clsPass.colPasswords = New Collection
        clsPass.LoadPasswords()
        Assert.Equal(expected, AllFields())
    End Sub

    <Fact>
    Public Sub AnExistingNameAndDetailKeepsTheOldEntry()
        AgregaPassword(Entry("Bank", "old", "www.bank.example", "joe", ""))
        Dim csv As String = IO.Path.Combine(Folder, "in.csv")
        IO.File.WriteAllLines(csv, {"Bank,new,www.bank.example,ann,", "Shop,p3,shop.example,bob,x"})

        importCSV(csv)

        Assert.Equal({"Bank|old|www.bank.example|joe|", "Shop|p3|shop.example|bob|x"}, AllFields())
    End Sub

    <Fact>
    Public Sub ABlankOrShortLineIsSkippedAndTheOthersAreSaved()
        Dim csv As String = IO.Path.Combine(Folder, "in.csv")
        IO.File.WriteAllLines(csv, {"Bank,p1,www.bank.example,joe,", "", "Short,p2", "Shop,p3,shop.example,bob,x"})

        importCSV(csv)

        clsPass.colPasswords = New Collection
        clsPass.LoadPasswords()
        Assert.Equal({"Bank|p1|www.bank.example|joe|", "Shop|p3|shop.example|bob|x"}, AllFields())
    End Sub

End Class
