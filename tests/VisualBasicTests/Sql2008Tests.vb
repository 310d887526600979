Public Class Sql2008Tests

    <Fact>
    Sub ComposedQueriesFindTheAddressesOfTheCustomersNamedGeist()
        Dim ausgabeZeilen = Zeilen(ProgrammAusgabe("sql2008.exe", vbLf))
        Assert.Equal({"Bitte mit Return bestätigen", "Herr Geist wohnt in Düsseldorf/Germany", "Herr Geist wohnt in Köln/Germany"},
                     ausgabeZeilen.Where(Function(zeile) zeile.StartsWith("Herr") OrElse zeile.StartsWith("Bitte")).OrderBy(Function(zeile) zeile))
        ' The log shows the three composed queries as the one statement that ToList sends.
        Assert.Single(ausgabeZeilen, Function(zeile) zeile.StartsWith("-- Context:"))
    End Sub

End Class
