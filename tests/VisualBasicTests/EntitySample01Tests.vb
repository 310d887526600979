Imports EntitySample01
Imports EntitySample01Example

Public Class EntitySample01Tests

    <Fact>
    Sub ListShiftsPrintsTheShiftsByID()
        ' Only the start of the output is compared, so the three shifts must open the output in
        ' ShiftID order 1, 2, 3, and anything after them is ignored.
        Assert.StartsWith("Shifts:" & vbLf & "1 Day 07:00-15:00" & vbLf & "2 Evening 15:00-23:00" & vbLf & "3 Night 23:00-07:00" & vbLf,
                          Ausgabe(AddressOf Module1.ListShifts))
    End Sub

    <Fact>
    Sub AddShiftInsertsARowAndReadsItsNewKey()
        Dim text = Ausgabe(AddressOf Module1.AddShift)
        Using context As New Entities()
            ' A new context reads the stored row, and the row with the highest ShiftID is taken as
            ' the one AddShift inserted.
            Dim neueSchicht = context.Shift.OrderByDescending(Function(s) s.ShiftID).First()
            Assert.Equal("Weekend", neueSchicht.Name)
            Assert.Equal("Added shift Weekend with ShiftID " & neueSchicht.ShiftID & vbLf, text)
        End Using
    End Sub

    <Fact>
    Sub LoadShiftOfDepartmentHistoryFollowsTheNavigationProperty()
        Assert.Equal("Employee 1 in department 7 since 1998-07-31 works the Day shift" & vbLf,
                     Ausgabe(AddressOf Module1.LoadShiftOfDepartmentHistory))
    End Sub

End Class
