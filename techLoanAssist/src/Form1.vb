Imports System.Globalization

Public Class Form1

    Private Sub Form1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim dateValue As Date = New Date(2013, 9, 8)

        Dim formatStr As String()
        formatStr = New String() {"d", "G", "g"}

        ' Get the en-US specific culture.
        Dim ci As CultureInfo = CultureInfo.CreateSpecificCulture("en-US")
        ' Get the DateTimeFormatInfo associated with this culture.
        Dim dtfi As DateTimeFormatInfo = ci.DateTimeFormat
        ' A created culture is writable; setting this on a read-only DateTimeFormatInfo would
        ' throw.
        dtfi.DateSeparator = "/"

        ' With no format string this uses the "G" pattern, showing 9/8/2013 12:00:00 AM.
        MsgBox(dateValue.ToString(dtfi))

    End Sub


End Class
