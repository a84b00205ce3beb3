' Supplier order export: the order sent to the supplier is written as XML, one ordRig per row with the article's gid, code and ordered quantity.
Public Class ExportTests

    <Fact>
    Public Sub SupplierOrderIsWrittenAsXmlRows()
        UseFreshStore()
        Dim file = IO.Path.Combine(IO.Path.GetTempPath(), Guid.NewGuid().ToString() & ".xml")
        Dim art As articolo
        Using uow As New UnitOfWork()
            art = New articolo(uow) With {.gid = Guid.NewGuid(), .idArticolo = "ART9"}
            Dim order As New ordineTes(uow) With {.gid = Guid.NewGuid()}
            Dim row As New ordineRig(uow) With {.gid = Guid.NewGuid(), .articolo = art, .qtaOrdinata = 12D, .ordine = order}
            OrderManager.ExportOrderToXml(order, file)
        End Using

        Try
            Dim rows = System.Xml.Linq.XDocument.Load(file).Root.Elements("ordRig").ToList()
            Dim only = Assert.Single(rows)
            Assert.Equal(art.gid.ToString(), only.Element("gidArticolo").Value)
            Assert.Equal("ART9", only.Element("idArticolo").Value)
            Assert.Equal(12D, CDec(Val(only.Element("qta").Value)))
        Finally
            IO.File.Delete(file)
        End Try
    End Sub

End Class
