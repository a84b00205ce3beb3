''' <summary>
''' Pairs a linked document type id with its description.
''' </summary>
Public Class clsTipoDocCollegati

    Public Property idDocCollegato As Integer
    Public Property descrizione As String

    ''' <summary>
    ''' Leaves idDocCollegato at 0 and descrizione at Nothing until the properties are set.
    ''' </summary>
    Public Sub New()

    End Sub
    Public Sub New(id As Integer, des As String)
        idDocCollegato = id
        descrizione = des
    End Sub

    ''' <summary>
    ''' Read-only alias of descrizione, as is descVoce, so changing descrizione changes both.
    ''' </summary>
    Public ReadOnly Property CtlDescrizione As String
        Get
            Return descrizione
        End Get
    End Property
    ''' <summary>
    ''' Read-only alias of idDocCollegato: after New(5, "x"), Prg returns 5.
    ''' </summary>
    Public ReadOnly Property Prg As Integer
        Get
            Return idDocCollegato
        End Get
    End Property
    Public ReadOnly Property descVoce As String
        Get
            Return descrizione
        End Get
    End Property
End Class
