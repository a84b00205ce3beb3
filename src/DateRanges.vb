' Snaps dates to the first or last day of a month or to the start or end of a day, and stamps a
' record with a fresh Guid and creation and modification times. The current-month variants simply
' apply the same rules to Today.
Imports CALTEVEX.COM.dati

Public NotInheritable Class PlaceholderHelper

End Class

Public NotInheritable Class DateRanges

    Friend Shared Function FirstDayOfMonth(ByVal dat As Date) As Date
        Return New Date(dat.Year, dat.Month, 1)
    End Function

    Friend Shared Function FirstDayOfCurrentMonth() As Date
        Return FirstDayOfMonth(Today)
    End Function

    Friend Shared Function LastDayOfMonth(ByVal dat As Date) As Date
        ' DaysInMonth accounts for leap years, so a February in a leap year yields day 29 and
        ' otherwise day 28.
        Dim gg = Date.DaysInMonth(dat.Year, dat.Month)
        Return New Date(dat.Year, dat.Month, gg)
    End Function

    Friend Shared Function LastDayOfCurrentMonth() As Date
        Return LastDayOfMonth(Today)
    End Function

    Friend Shared Function StartOfDay(ByVal dat As DateTime) As DateTime
        Return New DateTime(dat.Year, dat.Month, dat.Day, 0, 0, 0)
    End Function

    Friend Shared Function EndOfDay(ByVal dat As DateTime) As DateTime
        ' The fraction of a second is zero, so a value such as 23:59:59.5 on the same day compares
        ' later than this result.
        Return New DateTime(dat.Year, dat.Month, dat.Day, 23, 59, 59)
    End Function

    Friend Shared Sub InitBase(ByRef base As BASE_ALL)
        base.gid = Guid.NewGuid()


        ' Each timestamp reads DateTime.Now on its own, so the two values can differ by a few
        ' ticks.
        base.dataCreazione = DateTime.Now
        base.dataUltimaModifica = DateTime.Now
    End Sub

    ''' <summary>InitBase for callers that pass a record by value: a new record gets its gid and dates.</summary>
    Friend Shared Sub InitializeRecord(ByVal base As BASE_ALL)
        InitBase(base)
    End Sub

End Class
