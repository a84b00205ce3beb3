Namespace Global.CALTEVEX.COM.dati
    Public Class contante
        Inherits BASE_ALL_DESC

        Public Sub New(session As Session)
            MyBase.New(session)
        End Sub

        Public Property Valore As Decimal
        ''' <summary>
        ''' The image is stored in an unlimited-size column, with ImageValueConverter converting the
        ''' Image to and from the stored value.
        ''' </summary>
        <Size(SizeAttribute.Unlimited), ValueConverter(GetType(ImageValueConverter))>
        Public Property immagine As Image
        Public Property Tipo As Integer
        Public Property sogliaAnomala As Decimal
        ''' <summary>
        ''' ent_usc is a Short and Tipo an Integer; both are raw codes whose meanings are not
        ''' defined in this class.
        ''' </summary>
        Public Property ent_usc As Short

        Public Property codice As String
        Public Property cAZIONARIO As Boolean
        Public Property cASSAPRINCIPALE As Boolean
        Public Property cHIUSO As Boolean
        Public Property cONSENTITECONTANTI As Boolean
        Public Property mODALITARELATIVA As String
        Public Property defaultContoPadre As String
    End Class
End Namespace
