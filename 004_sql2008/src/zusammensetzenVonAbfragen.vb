' Mit Linq kann man Abfragen zusammensetzen
' Er erkennt dann aber auch Joins

Module zusammensetzenVonAbfragen

    Sub main()

        Dim db = New AdventureWorksDataContext()

        ' Only defines the query; it runs later, as part of the queries built on top of it.
        Dim cust = From row In db.Customers
                   Where row.LastName = "Geist"

        ' Keeps address links whose CustomerID matches any customer from cust.
        Dim custAddr = From row In db.CustomerAddresses
                       Where (Aggregate c In cust Into Any(c.CustomerID = row.CustomerID))

        ' Filters again through custAddr, so all three queries become one SQL statement.
        Dim addresses As IQueryable(Of Address) = From row In db.Addresses
                    Where (Aggregate a In custAddr Into Any(a.AddressID = row.AddressID))


        ' Set before ToList, so the SQL sent at execution is printed.
        db.Log = Console.Out

        ' Runs the combined query exactly once.
        Dim addressList = addresses.ToList()



        For Each row In addressList
            Console.WriteLine("Herr Geist wohnt in {0}/{1}", row.City, row.CountryRegion)
        Next

        Console.WriteLine("Bitte mit Return bestätigen")
        Console.ReadLine()

    End Sub

End Module
