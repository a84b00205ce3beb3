''' <summary>
''' Declares an empty sealed DocumentReport and StringTriple, a sealed holder of three independent
''' strings, each read and written through its own numbered getter and setter pair without
''' validation.
''' </summary>
Public NotInheritable Class DocumentReport

End Class

Public NotInheritable Class StringTriple
    ''' <summary>
    ''' Leaves all three values Nothing until they are set.
    ''' </summary>
    Public Sub New()
    End Sub
    ''' <summary>
    ''' Arguments fill the first, second and third values in order.
    ''' </summary>
    Public Sub New(p_giacenza As String, p_qta As String, p_descrDepo As String)
        _Giacenza = p_giacenza
        _Qta = p_qta
        _DescrDepo = p_descrDepo
    End Sub

    Private _Giacenza As String
    Public Function GetFirstValue() As String
        Return Me._Giacenza
    End Function
    Public Sub SetFirstValue(ByVal p_giacenza As String)
        _Giacenza = p_giacenza
    End Sub


    Private _Qta As String
    Public Function GetSecondValue() As String
        Return Me._Qta
    End Function
    Public Sub SetSecondValue(ByVal p_qta As String)
        _Qta = p_qta
    End Sub

    Private _DescrDepo As String
    Public Function GetThirdValue() As String
        Return Me._DescrDepo
    End Function
    Public Sub SetThirdValue(ByVal p_DescrDepo As String)
        _DescrDepo = p_DescrDepo
    End Sub

End Class
