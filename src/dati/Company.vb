Namespace Global.CALTEVEX.COM.dati
    ''' <summary>
    ''' Company details, with several read-only aliases that expose the same stored columns under
    ''' other names. Writes must go to the underlying properties, because the aliases cannot be set.
    ''' </summary>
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
        ''' <summary>
        ''' Unlimited size together with ImageValueConverter stores the logo as image bytes in one
        ''' large column. logo, LogoAziendale, logConf, immagini and image all read this same
        ''' column.
        ''' </summary>
        <Size(SizeAttribute.Unlimited), ValueConverter(GetType(ImageValueConverter))>
        Public Property aziLogo As Image
        ''' <summary>
        ''' idCliMin and idCliMax are independent integers. Nothing in this class keeps idCliMin at
        ''' or below idCliMax.
        ''' </summary>
        Public Property idCliMin As Integer
        Public Property idCliMax As Integer

        ''' <summary>
        ''' citta, indirizzo and iva return city, via and piva unchanged. indir is a second alias of
        ''' via.
        ''' </summary>
        <PersistentAlias("city")> Public ReadOnly Property citta As String
        <PersistentAlias("via")> Public ReadOnly Property indirizzo As String
        <PersistentAlias("piva")> Public ReadOnly Property iva As String
        <PersistentAlias("aziLogo")> Public ReadOnly Property logo As Image
        Public Property predefinita As String
        Public Property stampaStampaRigaCosto As Boolean
        Public Property cURL As String
        Public Property label As String
        Public Property regimeIvaCoeff As Decimal
        Public Property civico As String
        Public Property fax As String
        Public Property ESER As String
        Public Property web As String
        Public Property paeseesteso As String
        <PersistentAlias("aziLogo")> Public ReadOnly Property LogoAziendale As Image
        <PersistentAlias("aziLogo")> Public ReadOnly Property logConf As Image
        <PersistentAlias("via")> Public ReadOnly Property indir As String
        Public Property rowError As String
        <PersistentAlias("aziLogo")> Public ReadOnly Property immagini As Image
        ''' <summary>
        ''' ragione returns the descrizione inherited from BASE_ALL_DESC, so changing descrizione
        ''' changes it too.
        ''' </summary>
        <PersistentAlias("descrizione")> Public ReadOnly Property ragione As String
        <PersistentAlias("aziLogo")> Public ReadOnly Property image As Image
    End Class
End Namespace
