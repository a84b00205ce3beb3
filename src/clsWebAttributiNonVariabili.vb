''' <summary>
''' Holds one non-variable product attribute as a name/value pair plus a flag for whether it shows
''' in the product information. The three-argument constructor chains to the two-argument one and
''' then sets the flag, which otherwise stays False; the parameterless constructor leaves name and
''' value Nothing.
''' </summary>
Public Class clsWebAttributiNonVariabili

    Public Sub New()

    End Sub
    Public Sub New(nome As String, valore As String)
        _nomeAttributo = nome
        _valoreAttributo = valore
    End Sub

    Public Sub New(nome As String, valore As String, infoVisible As Boolean)
        Me.New(nome, valore)
        _visibileInInfoProdotto = infoVisible
    End Sub
    Private _visibileInInfoProdotto As Boolean
    Private _valoreAttributo As String
    Private _nomeAttributo As String

    Public Property NomeAttributo As String
        Get
            Return _nomeAttributo
        End Get
        Set(value As String)
            _nomeAttributo = value
        End Set
    End Property

    Public Property valoreAttributo As String
        Get
            Return _valoreAttributo
        End Get
        Set(value As String)
            _valoreAttributo = value
        End Set
    End Property

    Public Property visibileInInfoProdotto As Boolean
        Get
            Return _visibileInInfoProdotto
        End Get
        Set(value As Boolean)
            _visibileInInfoProdotto = value
        End Set
    End Property
End Class
