Imports DevExpress.Xpo
Imports DevExpress.Xpo.Metadata

Namespace Global.CALTEVEX.COM.dati
    Public Class Company
        Inherits BASE_ALL_DESC

        Public Sub New(session As Session)
            MyBase.New(session)
        End Sub

        Public Property via As String
        Public Property siglaNazione As String
        Public Property cf As String
        Public Property city As String
        Public Property cap As String
        Public Property prov As String
        Public Property tel As String
        Public Property email As String
        Public Property siglaPV As String
        Public Property regimeFiscale As regimeFiscale
        Public Property piva As String
        Public Property numeroREA As String
        Public Property capitaleSociale As Decimal
        Public Property socioUnico As Integer
        Public Property inLiquidazione As Integer
        Public Property CCP As String
        Public Property siglaUfficio As String
        <Size(SizeAttribute.Unlimited), ValueConverter(GetType(ImageValueConverter))>
        Public Property aziLogo As Image
        Public Property idCliMin As Integer
        Public Property idCliMax As Integer
    End Class
End Namespace
