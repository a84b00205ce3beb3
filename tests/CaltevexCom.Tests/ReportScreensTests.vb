' Report and print screens and their small dialogs: each opens as the program opens it, with the controls its job needs.

Public Class ReportScreensTests

    ' Runs show on a shown form and returns the first exception a Load or event handler raised.
    Private Shared Function FaultWhile(show As Action) As Exception
        Dim fault As Exception = Nothing
        Dim onFault As Threading.ThreadExceptionEventHandler = Sub(s, e) fault = If(fault, e.Exception)
        AddHandler Application.ThreadException, onFault
        Try
            show()
        Finally
            RemoveHandler Application.ThreadException, onFault
        End Try
        Return fault
    End Function

    ' Behind the licence, with the company and the main window whose wait form and long-operation cursor the report screens use.
    Private Shared Sub StartWithMainWindow()
        UseFreshStore()
        Using s As New Session()
            Dim c As New Company(s) With {.gid = Guid.NewGuid()}
            c.Save()
            Startup.SetCurrentCompany(c)
        End Using
        Startup.SetMainForm(New MainForm2())
    End Sub

    Private Shared ReadOnly Invoiced As String = ViewHelpers.PaymentTypeToText(DocumentBuilder.PaymentType.eFATTURATO)

    ' A sale of one row of a new article of a new producer, paid as the payment text says, saved as the till saves it.
    Private Shared Function SaveSale(code As String, paymentText As String, day As Date) As produttori
        Using uow As New UnitOfWork()
            Dim p As New produttori(uow) With {.gid = Guid.NewGuid(), .descrizione = code}
            Dim a As New articolo(uow) With {.gid = Guid.NewGuid(), .idArticolo = code, .descrizione = code, .idProduttore = p}
            Dim d As New docTes(uow) With {.gid = Guid.NewGuid(), .dataDoc = day, .data = day, .modalitaPagamento = paymentText}
            Dim r As New docRig(uow) With {.gid = Guid.NewGuid(), .idDocTes = d, .idArticolo = a, .idArt = code, .Qta = 1}
            uow.CommitChanges()
            Return p
        End Using
    End Function

    ' Daily invoices print (frmReportGiornaliero): documents invoiced within the period are printed; without any, a message says so.
    <Fact>
    Public Sub DailyInvoicesPrintTakesTheInvoicedDocumentsOfThePeriod()
        StartWithMainWindow()
        SaveSale("A1", ViewHelpers.PaymentTypeToText(DocumentBuilder.PaymentType.eBANCOMAT), Today)
        SaveSale("A2", Invoiced, Today.AddDays(-3))
        Assert.Contains("Non ci sono fatture", Assert.Single(DialogsDuring(Sub() frmReportGiornaliero.PrintReport(Today, Today))))
        SaveSale("A3", Invoiced, Today)
        Assert.StartsWith("PrintPreviewRibbonFormEx", Assert.Single(DialogsDuring(Sub() frmReportGiornaliero.PrintReport(Today, Today))))
    End Sub

    ' Purchase accounts, report for a period (DateRangeForm, its preview tile): the report's preview opens on the period's
    ' expense rows (none here).
    <Fact>
    Public Sub PeriodReportTileOpensItsPreview()
        UseFreshStore()
        Using f As New DateRangeForm()
            f.Show()
            Assert.StartsWith("PrintPreviewRibbonFormEx", Assert.Single(DialogsDuring(Sub() f.ReportTile.PerformItemClick())))
        End Using
    End Sub

    ' Monthly VAT report (frmReportIVAMensile): the rows of the month's invoiced documents are printed; without any, a message says so.
    <Fact>
    Public Sub MonthlyVatReportPrintsTheInvoicedRowsOfTheMonth()
        StartWithMainWindow()
        SaveSale("A1", ViewHelpers.PaymentTypeToText(DocumentBuilder.PaymentType.eBANCOMAT), Today)
        Using f As New frmReportIVAMensile()
            f.Show()
            Assert.Contains("Non ci sono dati", Assert.Single(DialogsDuring(Sub() f.btnVenEff.PerformClick())))
            SaveSale("A2", Invoiced, Today)
            Dim preview = Assert.Single(DialogsDuring(Sub() f.btnVenEff.PerformClick()))
            Assert.StartsWith("PrintPreviewRibbonFormEx", preview)
            Assert.Contains("Stampato con periodo dal", preview)
        End Using
    End Sub

    ' Revenue report (frmRicavi): documents not invoiced, or invoiced outside the period, leave the filter empty.
    <Fact>
    Public Sub RevenueReportFindsNoInvoicedDocumentOutsideThePeriod()
        StartWithMainWindow()
        SaveSale("A1", ViewHelpers.PaymentTypeToText(DocumentBuilder.PaymentType.eBANCOMAT), Today)
        SaveSale("A2", Invoiced, Today.AddDays(-30))
        Using f As New frmRicavi()
            f.Show()
            f.EndDateEdit.EditValue = Today.AddDays(-1)
            Assert.Contains("Filtro vuoto!", Assert.Single(DialogsDuring(Sub() f.PrintButton.PerformClick())))
        End Using
    End Sub

    ' Purchased articles dashboard (frmDashMovimentatoArticoli): it opens on the period's purchase documents and supplier orders,
    ' a row for the article of the month's order with the quantity delivered; an article of an excluded code in the order is
    ' left out, as purchase rows leave it out.
    <Fact>
    Public Sub PurchasedArticlesDashboardOpensOnThePeriodsOrders()
        StartWithMainWindow()
        SaveSale("A1", Invoiced, Today)
        Using uow As New UnitOfWork()
            Dim o As New ordineTes(uow) With {.gid = Guid.NewGuid(), .dataCreazione = Today}
            Dim r As New ordineRig(uow) With {.gid = Guid.NewGuid(), .ordine = o, .articolo = uow.FindObject(Of articolo)(Nothing), .qtaConsegnata = 2}
            Dim excluded As New articolo(uow) With {.gid = Guid.NewGuid(), .idArticolo = ArticleStock.ExcludedCodes()(0), .descrizione = "Escluso"}
            Dim r2 As New ordineRig(uow) With {.gid = Guid.NewGuid(), .ordine = o, .articolo = excluded, .qtaConsegnata = 3}
            uow.CommitChanges()
        End Using
        Using f As New frmDashMovimentatoArticoli()
            Assert.Null(FaultWhile(Sub()
                                       f.Show() : Application.DoEvents()
                                   End Sub))
            Dim rows = f.DashboardViewer2.Controls.OfType(Of TabControl)().Single().TabPages(0).Controls.OfType(Of DataGridView)().Single().Rows.Cast(Of DataGridViewRow)().Where(Function(r) Not r.IsNewRow)
            Assert.Equal("A1 2", String.Join(" ", Assert.Single(rows).Cells.Cast(Of DataGridViewCell)().Where(Function(c) {"idArticolo", "ordinato"}.Contains(c.OwningColumn.DataPropertyName)).Select(Function(c) c.Value)))
        End Using
    End Sub

    ' What MainForm2.OpenForm does once it has the screen's type: create it, give it its slot number, show it.
    Private Shared Function OpenAsTheMainWindowDoes(Of T As Form)(ByRef fault As Exception) As T
        Dim f = DirectCast(Activator.CreateInstance(GetType(T)), T)
        DirectCast(CObj(f), MainForm).SetStateCode(0)
        fault = FaultWhile(Sub()
                               f.Show() : Application.DoEvents()
                           End Sub)
        Return f
    End Function

    Private Shared Function OwnSettings() As IDisposable
        Return UseOwnSettings(IO.Path.Combine(IO.Path.GetTempPath(), "caltevex-config-" & Guid.NewGuid().ToString("N")))
    End Function

    ' Sales by supplier and brand: on opening (this year up to today) the grid holds the invoiced article rows summed by supplier
    ' and brand (the receipts left out), with the supplier's code and name, the brand, quantity and amount in the grid's columns;
    ' with "more detail" a row per article, with its bar code; a supplier picked keeps its rows. A line at 10% off (2 x ART3,
    ' 5.00 + 22%, as the till prices it: 5.49 with VAT) counts at its price sold: 3 x 6.10 + 2 x 5.49 = 29.28, net 24.00, a
    ' discount of 1.22 on the list price, 4%.
    <Fact>
    Public Sub SalesBySupplierAndBrandSumsTheInvoicedRows()
        Using OwnSettings()
            UseFreshStore()
            IssueFourDocuments()
            Using uow As New UnitOfWork(), scratch As New Session(New SimpleDataLayer(New InMemoryDataStore()))
                With DocumentBuilder.ToTmpDoc(uow.FindObject(Of articolo)(CriteriaOperator.Parse("idArticolo = 'ART3'")), scratch, 2D)
                    .sconto = 10D : .listinoIvato = 5.49D : .listino = 4.5D : .totRigo = 9D : .totRigoIvato = 10.98D
                    .Save()
                End With
                Call New DocumentBuilder(uow).IssueDocument(New XPCollection(Of tmp.tmpDoc)(scratch), DocumentBuilder.PaymentType.eFATTURATO, Nothing, DocumentBuilder.TypeText(DocumentBuilder.eTipoDocumento.FATTURA), Nothing, Guid.Empty, Guid.Empty, "", Nothing, True, False, Nothing)
                uow.CommitChanges()
            End Using
            Dim fault As Exception = Nothing
            Using f = OpenAsTheMainWindowDoes(Of frmVendutoPerFornitoreEMarca)(fault)
                Dim v = f.GridView
                Dim rows = Function() Enumerable.Range(0, v.RowCount).Select(
                               Function(i) String.Format(Globalization.CultureInfo.InvariantCulture, "{0} {1} {2} {3} {4:0.00} {5}", v.GetRowCellValue(i, f.FirstDataColumn), v.GetRowCellValue(i, f.ThirdDataColumn), v.GetRowCellValue(i, f.SecondDataColumn), v.GetRowCellValue(i, f.FourthDataColumn), v.GetRowCellValue(i, f.TenthDataColumn), v.GetRowCellValue(i, f.NinthDataColumn)).TrimEnd()).OrderBy(Function(x) x).ToList()
                Assert.Null(fault)
                Assert.Equal({"7 Fornitore Sette Marca A 2 24.40", "7 Fornitore Sette Marca B 1 24.40", "8 Fornitore Otto Marca A 5 29.28"}, rows())
                f.BarcodeCheckBox.Checked = True
                f.RefreshButton.PerformClick()
                Assert.Equal({"7 Fornitore Sette Marca A 2 24.40 ART1", "7 Fornitore Sette Marca B 1 24.40 ART2", "8 Fornitore Otto Marca A 5 29.28 ART3"}, rows())
                Assert.Null(FaultWhile(Sub() f.SupplierLookUp.EditValue = 8))
                Assert.Equal({"8 Fornitore Otto Marca A 5 29.28 ART3"}, rows())
                Assert.Equal("4.00 1.22 24.00", String.Format(Globalization.CultureInfo.InvariantCulture, "{0:0.00} {1:0.00} {2:0.00}", v.GetRowCellValue(0, f.FifthDataColumn), v.GetRowCellValue(0, f.SixthDataColumn), v.GetRowCellValue(0, f.FourteenthDataColumn)))
            End Using
        End Using
    End Sub

    ' Daily invoices print, opened as the main window opens it, on the day's documents issued through DocumentBuilder (whose Data holds
    ' the time of issue): the print of today takes today's invoices (the report's bindings are hidden names).
    <Fact>
    Public Sub DailyInvoicesPrintTakesTodaysIssuedInvoices()
        OnTheFourDocuments(Of frmReportGiornaliero)(Sub(f) Assert.StartsWith("PrintPreviewRibbonFormEx", Assert.Single(DialogsDuring(Sub() f.PrintButton.PerformClick()))))
    End Sub

    ' Runs the job on the report screen opened as the main window opens it (no fault while it opens), with the main window
    ' started, on the four documents of TestData, in settings of the test's own.
    Private Shared Sub OnTheFourDocuments(Of T As Form)(job As Action(Of T))
        Using OwnSettings()
            StartWithMainWindow()
            IssueFourDocuments()
            Dim fault As Exception = Nothing
            Using f = OpenAsTheMainWindowDoes(Of T)(fault)
                Assert.Null(fault)
                job(f)
            End Using
        End Using
    End Sub

    ' The lines of a preview that print a row of the fixture's articles.
    Private Shared Function ArticleLines(preview As String) As String()
        Return preview.Split(ChrW(10)).Where(Function(l) l.StartsWith("ART")).ToArray()
    End Function

    ' Sales per producer, opened as the main window opens it, on the documents issued today through DocumentBuilder (whose date holds
    ' the time of issue): the preview of the month up to today lists the picked producer's invoiced rows with code, description,
    ' quantity and unit price with VAT; its receipt row and the other producer's rows are left out.
    <Fact>
    Public Sub SalesPerProducerPrintsTodaysInvoicedRowsOfThePickedProducer()
        OnTheFourDocuments(Of frmVendutoPerProduttore)(
            Sub(f)
                Using s As New Session()
                    f.SupplierLookUp.EditValue = s.FindObject(Of produttori)(DevExpress.Data.Filtering.CriteriaOperator.Parse("idProduttore = 3")).gid
                End Using
                Assert.Equal({"ART1  Maglia  2  12.2", "ART3  Cappello  3  6.1"}, ArticleLines(Assert.Single(DialogsDuring(Sub() f.PrintButton.PerformClick()))))
            End Sub)
    End Sub

    ' Monthly VAT report, opened as the main window opens it, quarterly layout (rows shown), on the four documents: a line for each
    ' row of the month's two invoices, with its code and description read through the report's list name ("docRig.Codice"); the
    ' receipts' rows are left out. Its amounts bind docRig members the program never writes (ImportoLire, prezzoListino, ...).
    <Fact>
    Public Sub MonthlyVatReportListsTheRowsOfTheMonthsInvoices()
        OnTheFourDocuments(Of frmReportIVAMensile)(
            Sub(f)
                f.RadioGroup1.EditValue = False
                Dim rows = ArticleLines(Assert.Single(DialogsDuring(Sub() f.btnVenEff.PerformClick())))
                Assert.Equal({"ART1  Maglia", "ART2  Pantalone", "ART3  Cappello"}, rows.Select(Function(l) l.Substring(0, l.IndexOf("  ", 6))))
            End Sub)
    End Sub

    ' Sold-articles dashboard: its layout, shipped in the program, is loaded and its two sources, each on its page, show the month's
    ' invoices and their rows, issued through DocumentBuilder (the receipts left out).
    <Fact>
    Public Sub SoldArticlesDashboardShowsTheMonthsInvoicesAndRows()
        Using OwnSettings()
            UseFreshStore()
            IssueFourDocuments()
            Dim fault As Exception = Nothing
            Using f = OpenAsTheMainWindowDoes(Of frmDashboardVenduto)(fault)
                Assert.Null(fault)
                Dim tabs = f.DashboardViewer1.Controls.OfType(Of TabControl)().Single()
                Assert.Equal({"Prenotazioni Totali Fornitore 2", "DatiFatture 3"}, tabs.TabPages.Cast(Of TabPage)().Select(
                             Function(p)
                                 tabs.SelectedTab = p : Application.DoEvents()
                                 Return p.Text & " " & p.Controls.OfType(Of DataGridView)().Single().Rows.Cast(Of DataGridViewRow)().Count(Function(r) Not r.IsNewRow)
                             End Function).ToList())
            End Using
        End Using
    End Sub

    ' Closings dashboard: its layout, shipped in the program, is loaded with its three items, the closings grids on the closings of the
    ' period (today's, on opening) and the third on the query view (whose statement, a resource, is hidden).
    <Fact>
    Public Sub ClosingsDashboardLoadsItsLayoutOnThePeriodsClosings()
        UseFreshStore()
        Using uow As New UnitOfWork()
            Dim c As New chiusura(uow) With {.gid = Guid.NewGuid(), .dataRif = Today.AddHours(20)}
            Dim old As New chiusura(uow) With {.gid = Guid.NewGuid(), .dataRif = Today.AddDays(-3)}
            uow.CommitChanges()
        End Using
        Dim fault As Exception = Nothing
        Using f = OpenAsTheMainWindowDoes(Of frmDashChiusure)(fault)
            Dim items = f.DashboardViewer.Dashboard.Items.Cast(Of DevExpress.DashboardCommon.DataDashboardItem)()
            Assert.Equal({"chiusure0 chiusure", "incassi chiusure", "chiusure2 chiusure2"}, items.Select(Function(i) i.Name & " " & i.DataSource.Name))
            Dim closings = f.DashboardViewer.Controls.OfType(Of TabControl)().Single().TabPages(0)
            Assert.Equal("chiusure", closings.Text)
            Assert.Equal(1, closings.Controls.OfType(Of DataGridView)().Single().Rows.Cast(Of DataGridViewRow)().Count(Function(r) Not r.IsNewRow))
        End Using
    End Sub

    ' Sales per producer: the main window creates the statistics window by its type; the layout list shows the producer-statistics layouts only, their file column hidden.
    <Fact>
    Public Sub SalesPerProducerListsItsStatisticsLayout()
        UseFreshStore()
        Using f = DirectCast(Activator.CreateInstance(GetType(frmVendutoPerProduttore)), frmVendutoPerProduttore)
            Assert.Null(FaultWhile(Sub()
                                       f.Show() : Application.DoEvents()
                                   End Sub))
            Assert.Equal(1, f.ReportView.RowCount)
            Assert.False(f.ReportView.Columns(ResourceStringResolver.GetString(358710718)).Visible)
        End Using
    End Sub

    ' Gift card print: the gift card window asks for a layout of its kind; the dialog lists it and hands back its file (none for the built-in one).
    <Fact>
    Public Sub ReportSelectDialogListsTheLayoutsOfItsKind()
        UseFreshStore()
        Using f As New ReportSelectDialog(ReportTypeResolver.eTIPI_REPORT.GIFT_CARD)
            f.Show() : Application.DoEvents()
            Assert.Equal(1, f.ReportView.RowCount)
            Assert.Equal(String.Empty, f.GetSelectedName())
        End Using
    End Sub

    ' Print layouts (DocumentPrintForm): opening the invoice's built-in layout from the list reads its row (its file, model and
    ' kind) and answers for its kind; that kind is a hidden text the screen does not know, so it says so.
    <Fact>
    Public Sub PrintLayoutsAnswerForTheOpenedLayout()
        StartWithMainWindow()
        Using f As New DocumentPrintForm()
            f.Show() : Application.DoEvents()
            f.ItemsGridView.FocusedRowHandle = Enumerable.Range(0, f.ItemsGridView.RowCount).First(Function(h) CInt(f.ItemsGridView.GetDataRow(h)(ResourceStringResolver.GetString(358710675))) = ReportTypeResolver.eTIPI_REPORT.FATTURA)
            Dim shown = DialogsDuring(Sub() f.OpenButton.PerformClick())
            Assert.Contains(shown, Function(d) d.Contains("Report non supportato."))
        End Using
    End Sub

    ' Print layouts: the grid shows the layouts' table, its file and kind columns hidden; a barcode label's and a receipt's layout
    ' files, listed as LoadReportFiles lists them, open in the designer from the open button, each with its own layout.
    <Fact>
    Public Sub PrintLayoutsOpenTheLayoutFilesOfALabelAndAReceipt()
        StartWithMainWindow()
        Using f As New DocumentPrintForm()
            f.Show() : Application.DoEvents()
            Assert.Equal({358685094, 358710689, 358710675}.Select(Function(id) ResourceStringResolver.GetString(id)), f.ItemsGridView.Columns.Where(Function(c) c.Visible).Select(Function(c) c.FieldName))
            Assert.Contains(OpenLayoutFile(f, AppPaths.DocumentKind.ARTICOLI, 358710272, New rptBarCode(Nothing), "Etichette del negozio"), Function(d) d.StartsWith("XRDesignRibbonForm") AndAlso d.Contains("Etichette del negozio"))
            Assert.Contains(OpenLayoutFile(f, AppPaths.DocumentKind.SCONTRINO, 358710227, New rptScontrino(), "Scontrino del negozio"), Function(d) d.StartsWith("XRDesignRibbonForm") AndAlso d.Contains("Scontrino del negozio"))
        End Using
    End Sub

    ' Saves a layout of the report, with a label of the text in its header, in its kind's folder; lists it as
    ' ReportDataBuilder.LoadReportFiles does once a licence lets it list files (the type is what ReportTypeResolver.ParseReportType
    ' reads from the class name, a hidden name, className) and opens it from the list; returns the windows that shows.
    Private Shared Function OpenLayoutFile(f As DocumentPrintForm, kind As AppPaths.DocumentKind, className As Integer, report As DevExpress.XtraReports.UI.XtraReport, text As String) As List(Of String)
        Dim file = ReportDataBuilder.ResolveText(text, kind)
        report.Bands(DevExpress.XtraReports.UI.BandKind.ReportHeader).Controls.Add(New DevExpress.XtraReports.UI.XRLabel With {.Text = text})
        report.SaveLayout(file)
        Dim type = ReportTypeResolver.ParseReportType(ResourceStringResolver.GetString(className))
        DirectCast(f.ItemsGrid.DataSource, Data.DataSet).Tables(0).Rows.Add(kind.ToString(), Path.GetFileNameWithoutExtension(file), file, ReportTypeResolver.GetReportFileName(type), type)
        f.ItemsGridView.FocusedRowHandle = f.ItemsGridView.RowCount - 1
        Return DialogsDuring(Sub() f.OpenButton.PerformClick())
    End Function

    ' Supplier order print (OrderReport2, as the order list opens it without the thermal layout): the header prints the
    ' company's postcode and city.
    <Fact>
    Public Sub OrderPrintHeaderShowsTheCompanysPostcodeAndCity()
        UseFreshStore()
        Dim order As Guid
        Using uow As New UnitOfWork()
            Dim shop As New Company(uow) With {.gid = Guid.NewGuid(), .descrizione = "Negozio", .cap = "20121", .city = "Milano"}
            Dim supplier As New fornitore(uow) With {.gid = Guid.NewGuid(), .descrizione = "Grossista"}
            Dim o As New ordineTes(uow) With {.gid = Guid.NewGuid(), .fornitore = supplier, .azienda = shop, .numOrdine = 5}
            uow.CommitChanges()
            order = o.gid
        End Using
        Using rep As New OrderReport2(order)
            Assert.Contains("20121 Milano", PreviewLines(Sub() rep.ShowRibbonPreviewDialog()))
        End Using
    End Sub

    ' Rental options: the article window opens the dialog with the article's VAT code; entering the gross price fills the net one.
    <Fact>
    Public Sub RentalOptionsFormWorksOutTheNetPrice()
        UseFreshStore()
        Dim vat, dept As Guid
        Using uow As New UnitOfWork()
            Dim c As New codiciIVA(uow) With {.gid = Guid.NewGuid(), .Percentuale = 22D}
            Dim d As New Dipartimenti(uow) With {.gid = Guid.NewGuid()}
            uow.CommitChanges()
            vat = c.gid : dept = d.gid
        End Using
        Using f As New RentalOptionsForm(vat, dept)
            Assert.Null(FaultWhile(Sub()
                                       f.Show() : Application.DoEvents()
                                       f.SetRate(122D)
                                       f.RateTextEdit.Focus() : f.AmountTextEdit.Focus() : Application.DoEvents()
                                   End Sub))
            Assert.Equal(100D, f.GetAmount())
        End Using
    End Sub

    ' Departments page, print (the toolbar flyout's print button): the grid's preview opens in the report preview, a line a row
    ' under the columns' captions.
    <Fact>
    Public Sub DepartmentsPagePrintShowsItsRowsInThePreview()
        UseFreshStore()
        Using uow As New UnitOfWork()
            Dim d As New Dipartimenti(uow) With {.gid = Guid.NewGuid(), .idDipartimento = 3, .descrizione = "Abbigliamento"}
            uow.CommitChanges()
        End Using
        Using host As New Form(), page As New DepartmentsForm With {.Dock = DockStyle.Fill}
            host.Controls.Add(page)
            host.Show()
            Application.DoEvents()
            page.GetTopPanel().FlyoutContent.btn_Info.PerformClick()
            Using preview = Application.OpenForms.OfType(Of DevExpress.XtraPrinting.Preview.PrintPreviewRibbonFormEx)().Single()
                Dim lines = preview.Controls.OfType(Of TextBox)().Single().Lines
                Assert.Equal(2, lines.Length)
                Assert.Contains("Abbigliamento", lines(1))
            End Using
        End Using
    End Sub

End Class
