' Moves a Merceologiche record between the local XPO store and the remote service. The constructor
' copies it into the property backing fields. getXpoObject applies them to the object with the
' same gid in a session, creating one when none exists, and sendToServer posts the instance as
' JSON.
Imports DevExpress.Xpo
Imports Newtonsoft.Json

Public Class clsS_Merceologica
    Inherits ServiceClientBase

    Public Sub New()
    End Sub

    Public Sub New(ByRef w As CALTEVEX.COM.dati.Merceologiche)
        _dataCreazione = w.dataCreazione
        _dataUltimaModifica = w.dataUltimaModifica
        _GlobalId = w.gid
        _RecordId = w.rid
        _descrizione = w.descrizione
        _idMerceologica = w.idMerceologica
    End Sub

    Public Property dataCreazione As Date
    Public Property dataUltimaModifica As Date
    <JsonProperty("gid")>
    Public Property GlobalId As Guid
    <JsonProperty("rid")>
    Public Property RecordId As Guid
    Public Property descrizione As String
    ''' <summary>
    ''' Unlike the Guid references in the family class, idMerceologica is a plain Integer copied
    ''' unchanged.
    ''' </summary>
    Public Property idMerceologica As Integer

    Public Function getXpoObject(s As Session) As CALTEVEX.COM.dati.Merceologiche
        Dim _mg As CALTEVEX.COM.dati.Merceologiche = s.GetObjectByKey(Of CALTEVEX.COM.dati.Merceologiche)(_GlobalId)

        ' A gid the session does not know yields a new object, which the caller's session must
        ' commit.
        If IsNothing(_mg) Then _mg = New CALTEVEX.COM.dati.Merceologiche(s)
        _mg.dataCreazione = _dataCreazione
        _mg.dataUltimaModifica = _dataUltimaModifica
        _mg.gid = _GlobalId
        _mg.rid = _RecordId
        _mg.descrizione = _descrizione
        _mg.idMerceologica = _idMerceologica
        Return _mg
    End Function

    Friend Function sendToServer() As String
        ServerAddress = "q/mrc/"
        HttpMethod = ResourceStringResolver.GetString(358703607)
        BaseUrl = EndpointProvider.GetHost() & ServerAddress
        Dim aut As String = BuildSignedQuery(BaseUrl, HttpMethod)
        Dim postData As String = JsonConvert.SerializeObject(Me, CreateJsonSettings())
        Return SendRequestWithBody(aut, postData)
    End Function

End Class
