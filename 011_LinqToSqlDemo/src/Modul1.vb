' Prints the account number and name of vendors whose name starts with W, sorted by name; the
' query runs when the loop first enumerates it.
Imports System

Module Modul1

    Sub Main()
        Dim db As New AdventureWorksDataContext

        Dim lieferanten = From lieferantItem In db.Vendors _
                          Where lieferantItem.Name.StartsWith("W") _
                          Order By lieferantItem.Name

        For Each l As Vendor In lieferanten
            Console.WriteLine(l.AccountNumber & ": " & l.Name)
        Next

        Console.WriteLine()
        Console.WriteLine("Taste drücken, zum Beenden")
        Console.ReadKey()
    End Sub

End Module
