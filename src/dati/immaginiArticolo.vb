Namespace Global.CALTEVEX.COM.dati
    Public Class immaginiArticolo
        Inherits BASE_ALL_DESC

        Public Sub New(session As Session)
            MyBase.New(session)
        End Sub

        ''' <summary>
        ''' Stored as bytes through ImageValueConverter in an unlimited-size column; hash and flName
        ''' are separate fields that nothing here computes from the image.
        ''' </summary>
        <Size(SizeAttribute.Unlimited), ValueConverter(GetType(ImageValueConverter))>
        Public Property immagine As Image
        Public Property flName As String
        Public Property hash As String
        Public Property alt As String
        Public Property idWc As Integer
    End Class
End Namespace
