' Pairs a description and a file name with a gid. It is built either from those two strings, with
' an empty gid, or from a stored riparazioneDocumento, whose gid, description and file name are
' copied.
Imports CALTEVEX.COM.dati


Public Class clsRiparazioneFile
    Private _fullPath As String

    Private _gid As Guid
    Private _dataCreazione As DateTime
    Private _nomeFile As String
    Private _descrizione As String
    ''' <summary>
    ''' Guid.Empty here sets it apart from an instance built from riparazioneDocumento, which
    ''' carries the stored gid.
    ''' </summary>
    Sub New(desc As String, fileName As String)
        _gid = Guid.Empty
        _descrizione = desc
        _nomeFile = fileName
    End Sub

    Sub New(rd As riparazioneDocumento)
        _gid = rd.gid
        _descrizione = rd.descrizione
        _nomeFile = rd.nomeFile
    End Sub

    Property descrizione As String
        Get
            Return _descrizione
        End Get
        Set(value As String)
            _descrizione = value
        End Set
    End Property

    Property nomeFile As String
        Get
            Return _nomeFile
        End Get
        Set(value As String)
            _nomeFile = value
        End Set
    End Property

    Property gid As Guid
        Get
            Return _gid
        End Get
        Set(value As Guid)
            _gid = value
        End Set
    End Property

    ''' <summary>
    ''' Neither constructor sets fullPath, so it is Nothing until it is assigned.
    ''' </summary>
    Property fullPath As String
        Get
            Return _fullPath
        End Get
        Set(value As String)
            _fullPath = value
        End Set
    End Property

End Class
