''' <summary>
''' A fidelity coupon line of the document being issued: the row, the points of one unit and the
''' quantity.
''' </summary>
Public NotInheritable Class CouponLine
    Private ReadOnly _row As CaltevexCom.tmp.tmpDoc
    Private ReadOnly _points As Integer
    Private _quantity As Integer

    Friend Sub New(ByVal row As CaltevexCom.tmp.tmpDoc, ByVal points As Integer, ByVal quantity As Integer)
        _row = row
        _points = points
        _quantity = quantity
    End Sub

    Public Function GetDocument() As CaltevexCom.tmp.tmpDoc
        Return _row
    End Function

    ''' <summary>Sets the quantity, when the row's quantity changes.</summary>
    Public Sub SetQuantity(ByVal quantity As Integer)
        _quantity = quantity
    End Sub

    ''' <summary>The points of the line: unit points times quantity.</summary>
    Public Function GetPoints() As Integer
        Return _points * _quantity
    End Function
End Class

''' <summary>
''' Attached to a report preview's Shown event: when the preview is up, the target's wait form is
''' closed.
''' </summary>
Friend NotInheritable Class ReceiptPreviewHandler
    Friend Property Target As MainForm2

    Friend Sub HandleRefresh(ByVal sender As Object, ByVal e As EventArgs)
        If Target IsNot Nothing Then Target.CloseWaitForm()
    End Sub
End Class

''' <summary>
''' A link saved for an article that has a warehouse id: the article's gid.
''' </summary>
Public Class WarehouseArticleLink
    Inherits DevExpress.Xpo.XPObject

    Public Sub New(ByVal session As DevExpress.Xpo.Session)
        MyBase.New(session)
    End Sub

    Public Property gid As Guid
End Class

''' <summary>
''' A price-list update read from a sheet row for one article: the new selling and purchase prices,
''' net and with VAT. A price not read from the sheet stays Decimal.MinValue.
''' </summary>
Public NotInheritable Class clsAggiornamentoListino
    Public ReadOnly Property articolo As CALTEVEX.COM.dati.articolo
    Public ReadOnly Property riga As Integer
    Public Property listinoIvatoNew As Decimal = Decimal.MinValue
    Public Property listinoNettoNew As Decimal = Decimal.MinValue
    Public Property listinoAcquistoIvatoNew As Decimal = Decimal.MinValue
    Public Property listinoAcquistoNew As Decimal = Decimal.MinValue

    Public Sub New(ByVal article As CALTEVEX.COM.dati.articolo, ByVal row As Integer)
        articolo = article
        riga = row
    End Sub
End Class
