Namespace Global.CALTEVEX.COM.dati
    Public Class fidelityPremio
        Inherits BASE_ALL_DESC

        Public Sub New(session As Session)
            MyBase.New(session)
        End Sub

        Public Property articolo As articolo
        Public Property codiceIVA As codiciIVA
        Public Property repCassa As Dipartimenti
        Public Property tipo As Integer
        Public Property desCassa As String
        Public Property contributo As Decimal
        Public Property fcf As Decimal

        ''' <summary>
        ''' KEY aliases gid. codice follows articolo to its idArticolo and is null when no articolo
        ''' is set.
        ''' </summary>
        <PersistentAlias("gid")> Public ReadOnly Property KEY As Guid
        <PersistentAlias("articolo.idArticolo")> Public ReadOnly Property codice As String
        ''' <summary>
        ''' prezzo and costo both alias contributo, so they resolve to the same column.
        ''' </summary>
        <PersistentAlias("contributo")> Public ReadOnly Property prezzo As Decimal
        ''' <summary>
        ''' puntiRichiesti, nrRiscossi and nrDisponibili are stored independently; nothing here
        ''' updates one when another changes.
        ''' </summary>
        Public Property puntiRichiesti As Integer
        Public Property considerati As Integer
        Public Property nrRiscossi As Integer
        Public Property cartellino As String
        Public Property nrDisponibili As Integer
        Public Property note As String
        <PersistentAlias("contributo")> Public ReadOnly Property costo As Decimal
    End Class
End Namespace
