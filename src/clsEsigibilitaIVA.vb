''' <summary>
''' Pairs a Short id with a description. The only constructor requires both, so there is no
''' parameterless creation, and the setters allow later changes.
''' </summary>
Public Class clsEsigibilitaIVA
    Public Sub New(ByVal id As Short, ByVal desc As String)
        _id = id
        _descrizione = desc
    End Sub
    Private _descrizione As String
    Private _id As Short
    Property id() As Short
        Get
            Return _id
        End Get
        Set(ByVal value As Short)
            _id = value
        End Set
    End Property
    Property descrizione() As String
        Get
            Return _descrizione
        End Get
        Set(ByVal value As String)
            _descrizione = value
        End Set
    End Property
End Class
