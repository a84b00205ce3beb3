''' <summary>
''' Shared VAT, percentage and rounding helpers on Decimal amounts; prcP is a percentage such as 22,
''' not a fraction.
''' </summary>
Public NotInheritable Class PriceMath
    Public Sub New()

    End Sub

#Region "CALCOLO IVA"
    ''' <summary>
    '''CALCOLA IVA: Prende in input L'importo e la percentuale e restituisce pOne con aggiunto il valore dell'IVA, arrotondato al centesimo
    '''</summary>
    Friend Shared Function AddVatRounded(ByVal pOne As Decimal, ByVal prcP As Decimal) As Decimal
        ' The VAT part is rounded to thousandths first, then the sum is rounded to cents away from
        ' zero. Example: 0.05 at 10 gives VAT 0.005, sum 0.055, rounded to 0.06.
        Return Math.Round((pOne + RoundToThousandth((pOne * prcP) / 100)), 2, MidpointRounding.AwayFromZero)
    End Function

    ''' <summary>
    '''CALCOLA IVA: Prende in input L'importo e la percentuale e restituisce il valore di aggiunge a pOne il valore dell'IVA
    '''</summary>
    Friend Shared Function AddVat(ByVal pOne As Decimal, ByVal prcP As Decimal) As Decimal
        Return (pOne + ((pOne * prcP) / 100))
    End Function


    ''' <summary>
    ''' CALCOLA NETTO IVA: Prende in input L'importo e la percentuale e restituisce il valore netto, dall'importo ivato toglile il valore dell'IVA
    ''' </summary>
    Public Shared Function RemoveVat(ByVal pOne As Decimal, ByVal prcP As Decimal) As Decimal
        ' Inverse of AddVat: 12.20 at 22 gives 10. A prcP of -100 divides by zero and throws.
        Return pOne / (1 + (prcP / 100))
    End Function


    ''' <summary>
    ''' CALCOLA NETTO IVA: Prende in input L'importo e la percentuale e restituisce il valore netto, dall'importo ivato toglile il valore dell'IVA
    ''' </summary>
    Public Shared Function RemoveVatRounded(ByVal pOne As Decimal, ByVal prcP As Decimal) As Decimal
        Return RoundToThousandth(pOne / (1 + (prcP / 100)))
    End Function

    ''' <summary>
    ''' Arrotonda l'importo al millesimo, la metà per eccesso
    ''' </summary>
    Public Shared Function RoundToThousandth(ByVal pOne As Decimal) As Decimal
        ' 0.5 and 0.0001 are Double literals, so the sum is computed in Double and converted back
        ' to Decimal. Int floors: 1.2345 gives 1.235, while -1.2345 gives -1.234.
        Return (Int((pOne * 1000) + 0.5 + 0.0001) / 1000)
    End Function

    ''' <summary>
    ''' Prende in input L'importo e la percentuale e restituisce l'importo diminuito della percentuale
    ''' </summary>
    Public Shared Function SubtractPercent(ByVal pOne As Decimal, ByVal prcP As Decimal) As Decimal
        ' 10 less 20 percent gives 8; DivideByDiscount takes 8 back to 10.
        Return (pOne - ((pOne * prcP) / 100))
    End Function


    ''' <summary>
    ''' CALCOLA LORDO IVA: Prende in input L'importo e la percentuale e restituisce il valore lordo, dall'importo ivato aggiunge il valore dell'IVA
    ''' </summary>
    Public Shared Function DivideByDiscount(ByVal pOne As Decimal, ByVal prcP As Decimal) As Decimal
        ' 8 at 20 gives 10. A prcP of 100 divides by zero and throws.
        Return pOne / (1 - (prcP / 100))
    End Function

    ''' <summary>
    ''' Calcola la % di sconto di pTwo rispetto a pOne
    ''' </summary>
    Public Shared Function ComputeDiscountPercent(ByVal pOne As Decimal, ByVal pTwo As Decimal) As Decimal
        Dim risultato As Decimal

        Try

            ' pOne = 0 throws DivideByZeroException, which is caught below, so the result is 0.
            risultato = ((1 - (pTwo / pOne)) * 100)

            ' Esempio(1): pOne = 3 - pTwo = 2 risultato = 33,3333333333333333%
            ' Esempio(2): pOne = 2 - pTwo = 3 risultato = -50%

        Catch ex As Exception
            risultato = 0
        End Try

        Return risultato
    End Function


    ''' <summary>
    ''' Arrotonda a un preciso numero di decimali senza usare la funzione round di microsoft la quale presenta problemi.
    ''' Da usare in particolare per calcolare arrotondamenti al centesimo
    ''' Esempi:
    '''         NCRND(7.125,  2) = 7.13
    '''         NCRND(7.1249.9999, 3) = 7.125
    ''' </summary>
    Public Shared Function RoundToDecimals(ByVal pnum As Decimal, ByVal pdec As Integer) As Decimal
        ' 10 ^ pdec is a Double, so every step below runs in Double and is converted to Decimal on
        ' assignment.
        Dim toret As Decimal
        ' Espande 
        toret = pnum * (10 ^ pdec)

        ' arrotonda
        toret = toret + 0.5

        ' Rende più imponderabile il fatto in modo da amplificare la precisione
        ' imponderabile da 0,0001 a 0.01 % di 1/(10^pdec)
        toret = toret + (1 / (10 ^ (pdec + 1)))

        ' tronca 
        toret = Int(toret)

        ' ristringe
        toret = toret / (10 ^ pdec)
        Return toret

    End Function

    ''' <summary>
    ''' Restituisce un valore arrotondato a un numero preciso di decimali usado per i prezzi di listino misurabile in decine, centesimi, millesimi, ecc..
    ''' </summary>
    Public Shared Function RoundAwayFromZero(ByVal pnum As Decimal, ByVal pdec As Integer) As Decimal
        Return Math.Round(pnum, pdec, MidpointRounding.AwayFromZero)
    End Function


    ''' <summary>
    ''' Restituisce un valore arrotondato alla seconda cifra decimale, la metà per eccesso, usato 
    ''' per i prezzi di listino misurabili al centesimo di Euro
    ''' </summary>
    Public Shared Function RoundToCents(ByVal pAmount As Decimal) As Decimal
        ' Same half-up rule as RoundToThousandth at two decimals: 2.345 gives 234.5 + 0.501 =
        ' 235.001, truncated to 235, so 2.35.
        Return (Int(((pAmount * 100) + 0.5 + 0.001)) / 100)
    End Function
