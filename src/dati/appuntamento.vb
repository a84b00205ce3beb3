Namespace Global.CALTEVEX.COM.dati
    Public Class appuntamento
        Inherits BASE_ALL

        Public Sub New(session As Session)
            MyBase.New(session)
        End Sub

        ''' <summary>
        ''' outSalone, inAttesa and inSalone are nullable and can be left unset, while dataInizio
        ''' always holds a value.
        ''' </summary>
        Public Property outSalone As Date?
        ''' <summary>
        ''' This is the many end of "cliente-appuntamenti". Setting cliente adds the appointment to
        ''' that client's collection.
        ''' </summary>
        <Association("cliente-appuntamenti")>
        Public Property cliente As cliente
        Public Property inAttesa As Date?
        Public Property noShow As Boolean
        Public Property inSalone As Date?
        Public Property durataEffettiva As Integer
        ''' <summary>
        ''' resource has no Association attribute, so staff keeps no list of its appointments.
        ''' </summary>
        Public Property resource As staff
        Public Property dataInizio As Date

        ''' <summary>
        ''' Holds the article lines of this appointment. appuntamentoArticoli.appuntamento is the
        ''' other end, and both ends must use the name "appuntamento-appuntamentoArticoli".
        ''' </summary>
        <Association("appuntamento-appuntamentoArticoli")>
        Public ReadOnly Property appuntamentoArticoli As XPCollection(Of appuntamentoArticoli)
            Get
                Return GetCollection(Of appuntamentoArticoli)("appuntamentoArticoli")
            End Get
        End Property
    End Class
End Namespace
