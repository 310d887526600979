' Sets the credit rating of one vendor, found by name, to 1 in two ways. main wraps the update in
' an ambient TransactionScope that the DataContext joins. main_ADO opens the connection itself and
' gives a local transaction to the context.
Imports System
Imports System.Transactions
Imports System.Data.Common

Module Transaktion

    Public Sub main()
        Dim db As New AdventureWorksDataContext
        Dim l As Vendor

        db.Log = Console.Out

        Using ts As New TransactionScope()

            l = ( _
                From lieferant In db.Vendors _
                           Where lieferant.Name = "Electronic Bike Repair & Supplies" _
            ).First()
            l.CreditRating = 1

            db.SubmitChanges()

            ' Without Complete, disposing the scope at End Using rolls the update back even though
            ' SubmitChanges succeeded.
            ts.Complete()

            Console.WriteLine("Die Änderungen wurden gespeichert. Bitte Return drücken, um Programm zu beenden.")
            Console.ReadKey()

        End Using

    End Sub

    Public Sub main_ADO()
        Dim db As New AdventureWorksDataContext
        Dim l As Vendor

        ' BeginTransaction needs an open connection, and assigning db.Transaction makes
        ' SubmitChanges run inside that transaction.
        db.Connection.Open()
        db.Transaction = db.Connection.BeginTransaction

        db.Log = Console.Out

        Try
            l = (From lieferant In db.Vendors _
                       Where lieferant.Name = "Electronic Bike Repair & Supplies").First

            l.CreditRating = 1

            db.SubmitChanges()
            db.Transaction.Commit()

            Console.WriteLine("Die Änderungen wurden gespeichert. Bitte Return drücken, um Programm zu beenden.")
            Console.ReadKey()

        Catch ex As Exception
            ' Any failure, including no matching vendor, undoes the update and is reported.
            db.Transaction.Rollback()
            Console.WriteLine(ex.Message)
        Finally
            db.Transaction = Nothing
            db.Dispose()
        End Try

    End Sub

End Module
