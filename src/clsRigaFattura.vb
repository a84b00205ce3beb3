''' <summary>
''' Collects invoice summary rows, one per VAT Guid. add merges a row whose gidIVA is already
''' present by adding its net amount to the stored row, and otherwise appends the row.
''' clsRigaFattura carries the rate and the legal fields, and works out the tax on demand from the
''' net amount and the rate.
''' </summary>
Public Class clsRiepilogoFattura
    Private _lstRighe As List(Of clsRigaFattura)
    Public Sub New()
        _lstRighe = New List(Of clsRigaFattura)
    End Sub
    Public Sub add(r As clsRigaFattura)
        Dim _r As clsRigaFattura = _lstRighe.Find(Function(riga) riga.gidIVA = r.gidIVA)
        If (IsNothing(_r)) Then
            _lstRighe.Add(r)
        Else
            ' The stored row is changed in place and r is dropped, so only r's net amount
            ' survives; its rate, natura and other fields are ignored.
            _r.importoNettoIva += r.importoNettoIva
        End If

    End Sub
    Public ReadOnly Property riepilogo As List(Of clsRigaFattura)
        Get
            ' Returns the internal list itself, so callers can change it directly.
            Return _lstRighe
        End Get
    End Property
End Class
Public Class clsRigaFattura
    Private _riferimentoNormativo As String
    Private _natura As Short
    Private _esigibilita As String
    Private _gidIVA As Guid
    Private _importoNettoIva As Decimal
    Private _aliquotaIVA As Double

    Public Property aliquotaIVA As Decimal
        Get
            Return _aliquotaIVA
        End Get
        Set(value As Decimal)
            _aliquotaIVA = value
        End Set
    End Property
    Public Property importoNettoIva As Decimal
        Get
            Return _importoNettoIva
        End Get
        Set(value As Decimal)
            _importoNettoIva = value
        End Set
    End Property

    Public Property gidIVA As Guid
        Get
            Return _gidIVA
        End Get
        Set(value As Guid)
            _gidIVA = value
        End Set
    End Property
    Public Property esigibilita As String
        Get
            Return _esigibilita
        End Get
        Set(value As String)
            _esigibilita = value
        End Set
    End Property
    Public Property natura As Short
        Get
            Return _natura
        End Get
        Set(value As Short)
            _natura = value
        End Set
    End Property
    Public Property riferimentoNormativo As String
        Get
            Return _riferimentoNormativo
        End Get
        Set(value As String)
            _riferimentoNormativo = value
        End Set
    End Property

    Public ReadOnly Property imposta As Decimal
        Get
            ' Tax is net times rate over 100, rounded to 2 decimals with halves away from zero: a
            ' net of 0.25 at a rate of 10 gives 0.025, which rounds to 0.03.
            Return Math.Round(_importoNettoIva * CDec(_aliquotaIVA) / 100D, 2, MidpointRounding.AwayFromZero)
        End Get
    End Property
End Class
