''' <summary>
''' Shows the price updates read from a price list for review; OK writes the new prices on the
''' articles. GetErrors gives the rows that failed, GetUpdatedCount the number of articles updated.
''' </summary>
Public Class UpdateReviewForm
    Inherits SimpleDialog

    Private ReadOnly _updates As List(Of clsAggiornamentoListino)
    Private ReadOnly _errors As New List(Of clsErrore)
    Private _updatedCount As Integer

    Public Sub New(ByVal updates As List(Of clsAggiornamentoListino))
        _updates = updates
        Text = "Aggiornamento listino"
        AddGrid(updates)
        AddHandler OkButton.Click, AddressOf ApplyUpdates
    End Sub

    Private Sub ApplyUpdates(ByVal sender As Object, ByVal e As EventArgs)
        For Each item In _updates
            Try
                Dim article = item.articolo
                If item.listinoIvatoNew <> Decimal.MinValue Then article.listinoVenditaIvato = item.listinoIvatoNew
                If item.listinoNettoNew <> Decimal.MinValue Then article.listinoVendita = item.listinoNettoNew
                If item.listinoAcquistoIvatoNew <> Decimal.MinValue Then article.prezzoAcquistoIvato = item.listinoAcquistoIvatoNew
                If item.listinoAcquistoNew <> Decimal.MinValue Then article.prezzoAcquisto = item.listinoAcquistoNew
                article.dataUltimaModifica = Date.Now
                article.Save()
                _updatedCount += 1
            Catch ex As Exception
                _errors.Add(New clsErrore(item.riga, item.articolo.idArticolo, ex.Message))
            End Try
        Next
    End Sub

    ''' <summary>The rows that could not be updated.</summary>
    Friend Function GetErrors() As List(Of clsErrore)
        Return _errors
    End Function

    ''' <summary>The number of articles updated.</summary>
    Friend Function GetUpdatedCount() As Integer
        Return _updatedCount
    End Function
End Class
