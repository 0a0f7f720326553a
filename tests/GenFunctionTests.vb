''' <summary>
''' Checks that ConvertToDate accepts text only in exactly the dd/MM/yyyy layout, rejecting empty or
''' null text, other layouts, impossible days and added times.
''' </summary>
Public Class GenFunctionTests
    <Fact>
    Public Sub ConvertToDateTakesThatFormatOnly()
        Dim value As DateTime
        Assert.True(New GenFunction().ConvertToDate("05/11/2026", value, "dd/MM/yyyy"))
        Assert.Equal(New DateTime(2026, 11, 5), value)
        For Each text As String In {"", Nothing, "2026-11-05", "31/02/2026", "5/11/2026 10:00"}
            Assert.False(New GenFunction().ConvertToDate(text, value, "dd/MM/yyyy"), text)
        Next
    End Sub
End Class
