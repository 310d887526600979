' Mit Linq kann man Abfragen zusammensetzen
' Er erkennt dann aber auch Joins

Module zusammensetzenVonAbfragen

    Sub main()

        Dim q = New AdventureWorksDataContext()

        Dim cust = From row In q.Customers
                   Where row.LastName = "Geist"

        Dim custAddr = From row In q.CustomerAddresses
                       Where (Aggregate c In cust Into Any(c.CustomerID = row.CustomerID))

        Dim cust2 As IQueryable(Of Address) = From row In q.Addresses
                    Where (Aggregate a In custAddr Into Any(a.AddressID = row.AddressID))


        q.Log = Console.Out

        ' Only this call runs anything: the three deferred queries are sent as one SQL statement.
        Dim cust3 = cust2.ToList()



        For Each row In cust3
            Console.WriteLine("Herr Geist wohnt in {0}/{1}", row.City, row.CountryRegion)
        Next

        Console.WriteLine("Bitte mit Return bestätigen")
        Console.ReadLine()

    End Sub

End Module
