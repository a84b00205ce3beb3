''' <summary>
''' One summary row: VAT rate, taxable amount, tax, Natura, the esigibilità code and a normative
''' reference, as the sample in esigibilitaStr shows. Amounts are stored as given; nothing here
''' computes imposta from the rate and the taxable amount. esigibilitaStr is the only derived
''' member, turning the stored code into a label.
''' </summary>
Public Class clsFE_DatiRiepilogo
    Private _riferimentoNormativo As String
    Private _natura As String
    Private _esigibilitaIVA As String
    Private _imposta As Decimal
    Private _imponibileImporto As Decimal
    Private _aliquotaIVA As Decimal

    Property AliquotaIVA() As Decimal
        Get
            Return _aliquotaIVA
        End Get
        Set(ByVal value As Decimal)
            _aliquotaIVA = value
        End Set
    End Property
    Property imponibileImporto() As Decimal
        Get
            Return _imponibileImporto
        End Get
        Set(ByVal value As Decimal)
            _imponibileImporto = value
        End Set
    End Property
    Property imposta() As Decimal
        Get
            Return _imposta
        End Get
        Set(ByVal value As Decimal)
            _imposta = value
        End Set
    End Property
    Property esigibilitaIVA() As String
        Get
            Return _esigibilitaIVA
        End Get
        Set(ByVal value As String)
            _esigibilitaIVA = value
        End Set
    End Property
    Public ReadOnly Property esigibilitaStr() As String
        Get
            '                <DatiRiepilogo>
            '                  <AliquotaIVA>0.00</AliquotaIVA>
            '                  <Natura>N2.1</Natura>
            '                  <ImponibileImporto>23.00</ImponibileImporto>
            '                  <Imposta>0.00</Imposta>
            '                  <EsigibilitaIVA>I</EsigibilitaIVA>
            '                  <RiferimentoNormativo>non soggetto, ex art.e.74 DPR 633/72</RiferimentoNormativo>
            '                </DatiRiepilogo>
            If String.IsNullOrWhiteSpace(_esigibilitaIVA) Then
                ' A blank or Nothing code returns early, which also keeps ToUpper from being
                ' called on Nothing.
                Return String.Empty
            End If
            ' The stored code is upper-cased before being compared with three resource strings, so
            ' a lower-case code still matches an upper-case resource value. The matching case
            ' returns its label, and any other code returns an empty string.
            Select Case _esigibilitaIVA.ToUpper()
                Case ResourceStringResolver.GetString(358647653)
                    Return ResourceStringResolver.GetString(358663105)
                Case ResourceStringResolver.GetString(358639838)
                    Return ResourceStringResolver.GetString(358662961)
                Case ResourceStringResolver.GetString(358640473)
                    Return ResourceStringResolver.GetString(358662945)
                Case Else
                    Return String.Empty
            End Select
        End Get
    End Property
    ''' <summary>
    ''' Stored as read, without checking it against a list of codes.
    ''' </summary>
    Property Natura() As String
        Get
            Return _natura
        End Get
        Set(ByVal value As String)
            _natura = value
        End Set
    End Property
    ''' <summary>
    ''' Free text, stored as given.
    ''' </summary>
    Property riferimentoNormativo() As String
        Get
            Return _riferimentoNormativo
        End Get
        Set(ByVal value As String)
            _riferimentoNormativo = value
        End Set
    End Property

End Class
