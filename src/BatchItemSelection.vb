' Holds one selection as four independent values, a lotto, an articolo and two strings, each read
' and written through its own Get/Set pair, with no validation and no link kept between them.
Option Explicit On
Option Infer Off

Imports CALTEVEX.COM.dati


Public NotInheritable Class BatchItemSelection

    Private lotto_ As lotto
    Private articolo_ As articolo
    ''' <summary>
    ''' Backs GetArticleCode and SetArticleCode, while the lot code pair reads and writes sorgente_.
    ''' </summary>
    Private descrizione_ As String
    Private sorgente_ As String

    Public Function GetLotCode() As String
        Return sorgente_
    End Function

    Public Sub SetLotCode(ByVal value As String)
        sorgente_ = value
    End Sub

    Public Function GetArticleCode() As String
        Return descrizione_
    End Function

    Public Sub SetArticleCode(ByVal value As String)
        descrizione_ = value
    End Sub

    Public Function GetArticle() As articolo
        Return articolo_
    End Function

    Public Sub SetArticle(ByVal value As articolo)
        articolo_ = value
    End Sub

    Public Function GetBatch() As lotto
        Return lotto_
    End Function

    Public Sub SetBatch(ByVal value As lotto)
        lotto_ = value
    End Sub

End Class
