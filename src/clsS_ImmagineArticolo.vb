' Transfers an article image record between the local XPO store and the remote service. The
' constructor copies an immaginiArticolo into the backing fields, taking the picture bytes either
' from an exported file or from the record itself. getXpoObject writes the values back onto the
' object with the same gid in a session, creating it if missing. sendToServer posts the instance
' as JSON.
Imports System.IO
Imports DevExpress.Xpo
Imports Newtonsoft.Json

Public Class clsS_ImmagineArticolo
    Inherits ServiceClientBase
    Public Sub New()
    End Sub

    Public Sub New(ByRef w As CALTEVEX.COM.dati.immaginiArticolo)
        _dataCreazione = w.dataCreazione
        _dataUltimaModifica = w.dataUltimaModifica
        _GlobalId = w.gid
        _RecordId = w.rid
        _descrizione = w.descrizione
        _ContentHash = w.hash
        ' When the ValueStore setting (default False) is on, the picture comes from the
        ' export-folder file named after the gid plus the original extension. For example, flName
        ' "a.png" gives gid & ".png". Without that file it falls back to w.immagine.
        If ValueStore.LoadBool(ResourceStringResolver.GetString(358706603), False) = True Then
            Dim pre As String = ImageHelper.GetExportFolder()
            Dim cImg As String = Path.Combine(pre, w.gid.ToString & Path.GetExtension(w.flName))
            If File.Exists(cImg) Then
                Using bmp As New Bitmap(cImg)
                    _immagine = DateFormatter.ImageToBytes(bmp)
                End Using
            Else
                _immagine = DateFormatter.ImageToBytes(w.immagine) 'nel tab dovrebbe essére null
            End If
        Else
            _immagine = DateFormatter.ImageToBytes(w.immagine)
        End If

        _flName = w.flName
        _WooCommerceId = w.idWc
    End Sub

    Public Property dataCreazione As Date
    Public Property dataUltimaModifica As Date
    <JsonProperty("gid")>
    Public Property GlobalId As Guid
    <JsonProperty("rid")>
    Public Property RecordId As Guid
    Public Property descrizione As String
    <JsonProperty("hash")>
    Public Property ContentHash As String
    Public Property immagine As Byte()
    Public Property flName As String
    <JsonProperty("idWc")>
    Public Property WooCommerceId As Integer

    ''' <summary>
    ''' There are no references to resolve here; every field is overwritten, and saving is left to
    ''' the caller.
    ''' </summary>
    Public Function getXpoObject(s As Session) As CALTEVEX.COM.dati.immaginiArticolo
        Dim _im As CALTEVEX.COM.dati.immaginiArticolo = s.GetObjectByKey(Of CALTEVEX.COM.dati.immaginiArticolo)(_GlobalId)
        If IsNothing(_im) Then _im = New CALTEVEX.COM.dati.immaginiArticolo(s)
        _im.dataCreazione = _dataCreazione
        _im.dataUltimaModifica = _dataUltimaModifica
        _im.gid = _GlobalId
        _im.rid = _RecordId
        _im.descrizione = _descrizione
        _im.hash = _ContentHash
        _im.immagine = DateFormatter.BytesToImage(_immagine)
        _im.flName = _flName
        _im.idWc = _WooCommerceId
        Return _im
    End Function

    ''' <summary>
    ''' Same request sequence as the family class, against the image endpoint.
    ''' </summary>
    Friend Function sendToServer() As String
        ServerAddress = "q/imm/"
        HttpMethod = ResourceStringResolver.GetString(358703607)
        BaseUrl = EndpointProvider.GetHost() & ServerAddress
        Dim aut As String = BuildSignedQuery(BaseUrl, HttpMethod)
        Dim postData As String = JsonConvert.SerializeObject(Me, CreateJsonSettings())
        Return SendRequestWithBody(aut, postData)
    End Function

End Class
