Imports Ralderia
Imports Xunit

Public Class Form8Tests
    <Fact>
    Public Sub LastMondayIsTheLastDayOrFallsEarlierInTheLastWeek()
        ' 31 March 2025 is itself a Monday, while February 2025 ends on Friday the 28th, so its
        ' last Monday falls four days earlier.
        Assert.Equal(New Date(2025, 3, 31), Form8.LastMonday(2025, 3))
        Assert.Equal(New Date(2025, 2, 24), Form8.LastMonday(2025, 2))
    End Sub

    <Fact>
    Public Sub DisposingTheFormDisposesIt()
        Dim form As New Form8()
        form.Dispose()
        Assert.True(form.IsDisposed)
    End Sub
End Class
