''' <summary>
''' Flat, display-ready copy of a web category: its gid, thumbnail image, description and the
''' description of its parent. The constructor taking a categoriaWeb fills these fields, the empty
''' one leaves them for the setters, and Dispose releases the thumbnail, the one disposable object
''' the class holds.
''' </summary>
Public Class clsArticoloMerceologicaWebTmp
    Implements IDisposable

    Public Sub New()

    End Sub

    Public Sub New(ByVal cw As CALTEVEX.COM.dati.categoriaWeb)
        _gid = cw.gid
        _imgThumb = cw.imgThumb
        ' A category with no parent gets an empty string instead of Nothing.
        _parent = If(cw.parent_gid Is Nothing, String.Empty, cw.parent_gid.descrizione)
        _descrizione = cw.descrizione
    End Sub
    Public Sub Dispose() Implements System.IDisposable.Dispose
        ' Clearing the field after disposing makes a second Dispose call do nothing.
        If Not _imgThumb Is Nothing Then
            _imgThumb.Dispose()
            _imgThumb = Nothing
        End If
    End Sub
    Private _gid As Guid
    Private _imgThumb As System.Drawing.Image
    Private _parent As String
    Private _descrizione As String
    Public Property descrizione() As String
        Get
            Return _descrizione
        End Get
        Set(ByVal value As String)
            _descrizione = value
        End Set
    End Property
    Public Property parent() As String
        Get
            Return _parent
        End Get
        Set(ByVal value As String)
            _parent = value
        End Set
    End Property
    Public Property imgThumb() As System.Drawing.Image
        Get
            Return _imgThumb
        End Get
        Set(ByVal value As System.Drawing.Image)
            _imgThumb = value
        End Set
    End Property
    Public Property gid() As Guid
        Get
            Return _gid
        End Get
        Set(ByVal value As Guid)
            _gid = value
        End Set
    End Property
End Class
