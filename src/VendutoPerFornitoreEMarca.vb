''' <summary>
''' Row of the sales-by-supplier-and-brand view: NonPersistent, its rows come from the view's query.
''' </summary>
<NonPersistent>
Public Class VendutoPerFornitoreEMarca
    Inherits XPLiteObject

    Public Sub New(session As Session)
        ' NonPersistent means XPO maps no table for this class; instances are filled from the
        ' view's query through the given session.
        MyBase.New(session)
    End Sub

    ''' <summary>
    ''' Each plain property holds one column of the view's row as returned by the query.
    ''' </summary>
    Public Property codice As Integer
    Public Property numero As String
    Public Property marca As String
    Public Property per_sconto As Decimal
    Public Property txt_sconto As Decimal
    Public Property euro As Decimal
    Public Property giacenza As Decimal
    Public Property ultimoAcquisto As Date
    Public Property quantita As Decimal
    Public Property euro_post_subdivisione As Decimal
    Public Property pezzo_subdivisione As Decimal
    Public Property id_subdivisione As Integer
    Public Property progressivo As Integer
    Public Property obsoleto As Boolean

    ''' <summary>
    ''' Each PersistentAlias lets XPO criteria, sorting and grouping that name this property use the
    ''' aliased column instead, for example TotalSconto_percentuale evaluating per_sconto.
    ''' </summary>
    <PersistentAlias("per_sconto")> Public ReadOnly Property TotalSconto_percentuale As Decimal
    <PersistentAlias("txt_sconto")> Public ReadOnly Property TotalSconto_valore As Decimal
    <PersistentAlias("quantita")> Public ReadOnly Property qta_subdivisione As Decimal
    <PersistentAlias("euro")> Public ReadOnly Property eur_subdivisione As Decimal
    <PersistentAlias("euro_post_subdivisione")> Public ReadOnly Property eur_post_subdiv As Decimal
    Public Property id_anagraficheFornitori As Integer
    Public Property nome As String
    Public Property bar_code As String
End Class
