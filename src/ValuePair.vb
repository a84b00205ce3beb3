' Holds two values set once in the constructor and gives the pair value equality. Equals compares
' component by component, and GetHashCode mixes the same two components, so pairs that compare
' equal also hash alike. ToString builds brace-wrapped text whose labels and format string come
' from ResourceStringResolver.
Imports System.Text

''' <typeparam name="T0">Type of the parameter that represent the list of columns and the list of value for the record</typeparam>
''' <typeparam name="T1">Type of the parameter that represent the row position number</typeparam>
Friend NotInheritable Class ValuePair(Of T0, T1)
    Implements IEquatable(Of ValuePair(Of T0, T1))
    Private ReadOnly firstValue As T0
    Private ReadOnly secondValue As T1

    Public Sub New(first As T0, second As T1)
        firstValue = first
        secondValue = second
    End Sub

    ''' <summary>
    ''' A component that is Nothing on one side only makes the pairs unequal. Nothing on both sides
    ''' counts as a match and skips the component's Equals call.
    ''' </summary>
    Public Overloads Function Equals(other As ValuePair(Of T0, T1)) As Boolean Implements IEquatable(Of ValuePair(Of T0, T1)).Equals
        Dim ausFuncBln As Boolean = True
        Dim otherPair As ValuePair(Of T0, T1)
        If other Is Nothing Then
            Return False
        End If
        otherPair = other
        If firstValue Is Nothing Then
            If Not otherPair.firstValue Is Nothing Then Return False
        ElseIf otherPair.firstValue Is Nothing Then
            Return False
        End If
        If Not firstValue Is Nothing AndAlso Not otherPair.firstValue Is Nothing AndAlso Not firstValue.Equals(otherPair.firstValue) Then Return False
        If secondValue Is Nothing Then
            If Not otherPair.secondValue Is Nothing Then Return False
        ElseIf otherPair.secondValue Is Nothing Then
            Return False
        End If
        If Not secondValue Is Nothing AndAlso Not otherPair.secondValue Is Nothing AndAlso Not secondValue.Equals(otherPair.secondValue) Then Return False
        otherPair = Nothing
        Return ausFuncBln
    End Function

#Region "Override dei metodi di Object"

    ''' <summary>
    ''' An object that is not a ValuePair with the same type arguments casts to Nothing, so it
    ''' compares unequal.
    ''' </summary>
    Public Overloads Overrides Function Equals(obj As Object) As Boolean
        Return Equals(TryCast(obj, ValuePair(Of T0, T1)))
    End Function

    ''' <summary>
    ''' The running value is a Long masked to 32 bits after each step. A masked value below 2^32
    ''' times the multiplier stays within Long range. A Nothing component adds nothing, but the
    ''' multiply still runs.
    ''' </summary>
    Public Overrides Function GetHashCode() As Integer
        Dim ausFuncInt As Long = -12673542
        ausFuncInt = (ausFuncInt * -1521134295) And &HFFFFFFFFL
        If Not firstValue Is Nothing Then ausFuncInt = (ausFuncInt + firstValue.GetHashCode()) And &HFFFFFFFFL
        ausFuncInt = (ausFuncInt * -1521134295) And &HFFFFFFFFL
        If Not secondValue Is Nothing Then ausFuncInt = (ausFuncInt + secondValue.GetHashCode()) And &HFFFFFFFFL
        ' Reinterprets the unsigned 32-bit result as a signed Integer: for example, 4294967295
        ' exceeds Integer.MaxValue and becomes 4294967295 - 4294967296 = -1.
        Return CInt(If(ausFuncInt > Integer.MaxValue, ausFuncInt - &H100000000L, ausFuncInt))
    End Function

#End Region

    Public Overrides Function ToString() As String
        Dim ausSubBln As New StringBuilder("{")
        ausSubBln.AppendFormat("{0}={1}", ResourceStringResolver.GetString(358618934), firstValue)
        ausSubBln.AppendFormat(ResourceStringResolver.GetString(358619035), ResourceStringResolver.GetString(358618956), secondValue)
        ausSubBln.Append("}")
        Return ausSubBln.ToString()
    End Function

    Public ReadOnly Property First As T0
        Get
            Return firstValue
        End Get
    End Property

    Public ReadOnly Property Second As T1
        Get
            Return secondValue
        End Get
    End Property
End Class
