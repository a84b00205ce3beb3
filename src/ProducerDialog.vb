''' <summary>
''' Shows the producers staged by the spreadsheet import, numbers them from the given start code,
''' and on OK creates them; GetResultMessage gives the names not imported, GetImportedCount the count imported.
''' </summary>
Public Class ProducerDialog
    Inherits SimpleDialog

    ''' <summary>
    ''' Holds the next code to hand out. BindProducers advances it once for each staged row it
    ''' numbers.
    ''' </summary>
    Private nextId As Integer
    Private producers As XPCollection(Of CaltevexCom.memMaps.impProduttori)
    Private importedCount As Integer
    Private resultMessage As String

    Public Sub New(ByVal startId As Integer)
        Text = "Produttori da importare"
        nextId = startId
        AddHandler OkButton.Click, AddressOf ImportProducers
        ' With no DialogResult on OK, the click does not close the dialog. ImportProducers sets
        ' DialogResult itself once every row has been tried.
        OkButton.DialogResult = DialogResult.None
    End Sub

    Friend Sub BindProducers(ByVal staged As XPCollection(Of CaltevexCom.memMaps.impProduttori))
        producers = staged
        ' A start code of 0 or less keeps the staged codes as they are. With start 100 and three
        ' rows, the rows get 100, 101 and 102, and each row is saved at once.
        If nextId > 0 Then
            For Each item In staged
                item.idProduttore = nextId
                nextId += 1
                item.Save()
            Next
        End If
        AddGrid(staged)
    End Sub

    Private Sub ImportProducers(ByVal sender As Object, ByVal e As EventArgs)
        Dim failed As New System.Text.StringBuilder
        ' The count is reset on every OK click, so only the last run is reported.
        importedCount = 0
        Using session As New Session()
            For Each item In producers
                ' A row that throws adds its description to the failure list and the loop goes on,
                ' so one bad row does not stop the others.
                Try
                    Dim producer As New CALTEVEX.COM.dati.produttori(session)
                    producer.gid = item.gid
                    producer.dataCreazione = Date.Now
                    producer.dataUltimaModifica = Date.Now
                    producer.descrizione = item.descrizione
                    producer.idProduttore = item.idProduttore
                    producer.codiceAlfa = item.codiceAlfa
                    producer.Save()
                    item.importato = True
                    item.Save()
                    importedCount += 1
                Catch
                    failed.AppendLine(item.descrizione)
                End Try
            Next
        End Using
        ' The message is built even when nothing failed, with an empty list after the heading.
        ' Abort means at least one description was collected.
        resultMessage = vbNewLine & vbNewLine & "Produttori non importati:" & vbNewLine & vbNewLine & failed.ToString()
        DialogResult = If(failed.Length > 0, DialogResult.Abort, DialogResult.OK)
    End Sub

    Friend Function GetResultMessage() As String
        Return resultMessage
    End Function

    Friend Function GetImportedCount() As Integer
        Return importedCount
    End Function
End Class
