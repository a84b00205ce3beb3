' Imports and exports: the price update from a spreadsheet; the supplier order as XML; the e-invoice XML of an invoice, the ZIP
' of a period's invoices and the receipt export file, on documents issued through DocumentBuilder.

Public Class ExportTests

    Private Shared Function OwnSettings(dir As String) As IDisposable
        Return UseOwnSettings(dir)
    End Function

    ' Answers the windows an export opens as the user does: yes to a question, OK to a warning, cancel to the mail window; keeps
    ' what the error windows say.
    Private Shared Function AnswerWindows(errors As List(Of String)) As EventHandler
        Return Sub()
                   For Each f In Application.OpenForms.Cast(Of Form)().Where(Function(x) x.Visible AndAlso x.Modal AndAlso x.DialogResult = DialogResult.None).ToList()
                       If TypeOf f Is ErrorForm Then errors.Add(String.Join(" ", f.Controls.Cast(Of Control)().Select(Function(c) c.Text)))
                       f.DialogResult = If(TypeOf f Is EmailComposeForm, DialogResult.Cancel, If(f.GetType().Name = "MessageBoxForm", DialogResult.Yes, DialogResult.OK))
                   Next
               End Sub
    End Function

    ' Price update (the main window shows it as a page): on a small .xlsx, with the code column as key and a selling price column,
    ' the run goes through the review to the rows it did not match, shown in a spreadsheet window (kept as an .xlsx workbook under a random name),
    ' and the summary. Each article is matched by the hidden criterion 358650635, which selects nothing, so both rows are unmatched.
    <Fact>
    Public Sub PriceUpdateShowsTheRowsItDidNotMatch()
        Dim dir = IO.Path.Combine(IO.Path.GetTempPath(), "caltevex-prices-" & Guid.NewGuid().ToString("N"))
        Using OwnSettings(dir)
            UseFreshStore()
            IssueFourDocuments()
            Startup.SetMainForm(New MainForm2())
            Dim file = IO.Path.Combine(dir, "listino.xlsx")
            Using wb As New DevExpress.Spreadsheet.Workbook()
                Dim ws = wb.Worksheets(0)
                ws(0, 0).Value = "codice" : ws(0, 1).Value = "prezzo"
                ws(1, 0).Value = "ART1" : ws(1, 1).Value = 15
                ws(2, 0).Value = "ART9" : ws(2, 1).Value = 8
                wb.SaveDocument(file)
            End Using
            Dim unmatched As New List(Of String), errors As New List(Of String), answer = AnswerWindows(errors), shownFile As String = Nothing
            Dim readUnmatched As EventHandler = Sub()
                                                    For Each d In Application.OpenForms.OfType(Of SpreadsheetDialog)().Where(Function(x) x.Visible AndAlso unmatched.Count = 0)
                                                        unmatched.AddRange({1, 2}.Select(Function(r) d.Spreadsheet.ActiveWorksheet(r, 0).Value.ToString()))
                                                        shownFile = CStr(GetType(SpreadsheetDialog).GetField("_modello", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(d))
                                                    Next
                                                End Sub
            AddHandler Application.Idle, readUnmatched
            AddHandler Application.Idle, answer
            Try
                Using host As New Form(), page As New PriceUpdateView With {.Dock = DockStyle.Fill}
                    host.Controls.Add(page)
                    host.Show() : Application.DoEvents()
                    ' What the file button does once a file is picked.
                    page.FilePathEdit.EditValue = file
                    GetType(PriceUpdateView).GetMethod("LoadSpreadsheet", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(page, Nothing)
                    page.PrimaryLookup.EditValue = 0
                    page.SellingPriceLookup.EditValue = 1
                    page.RunButton.PerformClick()
                End Using
            Finally
                RemoveHandler Application.Idle, answer
                RemoveHandler Application.Idle, readUnmatched
            End Try
            Assert.Empty(errors)
            Assert.Equal({"ART1", "ART9"}, unmatched)
            Assert.Equal(".xlsx", IO.Path.GetExtension(shownFile))
        End Using
    End Sub

    ' E-invoice of an invoice in an electronic series: the XML file is written in the e-invoice folder, with the seller, the customer's
    ' VAT number and a line per row (the article's code and description), and the invoice is stamped with the file's name. Element
    ' names, number and date formats are hidden strings (their placeholders).
    <Fact>
    Public Sub ElectronicInvoiceXmlIsWrittenForAnInvoice()
        Dim dir = IO.Path.Combine(IO.Path.GetTempPath(), "caltevex-einvoice-" & Guid.NewGuid().ToString("N"))
        Using OwnSettings(dir)
            UseFreshStore()
            Dim invoice = IssueFourDocuments()(0)
            Using uow As New UnitOfWork()
                Dim company As New Company(uow) With {.gid = Guid.NewGuid(), .descrizione = "Negozio", .siglaNazione = "IT", .cf = "RSSMRA80A01H501U", .piva = "09876543210", .dataCreazione = Now}
                Dim doc = uow.GetObjectByKey(Of docTes)(invoice)
                doc.eTipoDoc = New fatturaTipi(uow) With {.gid = Guid.NewGuid(), .sigla = "TD01"}
                doc.serie = New fattureSerie(uow) With {.gid = Guid.NewGuid(), .serie = "E", .fatturaElettronica = True}
                uow.CommitChanges()
                Startup.SetCurrentCompany(company)
            End Using
            ElectronicInvoiceExporter.SetInvoiceOutputFolder(IO.Path.Combine(dir, "fe"))
            Dim errors As New List(Of String), answer = AnswerWindows(errors)
            AddHandler Application.Idle, answer
            Dim file As String
            Try
                Using s As New Session()
                    file = ElectronicInvoiceExporter.ExportInvoiceXml(s.GetObjectByKey(Of docTes)(invoice))
                End Using
            Finally
                RemoveHandler Application.Idle, answer
            End Try
            Assert.Empty(errors)
            Assert.Equal(IO.Path.Combine(dir, "fe"), IO.Path.GetDirectoryName(file))
            Dim xml = System.Xml.Linq.XDocument.Load(file)
            Dim texts = xml.Descendants().Where(Function(e) Not e.HasElements).Select(Function(e) e.Value).ToList()
            Assert.Contains("09876543210", texts)
            Assert.Contains("01234567890", texts)
            Assert.Contains("TD01", texts)
            Assert.Equal({"ART1", "Maglia", "ART2", "Pantalone"}, texts.Where(Function(t) t.StartsWith("ART") OrElse t = "Maglia" OrElse t = "Pantalone"))
            Using s As New Session()
                Assert.Equal(IO.Path.GetFileName(file), s.GetObjectByKey(Of docTes)(invoice).FE_FName)
            End Using
        End Using
    End Sub

    ' ZIP of a period's invoices (the documents archive hands over the period's invoices): the archive is written in the program's
    ' log folder. Each invoice's PDF is exported on the invoice found again by the hidden criterion 358661595, which selects
    ' nothing, so the archive holds no PDF and the user is told how many were exported.
    <Fact>
    Public Sub InvoicesZipIsWrittenForThePeriod()
        Dim dir = IO.Path.Combine(IO.Path.GetTempPath(), "caltevex-zip-" & Guid.NewGuid().ToString("N"))
        Using OwnSettings(dir)
            UseFreshStore()
            IssueFourDocuments()
            Dim zip = IO.Path.Combine(AppPaths.GetLogFilePath(), ResourceStringResolver.GetString(358678251))
            Dim errors As New List(Of String), answer = AnswerWindows(errors)
            Dim main = UseMainWindow()
            AddHandler Application.Idle, answer
            Try
                Using s As New Session(), period As New XPCollection(Of docTes)(s, DevExpress.Data.Filtering.CriteriaOperator.Parse("dataDoc >= ? And modalitaPagamento = ?", Today, "FATTURATO"))
                    Assert.Equal(2, period.Count)
                    InvoiceController.ExportInvoicesZip(period, String.Empty)
                End Using
                Using archive = IO.Compression.ZipFile.OpenRead(zip)
                    Assert.Empty(archive.Entries)
                End Using
            Finally
                RemoveHandler Application.Idle, answer
                main.Dispose()
                IO.File.Delete(zip)
            End Try
            Assert.Empty(errors)
        End Using
    End Sub

    ' Receipt export (the receipt output set to Export): printing a receipt again writes the export file, a first line, a line
    ' per sold row and the cash line, then opens it in the configured viewer. The lines' texts are hidden strings.
    <Fact>
    Public Sub ReceiptExportFileIsWritten()
        Dim dir = IO.Path.Combine(IO.Path.GetTempPath(), "caltevex-receipt-" & Guid.NewGuid().ToString("N"))
        Using OwnSettings(dir)
            UseFreshStore()
            Dim receipt = IssueFourDocuments()(2)
            Dim file = IO.Path.Combine(dir, "scontrino.txt")
            ctlEmissioneDocumento.SavePrintFormat(ctlEmissioneDocumento.DocumentAction.Export)
            ExportPaths.SetOutputPath(file)
            ExportPaths.SetViewerPath("true")
            Using s As New Session()
                DocumentBuilder.ProcessReceipt(s.GetObjectByKey(Of docTes)(receipt))
            End Using
            Assert.Equal({ResourceStringResolver.GetString(358716076), ResourceStringResolver.GetString(358716127), ResourceStringResolver.GetString(358715905)}, IO.File.ReadAllLines(file))
        End Using
    End Sub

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

    ' A supplier order's XML with a row whose article is gone: each row is written, that one with its quantity and no article.
    <Fact>
    Public Sub SupplierOrderXmlKeepsARowWithoutArticle()
        UseFreshStore()
        Dim file = IO.Path.Combine(IO.Path.GetTempPath(), Guid.NewGuid().ToString() & ".xml")
        Using uow As New UnitOfWork()
            Dim order As New ordineTes(uow) With {.gid = Guid.NewGuid()}
            Dim row1 As New ordineRig(uow) With {.gid = Guid.NewGuid(), .articolo = New articolo(uow) With {.gid = Guid.NewGuid(), .idArticolo = "ART9"}, .qtaOrdinata = 12D, .ordine = order, .nRiga = 1}
            Dim row2 As New ordineRig(uow) With {.gid = Guid.NewGuid(), .qtaOrdinata = 3D, .ordine = order, .nRiga = 2}
            OrderManager.ExportOrderToXml(order, file)
        End Using
        Try
            Dim rows = System.Xml.Linq.XDocument.Load(file).Root.Elements("ordRig")
            Assert.Equal({("", 3D), ("ART9", 12D)}, rows.Select(Function(r) (r.Element("idArticolo").Value, CDec(Val(r.Element("qta").Value)))).OrderBy(Function(r) r.Item1))
        Finally
            IO.File.Delete(file)
        End Try
    End Sub

End Class
