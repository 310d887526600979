''' <summary>
''' Runs hand-written SQL through the data context. Main takes the SQL that LINQ generates for all
''' vendors, appends a parameterised name filter, and maps the rows back to Vendor objects.
''' main_ExecuteCommand sends a parameterised UPDATE directly.
''' </summary>
Module ExecuteQuery
    Sub main()
        Dim db As New AdventureWorksDataContext
        db.Log = Console.Out

        Dim v = db.Vendors _
                    .Select(Function(ds) ds)
        ' GetCommand only produces the SELECT text for the query without running it, which lets a
        ' WHERE clause be appended.
        Dim cmd = db.GetCommand(v)
        Dim commandText = cmd.CommandText + " where Name = {0}"
        ' ExecuteQuery turns {0} into a SQL parameter whose value is the vendor name. It does not
        ' splice the name into the text.
        Dim lieferanten_RAW As IEnumerable(Of Vendor) = _
            db.ExecuteQuery(Of Vendor)(commandText, "Electronic Bike Repair & Supplies")

        'Hier wird erst ausgeführt!
        For Each lieferant In lieferanten_RAW
            Console.WriteLine("'Electronic Bike Repair & Supplies' hat die VendorID {0}", lieferant.VendorID)
        Next

        Console.WriteLine("Bitte Return drücken, um Programm zu beenden.")
        Console.ReadKey()

    End Sub

    ''' <summary>
    ''' Ausführung eines Befehls mit ExecuteCommand
    ''' </summary>
    Public Sub main_ExecuteCommand()
        Dim db As New AdventureWorksDataContext

        db.Log = Console.Out
        ' {0} becomes 3 and {1} becomes the name, both as parameters. The affected row count that
        ' ExecuteCommand returns is ignored.
        db.ExecuteCommand("update AdventureWorks.Purchasing.Vendor " _
                          & "set CreditRating={0} where Name = {1}", _
                          3, "Electronic Bike Repair & Supplies")

        Console.WriteLine("Bitte Return drücken, um Programm zu beenden.")
        Console.ReadKey()

    End Sub
End Module
