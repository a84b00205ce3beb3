''' <summary>
''' Holds a start and an end DateTime that callers read and replace through paired get and set
''' methods.
''' </summary>
Public NotInheritable Class TimeRange
    Private endDate, startDate As DateTime
    ''' <summary>
    ''' Both bounds begin at Date.MinValue, so an unset range has equal start and end.
    ''' </summary>
    Public Sub New()
        endDate = Date.MinValue
        startDate = Date.MinValue
    End Sub

    ''' <summary>
    ''' The first argument becomes the start and the second the end, stored as given, with no
    ''' ordering check.
    ''' </summary>
    Public Sub New(ByVal d1 As DateTime, ByVal d2 As DateTime)
        startDate = d1
        endDate = d2
    End Sub

    Public Function GetStartTime() As DateTime
        Return startDate
    End Function

    Public Sub SetStartTime(ByVal dDataInizio As DateTime)
        startDate = dDataInizio
    End Sub

    Public Function GetEndTime() As DateTime
        Return endDate
    End Function

    Public Sub SetEndTime(ByVal dDataFine As DateTime)
        endDate = dDataFine
    End Sub
End Class
