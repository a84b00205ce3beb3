''' <summary>
''' Holds an address as plain strings: street, postal code, municipality, province and country code,
''' filled by clsFE_Document from the address tags with no parsing or validation.
''' </summary>
Public Class clsFE_Sede
    Private _siglaNazione As String
    Private _Provincia As String
    Private _Comune As String
    ''' <summary>
    ''' Kept as text, so a postal code with leading zeros keeps them.
    ''' </summary>
    Private _CAP As String
    Private _indirizzo As String

    Public Property indirizzo() As String
        Get
            Return Me._indirizzo
        End Get
        Set(value As String)
            Me._indirizzo = value
        End Set
    End Property

    Public Property CAP() As String
        Get
            Return Me._CAP
        End Get
        Set(value As String)
            Me._CAP = value
        End Set
    End Property

    Public Property Comune() As String
        Get
            Return Me._Comune
        End Get
        Set(value As String)
            Me._Comune = value
        End Set
    End Property
    Public Property Provincia() As String
        Get
            Return Me._Provincia
        End Get
        Set(value As String)
            Me._Provincia = value
        End Set
    End Property
    Public Property siglaNazione() As String
        Get
            Return Me._siglaNazione
        End Get
        Set(value As String)
            Me._siglaNazione = value
        End Set
    End Property
End Class
