''' <summary>
''' Registry data of a party: country name and code, codice, CodiceFiscale, name and a nested
''' clsFE_Sede, all stored as given.
''' </summary>
Public Class clsFE_Anagrafica
    Private _nazione As String
    ''' <summary>
    ''' Nothing until assigned, so reading Sede members on a fresh instance fails unless a sede has
    ''' been set.
    ''' </summary>
    Private _sede As clsFE_Sede
    Private _denominazione As String
    Private _codiceFiscale As String
    Private _codice As String
    ''' <summary>
    ''' Kept separately from nazione; nothing here keeps the code and the name consistent.
    ''' </summary>
    Private _siglaNazione As String

    Property siglaNazione() As String
        Get
            Return _siglaNazione
        End Get
        Set(ByVal value As String)
            _siglaNazione = value
        End Set
    End Property
    Property nazione() As String
        Get
            Return _nazione
        End Get
        Set(ByVal value As String)
            _nazione = value
        End Set
    End Property
    Property codice() As String
        Get
            Return _codice
        End Get
        Set(ByVal value As String)
            _codice = value
        End Set
    End Property
    Property CodiceFiscale() As String
        Get
            Return _codiceFiscale
        End Get
        Set(ByVal value As String)
            _codiceFiscale = value
        End Set
    End Property
    Property denominazione() As String
        Get
            Return _denominazione
        End Get
        Set(ByVal value As String)
            _denominazione = value
        End Set
    End Property
    Property Sede() As clsFE_Sede
        Get
            Return _sede
        End Get
        Set(ByVal value As clsFE_Sede)
            _sede = value
        End Set
    End Property
End Class
