''' <summary>
''' Picks one lot of an article from the list of its lots (code, expiry, stock); the focused row
''' is the chosen lot. With a date it lists only the lots expiring that day.
''' </summary>
Public Class ArticleLotPicker
    Inherits SimpleDialog

    Private ReadOnly View As DevExpress.XtraGrid.Views.Grid.GridView
    Private _lotRequired As Boolean
    Friend lottoArticoloDaScegliere As CALTEVEX.COM.dati.lotto

    Public Sub New(ByVal caption As String)
        Text = caption
        View = AddGrid(Nothing)
        AddHandler OkButton.Click, AddressOf ConfirmLot
        OkButton.DialogResult = DialogResult.None
    End Sub

    Public Sub New(ByVal articleId As Guid, ByVal expiry As Date, ByVal caption As String)
        Me.New(caption)
        ShowLots(New DevExpress.Xpo.Session(), CriteriaOperator.Parse("idArticolo.gid = ? And dataScadenza = ?", articleId, expiry.Date))
    End Sub

    Friend Sub SetArticle(ByVal article As CALTEVEX.COM.dati.articolo)
        ShowLots(article.Session, CriteriaOperator.Parse("idArticolo = ?", article))
    End Sub

    ''' <summary>With True, OK needs a lot to be chosen.</summary>
    Friend Sub SetLotRequired(ByVal required As Boolean)
        _lotRequired = required
    End Sub

    Friend Function GetSelectedLot() As CALTEVEX.COM.dati.lotto
        Return lottoArticoloDaScegliere
    End Function

    Private Sub ShowLots(ByVal session As DevExpress.Xpo.Session, ByVal criteria As CriteriaOperator)
        View.GridControl.DataSource = New DevExpress.Xpo.XPCollection(Of CALTEVEX.COM.dati.lotto)(session, criteria)
    End Sub

    Private Sub ConfirmLot(ByVal sender As Object, ByVal e As EventArgs)
        lottoArticoloDaScegliere = TryCast(View.GetFocusedRow(), CALTEVEX.COM.dati.lotto)
        If lottoArticoloDaScegliere Is Nothing AndAlso _lotRequired Then
            DevExpress.XtraEditors.XtraMessageBox.Show("Scegliere un lotto", Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
            Return
        End If
        DialogResult = DialogResult.OK
    End Sub
End Class
