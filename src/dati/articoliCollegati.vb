Namespace Global.CALTEVEX.COM.dati
    Public Class articoliCollegati
        Inherits BASE_ALL

        Public Sub New(session As Session)
            MyBase.New(session)
        End Sub

        ''' <summary>
        ''' Assigns a new Guid key only when the object is first created, in the same way as
        ''' affiliazioniRisultato.
        ''' </summary>
        Public Overrides Sub AfterConstruction()
            MyBase.AfterConstruction() : gid = Guid.NewGuid()
        End Sub

        ''' <summary>
        ''' collegato is a plain reference. Only articolo carries the "articolo-collegati"
        ''' association, so the row is listed in the collegati collection of articolo, not of
        ''' collegato.
        ''' </summary>
        Public Property collegato As articolo
        <Association("articolo-collegati")>
        Public Property articolo As articolo
        Public Property qta As Decimal
    End Class
End Namespace
