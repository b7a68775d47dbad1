Imports System.Linq

Public Class SequenceTests

    ' One shift to the right: channels 2..6 move 2 up, the last two leave the range (-1); the old
    ' table is replaced from the identity.
    <Fact>
    Public Sub GetSequenceTable_OneShift()
        ActualSequence = New Sequence
        ActualSequence.Table(100) = 5
        ActualSequence.Shift_1.ShiftStartAddress = 2
        ActualSequence.Shift_1.ShiftStopAddress = 6
        ActualSequence.Shift_1.ShiftWidth = 2

        GetSequenceTable()

        Assert.Equal(New Short() {0, 1, 4, 5, 6, -1, -1, 7}, CType(ActualSequence.Table, Short()).Take(8))
        Assert.Equal(100, CInt(ActualSequence.Table(100)))
    End Sub

    ' Two active shifts, the second to the left; a third one set but not active is ignored.
    <Fact>
    Public Sub GetSequenceTable_TwoShifts()
        ActualSequence = New Sequence
        ActualSequence.ActiveShifts = 2
        ActualSequence.Shift_1.ShiftStartAddress = 0
        ActualSequence.Shift_1.ShiftStopAddress = 3
        ActualSequence.Shift_1.ShiftWidth = 1
        ActualSequence.Shift_2.ShiftStartAddress = 10
        ActualSequence.Shift_2.ShiftStopAddress = 13
        ActualSequence.Shift_2.ShiftWidth = 1
        ActualSequence.Shift_2.LeftFlag = True
        ActualSequence.Shift_3.ShiftStartAddress = 20
        ActualSequence.Shift_3.ShiftStopAddress = 23
        ActualSequence.Shift_3.ShiftWidth = 1

        GetSequenceTable()

        Assert.Equal(New Short() {1, 2, 3, -1, 4}, CType(ActualSequence.Table, Short()).Take(5))
        Assert.Equal(New Short() {-1, 10, 11, 12, 14}, CType(ActualSequence.Table, Short()).Skip(10).Take(5))
        Assert.Equal(20, CInt(ActualSequence.Table(20)))
    End Sub

End Class
