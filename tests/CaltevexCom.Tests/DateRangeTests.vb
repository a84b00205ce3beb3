' Promotions: the period check that refuses an article already on a promotion in an overlapping period.
Public Class DateRangeTests

    <Fact>
    Public Sub PeriodsThatShareADayOverlapAndAnEndBeforeTheStartIsRefused()
        Dim march As New DateRange(#3/1/2026#, #3/31/2026#)
        Assert.True(march.Overlaps(New DateRange(#3/31/2026#, #4/10/2026#)))
        Assert.True(march.Overlaps(New DateRange(#2/1/2026#, #4/10/2026#)))
        Assert.False(march.Overlaps(New DateRange(#4/1/2026#, #4/10/2026#)))
        Assert.False(march.Overlaps(New DateRange(#2/1/2026#, #2/28/2026#)))
        Assert.Throws(Of ArgumentException)(Function() New DateRange(#3/31/2026#, #3/1/2026#))
    End Sub

End Class
