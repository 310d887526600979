Imports LinqToSqlDemo

Public Class LinqToSqlDemoTests

    Private Const ElectronicBike As String = "Electronic Bike Repair & Supplies"

    ''' <summary>
    ''' The format's {0} is filled with either a separator line or nothing, and a blank line follows
    ''' each vendor's products; the vendors appear in account-number order.
    ''' </summary>
    Private Const LieferantenMitH As String =
        "HILLBIC0001: Hill Bicycle Center" & vbLf & "{0}ID:12 Name:Hill Climber Cassette" & vbLf & vbLf &
        "HOLIDAY0001: Holiday Skate & Cycle" & vbLf & "{0}ID:2 Name:Ridge Handlebar Tape" & vbLf & "ID:11 Name:Skate Bearing Set" & vbLf & vbLf &
        "HYBRIDB0001: Hybrid Bicycle Center" & vbLf & "{0}ID:10 Name:Hybrid Chain" & vbLf & "ID:12 Name:Hill Climber Cassette" & vbLf & vbLf

    Sub New()
        ' xUnit makes a new instance for each test, so the demo's setting is pointed at the test
        ' config's AdventureWorks database before every test.
        LinqToSqlDemo.My.MySettings.Default("AdventureWorksConnectionString") = Configuration.ConfigurationManager.ConnectionStrings("AdventureWorks").ConnectionString
    End Sub

    ''' <summary>The CreditRating of the vendor that ExecuteCommand and Transaktion change.</summary>
    Private Shared Property CreditRating As Byte
        Get
            ' A fresh context reads the value each time, so the result comes from the database and
            ' not from an entity cached earlier.
            Return New AdventureWorksDataContext().Vendors.Single(Function(v) v.Name = ElectronicBike).CreditRating
        End Get
        Set(value As Byte)
            Dim db As New AdventureWorksDataContext()
            ' ExecuteCommand sends {0} and {1} as parameters, so the name with its ampersand needs
            ' no quoting.
            db.ExecuteCommand("update Purchasing.Vendor set CreditRating = {0} where Name = {1}", value, ElectronicBike)
        End Set
    End Property

    <Fact>
    Sub Modul1ListsVendorsStartingWithW()
        Assert.Equal("WESTAMER0001: West America Bicycle Co." & vbLf & "WIDEWOR0001: Wide World Importers" & vbLf &
                     "WOODFIT0001: Wood Fitness" & vbLf & vbLf & "Taste drücken, zum Beenden" & vbLf,
                     Ausgabe(AddressOf Modul1.Main))
    End Sub

    <Fact>
    Sub JoinAnonymListsEachAddressOfTheVendorsStartingWithH()
        Assert.Equal({"Konto: HILLBIC0001; Name: Hill Bicycle Center; Ort 6789 Hilltop Road  98403 Tacoma",
                      "Konto: HOLIDAY0001; Name: Holiday Skate & Cycle; Ort 75 Holiday Lane Building 3 97301 Salem",
                      "Konto: HYBRIDB0001; Name: Hybrid Bicycle Center; Ort 118 Crossroads Street  99202 Spokane",
                      "Konto: HYBRIDB0001; Name: Hybrid Bicycle Center; Ort 2 Hybrid Way  98201 Everett"},
                     Zeilen(Ausgabe(AddressOf JoinAnonym.Main)).Where(Function(zeile) zeile.StartsWith("Konto")).OrderBy(Function(zeile) zeile))
    End Sub

    <Fact>
    Sub DynamischeAbfragenLoadsVendorsWithTheirProductsInOneQuery()
        Dim text = Ausgabe(AddressOf DynamischeAbfragen.main)
        ' The output must end with the three H vendors, each account line followed by a line of 70
        ' "=" characters and then its products.
        Assert.EndsWith(String.Format(LieferantenMitH, New String("="c, 70) & vbLf), text)
        ' A single logged query shows that the products came with the vendors, not one query per
        ' vendor.
        Assert.Equal(1, Abfragen(text))
    End Sub

    <Fact>
    Sub DynamicWhereAndOrderQueryJoinsConditionsWithAndAndSortKeysInOrder()
        ' Hybrid and Holiday pass both conditions; Hill fails CreditRating = 1, and Wood fails the
        ' name test.
        Dim lieferanten = {New Vendor With {.VendorID = 1, .Name = "Hill", .CreditRating = 2},
                           New Vendor With {.VendorID = 2, .Name = "Hybrid", .CreditRating = 1},
                           New Vendor With {.VendorID = 3, .Name = "Holiday", .CreditRating = 1},
                           New Vendor With {.VendorID = 4, .Name = "Wood", .CreditRating = 1}}.AsQueryable()
        Dim ergebnis = DynamischeAbfragen.DynamicWhereAndOrderQuery(Of Vendor, IQueryable(Of Vendor))(
            lieferanten, {"Name.StartsWith(""H"")", "CreditRating = 1"}, {"CreditRating", "VendorID"})
        ' Both kept vendors have CreditRating 1, so VendorID decides the order and gives 2, then
        ' 3.
        Assert.Equal({2, 3}, ergebnis.Select(Function(v) v.VendorID))
    End Sub

    <Theory>
    <InlineData("j", 1)>
    <InlineData("n", 8)>
    Sub EagerLazyLoadingLoadsProductsWithTheVendorsOnlyWhenAskedTo(antwort As String, anzahlAbfragen As Integer)
        Dim text = Ausgabe(AddressOf EagerLazyLoading.main, antwort & vbLf)
        Assert.Equal(anzahlAbfragen, Abfragen(text))
        For Each zeile In Zeilen(String.Format(LieferantenMitH, ""))
            ' Only the text after each line's last colon is looked for, for example " Hybrid
            ' Chain" from "ID:10 Name:Hybrid Chain".
            Assert.Contains(zeile.Substring(zeile.LastIndexOf(":"c) + 1), text)
        Next
    End Sub

    <Fact>
    Sub ExecuteQueryFindsTheVendorByName()
        Assert.Contains("'Electronic Bike Repair & Supplies' hat die VendorID 16" & vbLf, Ausgabe(AddressOf ExecuteQuery.main))
    End Sub

    <Fact>
    Sub ExecuteCommandSetsTheCreditRating()
        ' Setting the rating to 1 first means that reading 3 afterwards shows main_ExecuteCommand
        ' wrote it.
        CreditRating = 1
        Ausgabe(AddressOf ExecuteQuery.main_ExecuteCommand)
        Assert.Equal(3, CreditRating)
    End Sub

    <Fact>
    Sub KaskadierteAbfragenFindsBothAddressesOfHybridBicycleCenter()
        ' The lines are sorted before comparison, so the order in which the query returns
        ' addresses doesn't matter.
        Assert.Equal({"Adresse von Hybrid Bicycle Center: 118 Crossroads Street 99202 Spokane",
                      "Adresse von Hybrid Bicycle Center: 2 Hybrid Way 98201 Everett"},
                     Zeilen(Ausgabe(AddressOf KaskadierteAbfragen.main)).Where(Function(zeile) zeile.StartsWith("Adresse")).OrderBy(Function(zeile) zeile))
    End Sub

    <Fact>
    Sub ProductReportsAChangedClassUnderItsPropertyName()
        Dim produkt As New Product()
        Dim geändert As String = Nothing
        ' The handler keeps the last property name reported.
        AddHandler produkt.PropertyChanged, Sub(sender, e) geändert = e.PropertyName
        produkt.Class = "H"
        Assert.Equal("Class", geändert)
    End Sub

    <Fact>
    Sub TransaktionCommitsTheChangedCreditRating()
        ' Starting from 3 means that reading 1 afterwards shows the transaction committed its
        ' change.
        CreditRating = 3
        Assert.Contains("Die Änderungen wurden gespeichert.", Ausgabe(AddressOf Transaktion.main))
        Assert.Equal(1, CreditRating)
    End Sub

    <Fact>
    Sub TransaktionMainAdoCommitsTheChangedCreditRating()
        CreditRating = 3
        Assert.Contains("Die Änderungen wurden gespeichert.", Ausgabe(AddressOf Transaktion.main_ADO))
        Assert.Equal(1, CreditRating)
    End Sub

End Class
