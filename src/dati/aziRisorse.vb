Namespace Global.CALTEVEX.COM.dati
    Public Class aziRisorse
        Inherits BASE_ALL_DESC

        Public Sub New(session As Session)
            MyBase.New(session)
        End Sub

        ''' <summary>
        ''' Bank details (banca reference and IBAN text) held against a Company, with predefinita as
        ''' a plain Boolean flag.
        ''' </summary>
        Public Property banca As banca
        Public Property IBAN As String
        Public Property azienda As Company
        Public Property predefinita As Boolean

        ''' <summary>
        ''' The fields from here on are independent free values with no references to other objects.
        ''' </summary>
        Public Property cRisorsa As String
        Public Property nSezione As Integer
        Public Property cTasto As String
        Public Property value As String
        Public Property SIGLA As String
    End Class
End Namespace
