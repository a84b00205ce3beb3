''' <summary>
''' Holds the discount or surcharge type code and percentage of one invoice line; clsFE_Document
''' creates one for every line, so an absent tag leaves Tipo as Nothing and Percentuale as zero.
''' </summary>
Public Class clsFE_ScontoMaggiorazione
    Private _Percentuale As Decimal
    Private _Tipo As String

    Public Property Tipo() As String
        Get
            Return Me._Tipo
        End Get
        Set(value As String)
            Me._Tipo = value
        End Set
    End Property

    Public Property Percentuale() As Decimal
        Get
            Return Me._Percentuale
        End Get
        Set(value As Decimal)
            Me._Percentuale = value
        End Set
    End Property

End Class
