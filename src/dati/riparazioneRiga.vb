Namespace Global.CALTEVEX.COM.dati
    ''' <summary>
    ''' Stores one repair line: quantity, article, list and net prices with and without VAT, VAT
    ''' code and percentage, serial, till description and department, and a flag for showing it in
    ''' documents.
    ''' </summary>
    Public Class riparazioneRiga
        Inherits BASE_ALL_DESC

        Public Sub New(session As Session)
            MyBase.New(session)
        End Sub

        Public Property qta As Decimal
        ''' <summary>
        ''' The article is held twice as plain values, a Guid and a code string, with no association
        ''' to articolo.
        ''' </summary>
        Public Property gidArticolo As Guid
        Public Property idArticolo As String
        Public Property listino As Decimal
        Public Property listinoIvato As Decimal
        Public Property idIva As codiciIVA
        Public Property serial As String
        Public Property desCassa As String
        Public Property listinoNetto As Decimal
        Public Property listinoNettoIvato As Decimal
        Public Property percIva As Decimal
        Public Property mostraInDocumento As Boolean
        Public Property repCassa As Dipartimenti
        ''' <summary>
        ''' Places the line in riparazione.riparazioneRighe.
        ''' </summary>
        <Association("riparazione-riparazioneRighe")>
        Public Property riparazione As riparazione
    End Class
End Namespace
