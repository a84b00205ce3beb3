''' <summary>
''' Holds one VAT nature entry as a short numeric id, a code and a description; there is no
''' parameterless constructor, so every instance starts with all three supplied, and the properties
''' allow changing them afterwards.
''' </summary>
Public Class clsNaturaIVA
    Private _sigla As String
    Private _descrizione As String
    Private _id As Short

    Public Sub New(id As Short, sigla As String, desc As String)
        _id = id
        _sigla = sigla
        _descrizione = desc
    End Sub

    Public Property id() As Short
        Get
            Return _id
        End Get
        Set(value As Short)
            _id = value
        End Set
    End Property

    Public Property sigla() As String
        Get
            Return _sigla
        End Get
        Set(value As String)
            _sigla = value
        End Set
    End Property

    Public Property descrizione() As String
        Get
            Return _descrizione
        End Get
        Set(value As String)
            _descrizione = value
        End Set
    End Property
End Class
