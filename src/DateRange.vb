'''<summary>
'''Rappresenta un intervallo temporale
'''</summary>
Public NotInheritable Class DateRange
  Implements ICloneable

#Region "Campi"
  Private da_ As Date
  Private a_ As Date
#End Region

#Region "Costruttori"
  Friend Shared ReadOnly MinDate As Date = Date.MinValue

  ''' <summary>
  ''' Both ends stay at Date.MinValue (the end by its default value), so a new instance equals
  ''' Empty().
  ''' </summary>
  Public Sub New()
    da_ = MinDate
  End Sub

  Public Sub New(ByVal startDate As Date, ByVal endDate As Date)
    da_ = MinDate
    da_ = startDate
    ' Runs after da_ is assigned because SetEnd throws ArgumentException for an end earlier than
    ' the current start.
    SetEnd(endDate)
  End Sub

#End Region

#Region "Proprieta' e metodi di search"

  ''' <summary>
  ''' Both bounds are inclusive: for 1 Jan to 10 Jan, both 1 Jan and 10 Jan return True.
  ''' </summary>
  Public Function IncludesDate(ByVal d As Date) As Boolean
    If d < da_ OrElse d > GetEnd() Then
      Return False
    End If
    Return True
  End Function


  Public Function IncludesRange(ByVal k As DateRange) As Boolean
    If k Is Nothing Then
      Return False
    End If
    If k.GetStart() < da_ OrElse k.GetEnd() > a_ Then
      Return False
    End If
    Return True
  End Function

  Public Overrides Function Equals(ByVal c As System.Object) As Boolean
    Dim other As DateRange = TryCast(c, DateRange)
    If other Is Nothing Then
      Return False
    End If

    If GetStart() <> other.GetStart() OrElse GetEnd() <> other.GetEnd() Then
      Return False
    End If

    Return True
  End Function

  ''' <summary>
  ''' A Nothing argument yields the other range unchanged, and two Nothing arguments yield Empty().
  ''' Otherwise the later start and the earlier end are kept, so 1–10 Jan with 5–20 Jan gives 5–10
  ''' Jan, and disjoint ranges give Empty().
  ''' </summary>
  Public Shared Function Intersect(ByVal vc As DateRange, ByVal vs As DateRange) As DateRange

    If vc Is Nothing Then
      If vs Is Nothing Then
        Return Empty()
      Else
        Return vs
      End If
    Else
      If vs Is Nothing Then
        Return vc
      End If
    End If

    Dim x, y As Long
    x = Math.Max(vc.GetStart().Ticks, vs.GetStart().Ticks)
    y = Math.Min(vc.GetEnd().Ticks, vs.GetEnd().Ticks)
    If (y < x) Then
      Return Empty()
    End If
    Return New DateRange(New Date(x), New Date(y))

  End Function

  ''' <summary>
  ''' Endpoints are inclusive, so 1–5 Jan and 5–9 Jan overlap by sharing 5 Jan.
  ''' </summary>
  Public Function Overlaps(ByVal vs As DateRange) As Boolean
    If vs Is Nothing Then
      Return False
    End If

    If vs.GetEnd() < GetStart() OrElse vs.GetStart() > GetEnd() Then
      Return False
    End If

    Return True
  End Function


  ''' <summary>
  ''' Sharing only an endpoint does not count: 1–5 Jan and 5–9 Jan return False here.
  ''' </summary>
  Public Function OverlapsStrictly(ByVal vs As DateRange) As Boolean
    If vs Is Nothing Then
      Return False
    End If

    If vs.GetEnd() <= GetStart() OrElse vs.GetStart() >= GetEnd() Then
      Return False
    End If

    Return True
  End Function

  ''' <summary>
  ''' For a non-Nothing argument it gives the same result as Intersect, computed with Date
  ''' comparisons instead of ticks.
  ''' </summary>
  Public Function IntersectWith(ByVal vc As DateRange) As DateRange

    Dim s, e As Date
    s = If(DateTime.Compare(vc.GetStart(), GetStart()) > 0, vc.GetStart(), GetStart())
    e = If(DateTime.Compare(vc.GetEnd(), GetEnd()) > 0, GetEnd(), vc.GetEnd())

    If (DateTime.Compare(e, s) < 0) Then
      Return Empty()
    End If

    Return New DateRange(s, e)

  End Function

  ''' <summary>
  ''' Zero-length range at Date.MinValue, returned by both intersection methods when the ranges do
  ''' not meet.
  ''' </summary>
  Public Shared Function Empty() As DateRange
    Return New DateRange(Date.MinValue, Date.MinValue)
  End Function

#End Region

#Region "Proprietà campi"

  Public Function GetStart() As Date
    Return da_
  End Function

  Public Sub SetStart(ByVal value As Date)
    da_ = value
  End Sub

  Public Function GetEnd() As Date
    Return a_
  End Function

  Public Sub SetEnd(ByVal value As Date)
    If (value - da_).Ticks < 0 Then
      Throw (New ArgumentException(My.Resources.sentence_requires_a_positive_interval))
    End If
    a_ = value
  End Sub

#End Region

#Region "Varie"

  ''' <summary>
  ''' Goes through the two-argument constructor, so the copy passes the same end-before-start check.
  ''' </summary>
  Public Function Clone() As Object Implements System.ICloneable.Clone
    Return New DateRange(da_, a_)
  End Function

#End Region

End Class
