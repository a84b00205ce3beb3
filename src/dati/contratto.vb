Namespace Global.CALTEVEX.COM.dati
    Public Class contratto
        Inherits BASE_ALL

        Public Sub New(session As Session)
            MyBase.New(session)
        End Sub

        ''' <summary>
        ''' Child end of "cliente-contratti": setting idCliente puts the contract into that
        ''' cliente's contratti collection.
        ''' </summary>
        <Association("cliente-contratti")>
        Public Property idCliente As cliente
        Public Property dataStipula As Date
        Public Property importo As Decimal
        Public Property cadenza As Integer
        Public Property note As String
        Public Property num As Integer
        Public Property dataFine As Date
        Public Property idAzienda As Company
        Public Property dataRientroEffettiva As Date

        ''' <summary>
        ''' Parent end of the rental lines; an articoloInNoleggio joins this collection when its
        ''' idContratto is set to this contract.
        ''' </summary>
        <Association("contratto-articoloInNoleggios")>
        Public ReadOnly Property articoloInNoleggios As XPCollection(Of articoloInNoleggio)
            Get
                Return GetCollection(Of articoloInNoleggio)("articoloInNoleggios")
            End Get
        End Property

        ''' <summary>
        ''' canone, dataInstallazione and nrMesi alias importo, dataStipula and cadenza, so they
        ''' change only when the underlying fields are written.
        ''' </summary>
        <PersistentAlias("importo")> Public ReadOnly Property canone As Decimal
        <PersistentAlias("dataStipula")> Public ReadOnly Property dataInstallazione As Date
        Public Property gid_doc As Guid
        Public Property cauzione As Decimal
        <PersistentAlias("cadenza")> Public ReadOnly Property nrMesi As Integer
        ''' <summary>
        ''' idArticolo is a single plain reference to an articoloInNoleggio, separate from the
        ''' articoloInNoleggios association above.
        ''' </summary>
        Public Property idArticolo As articoloInNoleggio
    End Class
End Namespace
