Namespace Global.CALTEVEX.COM.dati
    Public Class vettore
        Inherits BASE_ALL_DESC

        Public Sub New(session As Session)
            MyBase.New(session)
        End Sub

        Public Property idNazione As nazione
        Public Property PIVA As String
        Public Property codice As String
        Public Property telefono As String
        Public Property email As String
        ''' <summary>
        ''' The three massimale values are kept as text, so any numeric use must parse them first.
        ''' </summary>
        Public Property massimaleV As String
        Public Property massimaleL As String
        Public Property massimaleA As String

        <PersistentAlias("descrizione")> Public ReadOnly Property ragioneSociale As String
        ''' <summary>
        ''' nazione is a PersistentAlias of the reference idNazione, so it has no column of its own,
        ''' and criteria on nazione run on idNazione.
        ''' </summary>
        <PersistentAlias("idNazione")> Public ReadOnly Property nazione As nazione
        Public Property comune As String
        Public Property fax As String
        Public Property indirizzo As String
    End Class
End Namespace
