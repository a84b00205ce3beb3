' Holds one row of per-article sales figures as an XPO object marked NonPersistent, so XPO maps it
' to no table. Each setter writes its backing field through SetPropertyValue, which lets XPO raise
' change notifications. The name passed with each change is resolved at run time through
' ResourceStringResolver rather than written inline.
Imports DevExpress.Xpo

<NonPersistent> _
Public NotInheritable Class ArticleSalesRecord
    Inherits XPLiteObject
    ''' <summary>
    ''' The parameterless constructor passes no Session to the XPLiteObject base.
    ''' </summary>
    Public Sub New()
    End Sub

    Private _totaleVendutoIvato As Decimal
    Private _GruppoStatistico As String
    Private _desArticolo As String
    Private _idArt As String

    <Size(100)> _
    Public Property idArt() As String
        Get
            Return _idArt
        End Get
        Set(value As String)
            SetPropertyValue(Of String)(ResourceStringResolver.GetString(358744751), _idArt, value)
        End Set
    End Property
    <Size(100)> _
    Public Property desArticolo() As String
        Get
            Return _desArticolo
        End Get
        Set(value As String)
            SetPropertyValue(Of String)(ResourceStringResolver.GetString(358905687), _desArticolo, value)
        End Set
    End Property
    <Size(100)> _
    Public Property gruppoStatistico() As String
        Get
            Return _GruppoStatistico
        End Get
        Set(value As String)
            SetPropertyValue(Of String)(ResourceStringResolver.GetString(359031396), _GruppoStatistico, value)
        End Set
    End Property
    Public Property totaleVendutoIvato() As Decimal
        Get
            Return _totaleVendutoIvato
        End Get
        Set(value As Decimal)
            ' This call uses the non-generic overload, with the type inferred as Decimal from the
            ' field, unlike the explicit Of String calls above.
            SetPropertyValue(ResourceStringResolver.GetString(359031391), _totaleVendutoIvato, value)
        End Set
    End Property
End Class
