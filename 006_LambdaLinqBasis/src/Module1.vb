''' <summary>
''' Demonstrates LINQ extension methods, lambdas, anonymous types and generic type inference on
''' module-level arrays of digits, names and Kontakt records. Main runs only the query-syntax demo
''' and then waits for a key, so the other Subs run only if Main is changed to call them. Every demo
''' reads the shared arrays, and no code here modifies them. Most queries are deferred: filtering,
''' projection, sorting and grouping happen only when the For Each loops enumerate them, so errors
''' also surface inside those loops.
''' </summary>
Module Module1

    Sub Main()
        KombinierteErweiterungsmethoden_á_la_LINQ()
        ' Holds the console window open until a key is pressed.
        Console.ReadKey()
    End Sub

#Region "Where und Select"
    Private ziffern As Integer() = {9, 1, 4, 2, 5, 8, 6, 7, 3, 0}
    ''' <summary>
    ''' ziffernNamen is indexed by digit value, so ziffernNamen(4) is "vier"; SelectBeispiel relies
    ''' on every entry of ziffern lying in 0..9.
    ''' </summary>
    Private ziffernNamen As String() = {"null", "eins", "zwei", "drei", "vier", "fünf", "sechs", "sieben", "acht", "neun"}

    Sub WhereBeispiel()

        'Zahlen < 6

        Dim kleinerAls6 As IEnumerable(Of Integer) = ziffern.Where(Function(einIntElement) einIntElement < 6)

        Console.WriteLine("Ziffern < 6")

        ' The filter runs only now, keeping source order, so the output is 1, 4, 2, 5, 3, 0.
        For Each einIntElement As Integer In kleinerAls6

            Console.WriteLine(einIntElement)

        Next

        Console.WriteLine("-----------------")

        'Namen, die mit einem 'K' beginnen:

        Dim namenMitK As IEnumerable(Of String) =
            Namen.Where(Function(einName) einName.StartsWith("K"))

        Console.WriteLine("Namen die mit 'K' beginnen")

        ' StartsWith("K") is case-sensitive, so from Namen only Katrin, Konrad and Karola match.
        For Each einName As String In namenMitK

            Console.WriteLine(einName)

        Next

    End Sub

    ''' <summary>
    ''' Select maps each digit to its name one to one in source order, so the first line printed is
    ''' "neun" for 9.
    ''' </summary>
    Sub SelectBeispiel()

        'Die in Worte umgeformten Ziffern
        Dim ziffernWorte As IEnumerable(Of String) =
            ziffern.Select(Function(einIntElement) ziffernNamen(einIntElement))

        Console.WriteLine("Ziffern:")

        For Each einName As String In ziffernWorte

            Console.WriteLine(einName)

        Next


    End Sub

    Sub SelectBeispielAnonym()

        ' Without an As clause, local type inference gives ziffernWorte an IEnumerable of the
        ' unnamed anonymous type, which is what lets the loop access OriginalWert and Ziffernname.
        Dim ziffernWorte =
        ziffern.Select(Function(einIntElement) New With {.OriginalWert = einIntElement, .Ziffernname = ziffernNamen(einIntElement)})

        Console.WriteLine("Ziffern:")

        For Each ziffer In ziffernWorte

            'Anonymer Typ
            Console.WriteLine(ziffer.OriginalWert & ", " & ziffer.Ziffernname)

        Next

    End Sub

#End Region

#Region "Anonyme Klasse"
    Sub AnonymeKlasseDemo()

        ' In VB, anonymous type properties are writable unless marked Key, and only Key properties
        ' count for equality.
        Dim eineAnon = New With {.Elementname = "Ein Element", .ElementID = 42}

        '.... Der Typinferenzalgorithmus

        Dim eineInferierteAnon = ListeMitEinemElement(New With {.ID = 42, .Elementname = "Adams"})

        'Typen leiten sich natürlich automatisch ab...

    End Sub

    'Eine generische Funktion, die den Typinferenzalgorithmus ausnutzt...

    Function ListeMitEinemElement(Of TSource)(dasEineElement As TSource) As List(Of TSource)

        ' TSource is inferred from the argument at the call site, so an anonymous object yields a
        ' strongly typed List of that anonymous type holding exactly one element.
        Dim eineListe As List(Of TSource) = New List(Of TSource)()

        eineListe.Add(dasEineElement)

        Return eineListe

    End Function
