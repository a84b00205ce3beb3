' Each button click works out a calendar span around today and reports its start and end dates
' through DateRangeChanged. No state is kept between clicks. Week spans follow the current
' culture's first day of week, month spans come from DateFormatter, and year spans are built
' directly.
Imports DevExpress.XtraEditors
Imports DevExpress.XtraLayout
Imports DevExpress.Utils
Public NotInheritable Class DateRangePanel

    Public Delegate Sub DateRangeHandler(ByVal dataDa As Date, ByVal dataA As Date)

    Public Event DateRangeChanged As DateRangeHandler

    Private Sub LastWeekButton_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles LastWeekButton.Click

        Dim dataIniziale As Date

        'Trovo l'inizio DELLA SETTIMANA 7 giorni prima
        dataIniziale = Me.ObtainStartOfWeek(Today.AddDays(-7))
        ' The end is six days after the start, so the span covers seven calendar days.
        RaiseEvent DateRangeChanged(dataIniziale, dataIniziale.AddDays(6))

    End Sub

    Private Function ObtainStartOfWeek(ByVal d As Date) As Date
        ' With Monday as the first day, a Sunday gives 0 - 1 = -1, which wraps to 6 below, so the
        ' week starts six days earlier.
        Dim ToTake As Integer = d.DayOfWeek - Globalization.CultureInfo.CurrentCulture.DateTimeFormat.FirstDayOfWeek
        If ToTake < 0 Then ToTake = ToTake + 7
        Return d.AddDays(-1 * ToTake)
    End Function

    ''' <summary>
    ''' Returns the sixth day after the culture-based start of the week containing d.
    ''' </summary>
    Private Function ObtainEndOfWeek(ByVal d As Date) As Date
        Return (Me.ObtainStartOfWeek(d)).AddDays(6)
    End Function

    Private Sub ThisWeekButton_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ThisWeekButton.Click

        Dim dataIniziale As Date = Me.ObtainStartOfWeek(Today)

        RaiseEvent DateRangeChanged(dataIniziale, dataIniziale.AddDays(6))

    End Sub

    Private Sub ThisMonthButton_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ThisMonthButton.Click

        RaiseEvent DateRangeChanged(DateFormatter.GetStartOfMonth(Today), DateFormatter.GetEndOfMonth(Today))

    End Sub

    Private Sub LastMonthButton_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles LastMonthButton.Click

        ' AddMonths clamps the day, so March 31 becomes the last day of February, still inside the
        ' previous month.
        Dim previousMonth As Date = Today.AddMonths(-1)

        RaiseEvent DateRangeChanged(DateFormatter.GetStartOfMonth(previousMonth), DateFormatter.GetEndOfMonth(previousMonth))

    End Sub

    Private Sub ThisYearButton_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ThisYearButton.Click

        RaiseEvent DateRangeChanged(New Date(Today.Year, 1, 1), New Date(Today.Year, 12, 31))

    End Sub

    Private Sub LastYearButton_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles LastYearButton.Click

        RaiseEvent DateRangeChanged(New Date(Today.Year - 1, 1, 1), New Date(Today.Year - 1, 12, 31))

    End Sub
End Class
