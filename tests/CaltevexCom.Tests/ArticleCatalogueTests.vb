' Catalogue tables: a season typed in its edit window, confirmed as the user does; the VAT codes, sizes, categories,
' departments and statistical groups pages, each as the main window shows it, with the jobs of their toolbars.

Public Class ArticleCatalogueTests

    ' Seasons CRUD+: the season window refuses a blank name, then saves the new season on confirm.
    <Fact>
    Public Sub NewSeasonNeedsANameAndIsSavedOnConfirm()
        UseFreshStore()
        Dim openAfterBlank As Boolean
        Using uow As New UnitOfWork()
            Using f As New SeasonForm(New stagione(uow), Nothing)
                OnDialog(Of SeasonForm)(Sub(d)
                                            d.ConfirmDialog()
                                            openAfterBlank = d.Visible AndAlso d.DialogResult = DialogResult.None
                                            d.NameEdit.EditValue = "Estate 2026"
                                            d.ConfirmDialog()
                                        End Sub)
                Assert.Equal(DialogResult.OK, f.ShowDialog())
            End Using
            uow.CommitChanges()
        End Using
        Assert.True(openAfterBlank)
        Using uow As New UnitOfWork()
            Dim s = Assert.Single(New XPCollection(Of stagione)(uow))
            Assert.Equal("Estate 2026", s.descrizione)
            Assert.NotEqual(Guid.Empty, s.gid)
        End Using
    End Sub

    ' The page as the main window shows it for its tile, in a window of its own.
    Private Shared Sub OnPage(page As PageHostControl, job As Action(Of SearchToolbarControl))
        Using host As New Form(), shown = page
            page.Dock = DockStyle.Fill
            host.Controls.Add(page)
            host.Show()
            Application.DoEvents()
            job(page.GetTopPanel())
        End Using
    End Sub

    ' VAT codes page (Edit): the focused code opens in its window; the description typed is saved on OK, and an edit cancelled
    ' afterwards changes nothing.
    <Fact>
    Public Sub VatCodeEditedFromThePageIsSavedAndACancelledEditIsNot()
        UseFreshStore()
        Using uow As New UnitOfWork()
            Dim vat As New codiciIVA(uow) With {.gid = Guid.NewGuid, .IdIva = 22, .Percentuale = 22D, .descrizione = "Ordinaria"}
            uow.CommitChanges()
        End Using
        OnPage(New VatCodeForm(), Sub(bar)
                                      OnDialog(Of VatCodeEditForm)(Sub(f)
                                                                       EditWindowFieldsTests.Typed(f.CaptionEdit, "Aliquota ordinaria")
                                                                       f.ConfirmDialog()
                                                                   End Sub)
                                      bar.ThirdButton.PerformClick()
                                      OnDialog(Of VatCodeEditForm)(Sub(f)
                                                                       EditWindowFieldsTests.Typed(f.CaptionEdit, "Altra")
                                                                       f.CancelDialog()
                                                                   End Sub)
                                      bar.ThirdButton.PerformClick()
                                  End Sub)
        Using uow As New UnitOfWork()
            Assert.Equal("Aliquota ordinaria", Assert.Single(New XPCollection(Of codiciIVA)(uow)).descrizione)
        End Using
    End Sub

    ' Sizes page (New), behind its demo limit (the size window the New button opens once the count of sizes allows it, saved
    ' through the page): the size typed under the size system picked is saved; an edit of a stored size cancelled on the page
    ' before it is not saved with it.
    <Fact>
    Public Sub NewSizeIsSavedBehindTheDemoLimit()
        UseFreshStore()
        Using uow As New UnitOfWork()
            Dim sizes As New tgSistema(uow) With {.gid = Guid.NewGuid, .descrizione = "EU"}
            Dim stored As New taglia(uow) With {.gid = Guid.NewGuid, .descrizione = "XL", .sistema = sizes}
            uow.CommitChanges()
        End Using
        Using answers = AnswerMessages()
            Dim page As New SizeForm()
            OnPage(page, Sub(bar)
                             OnDialog(Of SizeEditForm)(Sub(d)
                                                           EditWindowFieldsTests.Typed(d.CodeEdit, "L")
                                                           d.CancelDialog()
                                                       End Sub)
                             bar.ThirdButton.PerformClick()
                             Using f As New SizeEditForm(New taglia(page.GetDataSession()) With {.gid = Guid.Empty}, AddressOf page.TrySave, Nothing)
                                 OnDialog(Of SizeEditForm)(Sub(d)
                                                               EditWindowFieldsTests.Typed(d.CodeEdit, "M")
                                                               d.ParentLookUp.ItemIndex = 0
                                                               d.ParentLookUp.DoValidate()
                                                               d.ConfirmDialog()
                                                           End Sub)
                                 Assert.Equal(DialogResult.OK, f.ShowDialog())
                             End Using
                         End Sub)
        End Using
        Using uow As New UnitOfWork()
            Dim sizes = New XPCollection(Of taglia)(uow).OrderBy(Function(t) t.descrizione).ToList()
            Assert.Equal({"M", "XL"}, sizes.Select(Function(t) t.descrizione))
            Assert.Equal("EU", sizes(0).sistema.descrizione)
        End Using
    End Sub

    ' Sizes page, demo edition: the count of sizes is a hidden expression with no value, and a failed count refuses as the page
    ' says: it opens with its message and its New button off, and New then opens no window and saves nothing.
    <Fact>
    Public Sub DemoEditionRefusesNewSizes()
        UseFreshStore()
        Dim page As SizeForm = Nothing
        Dim refused = DialogsDuring(Sub() page = New SizeForm())
        Assert.Contains(ResourceStringResolver.GetString(359035549), Assert.Single(refused))
        OnPage(page, Sub(bar)
                         Assert.Empty(DialogsDuring(Sub() bar.FirstButton.PerformClick()))
                     End Sub)
        Using uow As New UnitOfWork()
            Assert.Empty(New XPCollection(Of taglia)(uow))
        End Using
    End Sub

    ' Merchandise categories and departments pages (New): the code and description typed in their windows are saved.
    <Fact>
    Public Sub NewCategoryAndDepartmentKeepTheTypedCodeAndDescription()
        UseFreshStore()
        OnPage(New MerceologicheListForm(), Sub(bar)
                                                OnDialog(Of CategoryEditForm)(Sub(f)
                                                                                  EditWindowFieldsTests.Typed(f.CodeEdit, "7")
                                                                                  EditWindowFieldsTests.Typed(f.DescriptionEdit, "Maglieria")
                                                                                  f.ConfirmDialog()
                                                                              End Sub)
                                                bar.FirstButton.PerformClick()
                                            End Sub)
        OnPage(New DepartmentsForm(), Sub(bar)
                                          OnDialog(Of DepartmentForm)(Sub(f)
                                                                          EditWindowFieldsTests.Typed(f.NameEdit, "2")
                                                                          EditWindowFieldsTests.Typed(f.DescriptionEdit, "Reparto due")
                                                                          f.ConfirmDialog()
                                                                      End Sub)
                                          bar.FirstButton.PerformClick()
                                      End Sub)
        Using uow As New UnitOfWork()
            Dim category = Assert.Single(New XPCollection(Of Merceologiche)(uow))
            Assert.Equal((7, "Maglieria"), (category.idMerceologica, category.descrizione))
            Dim department = Assert.Single(New XPCollection(Of Dipartimenti)(uow))
            Assert.Equal((2, "Reparto due"), (department.idDipartimento, department.descrizione))
        End Using
    End Sub

    ' Statistical groups page (New, Edit): the code typed in the group's window is saved and the group is in the page's list
    ' right after OK; an edit cancelled then is not saved by the next new group.
    <Fact>
    Public Sub NewStatisticalGroupIsSavedAndListed()
        UseFreshStore()
        Dim listed As New List(Of String)
        Dim page As New StatisticalGroupForm()
        OnPage(page, Sub(bar)
                         OnDialog(Of StatisticGroupForm)(Sub(f)
                                                             EditWindowFieldsTests.Typed(f.NameEdit, "G1")
                                                             f.ConfirmDialog()
                                                         End Sub)
                         bar.FirstButton.PerformClick()
                         listed.AddRange(Enumerable.Range(0, page.GridView.RowCount).Select(Function(i) CType(page.GridView.GetRow(i), gruppoStatistico).codice))
                         page.GridView.FocusedRowHandle = 0
                         OnDialog(Of StatisticGroupForm)(Sub(f)
                                                             EditWindowFieldsTests.Typed(f.NameEdit, "G9")
                                                             f.CancelDialog()
                                                         End Sub)
                         bar.ThirdButton.PerformClick()
                         OnDialog(Of StatisticGroupForm)(Sub(f)
                                                             EditWindowFieldsTests.Typed(f.NameEdit, "G2")
                                                             f.ConfirmDialog()
                                                         End Sub)
                         bar.FirstButton.PerformClick()
                     End Sub)
        Assert.Equal({"G1"}, listed)
        Using uow As New UnitOfWork()
            Assert.Equal({"G1", "G2"}, New XPCollection(Of gruppoStatistico)(uow).Select(Function(g) g.codice).OrderBy(Function(c) c))
        End Using
    End Sub

    ' Families page (New, Edit): the name and prices typed, the VAT code, producer, category and department picked and a web
    ' attribute added in the family window are saved with the family; an edit saves the name typed.
    <Fact>
    Public Sub FamilyKeepsWhatIsTypedAndPickedInItsWindow()
        UseFreshStore()
        Using uow As New UnitOfWork()
            Dim vat As New codiciIVA(uow) With {.gid = Guid.NewGuid, .IdIva = 22, .Percentuale = 22D}
            Dim producer As New produttori(uow) With {.gid = Guid.NewGuid, .codiceAlfa = "AB", .descrizione = "Tessiture"}
            Dim category As New Merceologiche(uow) With {.gid = Guid.NewGuid, .idMerceologica = 7, .descrizione = "Maglieria"}
            Dim department As New Dipartimenti(uow) With {.gid = Guid.NewGuid, .idDipartimento = 1, .descrizione = "Reparto"}
            uow.CommitChanges()
        End Using
        Dim page As New FamilyForm()
        OnPage(page, Sub(bar)
                         OnDialog(Of ArticleWebEditor)(Sub(f)
                                                           EditWindowFieldsTests.Typed(CType(f.firstPanelItem.Control, DevExpress.XtraEditors.TextEdit), "Maglie")
                                                           For Each lookup In {f.LkpCodiceIvaVendita, f.lkp_IdProduttore, f.lkp_IdMerceologica, f.txt_newDipartimento}
                                                               lookup.ItemIndex = 0
                                                               lookup.DoValidate()
                                                           Next
                                                           EditWindowFieldsTests.Typed(f.txtPrezzoListinoNonIvato, 30D)
                                                           OnDialog(Of FaxEntryDialog)(Sub(d)
                                                                                           d.FirstTextEdit.EditValue = "Materiale"
                                                                                           d.SecondTextEdit.EditValue = "Cotone"
                                                                                           d.OkButton.PerformClick()
                                                                                       End Sub)
                                                           AllControls(f).OfType(Of DevExpress.XtraEditors.SimpleButton)().Single(Function(b) b.Name = "AddAttribute").PerformClick()
                                                           f.ConfirmDialog()
                                                       End Sub)
                         bar.FirstButton.PerformClick()
                         page.FamilyView.FocusedRowHandle = 0
                         OnDialog(Of ArticleWebEditor)(Sub(f)
                                                           EditWindowFieldsTests.Typed(CType(f.firstPanelItem.Control, DevExpress.XtraEditors.TextEdit), "Maglie uomo")
                                                           f.ConfirmDialog()
                                                       End Sub)
                         bar.ThirdButton.PerformClick()
                     End Sub)
        Using uow As New UnitOfWork()
            Dim family = Assert.Single(New XPCollection(Of famiglia)(uow))
            Assert.Equal(("Maglie uomo", 30D), (family.descrizione, family.listinoVendita))
            Assert.Equal((22D, "AB", 7, 1), (family.idCodiceIVA.Percentuale, family.idProduttore.codiceAlfa, family.idMerceologica.idMerceologica, family.idDipartimento.idDipartimento))
            Assert.Contains("""Cotone""", family.attributiNonVariabili)
        End Using
    End Sub

    ' Price lists page (New, Duplicate, Delete), with the licence's price-list feature the toolbar's buttons stand for: the name
    ' typed is the list's name, a duplicate copies the list's prices, and a deleted list takes its prices with it.
    <Fact>
    Public Sub PriceListIsNamedAsTypedDuplicatedWithItsPricesAndDeleted()
        UseFreshStore()
        Using uow As New UnitOfWork()
            Dim vat As New codiciIVA(uow) With {.gid = Guid.NewGuid, .IdIva = 22, .Percentuale = 22D}
            Dim a As New articolo(uow) With {.gid = Guid.NewGuid, .idArticolo = "MAG01", .idCodiceIVA = vat}
            uow.CommitChanges()
        End Using
        Dim main = Startup.GetMainForm()
        Startup.SetMainForm(New MainForm2())
        Try
            Using AnswerMessages()
                Dim page As New PriceListForm()
                OnPage(page, Sub(bar)
                                 bar.SetFirstButtonEnabled(True)
                                 bar.SetSeventhButtonEnabled(True)
                                 OnDialog(Of ListinoEditForm)(Sub(f)
                                                                  EditWindowFieldsTests.Typed(f.NameEdit, "Ingrosso")
                                                                  f.ConfirmDialog()
                                                              End Sub)
                                 bar.FirstButton.PerformClick()
                                 Using uow As New UnitOfWork()
                                     PriceListArticleFactory.AddPriceListArticle(Assert.Single(New XPCollection(Of listino)(uow)), New XPCollection(Of articolo)(uow).Single(), 12.2D, Nothing, Nothing)
                                     uow.CommitChanges()
                                 End Using
                                 page.GridView.FocusedRowHandle = 0
                                 OnDialog(Of ListinoEditForm)(Sub(f)
                                                                  EditWindowFieldsTests.Typed(f.NameEdit, "Grossisti")
                                                                  f.ConfirmDialog()
                                                              End Sub)
                                 bar.SecondButton.PerformClick()
                                 page.GridView.FocusedRowHandle = Enumerable.Range(0, 2).First(Function(i) CType(page.GridView.GetRow(i), listino).descrizione = "Ingrosso")
                                 bar.FourthButton.PerformClick()
                             End Sub)
            End Using
        Finally
            Startup.SetMainForm(main)
        End Try
        Using uow As New UnitOfWork()
            Dim list = Assert.Single(New XPCollection(Of listino)(uow))
            Assert.Equal("Grossisti", list.descrizione)
            Assert.Equal(12.2D, Assert.Single(New XPCollection(Of listinoArticolo)(uow)).ivato)
        End Using
    End Sub

    ' Price lists page (Edit, the prices button) under the main window: the name typed in the edit window is saved, and the prices
    ' button opens the main window's prices page on the focused list, listing that list's prices only, where the focused price is
    ' deleted on Yes.
    <Fact>
    Public Sub PriceListIsEditedAndItsPricesOpenedWhereOneIsDeleted()
        UseFreshStore()
        Using uow As New UnitOfWork()
            Dim vat As New codiciIVA(uow) With {.gid = Guid.NewGuid, .IdIva = 22, .Percentuale = 22D}
            For Each name In {"Ingrosso", "Dettaglio"}
                Dim list As New listino(uow) With {.gid = Guid.NewGuid, .descrizione = name}
                For Each code In If(name = "Ingrosso", {"MAG01", "MAG02"}, {"MAG03"})
                    PriceListArticleFactory.AddPriceListArticle(list, New articolo(uow) With {.gid = Guid.NewGuid, .idArticolo = code, .idCodiceIVA = vat}, 12.2D, Nothing, Nothing)
                Next
            Next
            uow.CommitChanges()
        End Using
        Dim listed As String() = Nothing
        Using main = UseMainWindow(), answers = AnswerMessages()
            Dim page As New PriceListForm()
            OnPage(page, Sub(bar)
                             bar.SetThirdButtonEnabled(True)
                             page.GridView.FocusedRowHandle = Enumerable.Range(0, 2).First(Function(i) CType(page.GridView.GetRow(i), listino).descrizione = "Ingrosso")
                             OnDialog(Of ListinoEditForm)(Sub(f)
                                                              EditWindowFieldsTests.Typed(f.NameEdit, "Ingrosso 2026")
                                                              f.ConfirmDialog()
                                                          End Sub)
                             bar.ThirdButton.PerformClick()
                             bar.FifthButton.PerformClick()
                         End Sub)
            Dim prices = CType(Startup.GetMainForm().GetWindowsUIView().ActiveDocument.Control, PriceListArticleForm2)
            listed = Enumerable.Range(0, prices.ArticleView.RowCount).Select(Function(i) CType(prices.ArticleView.GetRow(i), listinoArticolo).idArticolo.idArticolo).OrderBy(Function(c) c).ToArray()
            prices.ArticleView.FocusedRowHandle = 0
            prices.GetTopPanel().SetSeventhButtonEnabled(True)
            prices.GetTopPanel().FourthButton.PerformClick()
        End Using
        Assert.Equal({"MAG01", "MAG02"}, listed)
        Using uow As New UnitOfWork()
            Assert.Equal({"Dettaglio", "Ingrosso 2026"}, New XPCollection(Of listino)(uow).Select(Function(l) l.descrizione).OrderBy(Function(d) d))
            Assert.Equal(2, New XPCollection(Of listinoArticolo)(uow).Count)
        End Using
    End Sub

    ' Discount rules page (Delete), with the licence's price-list feature the toolbar's buttons stand for: the focused producer's
    ' discount on a category is deleted on Yes, the other rule kept. (A new or edited rule takes its producer, category and
    ' percentages through its window's bindings, whose names are hidden texts.)
    <Fact>
    Public Sub DiscountRuleIsDeletedFromItsPage()
        UseFreshStore()
        Using uow As New UnitOfWork()
            For Each code In {"AB", "CD"}
                Dim rule As New sconto(uow) With {.gid = Guid.NewGuid, .sconto1 = 10, .produttore = New produttori(uow) With {.gid = Guid.NewGuid, .codiceAlfa = code, .descrizione = code},
                    .merceologica = New Merceologiche(uow) With {.gid = Guid.NewGuid, .idMerceologica = 7, .descrizione = "Maglieria"}}
            Next
            uow.CommitChanges()
        End Using
        Using answers = AnswerMessages()
            Dim page As New DiscountForm2()
            OnPage(page, Sub(bar)
                             bar.SetSeventhButtonEnabled(True)
                             page.GridView.FocusedRowHandle = Enumerable.Range(0, 2).First(Function(i) CType(page.GridView.GetRow(i), sconto).produttore.codiceAlfa = "AB")
                             bar.FourthButton.PerformClick()
                         End Sub)
        End Using
        Using uow As New UnitOfWork()
            Assert.Equal("CD", Assert.Single(New XPCollection(Of sconto)(uow)).produttore.codiceAlfa)
        End Using
    End Sub

    ' Web categories page (New, Edit): a category gets the name typed and a slug made from it, a second one the first as the parent
    ' picked, and an edit saves the name typed.
    <Fact>
    Public Sub WebCategoriesAreNamedAsTypedUnderTheParentPicked()
        UseFreshStore()
        Dim page As New CategoryManagerForm()
        OnPage(page, Sub(bar)
                         For Each name In {"Uomo", "Maglie"}
                             OnDialog(Of CategoryEditForm2)(Sub(f)
                                                                EditWindowFieldsTests.Typed(f.TitleEdit, name)
                                                                If name = "Maglie" Then
                                                                    f.ParentLookup.ItemIndex = 0
                                                                    f.ParentLookup.DoValidate()
                                                                End If
                                                                f.ConfirmDialog()
                                                            End Sub)
                             bar.FirstButton.PerformClick()
                         Next
                         page.MainView.FocusedRowHandle = Enumerable.Range(0, 2).First(Function(i) CType(page.MainView.GetRow(i), categoriaWeb).descrizione = "Uomo")
                         OnDialog(Of CategoryEditForm2)(Sub(f)
                                                            EditWindowFieldsTests.Typed(f.TitleEdit, "Uomo e ragazzo")
                                                            f.ConfirmDialog()
                                                        End Sub)
                         bar.ThirdButton.PerformClick()
                     End Sub)
        Using uow As New UnitOfWork()
            Dim categories = New XPCollection(Of categoriaWeb)(uow).ToDictionary(Function(c) c.slug)
            Assert.Equal({"maglie", "uomo"}, categories.Keys.OrderBy(Function(k) k))
            Assert.Equal("Uomo e ragazzo", categories("uomo").descrizione)
            Assert.Equal(categories("uomo").gid, categories("maglie").reparto)
        End Using
    End Sub

    ' Cups page (Edit, New): an edit cancelled in the cup window changes nothing, not even once a new cup is then saved.
    <Fact>
    Public Sub CancelledCupEditIsNotSavedWithTheNextNewCup()
        UseFreshStore()
        Using uow As New UnitOfWork()
            Dim cup As New coppa(uow) With {.gid = Guid.NewGuid, .descrizione = "Coppa A"}
            uow.CommitChanges()
        End Using
        OnPage(New RecordListForm(), Sub(bar)
                                         OnDialog(Of CoppaEditForm)(Sub(f)
                                                                        EditWindowFieldsTests.Typed(f.tbGiri, "Altra")
                                                                        f.CancelDialog()
                                                                    End Sub)
                                         bar.ThirdButton.PerformClick()
                                         OnDialog(Of CoppaEditForm)(Sub(f)
                                                                        EditWindowFieldsTests.Typed(f.tbGiri, "Coppa B")
                                                                        f.ConfirmDialog()
                                                                    End Sub)
                                         bar.FirstButton.PerformClick()
                                     End Sub)
        Using uow As New UnitOfWork()
            Assert.Equal({"Coppa A", "Coppa B"}, New XPCollection(Of coppa)(uow).Select(Function(c) c.descrizione).OrderBy(Function(d) d))
        End Using
    End Sub

    ' Web categories page (New): the picture browsed for in the category window is kept with the new category.
    <Fact>
    Public Sub WebCategoryKeepsThePictureBrowsedForIt()
        UseFreshStore()
        Dim picture = NewPicture()
        OnPage(New CategoryManagerForm(), Sub(bar)
                                              OnDialog(Of CategoryEditForm2)(Sub(f)
                                                                                 EditWindowFieldsTests.Typed(f.TitleEdit, "Uomo")
                                                                                 ChooseFile(picture)
                                                                                 f.BrowseButton.PerformClick()
                                                                                 f.ConfirmDialog()
                                                                             End Sub)
                                              bar.FirstButton.PerformClick()
                                          End Sub)
        IO.File.Delete(picture)
        Using uow As New UnitOfWork()
            Assert.Equal(IO.Path.GetFileName(picture), Assert.Single(New XPCollection(Of categoriaWeb)(uow)).imageFileName)
        End Using
    End Sub

    ' Families page (Edit): the picture browsed for in the family window becomes the family's thumbnail.
    <Fact>
    Public Sub FamilyKeepsThePictureBrowsedInItsWindow()
        UseFreshStore()
        Using uow As New UnitOfWork()
            Dim family As New famiglia(uow) With {.gid = Guid.NewGuid, .descrizione = "Maglie"}
            uow.CommitChanges()
        End Using
        Dim picture = NewPicture()
        Dim page As New FamilyForm()
        OnPage(page, Sub(bar)
                         page.FamilyView.FocusedRowHandle = 0
                         OnDialog(Of ArticleWebEditor)(Sub(f)
                                                           ChooseFile(picture)
                                                           AllControls(f).OfType(Of DevExpress.XtraEditors.SimpleButton)().Single(Function(b) b.Name = "ImageBrowse").PerformClick()
                                                           f.ConfirmDialog()
                                                       End Sub)
                         bar.ThirdButton.PerformClick()
                     End Sub)
        IO.File.Delete(picture)
        Using uow As New UnitOfWork()
            Assert.NotNull(Assert.Single(New XPCollection(Of famiglia)(uow)).imgThumb)
        End Using
    End Sub

    ' Families page (go to the product): the variant window opens on the article focused in the family's article list; for a
    ' family with no articles it says so and does not open.
    <Fact>
    Public Sub FamilyOpensTheVariantWindowOnTheFocusedArticle()
        UseFreshStore()
        Using uow As New UnitOfWork()
            Dim family As New famiglia(uow) With {.gid = Guid.NewGuid, .descrizione = "Maglie"}
            Dim article As New articolo(uow) With {.gid = Guid.NewGuid, .idArticolo = "MAG1", .descrizione = "Maglia", .famiglia = family}
            Dim empty As New famiglia(uow) With {.gid = Guid.NewGuid, .descrizione = "Vuota"}
            uow.CommitChanges()
        End Using
        Dim opened As String = Nothing
        Dim page As New FamilyForm()
        Using main = UseMainWindow(), answers = AnswerMessages()
            OnPage(page, Sub(bar)
                             page.FamilyView.FocusedRowHandle = Enumerable.Range(0, 2).First(Function(i) CType(page.FamilyView.GetRow(i), famiglia).descrizione = "Vuota")
                             bar.FifthButton.PerformClick()
                             page.FamilyView.FocusedRowHandle = Enumerable.Range(0, 2).First(Function(i) CType(page.FamilyView.GetRow(i), famiglia).descrizione = "Maglie")
                             OnDialog(Of ArticleVariantForm)(Sub(f)
                                                                 opened = f.ArticleIdEdit.Text
                                                                 f.DialogResult = DialogResult.Cancel
                                                             End Sub)
                             bar.FifthButton.PerformClick()
                         End Sub)
        End Using
        Assert.Equal("MAG1", opened)
    End Sub

    ' A small .png in the temp folder, for a window's picture browse.
    Private Shared Function NewPicture() As String
        Dim picture = IO.Path.Combine(IO.Path.GetTempPath(), Guid.NewGuid().ToString() & ".png")
        Using b As New Drawing.Bitmap(8, 8)
            b.Save(picture, Drawing.Imaging.ImageFormat.Png)
        End Using
        Return picture
    End Function

    Private Shared Function AllControls(c As Control) As IEnumerable(Of Control)
        Return c.Controls.Cast(Of Control)().SelectMany(Function(k) {k}.Concat(AllControls(k)))
    End Function

    ' Prices page of a price list (the prices button, the edit switch off): a price marked preferred shows a ticked box in
    ' its Preferito column, and the box unticked there is saved.
    <Fact>
    Public Sub PreferredPriceShowsTickedAndIsUntickedOnThePricesPage()
        Dim linkGid = OnePriceInAList()
        Using main = UseMainWindow(), answers = AnswerMessages()
            Dim prices = PricesPageOfTheFocusedList()
            Dim table = AllControls(prices.ArticleGrid).OfType(Of DataGridView)().First()
            Dim cell = TryCast(table.Rows(0).Cells(table.Columns.Cast(Of DataGridViewColumn)().First(Function(c) c.Tag Is prices.DepartmentColumn).Index), DataGridViewCheckBoxCell)
            Assert.Equal(True, cell?.FormattedValue)
            table.CurrentCell = cell
            table.BeginEdit(False)
            cell.EditingCellFormattedValue = False
            table.EndEdit()
        End Using
        Using uow As New UnitOfWork()
            Assert.False(uow.GetObjectByKey(Of listinoArticolo)(linkGid).articoloPreferito)
        End Using
    End Sub

    ' Prices page: a cell value that changes while no price row is focused (as in the filter row) is left alone.
    <Fact>
    Public Sub PricesPageLeavesAChangeWithNoFocusedRowAlone()
        OnePriceInAList()
        Using main = UseMainWindow(), answers = AnswerMessages()
            Dim prices = PricesPageOfTheFocusedList()
            prices.ArticleView.FocusedRowHandle = DevExpress.XtraGrid.GridControl.InvalidRowHandle
            Assert.Null(Record.Exception(Sub() prices.ArticleView.SetRowCellValue(0, prices.TotalColumn, 5D)))
        End Using
    End Sub

    Private Shared Function OnePriceInAList() As Guid
        UseFreshStore()
        Using uow As New UnitOfWork()
            Dim list As New listino(uow) With {.gid = Guid.NewGuid, .descrizione = "Ingrosso"}
            Dim link As New listinoArticolo(uow) With {.gid = Guid.NewGuid, .idListino = list, .idArticolo = New articolo(uow) With {.gid = Guid.NewGuid, .idArticolo = "MAG01"}, .articoloPreferito = True}
            uow.CommitChanges()
            Return link.gid
        End Using
    End Function

    Private Shared Function PricesPageOfTheFocusedList() As PriceListArticleForm2
        OnPage(New PriceListForm(), Sub(bar) bar.FifthButton.PerformClick())
        Dim prices = CType(Startup.GetMainForm().GetWindowsUIView().ActiveDocument.Control, PriceListArticleForm2)
        prices.GetTopPanel().CheckButton.Checked = False
        Return prices
    End Function

End Class
