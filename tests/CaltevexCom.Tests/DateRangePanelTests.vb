' Revenue report: the period buttons of its flyout.

Public Class DateRangePanelTests

    <Fact>
    Public Sub GivesWholeWeeksFromTheCulturesFirstDayAndWholeYears()
        Dim periods As New List(Of Tuple(Of Date, Date))
        Using panel As New DateRangePanel()
            ' Each click raises DateRangeChanged once, so periods holds this week, last week and
            ' last year in click order.
            AddHandler panel.DateRangeChanged, Sub(a, b) periods.Add(Tuple.Create(a, b))
            panel.ThisWeekButton.PerformClick()
            panel.LastWeekButton.PerformClick()
            panel.LastYearButton.PerformClick()
        End Using
        Dim thisWeek = periods(0)
        ' The week starts on the current culture's first day, so the result depends on the culture
        ' of the machine running the test.
        Assert.Equal(CultureInfo.CurrentCulture.DateTimeFormat.FirstDayOfWeek, thisWeek.Item1.DayOfWeek)
        Assert.InRange(Today, thisWeek.Item1, thisWeek.Item2)
        Assert.Equal(thisWeek.Item1.AddDays(6), thisWeek.Item2)
        ' Last week is the seven days ending the day before this week's start.
        Assert.Equal(Tuple.Create(thisWeek.Item1.AddDays(-7), thisWeek.Item1.AddDays(-1)), periods(1))
        Assert.Equal(Tuple.Create(New Date(Today.Year - 1, 1, 1), New Date(Today.Year - 1, 12, 31)), periods(2))
    End Sub

End Class