#End Region

    Sub ItemNumbererDemo()

        Dim zahlWorte As String() = {"eins", "zwei", "drei", "vier", "fünf", "sechs", "sieben", "acht", "neuen", "zehn"}

        ' The selector receives each word with its 1-based position, so items run from ID 1 with
        ' "eins" to ID 10 with "zehn".
        Dim zahlenFrisch = ItemNumberer(zahlWorte, Function(element, count) New With {.ID = count, .Element = element})

        '...was?!

        For Each item In zahlenFrisch

            Console.WriteLine(item.ID & ": " & item.Element)

        Next

    End Sub

    ''' <summary>
    ''' Unlike Select, this runs eagerly and builds the whole list before returning; an empty source
    ''' gives an empty sequence without calling selector.
    ''' </summary>
    Function ItemNumberer(Of TSource, TResult)(source As IEnumerable(Of TSource), selector As Func(Of TSource, Integer, TResult)) As IEnumerable(Of TResult)

        Dim result As List(Of TResult) = New List(Of TResult)()

        ' Numbering starts at 1, while the built-in indexed Select overload starts at 0.
        Dim count As Integer = 1

        For Each element As TSource In source

            result.Add(selector(element, count))

            count = count + 1

        Next

        ' AsEnumerable returns the same list, only typed as IEnumerable.
        Return result.AsEnumerable

    End Function

