Namespace Global.CALTEVEX.COM.dati
    ''' <summary>
    ''' Points at an object by table kind and Guid, with no typed reference.
    ''' </summary>
    Public Class rTblQ
        Inherits BASE_ALL

        Public Sub New(session As Session)
            MyBase.New(session)
        End Sub

        Public Property tabella As eTABELLA
        Public Property gidOggetto As Guid

        ''' <summary>
        ''' Stored as its Integer value, and articoli = 1 is its only member.
        ''' </summary>
        Public Enum eTABELLA As Integer
            articoli = 1
        End Enum
    End Class
End Namespace
