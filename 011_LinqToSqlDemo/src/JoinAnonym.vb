''' <summary>
''' Lists the addresses of vendors whose names start with "H" by joining the Addresses,
''' VendorAddresses and Vendors tables. Each result row is an anonymous type with German field
''' names. The query is deferred and executes when the For Each loop starts. A vendor with several
''' addresses appears once per address.
''' </summary>
Module JoinAnonym

    Sub Main()

        Dim db As New AdventureWorksDataContext

        ' The VendorAddress row links an address to a vendor through AddressID and VendorID. It
        ' connects the two outer tables.
        Dim unsere_Adressen = From adr In db.Addresses _
                              Join lieferantenAdressItem In db.VendorAddresses _
                              On adr.AddressID Equals lieferantenAdressItem.AddressID _
                              Join lieferantItem In db.Vendors _
                              On lieferantenAdressItem.VendorID Equals lieferantItem.VendorID _
                              Where lieferantItem.Name.StartsWith("H") _
                              Select KontoNr = lieferantItem.AccountNumber, _
                                   Lieferantename = lieferantItem.Name, _
                                   Adresszeile1 = lieferantenAdressItem.Address.AddressLine1, _
                                   Adresszeile2 = lieferantenAdressItem.Address.AddressLine2, _
                                   PLZ = lieferantenAdressItem.Address.PostalCode, _
                                   Ort = lieferantenAdressItem.Address.City

        For Each eintrag In unsere_Adressen
            Console.WriteLine("Konto: {0}; Name: {1}; Ort {2} {3} {4} {5}", eintrag.KontoNr, eintrag.Lieferantename, eintrag.Adresszeile1, eintrag.Adresszeile2, eintrag.PLZ, eintrag.Ort)
        Next

        Console.WriteLine()
        Console.WriteLine("Taste drücken, zum Beenden")
        Console.ReadKey()
    End Sub

End Module
