Namespace Global.CALTEVEX.COM.dati
    Public Class staff
        Inherits BASE_ALL_DESC

        Public Sub New(session As Session)
            MyBase.New(session)
        End Sub

        Public Property deleted As Boolean
        Public Property passWord As String
        Public Property nome As String
        Public Property ruolo As Integer
        Public Property colore As Color
        Public Property attivo As Boolean
        Public Property nomeVisualizzato As String
        ''' <summary>
        ''' With Size Unlimited the column holds the whole picture, and ImageValueConverter turns
        ''' the Image into stored data and back each time XPO saves or loads it.
        ''' </summary>
        <Size(SizeAttribute.Unlimited), ValueConverter(GetType(ImageValueConverter))>
        Public Property tImg As Image
        <Size(SizeAttribute.Unlimited), ValueConverter(GetType(ImageValueConverter))>
        Public Property foto As Image
        Public Property userName As String
        Public Property cognome As String
        Public Property codice As String
        Public Property lockTitleInfo As Boolean

        ''' <summary>
        ''' flagEliminato and matricola are PersistentAlias names for deleted and codice, so they
        ''' add no columns, and queries on them run on those two fields.
        ''' </summary>
        <PersistentAlias("deleted")> Public ReadOnly Property flagEliminato As Boolean
        <PersistentAlias("codice")> Public ReadOnly Property matricola As String
        Public Property stato As Integer
        Public Property stato_tessera As String
    End Class
End Namespace
