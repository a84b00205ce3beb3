Namespace Global.CALTEVEX.COM.dati
    ''' <summary>
    ''' Gives a staff user a permission record whose blocks are held as unlimited-size raw bytes.
    ''' </summary>
    Public Class permesso
        Inherits BASE_ALL_DESC

        Public Sub New(session As Session)
            MyBase.New(session)
        End Sub

        <Size(SizeAttribute.Unlimited)>
        Public Property blocchi As Byte()
        Public Property utente As staff
    End Class
End Namespace
