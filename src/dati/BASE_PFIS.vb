Namespace Global.CALTEVEX.COM.dati
    ''' <summary>
    ''' This class is not mapped on its own. It adds the CF, PIVA and address fields to each derived
    ''' table, next to descrizione and the BASE_ALL key and date columns.
    ''' </summary>
    <NonPersistent>
    Public Class BASE_PFIS
        Inherits BASE_ALL_DESC

        Public Sub New(session As Session)
            MyBase.New(session)
        End Sub

        Public Property CF As String
        Public Property PIVA As String
        Public Property indirizzo As String
        Public Property CAP As String
        Public Property city As String
        Public Property provincia As String
    End Class
End Namespace
