Public Class Sql2008Tests

    <Fact>
    Sub ComposedQueriesFindTheAddressesOfTheCustomersNamedGeist()
        Dim ausgabeZeilen = Zeilen(ProgrammAusgabe("sql2008.exe", vbLf))
        Assert.Equal({"Bitte mit Return bestätigen", "Herr Geist wohnt in Düsseldorf/Germany", "Herr Geist wohnt in Köln/Germany"},
                     ausgabeZeilen.OrderBy(Function(zeile) zeile))
    End Sub

End Class
