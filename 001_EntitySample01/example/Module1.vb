''' <summary>
''' Runs three demonstrations against the Entities context in order: list shifts by ShiftID, insert
''' a Weekend shift, then read one department-history row with its shift. Each method creates and
''' disposes its own context, and the listing runs first, so it does not show the new shift.
''' </summary>
Module Module1

    Sub Main()
        ListShifts()
        AddShift()
        LoadShiftOfDepartmentHistory()
    End Sub

    Public Sub ListShifts()
        Console.WriteLine("Shifts:")
        Using context As New Entities()
            For Each s As Shift In context.Shift.OrderBy(Function(x) x.ShiftID)
                ' Only the times print, so the Weekend shift appears as 10:00-18:00.
                Console.WriteLine("{0} {1} {2:HH:mm}-{3:HH:mm}", s.ShiftID, s.Name, s.StartTime, s.EndTime)
            Next
        End Using
    End Sub

    Public Sub AddShift()
        Using context As New Entities()
            Dim newShift As Shift = Shift.CreateShift(0, "Weekend", #1/1/1900 10:00:00 AM#, #1/1/1900 6:00:00 PM#, Date.Now)
            context.AddToShift(newShift)
            context.SaveChanges()
            ' ShiftID is an identity column: SaveChanges reads the key the database generated.
            Console.WriteLine("Added shift {0} with ShiftID {1}", newShift.Name, newShift.ShiftID)
        End Using
    End Sub

    Public Sub LoadShiftOfDepartmentHistory()
        Using context As New Entities()
            ' First throws if the table is empty.
            Dim history As EmployeeDepartmentHistory = context.EmployeeDepartmentHistory.OrderBy(Function(h) h.EmployeeID).First()
            ' Fills history.Shift before its Name is read.
            history.ShiftReference.Load()
            Console.WriteLine("Employee {0} in department {1} since {2:yyyy-MM-dd} works the {3} shift",
                              history.EmployeeID, history.DepartmentID, history.StartDate, history.Shift.Name)
        End Using
    End Sub

End Module
