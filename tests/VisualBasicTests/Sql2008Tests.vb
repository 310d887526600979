Public Class Sql2008Tests

    <Fact>
    Sub ComposedQueriesFindTheAddressesOfTheCustomersNamedGeist()
        Dim zeilen = ProgrammAusgabe("sql2008.exe", vbLf).Split({vbLf}, StringSplitOptions.RemoveEmptyEntries)
        Assert.Equal({"Bitte mit Return bestätigen", "Herr Geist wohnt in Düsseldorf/Germany", "Herr Geist wohnt in Köln/Germany"},
                     zeilen.OrderBy(Function(zeile) zeile))
    End Sub

End Class
