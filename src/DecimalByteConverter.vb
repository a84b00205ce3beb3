''' <summary>
'''     Funzioni aggiuntive per la classe Decimal. 
''' </summary>
Public NotInheritable Class DecimalByteConverter
    ''' <summary>
    '''     Converte il valore Decimal specificato in un array di Byte. 
    ''' </summary>
    ''' <param name="ValoreDecimale">
    '''     Valore Decimal da convertire in Byte.
    ''' </param>
    ''' <returns>
    '''     Valore convertito.
    ''' </returns>
    Public Shared Function DecimalToBytes(ByVal ValoreDecimale As Decimal) As Byte()
        ' Four words: low, middle and high integer parts, then sign and scale, so always 16 bytes.
        Dim Bits As Int32() = Decimal.GetBits(ValoreDecimale)
        Dim Valori As New List(Of Byte)

        For Each Campo As Int32 In Bits
            ' Bytes follow the machine's byte order, so both sides must share it.
            Valori.AddRange(System.BitConverter.GetBytes(Campo))
        Next

        Return Valori.ToArray
    End Function
    ''' <summary>
    '''     Converte un array di Byte di 16 elementi in un numero Decimal. 
    ''' </summary>
    ''' <param name="Byte">
    '''     Array di Byte da convertire in Decimal. L'array deve contenere
    '''     per forza 16 elementi.
    ''' </param>
    ''' <returns>
    '''     Valore Decimal convertito.
    ''' </returns>
    Public Shared Function BytesToDecimal(ByVal [Byte] As Byte()) As Decimal
        If [Byte].Count <> 16 Then
            Throw New System.Exception("Sono richiesti 16 byte.")
        End If

        Dim Bits As Int32() = New Int32() {0, 0, 0, 0}
        Dim Indice As Int32 = 0

        Do
            ' Offsets 0, 4, 8 and 12 fill words 0 to 3.
            Bits(Indice \ 4) = CType(System.BitConverter.ToInt32([Byte], Indice), Int32)
            Indice += 4
        Loop While Indice <= 15

        ' An invalid scale or stray flag bits in the last word throw here.
        BytesToDecimal = New Decimal(Bits)
    End Function
End Class