#Region "OrderBy"

    Sub OrderBy()

        ' The identity key sorts the names with the default culture-sensitive string comparer.
        Dim nachNamenGeordnet As IOrderedEnumerable(Of String) =
            Namen.OrderBy(Function(einName) einName)

        For Each name As String In nachNamenGeordnet

            Console.WriteLine(name)

        Next

        'with pleasure...!

        Dim nachNachnamenGeordnet As IOrderedEnumerable(Of Kontakt) =
            Kontakte.OrderBy(Function(einKontakt) einKontakt.Nachname)

        For Each einKontakt As Kontakt In nachNachnamenGeordnet

            Console.WriteLine(einKontakt.ID & ": " & einKontakt.Nachname & ", " & einKontakt.Vorname & ", " & einKontakt.Ort)

        Next

    End Sub

    ''' <summary>
    ''' The property is found by reflection for every element at enumeration time. GetProperty
    ''' matches case-sensitively and returns Nothing for an unknown name, so the exception appears
    ''' in the For Each, not at the query. The Object keys must be comparable to each other.
    ''' </summary>
    Sub OrderBy(PropertyName As String)

        Dim nachEigenschaftGeordnet As IOrderedEnumerable(Of Kontakt) =
            Kontakte.OrderBy(Function(einKontakt) _
                             einKontakt.GetType.GetProperty(PropertyName).GetValue(einKontakt, Nothing))

        For Each einKontakt As Kontakt In nachEigenschaftGeordnet

            Console.WriteLine(einKontakt.ID & ": " & einKontakt.Nachname & ", " & einKontakt.Vorname & ", " & einKontakt.Ort)

        Next

    End Sub

#End Region

#Region "GroupBy"

    ''' <summary>
    ''' Groups appear in order of each key's first occurrence: Demohausen (IDs 1, 3, 6, 8),
    ''' Lippstadt (2, 4, 7, 11), Ratingen (5, 9, 10), with members in source order.
    ''' </summary>
    Sub GroupBy()

        'Typ inferenz:
        '"IEnumerable(Of IGrouping(Of TKey, TElement))"

        Dim kontakteNachOrtGruppiert = Kontakte.GroupBy(Function(einKontakt) einKontakt.Ort)

        '"Gruppen und darin enhaltene Elemente":

        For Each einKontaktGruppe As IGrouping(Of String, Kontakt) In kontakteNachOrtGruppiert

            Console.WriteLine(einKontaktGruppe.Key)

            For Each einKontakt As Kontakt In einKontaktGruppe

                Console.WriteLine("---> " & einKontakt.Nachname & ", " & einKontakt.Vorname)

            Next

        Next

        'oder (Group Joins/ Outer Joins etc.): projektierte Gruppe:

        Dim kontakteGruppiertSelektiert =
            Kontakte.GroupBy(Function(einKontakt) einKontakt.Ort).Select(Function(eineGruppe) _
                                                New With {.Ort = eineGruppe.Key, .Anzahl = eineGruppe.Count(), .Elemente = eineGruppe.ToList()})

        ' Count and ToList run inside Select, so each enumeration of the query regroups and
        ' recounts.
        For Each Gruppe In kontakteGruppiertSelektiert

            Console.WriteLine(Gruppe.Ort & " (Anzahl: " & Gruppe.Anzahl & ")")

            For Each einKontakt As Kontakt In Gruppe.Elemente

                Console.WriteLine("---> " & einKontakt.Nachname & ", " & einKontakt.Vorname)

            Next

        Next

    End Sub

#End Region

#Region "Kombinierte Erweiterungsmethoden"

    Sub KombinierteErweiterungsmethoden()

        ' OrderBy sorts on the projected LastName, so it must come after Select. The four
        ' Lippstadt contacts print in ID order 4, 2, 11, 7.
        Dim zeileOhneAnonymen =
            Kontakte.Where(Function(einKontakt) einKontakt.Ort = "Lippstadt").Select(Function(einKontakt) _
            New With {.ID = einKontakt.ID, .LastName = einKontakt.Nachname, .FirstName = einKontakt.Vorname, .City = einKontakt.Ort}).OrderBy(Function(Contact) Contact.LastName)

        For Each item In zeileOhneAnonymen

            Console.WriteLine(item.ID & ": " & item.LastName & ", " & item.FirstName & " living in " & item.City)

        Next

    End Sub


#End Region

    Sub KombinierteErweiterungsmethoden_á_la_LINQ()

        ' The query syntax translates into the same Where, Select and OrderBy chain. Order By
        ' refers to the projected name LastName, so the output matches
        ' KombinierteErweiterungsmethoden.
        Dim zeileOhneAnonymenÀlaLINQ =
        From einKontakt In Kontakte
            Where einKontakt.Ort = "Lippstadt"
            Select ID = einKontakt.ID, LastName = einKontakt.Nachname, FirstName = einKontakt.Vorname, City = einKontakt.Ort
            Order By LastName


        For Each item In zeileOhneAnonymenÀlaLINQ

            Console.WriteLine(item.ID & ": " & item.LastName & ", " & item.FirstName & " living in " & item.City)

        Next


    End Sub

#Region "Klasse für Demos"

    Private Namen As String() =
        {"Jochen", "Doris", "Agnes", "Gaby", "Armin", "Katrin", _
        "Konrad", "Arnold", "Karola", "Astrid", "Marlene", "Uta", _
        "Mira", "Lena-Gertrud"}

    ''' <summary>
    ''' IDs run from 1 to 11 without duplicates, and the three Ort values drive the Where and
    ''' GroupBy examples above.
    ''' </summary>
    Private Kontakte As Kontakt() = _
    {
        New Kontakt With {.ID = 1, .Vorname = "Jochen", .Nachname = "Hollmann", .Ort = "Demohausen"}, _
        New Kontakt With {.ID = 2, .Vorname = "Reinhold", .Nachname = "Dammert", .Ort = "Lippstadt"}, _
        New Kontakt With {.ID = 3, .Vorname = "Konrad", .Nachname = "Lindenhof", .Ort = "Demohausen"}, _
        New Kontakt With {.ID = 4, .Vorname = "Armin", .Nachname = "Brandt", .Ort = "Lippstadt"}, _
        New Kontakt With {.ID = 5, .Vorname = "Karola", .Nachname = "Lenz", .Ort = "Ratingen"}, _
        New Kontakt With {.ID = 6, .Vorname = "Doris", .Nachname = "Winter", .Ort = "Demohausen"}, _
        New Kontakt With {.ID = 7, .Vorname = "Astrid", .Nachname = "Vogelsang", .Ort = "Lippstadt"}, _
        New Kontakt With {.ID = 8, .Vorname = "Agnes", .Nachname = "Wiesner", .Ort = "Demohausen"}, _
        New Kontakt With {.ID = 9, .Vorname = "Mira", .Nachname = "Westphal", .Ort = "Ratingen"}, _
        New Kontakt With {.ID = 10, .Vorname = "Lena-Gertrud", .Nachname = "Bergmann", .Ort = "Ratingen"}, _
        New Kontakt With {.ID = 11, .Vorname = "Marlene", .Nachname = "Seidel", .Ort = "Lippstadt"}
    }

#End Region

End Module
