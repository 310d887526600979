' Finds the addresses of one vendor, chosen by name, by chaining three LINQ to SQL queries:
' vendors with that name, vendor-address links whose vendor is among them, and addresses whose ID
' is among those links. No query runs where it is declared. Each Any nests the previous query, so
' the whole chain goes to the database as one statement when ToList runs, and the resulting
' addresses are printed.
Imports System.Data.Linq
Imports System.Data.Linq.SqlClient

Module KaskadierteAbfragen

    Sub main()
        ' vereinfachung des verständnises - 
        ' Auswahlkriterien 
        Dim myBezeichnung As String = "Hybrid Bicycle Center"

        Dim myAdressen As List(Of Address)
        Dim myContext As New AdventureWorksDataContext
        '' -----------------------------------------------------------------------
        '' single table abfrage
        Dim myLieferantIQuery = From lieferantItem In myContext.Vendors
                                Where lieferantItem.Name = myBezeichnung
        '' zuordnung über ANY
        Dim zuordnungIQuery = From zuordnungItem In myContext.VendorAddresses
                              Where myLieferantIQuery.Any(Function(c) c.VendorID = zuordnungItem.VendorID)
        '' join über ANY
        '' eine Connection und ein call
        Dim myAdressenIQuery = From adressItem In myContext.Addresses
                               Where zuordnungIQuery.Any(Function(a) a.AddressID = adressItem.AddressID)
                               Select adressItem
        ''--------------------------------------------------------------------------


        myContext.Log = Console.Out
        ' Log must be set before this line because the chained query first executes here, so its
        ' generated SQL is written to the console.
        myAdressen = myAdressenIQuery.ToList
        '' gelesene adresse überprüfen
        For Each myAdresse As Address In myAdressen
            Console.WriteLine("Adresse von {0}: {1} {2} {3}", myBezeichnung, myAdresse.AddressLine1, myAdresse.PostalCode, myAdresse.City)
        Next
        Console.WriteLine()
        Console.WriteLine("Taste drücken, zum Beenden")
        Console.ReadKey()
    End Sub

End Module
