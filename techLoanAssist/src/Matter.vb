''' <summary>
''' Returns fixed values that ignore any state: DateOpened gives one constant date and UnpaidBill
''' one constant amount.
''' </summary>
Public Class Matter
    Public Function DateOpened() As Date

        Dim mDate As Date = #1/2/2003#

        Return mDate

    End Function
    Public Function UnpaidBill() As Double

        Dim mDouble As Double = 123456.78

        Return mDouble

    End Function

End Class
