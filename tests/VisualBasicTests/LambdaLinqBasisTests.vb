Imports LambdaLinqBasis

Public Class LambdaLinqBasisTests

    ''' <summary>
    ''' The lines are ordered by last name (Brandt, Dammert, Seidel, Vogelsang), not by the leading
    ''' number, and both Main and KombinierteErweiterungsmethoden must print exactly this.
    ''' </summary>
    Private Const LippstadtNachNachname As String =
        "4: Brandt, Armin living in Lippstadt" & vbLf &
        "2: Dammert, Reinhold living in Lippstadt" & vbLf &
        "11: Seidel, Marlene living in Lippstadt" & vbLf &
        "7: Vogelsang, Astrid living in Lippstadt" & vbLf

    <Fact>
    Sub MainListsLippstadtContactsByLastName()
        ' ProgrammAusgabe runs the exe under mono with "x" as input and also requires exit code 0.
        Assert.Equal(LippstadtNachNachname, ProgrammAusgabe("LambdaLinqBasis.exe", "x"))
    End Sub

    <Theory>
    <InlineData("WhereBeispiel", "Ziffern < 6\n1\n4\n2\n5\n3\n0\n-----------------\nNamen die mit 'K' beginnen\nKatrin\nKonrad\nKarola\n")>
    <InlineData("SelectBeispiel", "Ziffern:\nneun\neins\nvier\nzwei\nfünf\nacht\nsechs\nsieben\ndrei\nnull\n")>
    <InlineData("SelectBeispielAnonym", "Ziffern:\n9, neun\n1, eins\n4, vier\n2, zwei\n5, fünf\n8, acht\n6, sechs\n7, sieben\n3, drei\n0, null\n")>
    <InlineData("AnonymeKlasseDemo", "")>
    <InlineData("KombinierteErweiterungsmethoden", LippstadtNachNachname)>
    Sub DemoPrintsItsResult(demo As String, erwartet As String)
        ' GetMethod matches a public method by its exact name, and Invoke with no target and no
        ' arguments fits only a Shared method without parameters.
        Dim methode = GetType(Module1).GetMethod(demo)
        ' The data writes each line break as a backslash followed by n, which is turned into vbLf
        ' here to match the captured output.
        Assert.Equal(erwartet.Replace("\n", vbLf), Ausgabe(Sub() methode.Invoke(Nothing, Nothing)))
    End Sub

    <Fact>
    Sub ItemNumbererCountsFromOne()
        Dim ausgabeZeilen = Zeilen(Ausgabe(AddressOf ItemNumbererDemo))
        Assert.Equal(10, ausgabeZeilen.Length)
        Assert.Equal("1: eins", ausgabeZeilen(0))
        Assert.Equal("10: zehn", ausgabeZeilen(9))
        ' An empty source gives an empty result, so the numberer adds no items of its own.
        Assert.Empty(ItemNumberer(New String() {}, Function(element, nummer) nummer))
    End Sub

    <Fact>
    Sub OrderBySortsNamesAndContacts()
        Dim ausgabeZeilen = Zeilen(Ausgabe(Sub() Module1.OrderBy()))
        ' The first five lines are first names in alphabetical order.
        Assert.Equal({"Agnes", "Armin", "Arnold", "Astrid", "Doris"}, ausgabeZeilen.Take(5))
        Assert.Equal("10: Bergmann, Lena-Gertrud, Ratingen", ausgabeZeilen(14))
        Assert.Equal("6: Winter, Doris, Demohausen", ausgabeZeilen.Last())
    End Sub

    <Fact>
    Sub OrderByPropertyNameSortsByThatProperty()
        Dim ausgabeZeilen = Zeilen(Ausgabe(Sub() Module1.OrderBy("Vorname")))
        Assert.Equal("8: Wiesner, Agnes, Demohausen", ausgabeZeilen.First())
        Assert.Equal("2: Dammert, Reinhold, Lippstadt", ausgabeZeilen.Last())
    End Sub

    <Fact>
    Sub OrderByUnknownPropertyNameThrowsWhenEnumerated()
        ' "vorname" differs from the working "Vorname" only in its first letter's case, and the
        ' call must throw NullReferenceException.
        Assert.Throws(Of NullReferenceException)(Sub() Module1.OrderBy("vorname"))
    End Sub

    <Fact>
    Sub GroupByKeepsOrderOfFirstAppearance()
        Dim ausgabeZeilen = Zeilen(Ausgabe(AddressOf Module1.GroupBy))
        ' Each city line is followed by its members marked "--->", and the count lines must read
        ' 4, 4 and 3, in order of first appearance.
        Assert.Equal({"Demohausen", "---> Hollmann, Jochen", "---> Lindenhof, Konrad", "---> Winter, Doris", "---> Wiesner, Agnes", "Lippstadt"}, ausgabeZeilen.Take(6))
        Assert.Equal({"Demohausen (Anzahl: 4)", "Lippstadt (Anzahl: 4)", "Ratingen (Anzahl: 3)"},
                     ausgabeZeilen.Where(Function(zeile) zeile.Contains("Anzahl")))
    End Sub

End Class
