''' <summary>
''' Shows the lots of an article that expires (lot code, expiry, loaded and unloaded stock) for
''' editing; OK saves the lots, since such an article's stock changes only through its lots.
''' </summary>
Public Class ExpiredArticleForm
    Inherits SimpleDialog

    Private ReadOnly View As DevExpress.XtraGrid.Views.Grid.GridView
    Private _lots As DevExpress.Xpo.XPCollection(Of CALTEVEX.COM.dati.lotto)

    Public Sub New(ByVal caption As String)
        Text = caption
        View = AddGrid(Nothing)
        View.OptionsBehavior.Editable = True
        AddHandler OkButton.Click, AddressOf SaveLots
    End Sub

    Friend Sub LoadArticle(ByVal article As CALTEVEX.COM.dati.articolo)
        Text &= " - " & article.descrizione
        _lots = New DevExpress.Xpo.XPCollection(Of CALTEVEX.COM.dati.lotto)(article.Session, DevExpress.Data.Filtering.CriteriaOperator.Parse("idArticolo = ?", article))
        View.GridControl.DataSource = _lots
    End Sub

    Friend Sub impostaArticolo(ByVal article As CALTEVEX.COM.dati.articolo)
        LoadArticle(article)
    End Sub

    Private Sub SaveLots(ByVal sender As Object, ByVal e As EventArgs)
        If _lots Is Nothing Then Return
        For Each lot In _lots
            lot.dataUltimaModifica = Date.Now
            lot.Save()
        Next
    End Sub
End Class