#End Region

#Region "CALCOLO ASSISTITO"

    ''' <summary>
    ''' Up, NEAR and DOWN use 5-cent steps and the *Ten members 10-cent steps. In RoundToStep a
    ''' value outside the enum returns the price unchanged.
    ''' </summary>
    Friend Enum RoundingMode
        NESSUNO = 0
        NEAR = 1
        Up = 2
        DOWN = 3
        NearestTen = 4
        UpTen = 5
        DownTen = 6
    End Enum

    'Arrotonda prezzo tra 0 centesimi o cinque centesimi o null
    Friend Shared Function RoundToStep(ByVal pMercePrice As Decimal, ByVal r As PriceMath.RoundingMode) As Decimal
        Dim ret As Decimal

        Select Case r
            Case PriceMath.RoundingMode.NESSUNO
                ret = pMercePrice
            Case PriceMath.RoundingMode.Up
                ' Ceiling to the next 5 cents: 1.6602 * 20 = 33.204, ceiling 34, so 1.70.
                ret = Math.Ceiling(pMercePrice * 20) / 20
            Case PriceMath.RoundingMode.NEAR
                ret = Math.Round(pMercePrice / 0.05, MidpointRounding.AwayFromZero) * 0.05
                ' es. 1.6602 * 20 = 33.204;  è simile ma non uguale a return Math.Round(pMercePrice, 1, MidpointRounding.AwayFromZero)
            Case PriceMath.RoundingMode.DOWN
                ' CType to Long rounds the cent amount half to even, then \ 5 drops it to the
                ' 5-cent step below: 1.67 gives 167 \ 5 = 33, so 1.65.
                ret = (CType(pMercePrice * 100, Long) \ 5) / 20
            Case PriceMath.RoundingMode.NearestTen ' 10 cents
                ret = Math.Round(pMercePrice / 0.1, MidpointRounding.AwayFromZero) * 0.1
            Case PriceMath.RoundingMode.UpTen ' 10 cents
                ret = Math.Ceiling(pMercePrice * 10) / 10
            Case PriceMath.RoundingMode.DownTen ' 10 cents
                ret = (CType(pMercePrice * 100, Long) \ 10) / 10
            Case Else
                ret = pMercePrice

        End Select
        Return ret
    End Function

#End Region

End Class
