''' <summary>
''' Immutable pair of two values used together as one equatable key and exposed through First and
''' Second. Equality and hashing combine the two items in the same order. A Nothing item matches
''' only another Nothing item, so equal pairs always give equal hash codes, as dictionary keys
''' require.
''' </summary>
Friend NotInheritable Class CompositeKey(Of T0, T1)
    Implements IEquatable(Of CompositeKey(Of T0, T1))

    Private ReadOnly _itemA As T0
    Private ReadOnly _itemB As T1

    Public Sub New(ByVal itemA As T0, ByVal itemB As T1)

        _itemA = itemA
        _itemB = itemB

    End Sub

#Region "Equals and GetHashCode implementation"

    Public Overloads Overrides Function Equals(ByVal obj As Object) As Boolean
        ' TryCast yields Nothing for an object of any other type, and the typed overload then
        ' returns False.
        Return Equals(TryCast(obj, CompositeKey(Of T0, T1)))
    End Function

    Public Overloads Function Equals(ByVal other As CompositeKey(Of T0, T1)) As Boolean Implements IEquatable(Of CompositeKey(Of T0, T1)).Equals
        Dim result As Boolean = True
        If other Is Nothing Then Return False
        Dim pair As CompositeKey(Of T0, T1) = other
        ' Each item passes only when both sides are Nothing, or both are set and the set item's
        ' Equals agrees.
        If Me._itemA Is Nothing Then
            If Not (pair._itemA Is Nothing) Then Return False
        Else
            If pair._itemA Is Nothing Then Return False
        End If
        If Not Me._itemA Is Nothing AndAlso Not (pair._itemA Is Nothing) AndAlso Not Me._itemA.Equals(pair._itemA) Then Return False
        If Me._itemB Is Nothing Then
            If Not (pair._itemB Is Nothing) Then Return False
        Else
            If pair._itemB Is Nothing Then Return False
        End If
        If Not Me._itemB Is Nothing AndAlso Not (pair._itemB Is Nothing) AndAlso Not Me._itemB.Equals(pair._itemB) Then Return False
        pair = Nothing
        Return result
    End Function

    Public Overrides Function GetHashCode() As Integer
        ' Every step is masked to unsigned 32 bits. A Nothing item skips only the addition, not
        ' the multiplication.
        Dim result As Long = 141250719
        result = (result * -1521134295) And &HFFFFFFFFL
        If Not Me._itemA Is Nothing Then result = (result + _itemA.GetHashCode()) And &HFFFFFFFFL
        result = (result * -1521134295) And &HFFFFFFFFL
        If Not Me._itemB Is Nothing Then result = (result + _itemB.GetHashCode()) And &HFFFFFFFFL
        ' Values above Integer.MaxValue are folded into the signed range, so a masked 4294967295
        ' becomes -1.
        Return CInt(If(result > Integer.MaxValue, result - &H100000000L, result))
    End Function

#End Region

#Region "ToString implementation"

    Public Overloads Overrides Function ToString() As String
        ' The text starts with the fixed prefix, lists both items by label and ends with a closing
        ' brace.
        Dim strB As New System.Text.StringBuilder(" ecola ")
        strB.AppendFormat("{0} : {1}", "Item A", _itemA)
        strB.AppendFormat("{0} : {1}", "Item B", _itemB)
        strB.Append("}"c)
        Return strB.ToString()
    End Function

#End Region

    Public ReadOnly Property First() As T0
        Get
            Return Me._itemA
        End Get
    End Property

    Public ReadOnly Property Second() As T1
        Get
            Return Me._itemB
        End Get
    End Property

End Class
