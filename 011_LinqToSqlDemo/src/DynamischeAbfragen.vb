''' <summary>
''' Builds a vendor query at run time from lists of text conditions and sort keys, then prints each
''' matching vendor with its products. Main sets eager-load options and console logging on the data
''' context before the query runs. It then passes the vendor table and the string lists to
''' DynamicWhereAndOrderQuery. That function joins the strings into one filter and one ordering and
''' hands them to DynamicQueryable. The query is deferred and runs when the outer For Each starts.
''' </summary>
Module DynamischeAbfragen

    ' Dynamisches Erstellen von WHERE-Abfragen

    Sub main()
        Dim db As New AdventureWorksDataContext()

        Dim dla As New System.Data.Linq.DataLoadOptions
        ' Loading ProductVendors and their Product along with each Vendor keeps the nested loops
        ' below from sending one extra query per vendor and per product.
        dla.LoadWith(Of Vendor)(Function(v) v.ProductVendors)
        dla.LoadWith(Of ProductVendor)(Function(p) p.Product)

        ' The context accepts load options only before it runs its first query, so this assignment
        ' must stay ahead of the loop.
        db.LoadOptions = dla
        db.Log = Console.Out

        ' Each entry is a Dynamic LINQ expression, and DynamicQueryable parses it against the
        ' Vendor members.
        Dim WhereList() As String = {"Name.StartsWith(""H"")"}
        Dim OrderList() As String = {"Name"}

        Dim QueryResult As IQueryable(Of Vendor) = _
            DynamicWhereAndOrderQuery(Of Vendor, System.Data.Linq.Table(Of Vendor))(db.Vendors, WhereList, OrderList)

        For Each eintrag As Vendor In QueryResult

            Console.WriteLine(eintrag.AccountNumber + ": " + eintrag.Name)
            Console.WriteLine(New String("="c, 70))

            For Each x As ProductVendor In eintrag.ProductVendors
                Console.Write("ID:" & x.ProductID & " ")
                Console.WriteLine("Name:" + x.Product.Name)
            Next
            Console.WriteLine()
        Next

        Console.ReadLine()
    End Sub

    Public Function DynamicWhereAndOrderQuery(Of baseQueryType, baseQueryListType As IQueryable(Of baseQueryType))( _
        ByVal queryObject As baseQueryListType, _
        ByVal WhereList As IEnumerable(Of String), _
        ByVal OrderByList As IEnumerable(Of String)) As IQueryable(Of baseQueryType)

        Dim WhereQuery As String = ""
        ' Conditions are joined with " AND ", so {"A", "B"} gives "A AND B", and a single entry
        ' stays as it is.
        For i As Integer = 0 To WhereList.Count - 1
            WhereQuery += WhereList(i)

            If i < WhereList.Count - 1 Then WhereQuery += " AND "
        Next

        Dim OrderByQuery As String = ""
        ' Sort keys are joined with ", ", so {"Name", "AccountNumber"} gives "Name,
        ' AccountNumber".
        For i As Integer = 0 To OrderByList.Count - 1
            OrderByQuery += OrderByList(i)

            If i < OrderByList.Count - 1 Then OrderByQuery += ", "
        Next

        ' The filter is applied first and the ordering second, and the result is still an
        ' unexecuted IQueryable.
        Return DynamicQueryable.OrderBy(DynamicQueryable.Where(queryObject, WhereQuery), OrderByQuery)

    End Function


End Module
