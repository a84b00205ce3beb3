' Screens of articles, promotions and repairs: each opens as the program opens it, with its controls in place.

Public Class ArticleScreensTests

    ' Print after a new repair: the dialog RepairsControl opens for the new job prints the job's repair card (its card button).
    <Fact>
    Public Sub NewRepairDialogPrintsTheRepairCard()
        UseFreshStore()
        Dim gid = Guid.NewGuid()
        Using uow As New UnitOfWork()
            Dim c As New cliente(uow) With {.gid = Guid.NewGuid(), .idCliente = 150, .descrizione = "Rossi"}
            Dim r As New riparazione(uow) With {.gid = gid, .codice = "RIP_0002", .cliente = c, .dataCreazione = Now, .dataIngresso = Today}
            uow.CommitChanges()
        End Using
        Using uow As New UnitOfWork(), page As New RepairsControl()
            Using f As New RepairForm(page, uow.GetObjectByKey(Of riparazione)(gid))
                f.Show()
                Dim preview = PreviewLines(Sub() f.RepairPanel.ActionButton.PerformClick())
                Assert.Contains(preview, Function(l) l.Contains("RIP_0002  Rossi"))
            End Using
        End Using
    End Sub

    ' Promotions CRUD+ (new promotion, sub-type): the edit window opens for a new promotion with the designer's sub-type choice
    ' checked; picking the first sub-type radio sets sub-type 0 and hides the article grid, as a saved promotion of sub-type 0 is shown.
    <Fact>
    Public Sub FirstSubTypeRadioSetsSubTypeZero()
        UseFreshStore()
        Using uow As New UnitOfWork()
            Dim promotion As New promozione(uow) With {.gid = Guid.Empty}
            Using f As New PromotionEditForm(promotion, Sub(ByRef r As BASE_ALL, ByRef ok As Boolean) ok = True)
                f.Show()
                Application.DoEvents()
                Assert.True(f.GetPercentOption().Checked AndAlso f.GetPercentOption().Visible)
                f.GetPercentOption().Checked = False
                Assert.Equal(2, CInt(promotion.subTipo))
                f.GetPercentOption().Checked = True
                Assert.Equal(0, CInt(promotion.subTipo))
                Assert.Equal(DevExpress.XtraLayout.Utils.LayoutVisibility.Never, f.GetGridGroup().Visibility)
            End Using
        End Using
    End Sub

    ' Promotions CRUD+ (edit): a saved promotion of sub-type 2 opens with its sub-type radio alone checked, its sub-type kept and the article grid shown.
    <Fact>
    Public Sub SavedPromotionOpensWithItsSubType()
        UseFreshStore()
        Dim id As Guid
        Using uow As New UnitOfWork()
            Dim saved As New promozione(uow) With {.gid = Guid.NewGuid(), .descrizione = "Saldi", .tipo = 1, .subTipo = 2}
            saved.Save()
            uow.CommitChanges()
            id = saved.gid
        End Using
        Using uow As New UnitOfWork()
            Dim promotion = uow.GetObjectByKey(Of promozione)(id)
            Using f As New PromotionEditForm(promotion, Sub(ByRef r As BASE_ALL, ByRef ok As Boolean) ok = True)
                f.Show()
                Application.DoEvents()
                Assert.True(f.GetGiftOption().Checked)
                Assert.False(f.GetPercentOption().Checked)
                Assert.Equal(2, CInt(promotion.subTipo))
                Assert.Equal(DevExpress.XtraLayout.Utils.LayoutVisibility.Always, f.GetGridGroup().Visibility)
            End Using
        End Using
    End Sub

    ' A stored percentage promotion of 10% on two articles of 12.20, at 10.98 each.
    Private Shared Function StoredPromotion() As Guid
        Using uow As New UnitOfWork()
            Dim promotion As New promozione(uow) With {.gid = Guid.NewGuid(), .descrizione = "Saldi", .tipo = 1, .sconto = 10D, .dataInizio = Today, .dataFine = Today.AddDays(10)}
            For Each code In {"MAG01", "MAG02"}
                Dim a As New promozioneArticolo(uow) With {.gid = Guid.NewGuid(), .idPromozione = promotion, .idArticolo = StoredArticle(uow, code, 1D), .prezzoIvato = 10.98D, .sconto = 10D}
            Next
            uow.CommitChanges()
            Return promotion.gid
        End Using
    End Function

    ' Promotions CRUD+ (articles, in the editor of a stored 10% promotion): the two articles picked (the pick list's filter is
    ' hidden: the test clears it) are added with their list price less the discount, 12.20 less 10% = 10.98. In a promotion of a
    ' fixed 15.00 off, an article of 12.20 is left out after its warning: nothing is stored for it at a price of 0.
    <Fact>
    Public Sub ArticlesPickedInThePromotionEditorGetItsPrices()
        UseFreshStore()
        Dim id, fixedId As Guid
        Using uow As New UnitOfWork()
            StoredArticle(uow, "MAG01", 0D)
            StoredArticle(uow, "MAG02", 0D)
            id = New promozione(uow) With {.gid = Guid.NewGuid(), .descrizione = "Saldi", .tipo = 1, .sconto = 10D, .dataInizio = Today, .dataFine = Today.AddDays(10)}.gid
            fixedId = New promozione(uow) With {.gid = Guid.NewGuid(), .descrizione = "Fuori tutto", .tipo = 1, .tipoSconto = 1, .sconto = 15D, .dataInizio = Today, .dataFine = Today.AddDays(10)}.gid
            uow.CommitChanges()
        End Using
        For Each promotion In {id, fixedId}
            Using main = UseMainWindow(), answers = AnswerMessages(), uow As New UnitOfWork(), f As New PromotionEditForm(uow.GetObjectByKey(Of promozione)(promotion), Sub(ByRef r As BASE_ALL, ByRef ok As Boolean) ok = True)
                f.Show()
                Application.DoEvents()
                OnDialog(Of ArticleSelectionForm2)(Sub(pick)
                                                       CType(pick.GridControl.DataSource, XPCollection).Criteria = Nothing
                                                       pick.GridView.SelectRow(0)
                                                       If promotion = id Then pick.GridView.SelectRow(1)
                                                       pick.OkButton.PerformClick()
                                                   End Sub)
                f.GetAddArticlesButton().PerformClick()
            End Using
        Next
        Using uow As New UnitOfWork()
            Assert.Equal({10.98D, 10.98D}, uow.GetObjectByKey(Of promozione)(id).articoli.Select(Function(a) a.prezzoIvato).ToArray())
            Assert.Empty(uow.GetObjectByKey(Of promozione)(fixedId).articoli)
        End Using
    End Sub

    ' Print promotion shelf labels: the print window opens on a label of each promoted article with its promotion price.
    <Fact>
    Public Sub ShelfLabelsOfAPromotionCarryThePromotionPrices()
        UseFreshStore()
        Dim id = StoredPromotion()
        Dim labels As Decimal() = Nothing
        Using uow As New UnitOfWork(), printer As New PromotionPrinter()
            OnDialog(Of ArticlePrintForm)(Sub(f)
                                              labels = CType(f.ArticleGridControl.DataSource, IEnumerable(Of stampaArticoli)).Select(Function(l) l.prezzoPromozione).ToArray()
                                              f.Close()
                                          End Sub)
            printer.PrintPromotion(uow.GetObjectByKey(Of promozione)(id), True, Nothing)
        End Using
        Assert.Equal({10.98D, 10.98D}, labels)
    End Sub

    ' Articles list (main window page): the list opens on the stored articles and shows them.
    <Fact>
    Public Sub ArticleListShowsTheStoredArticle()
        UseFreshStore()
        Using uow As New UnitOfWork()
            Dim a As New articolo(uow) With {.gid = Guid.NewGuid, .descrizione = "Maglia"}
            uow.CommitChanges()
        End Using
        Using host As New Form(), page As New ArticleListForm With {.Dock = DockStyle.Fill}
            host.Controls.Add(page)
            host.Show()
            Application.DoEvents()
            Assert.Equal(1, CType(page.MainGridControl.MainView, DevExpress.XtraGrid.Views.Grid.GridView).RowCount)
        End Using
    End Sub

    ' Articles CRUD+ (new article from the list's toolbar): the code, descriptions and barcode typed, the VAT code picked and the
    ' prices typed on the prices tab are saved with the article, and the list shows it.
    <Fact>
    Public Sub NewArticleKeepsWhatWasTypedAndShowsInTheList()
        UseFreshStore()
        ' As Startup does before the main window: the price tag layouts a new barcode is checked against.
        GetType(Startup).GetMethod("LoadConfigFiles", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Static).Invoke(Nothing, Nothing)
        Using uow As New UnitOfWork()
            Dim vat As New codiciIVA(uow) With {.gid = Guid.NewGuid, .IdIva = 22, .Percentuale = 22D}
            uow.CommitChanges()
        End Using
        Using host As New Form(), page As New ArticleListForm With {.Dock = DockStyle.Fill}
            host.Controls.Add(page)
            host.Show()
            Application.DoEvents()
            OnDialog(Of ArticleEditForm)(Sub(f)
                                                                   EditWindowFieldsTests.Typed(f.GetNameEdit(), "ART-001")
                                                                   EditWindowFieldsTests.Typed(f.GetDescriptionEdit(), "Maglia blu")
                                                                   EditWindowFieldsTests.Typed(f.GetTillDescriptionEdit(), "MAGLIA")
                                                                   EditWindowFieldsTests.Typed(f.NameTextEdit, "8001234567897")
                                                                   f.GetVatCodeLookUp().ItemIndex = 0
                                                                   f.GetVatCodeLookUp().DoValidate()
                                                                   f.GetMainTabs().SelectedTabPage = f.GetFeaturesGroup()
                                                                   Application.DoEvents()
                                                                   EditWindowFieldsTests.Typed(f.GetSalePriceEdit(), 12.5D)
                                                                   EditWindowFieldsTests.Typed(f.GetPurchasePriceEdit(), 6D)
                                                                   f.ConfirmDialog()
                                                               End Sub)
            page.GetTopPanel().navigatoreDbAggiungi.PerformClick()
            Dim view = CType(page.MainGridControl.MainView, DevExpress.XtraGrid.Views.Grid.GridView)
            Assert.Equal(1, view.RowCount)
            Assert.Equal("ART-001", CType(view.GetRow(0), articolo).idArticolo)
        End Using
        Using uow As New UnitOfWork()
            Dim a = Assert.Single(New XPCollection(Of articolo)(uow))
            Assert.Equal({"ART-001", "Maglia blu", "MAGLIA"}, {a.idArticolo, a.descrizione, a.descrizioneCassa})
            Assert.Equal({12.5D, 6D}, {a.listinoVendita, a.prezzoAcquisto})
            Assert.Equal(22D, a.idCodiceIVA.Percentuale)
            Assert.Equal("8001234567897", Assert.Single(New XPCollection(Of CodiciABarre)(uow)).codiceABarre)
        End Using
    End Sub

    ' The article list as the main window shows it (a main window set as the program's own, the one before and its log window back afterwards);
    ' the message boxes its jobs show are answered Yes (or OK) and their captions kept in asked.
    Friend Shared Sub OnArticleList(job As Action(Of ArticleListForm, DevExpress.XtraGrid.Views.Grid.GridView), asked As List(Of String))
        Dim answer As EventHandler = Sub()
                                         Dim box = Application.OpenForms.Cast(Of Form)().FirstOrDefault(Function(fm) fm.GetType().Name = "MessageBoxForm")
                                         If box Is Nothing OrElse box.DialogResult <> DialogResult.None Then Return
                                         asked.Add(box.Text)
                                         box.DialogResult = If(box.Controls.OfType(Of Button)().Count() > 1, DialogResult.Yes, DialogResult.OK)
                                     End Sub
        AddHandler Application.Idle, answer
        Dim main = Startup.GetMainForm(), log = Startup.GetLogWindow()
        Startup.SetMainForm(New MainForm2())
        Try
            Using host As New Form(), page As New ArticleListForm With {.Dock = DockStyle.Fill}
                host.Controls.Add(page)
                host.Show()
                Application.DoEvents()
                job(page, CType(page.MainGridControl.MainView, DevExpress.XtraGrid.Views.Grid.GridView))
            End Using
        Finally
            RemoveHandler Application.Idle, answer
            Startup.SetMainForm(main)
            Startup.SetLogWindow(log)
        End Try
    End Sub

    Friend Shared Function StoredArticle(uow As UnitOfWork, code As String, stock As Decimal) As articolo
        Dim vat = If(New XPCollection(Of codiciIVA)(uow).FirstOrDefault(), New codiciIVA(uow) With {.gid = Guid.NewGuid, .IdIva = 22, .Percentuale = 22D})
        Dim a As New articolo(uow) With {.gid = Guid.NewGuid, .idArticolo = code, .descrizione = "Maglia", .listinoVendita = 10D, .listinoVenditaIvato = 12.2D, .idCodiceIVA = vat, .giacenza = stock,
            .idProduttore = New produttori(uow) With {.gid = Guid.NewGuid, .codiceAlfa = "AB"}, .idMerceologica = New Merceologiche(uow) With {.gid = Guid.NewGuid, .idMerceologica = 7}}
        a.Save()
        Return a
    End Function

    ' Articles CRUD+ (edit from the list): the window opens on the article with its stock in the quantity box and no question
    ' about its VAT code, and the description typed is saved, the stock left as it was.
    <Fact>
    Public Sub EditedArticleSavesTheTypedDescriptionAndKeepsItsStock()
        UseFreshStore()
        Using uow As New UnitOfWork()
            StoredArticle(uow, "MAG01", 5D)
            uow.CommitChanges()
        End Using
        Dim asked As New List(Of String), shownStock As String = Nothing
        OnArticleList(Sub(page, view)
                          OnDialog(Of ArticleEditForm)(Sub(f)
                                                                                 shownStock = f.GetStockEdit().Text
                                                                                 EditWindowFieldsTests.Typed(f.GetDescriptionEdit(), "Maglia rossa")
                                                                                 f.ConfirmDialog()
                                                                             End Sub)
                          page.GetTopPanel().ThirdButton.PerformClick()
                      End Sub, asked)
        Assert.Equal("5", shownStock)
        Assert.Empty(asked)
        Using uow As New UnitOfWork()
            Dim a = Assert.Single(New XPCollection(Of articolo)(uow))
            Assert.Equal("Maglia rossa", a.descrizione)
            Assert.Equal(5D, a.esistenza)
        End Using
    End Sub

    ' Articles list, expiring article in the demo edition: the count of expiring articles is a hidden expression with no value,
    ' and a failed count turns expiry off as the list says: the article switched to expiring in its window is saved, with the
    ' list's error message, as not expiring.
    <Fact>
    Public Sub DemoEditionSavesAnArticleAsNotExpiring()
        UseFreshStore()
        Using uow As New UnitOfWork()
            StoredArticle(uow, "MAG01", 0D)
            uow.CommitChanges()
        End Using
        Dim asked As New List(Of String)
        OnArticleList(Sub(page, view)
                          OnDialog(Of ArticleEditForm)(Sub(f)
                                                           EditWindowFieldsTests.Typed(f.GetExpiresSwitch(), True)
                                                           f.ConfirmDialog()
                                                       End Sub)
                          page.GetTopPanel().ThirdButton.PerformClick()
                      End Sub, asked)
        Assert.Equal({ResourceStringResolver.GetString(358721039)}, asked)
        Using uow As New UnitOfWork()
            Assert.False(Assert.Single(New XPCollection(Of articolo)(uow)).scade)
        End Using
    End Sub

    ' Article window, lots of an expiring article in the demo edition: the count of lots is a hidden expression with no value,
    ' and a failed count stops the lot as the window says: the lots tab's add button shows its message, opens no lot window and
    ' saves no lot.
    <Fact>
    Public Sub DemoEditionRefusesANewLot()
        UseFreshStore()
        Dim id As Guid
        Using uow As New UnitOfWork()
            Dim a = StoredArticle(uow, "MAG01", 0D)
            a.scade = True
            id = a.gid
            uow.CommitChanges()
        End Using
        Dim refused As List(Of String)
        Using main = UseMainWindow(), uow As New UnitOfWork(), f As New ArticleEditForm(uow.GetObjectByKey(Of articolo)(id), Sub(ByRef r As BASE_ALL, ByRef ok As Boolean) ok = True)
            f.Show()
            Application.DoEvents()
            f.GetMainTabs().SelectedTabPage = f.GetContentGroup()
            refused = DialogsDuring(Sub() f.GetAddLotButton().PerformClick())
        End Using
        Assert.Contains(ResourceStringResolver.GetString(358814120), Assert.Single(refused))
        Using uow As New UnitOfWork()
            Assert.Empty(New XPCollection(Of lotto)(uow))
        End Using
    End Sub

    ' Articles CRUD+ (edit from the list, web categories): each category picked in the picker the article window opens is linked
    ' to the article, two links side by side.
    <Fact>
    Public Sub WebCategoryPickedInTheArticleWindowIsLinkedToTheArticle()
        UseFreshStore()
        Using uow As New UnitOfWork()
            StoredArticle(uow, "MAG01", 0D)
            For Each name In {"Uomo", "Donna"}
                Dim category As New categoriaWeb(uow) With {.gid = Guid.NewGuid, .descrizione = name, .slug = name.ToLower()}
            Next
            uow.CommitChanges()
        End Using
        OnArticleList(Sub(page, view)
                          OnDialog(Of ArticleEditForm)(Sub(f)
                                                           For Each name In {"Uomo", "Donna"}
                                                               OnDialog(Of WebCategoryPickerForm)(Sub(d)
                                                                                                      d.CategoryTree.FocusedNode = d.CategoryTree.Nodes.Cast(Of DevExpress.XtraTreeList.Nodes.TreeListNode)().First(Function(n) CStr(n("titolo")) = name)
                                                                                                      d.OkButton.PerformClick()
                                                                                                  End Sub)
                                                               CType(f.Controls.Find("AddWebCategory", True).Single(), DevExpress.XtraEditors.SimpleButton).PerformClick()
                                                           Next
                                                           f.ConfirmDialog()
                                                           Assert.Equal(DialogResult.OK, f.DialogResult)
                                                       End Sub)
                          page.GetTopPanel().ThirdButton.PerformClick()
                      End Sub, New List(Of String))
        Using uow As New UnitOfWork()
            Dim a = Assert.Single(New XPCollection(Of articolo)(uow))
            Assert.Equal({"uomo", "donna"}, a.categorieWeb.Select(Function(l) l.categoriaWeb.slug).OrderByDescending(Function(s) s))
        End Using
    End Sub

    ' Articles CRUD+ (duplicate from the list): the copy opens with the article's description, price and VAT code, and is saved
    ' under the code typed for it.
    <Fact>
    Public Sub DuplicatedArticleIsSavedUnderItsOwnCode()
        UseFreshStore()
        Using uow As New UnitOfWork()
            StoredArticle(uow, "MAG01", 0D)
            uow.CommitChanges()
        End Using
        OnArticleList(Sub(page, view)
                          OnDialog(Of ArticleEditForm)(Sub(f)
                                                                                 EditWindowFieldsTests.Typed(f.GetNameEdit(), "MAG02")
                                                                                 f.ConfirmDialog()
                                                                             End Sub)
                          page.GetTopPanel().SecondButton.PerformClick()
                          Assert.Equal(2, view.RowCount)
                      End Sub, New List(Of String))
        Using uow As New UnitOfWork()
            Dim copy = New XPCollection(Of articolo)(uow).Single(Function(a) a.idArticolo = "MAG02")
            Assert.Equal("Maglia", copy.descrizione)
            Assert.Equal({10D, 22D}, {copy.listinoVendita, copy.idCodiceIVA.Percentuale})
        End Using
    End Sub

    ' Articles CRUD+ (delete from the list): an article a document row uses is refused; an unused one is deleted on Yes.
    <Fact>
    Public Sub ArticleUsedByADocumentIsNotDeleted()
        UseFreshStore()
        Using uow As New UnitOfWork()
            Dim used = StoredArticle(uow, "MAG01", 0D)
            StoredArticle(uow, "MAG02", 0D)
            Dim row As New docRig(uow) With {.gid = Guid.NewGuid, .idArticolo = used}
            uow.CommitChanges()
        End Using
        Dim asked As New List(Of String)
        OnArticleList(Sub(page, view)
                          For Each code In {"MAG01", "MAG02"}
                              view.FocusedRowHandle = Enumerable.Range(0, view.RowCount).First(Function(i) CType(view.GetRow(i), articolo).idArticolo = code)
                              page.GetTopPanel().FourthButton.PerformClick()
                          Next
                      End Sub, asked)
        Assert.Equal({ResourceStringResolver.GetString(358733451), ResourceStringResolver.GetString(358732821)}, asked)
        Using uow As New UnitOfWork()
            Assert.Equal("MAG01", Assert.Single(New XPCollection(Of articolo)(uow)).idArticolo)
        End Using
    End Sub

    ' Articles mass edit (the list's bar button, on the filtered rows): a new list price puts the article without a VAT code in
    ' the error list and the others in the preview, and is saved, with a log of the run, once confirmed.
    <Fact>
    Public Sub MassEditSavesTheNewPriceOfTheFilteredArticles()
        UseFreshStore()
        Using uow As New UnitOfWork()
            StoredArticle(uow, "MAG01", 0D)
            StoredArticle(uow, "PAN01", 0D).idCodiceIVA = Nothing
            uow.CommitChanges()
        End Using
        Dim errors, previewed As Integer
        OnArticleList(Sub(page, view)
                          OnDialog(Of ColumnSetupForm)(Sub(f)
                                                           OnDialog(Of MassEditErrorForm)(Sub(e)
                                                                                              errors = e.GridView1.RowCount
                                                                                              e.Close()
                                                                                          End Sub)
                                                           OnDialog(Of MassEditPreviewForm)(Sub(preview)
                                                                                                previewed = preview.GridView.RowCount
                                                                                                OnDialog(Of InputDialog)(Sub(d)
                                                                                                                             d.InputTextEdit.EditValue = "Listino 2026"
                                                                                                                             d.OkButton.PerformClick()
                                                                                                                         End Sub)
                                                                                                preview.ApplyButton.PerformClick()
                                                                                            End Sub)
                                                           f.ImageCombo1.EditValue = 1
                                                           f.Spin2.EditValue = 25D
                                                           f._buttonFirst.PerformClick()
                                                       End Sub)
                          page.PrintButton.PerformClick()
                      End Sub, New List(Of String))
        Assert.Equal((1, 1), (errors, previewed))
        Using uow As New UnitOfWork()
            Assert.Equal(30.5D, New XPCollection(Of articolo)(uow).Single(Function(a) a.idArticolo = "MAG01").listinoVenditaIvato)
            Assert.Equal("Listino 2026", Assert.Single(New XPCollection(Of bulkEditOp)(uow)).descrizione)
            Assert.Single(New XPCollection(Of bulkEditLog)(uow))
        End Using
    End Sub

    ' Barcodes page: a barcode typed for the article picked is saved and listed, one left empty is refused (its window stays
    ' open), the list prints its rows, and the focused barcode is deleted on Yes.
    <Fact>
    Public Sub BarcodesAreAddedForThePickedArticlePrintedAndDeleted()
        UseFreshStore()
        ' As Startup does before the main window: the price tag layouts a new barcode is checked against.
        GetType(Startup).GetMethod("LoadConfigFiles", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Static).Invoke(Nothing, Nothing)
        Using uow As New UnitOfWork()
            StoredArticle(uow, "MAG01", 0D)
            uow.CommitChanges()
        End Using
        Dim blankRefused As Boolean, printed As String() = Nothing
        Using host As New Form(), page As New BarcodeForm With {.Dock = DockStyle.Fill}
            host.Controls.Add(page)
            host.Show()
            Application.DoEvents()
            For Each code In {"8001234567897", ""}
                OnDialog(Of BarcodeEditForm)(Sub(f)
                                                 f.ArticleLookUp.ItemIndex = 0
                                                 f.ArticleLookUp.DoValidate()
                                                 EditWindowFieldsTests.Typed(f.CodeEdit, code)
                                                 f.ConfirmDialog()
                                                 If f.DialogResult = DialogResult.None Then
                                                     blankRefused = True
                                                     f.CancelDialog()
                                                 End If
                                             End Sub)
                page.GetTopPanel().FirstButton.PerformClick()
            Next
            Assert.Equal(1, page.BarcodeView.RowCount)
            page.GetTopPanel().FlyoutContent.btn_Info.PerformClick()
            Using preview = Application.OpenForms.OfType(Of DevExpress.XtraPrinting.Preview.PrintPreviewRibbonFormEx)().Single()
                printed = preview.Controls.OfType(Of TextBox)().Single().Lines
            End Using
            page.BarcodeView.FocusedRowHandle = 0
            Using AnswerMessages()
                page.GetTopPanel().FourthButton.PerformClick()
            End Using
        End Using
        Assert.True(blankRefused)
        Assert.Contains("MAG01", printed.Last())
        Using uow As New UnitOfWork()
            Assert.Empty(New XPCollection(Of CodiciABarre)(uow))
        End Using
    End Sub

    ' Barcodes page (New): the article chosen in the article window that F8 opens from the barcode window (it hands on the
    ' article's key) is the new barcode's; the barcode is saved with the code typed and listed right after OK.
    <Fact>
    Public Sub BarcodeIsSavedForTheArticleChosenWithF8()
        UseFreshStore()
        GetType(Startup).GetMethod("LoadConfigFiles", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Static).Invoke(Nothing, Nothing)
        Using uow As New UnitOfWork()
            StoredArticle(uow, "MAG01", 0D)
            StoredArticle(uow, "MAG02", 0D)
            uow.CommitChanges()
        End Using
        Using host As New Form(), page As New BarcodeForm With {.Dock = DockStyle.Fill}
            host.Controls.Add(page)
            host.Show()
            OnDialog(Of BarcodeEditForm)(Sub(f)
                                             OnDialog(Of ArticleSelectionForm2)(Sub(pick)
                                                                                    pick.GridView.FocusedRowHandle = Enumerable.Range(0, pick.GridView.RowCount).Single(Function(i) CType(pick.GridView.GetRow(i), articolo).idArticolo = "MAG02")
                                                                                    pick.OkButton.PerformClick()
                                                                                End Sub)
                                             GetType(Control).GetMethod("OnKeyDown", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(f, {New KeyEventArgs(Keys.F8)})
                                             EditWindowFieldsTests.Typed(f.CodeEdit, "8001234567897")
                                             f.ConfirmDialog()
                                             If f.DialogResult = DialogResult.None Then f.CancelDialog()
                                         End Sub)
            Using AnswerMessages()
                page.GetTopPanel().FirstButton.PerformClick()
            End Using
            Assert.Equal("MAG02", Assert.Single(Enumerable.Range(0, page.BarcodeView.RowCount).Select(Function(i) CType(page.BarcodeView.GetRow(i), CodiciABarre).idArticolo.idArticolo)))
        End Using
        Using uow As New UnitOfWork()
            Dim barcode = Assert.Single(New XPCollection(Of CodiciABarre)(uow))
            Assert.Equal({"8001234567897", "MAG02"}, {barcode.codiceABarre, barcode.idArticolo.idArticolo})
        End Using
    End Sub

    ' Barcodes page (New): the article code typed into the barcode window's article box finds that article; the barcode is
    ' saved for it.
    <Fact>
    Public Sub BarcodeIsSavedForTheArticleCodeTyped()
        UseFreshStore()
        GetType(Startup).GetMethod("LoadConfigFiles", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Static).Invoke(Nothing, Nothing)
        Using uow As New UnitOfWork()
            StoredArticle(uow, "MAG01", 0D)
            StoredArticle(uow, "MAG02", 0D)
            uow.CommitChanges()
        End Using
        Using host As New Form(), page As New BarcodeForm With {.Dock = DockStyle.Fill}
            host.Controls.Add(page)
            host.Show()
            OnDialog(Of BarcodeEditForm)(Sub(f)
                                             f.ArticleLookUp.Text = "MAG02"
                                             EditWindowFieldsTests.Typed(f.CodeEdit, "8001234567897")
                                             f.ConfirmDialog()
                                             If f.DialogResult = DialogResult.None Then f.CancelDialog()
                                         End Sub)
            Using AnswerMessages()
                page.GetTopPanel().FirstButton.PerformClick()
            End Using
        End Using
        Using uow As New UnitOfWork()
            Assert.Equal("MAG02", Assert.Single(New XPCollection(Of CodiciABarre)(uow)).idArticolo.idArticolo)
        End Using
    End Sub

    ' Articles with variants (article list): the window opens on the chosen saved article and shows its code and description.
    <Fact>
    Public Sub ArticleVariantWindowShowsTheChosenArticle()
        UseFreshStore()
        Dim id As Guid
        Using uow As New UnitOfWork()
            Dim a As New articolo(uow) With {.idArticolo = "MAG01", .descrizione = "Maglia"}
            a.Save()
            uow.CommitChanges()
            id = a.gid
        End Using
        Using uow As New UnitOfWork()
            Using f As New ArticleVariantForm(uow.GetObjectByKey(Of articolo)(id))
                Assert.Equal("MAG01", f.ArticleIdEdit.Text)
                Assert.Equal("Maglia", f.DescriptionEdit.Text)
            End Using
        End Using
    End Sub

    ' Article list (main window page): text typed in the search box becomes, after the box's delay, the find filter of the
    ' grid the page joins it to.
    <Fact>
    Public Sub ArticleListSearchBoxSetsTheGridsFindFilter()
        UseFreshStore()
        Using host As New Form(), page As New ArticleListForm With {.Dock = DockStyle.Fill}
            host.Controls.Add(page)
            host.Show()
            Application.DoEvents()
            Dim box = page.GetTopPanel().GetSearchCombo()
            box.MaskBox.Focus()
            box.MaskBox.Text = "maglia"
            Dim until = Date.Now.AddMilliseconds(box.Properties.FindDelay + 500)
            While Date.Now < until AndAlso page.GetMainGridView().FindFilterText = ""
                Application.DoEvents()
                Threading.Thread.Sleep(20)
            End While
            Assert.Equal("maglia", page.GetMainGridView().FindFilterText)
        End Using
    End Sub

End Class
