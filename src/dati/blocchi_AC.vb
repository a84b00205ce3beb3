Namespace Global.CALTEVEX.COM.dati
    Public Class blocchi_AC
        Inherits BASE_ALL

        Public Sub New(session As Session)
            MyBase.New(session)
        End Sub

        ''' <summary>
        ''' A fresh gid is assigned only on creation; loaded rows keep theirs.
        ''' </summary>
        Public Overrides Sub AfterConstruction()
            MyBase.AfterConstruction() : gid = Guid.NewGuid()
        End Sub

        ''' <summary>
        ''' Pairs a postazione and an articolo by bare Guids, with no navigable references.
        ''' </summary>
        Public Property gidPostazione As Guid
        Public Property gidArticolo As Guid
    End Class
End Namespace
