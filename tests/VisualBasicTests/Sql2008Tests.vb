Public Class Sql2008Tests

    <Fact>
    Sub ComposedQueriesFindTheAddressesOfTheCustomersNamedGeist()
        Dim text = ProgrammAusgabe("sql2008.exe", vbLf)
        Dim ausgabeZeilen = Zeilen(text)
        Assert.Equal({"Bitte mit Return bestätigen", "Herr Geist wohnt in Düsseldorf/Germany", "Herr Geist wohnt in Köln/Germany"},
                     ausgabeZeilen.Where(Function(zeile) zeile.StartsWith("Herr") OrElse zeile.StartsWith("Bitte")).OrderBy(Function(zeile) zeile))
        ' The log shows the three composed queries as the one statement that ToList sends.
        Assert.Equal(1, Abfragen(text))
    End Sub

End Class
