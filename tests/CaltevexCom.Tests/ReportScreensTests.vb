' Report and print screens and their small dialogs (issue 14): each opens as the program opens it, with the controls its job needs.
Imports System.Windows.Forms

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
