' Holds one payment schedule row as an XPO object that is never mapped to a table, so instances
' live only in memory. Each property keeps its value in a private backing field and writes it
' through XPO's SetPropertyValue, which stores the new value and raises a change notification when
' the value differs. The property name given to that call is fetched from ResourceStringResolver
' by a numeric key rather than written as a literal. No setter reads another property, so the
' properties can be assigned in any order.
Imports DevExpress.Xpo

''' <summary>
''' NonPersistent keeps XPO from mapping this class to a table, so a session commit does not store
''' these objects.
''' </summary>
<NonPersistent()> _
Public NotInheritable Class PaymentScheduleEntry
    Inherits XPLiteObject


    ''' <summary>
    ''' Nothing is initialised here, so every field keeps its type's default: numbers start at zero
    ''' and strings at Nothing.
    ''' </summary>
    Public Sub New()

    End Sub

    Private globalIdField As System.Guid

    Property GlobalId() As System.Guid
        Get
            Return Me.globalIdField
        End Get
        Set(value As System.Guid)
            ' The resolved string is the name the change notification reports, so each key has to
            ' stay paired with its own property.
            SetPropertyValue(Of System.Guid)(ResourceStringResolver.GetString(358619135), globalIdField, value)
        End Set
    End Property

    Private pagamentoField As Decimal

    Property pagamento As Decimal
        Get
            Return pagamentoField
        End Get
        Set(value As Decimal)
            ' Here the type argument is inferred as Decimal from the backing field rather than
            ' written as Of Decimal.
            SetPropertyValue(ResourceStringResolver.GetString(359015882), pagamentoField, value)
        End Set
    End Property


    Private deltaField As Decimal

    Property delta As Decimal
        Get
            Return deltaField
        End Get
        Set(value As Decimal)
            SetPropertyValue(ResourceStringResolver.GetString(358900091), deltaField, value)
        End Set
    End Property


    ''' <summary>
    ''' Size(100) records a 100-character limit in XPO metadata; the setter does not trim or check
    ''' the length itself.
    ''' </summary>
    <Size(100)> _
    Property descrizione As String
        Get
            Return descrizioneField
        End Get
        Set(ByVal value As String)
            SetPropertyValue(Of String)(ResourceStringResolver.GetString(358618943), descrizioneField, value)
        End Set
    End Property
    Private descrizioneField As String


    Property idParent As System.Guid
        Get
            Return idParentField
        End Get
        Set(ByVal value As System.Guid)
            SetPropertyValue(Of System.Guid)(ResourceStringResolver.GetString(358669999), idParentField, value)
        End Set
    End Property
    Private idParentField As System.Guid


    Property docTes As System.Guid
        Get
            Return docTesField
        End Get
        Set(ByVal value As System.Guid)
            SetPropertyValue(Of System.Guid)(ResourceStringResolver.GetString(358670010), docTesField, value)
        End Set
    End Property
    Private docTesField As System.Guid


    Property nScadenza As Integer
        Get
            Return nScadenzaField
        End Get
        Set(ByVal value As Integer)
            ' nScadenza accepts any Integer, including zero or negative values, since the setter
            ' only forwards it.
            SetPropertyValue(Of Integer)(ResourceStringResolver.GetString(358841712), nScadenzaField, value)
        End Set
    End Property
    Private nScadenzaField As Integer


    Property dataMovimento As System.DateTime
        Get
            Return dataMovimentoField
        End Get
        Set(ByVal value As System.DateTime)
            SetPropertyValue(Of System.DateTime)(ResourceStringResolver.GetString(358900003), dataMovimentoField, value)
        End Set
    End Property
    Private dataMovimentoField As System.DateTime


    Property importoDovuto As Decimal
        Get
            Return importoDovutoField
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue(Of Decimal)(ResourceStringResolver.GetString(358899999), importoDovutoField, value)
        End Set
    End Property
    Private importoDovutoField As Decimal


    ''' <summary>
    ''' The amount properties are independent Decimals; no setter compares importoRicevuto with
    ''' importoDovuto or updates delta, so any relation between them is up to callers.
    ''' </summary>
    Property importoRicevuto As Decimal
        Get
            Return importoRicevutoField
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue(Of Decimal)(ResourceStringResolver.GetString(358928760), importoRicevutoField, value)
        End Set
    End Property
    Private importoRicevutoField As Decimal


    Property modifica As Decimal
        Get
            Return modificaField
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue(Of Decimal)(ResourceStringResolver.GetString(358899903), modificaField, value)
        End Set
    End Property
    Private modificaField As Decimal


    Property proposta As Decimal
        Get
            Return propostaField
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue(Of Decimal)(ResourceStringResolver.GetString(358900062), propostaField, value)
        End Set
    End Property
    Private propostaField As Decimal


    ''' <summary>
    ''' Same 100-character metadata limit as descrizione, with no check in the setter.
    ''' </summary>
    <Size(100)> _
    Property rifDoc As String
        Get
            Return rifDocField
        End Get
        Set(ByVal value As String)
            SetPropertyValue(Of String)(ResourceStringResolver.GetString(358900030), rifDocField, value)
        End Set
    End Property
    Private rifDocField As String

End Class
