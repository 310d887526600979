' Prints vendors whose names start with "H", together with their products, loading the related
' rows either lazily or eagerly. The user's answer picks the mode. Because SQL is logged to the
' console, the two modes can be compared by the statements they issue.
Imports System.Data.Linq

Module EagerLazyLoading

    Sub main()
        Dim db As AdventureWorksDataContext

        Dim useLazyLoading As Boolean = True

        db = New AdventureWorksDataContext

        Console.Write("Produktliste zu jedem Lieferanten immer direkt laden? [J/N]")
        ' ToLower makes "J" and "j" both choose eager loading. Any other input keeps lazy loading.
        If Console.ReadLine.ToLower = "j" Then useLazyLoading = False

        db.Log = Console.Out

        ' With lazy loading, no options are set, and each access to ProductVendors or Product
        ' below triggers its own query.
        If Not useLazyLoading Then
            Dim dla As New DataLoadOptions
            dla.LoadWith(Of Vendor)(Function(v) v.ProductVendors)
            dla.LoadWith(Of ProductVendor)(Function(p) p.Product)

            db.LoadOptions = dla

        End If

        ' The query runs only when the For Each enumerates it, so the load options chosen above
        ' are already in effect.
        Dim qryLieferanten = From lieferantItem In db.Vendors
                             Where lieferantItem.Name.StartsWith("H")
                             Order By lieferantItem.Name

        For Each eintrag As Vendor In qryLieferanten

            Console.WriteLine(eintrag.AccountNumber + ": " + eintrag.Name)
            Console.WriteLine(New String("="c, 70))

            For Each x As ProductVendor In eintrag.ProductVendors
                Console.Write("ID:" & x.ProductID & " ")
                Console.WriteLine("Name:" + x.Product.Name)
            Next
            Console.WriteLine()
        Next

        Console.WriteLine()
        Console.WriteLine("Taste drücken, zum Beenden")
        Console.ReadKey()

    End Sub

End Module
