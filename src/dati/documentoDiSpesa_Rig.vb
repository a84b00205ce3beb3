Namespace Global.CALTEVEX.COM.dati
    ''' <summary>
    ''' One line of a documentoDiSpesa_Tes, paired with its righe collection and with a
    ''' contoAcquisto collection through two associations.
    ''' </summary>
    Public Class documentoDiSpesa_Rig
        Inherits BASE_ALL_DESC

        Public Sub New(session As Session)
            MyBase.New(session)
        End Sub

        <Association("contoAcquisto-documentoDiSpesa_Rigs")>
        Public Property contoAcquisto As contoAcquisto
        Public Property importoNetto As Decimal
        Public Property idIva As codiciIVA
        ''' <summary>
        ''' gidIVA and gidContoAcquisto are Guid values stored next to the idIva and contoAcquisto
        ''' references; nothing here keeps each pair in step.
        ''' </summary>
        Public Property gidIVA As Guid
        Public Property importoIvato As Decimal
        Public Property gidContoAcquisto As Guid
        <Association("documentoDiSpesa_Tes-righe")>
        Public Property idDocumentoDiSpesa As documentoDiSpesa_Tes
        Public Property desFull As String
        ''' <summary>
        ''' A text code, unlike the reference of the same name on docRig.
        ''' </summary>
        Public Property idArticolo As String
        Public Property qta As Decimal
        Public Property caricato As Boolean
        Public Property nRiga As Integer

        <PersistentAlias("idDocumentoDiSpesa")> Public ReadOnly Property idDocumentoDiSpesa_Testata As documentoDiSpesa_Tes
        <PersistentAlias("gid")> Public ReadOnly Property id As Guid
        <PersistentAlias("contoAcquisto")> Public ReadOnly Property idcontoAcquisto As contoAcquisto
        ''' <summary>
        ''' Both paths go through idDocumentoDiSpesa and evaluate to null when it is unset; totale
        ''' aliases importoIvato.
        ''' </summary>
        <PersistentAlias("idDocumentoDiSpesa.idFornitore")> Public ReadOnly Property FK_fornitore As fornitore
        <PersistentAlias("idDocumentoDiSpesa.dataDocumento")> Public ReadOnly Property emissione As Date
        <PersistentAlias("importoIvato")> Public ReadOnly Property totale As Decimal
    End Class
End Namespace
