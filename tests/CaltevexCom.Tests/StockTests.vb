' Stock: article locks, stock movements, extra loads and lots; the inventory tile makes the first inventory through its wizard, one producer's inventory takes its articles; the inventory page's count, print and new inventory; counts imported from an XML file.

Public Class StockTests

    ' Inventory tile, first inventory: the wizard (Next, Next, Finish) closes with OK and the inventory lists the stocked article.
    <Fact>
    Public Sub InventoryTileMakesTheFirstInventoryThroughItsWizard()
        UseFreshStore()
        Using uow As New UnitOfWork()
            Dim c As New Company(uow) With {.gid = Guid.NewGuid(), .dataCreazione = Now, .dataUltimaModifica = Now}
            Dim a As New articolo(uow) With {.gid = Guid.NewGuid(), .idArticolo = "A1", .movimentaMagazzino = True, .giacenza = 5D}
            uow.CommitChanges()
            Startup.SetCurrentCompany(c)
        End Using
        Dim main As New MainForm2()
        Startup.SetMainForm(main)
        ' The tile sits behind the licence's service flag; the test sets it, as its own call.
        GetType(MainForm2).GetField("ServiceRestricted", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).SetValue(main, False)
        Dim wizardButtons As EventHandler = Sub()
                                                Dim wizard = Application.OpenForms.OfType(Of ProducerWizardForm)().FirstOrDefault()
                                                If wizard Is Nothing OrElse Not wizard.Visible Then Return
                                                Dim w = wizard.WizardControl
                                                w.Controls.OfType(Of FlowLayoutPanel)().Single().Controls.OfType(Of Button)().Single(Function(b) b.Text = w.NextText OrElse b.Text = w.FinishText).PerformClick()
                                            End Sub
        AddHandler Application.Idle, wizardButtons
        Try
            main.Show()
            Application.DoEvents()
            AllButtons(main).Single(Function(b) b.Tag Is main.Tile88).PerformClick()
        Finally
            RemoveHandler Application.Idle, wizardButtons
            main.Hide()
        End Try
        Using uow As New UnitOfWork()
            Dim row = Assert.Single(New XPCollection(Of inventario)(uow))
            Assert.Equal("A1", row.idArticolo)
            Assert.Equal(5D, row.esi)
        End Using
    End Sub

    Private Shared Function AllButtons(c As Control) As IEnumerable(Of Button)
        Return c.Controls.OfType(Of Button)().Concat(c.Controls.Cast(Of Control)().SelectMany(AddressOf AllButtons))
    End Function

    ' An article of a new producer, with a barcode and an unprinted and a printed lot.
    Private Shared Function SaveArticle(code As String, barcode As String) As articolo
        Using uow As New UnitOfWork()
            Dim p As New produttori(uow) With {.gid = Guid.NewGuid(), .descrizione = code}
            Dim a As New articolo(uow) With {.gid = Guid.NewGuid(), .idArticolo = code, .descrizione = code, .idProduttore = p, .movimentaMagazzino = True, .carico = 5D}
            Dim b As New CodiciABarre(uow) With {.idArticolo = a, .codiceABarre = barcode}
            Dim l1 As New lotto(uow) With {.gid = Guid.NewGuid(), .idArticolo = a, .idLotto = code & "-L1"}
            Dim l2 As New lotto(uow) With {.gid = Guid.NewGuid(), .idArticolo = a, .idLotto = code & "-L2", .stampato = True}
            uow.CommitChanges()
            Return a
        End Using
    End Function

    ' Stock movement: a barcode typed in the article box picks the article it belongs to.
    <Fact>
    Public Sub StockMovementPicksTheArticleOfATypedBarcode()
        UseFreshStore()
        GetType(Startup).GetMethod("LoadConfigFiles", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Static).Invoke(Nothing, Nothing)
        SaveArticle("B1", "8000000000017")
        Dim art = SaveArticle("A1", "8000000000024")
        Using f As New StockMovementForm()
            DialogsDuring(Sub()
                              f.Show()
                              f.ArticleLookUp.Text = "8000000000024"
                              f.ArticleLookUp.DoValidate()
                          End Sub)
            Assert.Equal(art.gid, f.ArticleLookUp.EditValue)
        End Using
    End Sub

    ' Extra load page: the article scanned is loaded with the quantity typed (the movement logged; the stock itself moves by
    ' hidden SQL) and listed, while a quantity typed with a trailing minus (3-) loads nothing; the print button opens the
    ' label window for the loads; Delete (Yes) clears the list.
    <Fact>
    Public Sub ExtraLoadIsLoggedListedPrintedAndCleared()
        UseFreshStore()
        Dim art = SaveArticle("A1", "8000000000024")
        Using UseOwnSettings(IO.Path.Combine(IO.Path.GetTempPath(), "caltevex-extraload-" & Guid.NewGuid().ToString("N")))
            SettingsProvider.GetSettings().setValue(ResourceStringResolver.GetString(358682159), Guid.NewGuid().ToString(), ResourceStringResolver.GetString(358670069))
            Using host As New Form(), page As New ExtraLoadControl()
                host.Controls.Add(page)
                host.Show()
                page.ArticleLookUp.Text = "8000000000024"
                page.ArticleLookUp.DoValidate()
                page.QuantityEditor.Text = "3-"
                Using AnswerMessages()
                    page.AddButton.PerformClick()
                End Using
                Assert.Equal(0, page.ExtraLoads.Count)
                page.QuantityEditor.Text = "3"
                page.AddButton.PerformClick()
                Assert.Equal(1, page.ExtraLoads.Count)
                Assert.Contains(DialogsDuring(Sub() page.PrintButton.PerformClick()), Function(t) t.StartsWith("ArticlePrintForm"))
                Using AnswerMessages()
                    page.DeleteButton.PerformClick()
                End Using
                Assert.Equal(0, page.ExtraLoads.Count)
            End Using
        End Using
        Using uow As New UnitOfWork()
            Dim moved = Assert.Single(New XPCollection(Of logMov)(uow))
            Assert.Equal((3D, art.gid), (moved.qta, moved.articolo))
        End Using
    End Sub

    ' Lots page: it lists the lots already printed, with their lot code.
    <Fact>
    Public Sub LotsPageListsThePrintedLots()
        UseFreshStore()
        SaveArticle("A1", "8000000000024")
        Using page As New LotListControl()
            page.onActivate()
            Assert.Equal(1, page.GridView.RowCount)
            Assert.Equal("A1-L2", page.GridView.GetRowCellValue(0, page.LinkColumn))
        End Using
    End Sub

    ' Inventory for one producer: with the wizard's one-producer choice, as the inventory tile hands it on, the inventory rows are made for that producer's articles only.
    <Fact>
    Public Sub InventoryForAProducerTakesItsArticlesOnly()
        UseFreshStore()
        Startup.SetMainForm(New MainForm2())
        SaveArticle("B1", "8000000000017")
        Dim art = SaveArticle("A1", "8000000000024")
        Using wizard As New ProducerWizardForm()
            wizard.ChoiceGroup.SelectedIndex = 1
            wizard.ProducerLookUp.EditValue = art.idProduttore.gid
            InventoryOperations.GenerateInventory(wizard.GetChoiceValue(), wizard.GetSelectedProducerId())
        End Using
        Using uow As New UnitOfWork()
            Assert.Equal("A1", Assert.Single(New XPCollection(Of inventario)(uow)).idArticolo)
        End Using
    End Sub

    ' Inventory page: a count typed in the grid's count column is kept when the user moves to the next row, and applying the
    ' counts books the difference (a load of 2 for the article of 5 counted 7) as a stock movement.
    <Fact>
    Public Sub CountTypedInTheInventoryGridIsApplied()
        UseFreshStore()
        Dim main As New MainForm2()
        Startup.SetMainForm(main)
        SaveArticle("A1", "8000000000024")
        SaveArticle("B1", "8000000000017")
        InventoryOperations.GenerateInventory(InventoryOperations.InventoryScope.AllProducers, Nothing)
        GetType(MainForm2).GetField("ServiceRestricted", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).SetValue(main, False)
        Using UseOwnSettings(IO.Path.Combine(IO.Path.GetTempPath(), "caltevex-inventory-" & Guid.NewGuid().ToString("N")))
            ' As the first start stores it: this workstation's id, which every movement records.
            SettingsProvider.GetSettings().setValue(ResourceStringResolver.GetString(358682159), Guid.NewGuid().ToString(), ResourceStringResolver.GetString(358670069))
            Try
                main.Show()
                Application.DoEvents()
                AllButtons(main).Single(Function(b) b.Tag Is main.Tile88).PerformClick()
                Dim view = CType(main.GetWindowsUIView().ActiveDocument.Control, InventoryView)
                Dim table = Controls(view.GridControl).OfType(Of DataGridView)().Single()
                Dim count = table.Columns.Cast(Of DataGridViewColumn)().Single(Function(c) c.Tag Is view.ButtonColumn).Index
                Dim row = Enumerable.Range(0, view.GridView.RowCount).Single(Function(r) CStr(view.GridView.GetRowCellValue(r, "idArticolo")) = "A1")
                table.CurrentCell = table(count, row)
                table.BeginEdit(True)
                view.GridView.ActiveEditor.EditValue = 7D
                view.GridView.CloseEditor()
                table.CurrentCell = table(count, 1 - row)
                Using AnswerMessages()
                    view.DetailButton.PerformClick()
                End Using
            Finally
                main.Hide()
            End Try
        End Using
        Using uow As New UnitOfWork()
            Dim moved = Assert.Single(New XPCollection(Of logMov)(uow))
            Assert.Equal((2D, "CORREZIONE DELLE ESISTENZE"), (moved.qta, moved.chiamante))
        End Using
    End Sub

    ' Opens the inventory page through its tile on an inventory of articles A1 and B1 (5 each) made beforehand.
    Private Shared Function OpenInventoryPage(main As MainForm2) As InventoryView
        Startup.SetMainForm(main)
        SaveArticle("A1", "8000000000024")
        SaveArticle("B1", "8000000000017")
        InventoryOperations.GenerateInventory(InventoryOperations.InventoryScope.AllProducers, Nothing)
        GetType(MainForm2).GetField("ServiceRestricted", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).SetValue(main, False)
        main.Show()
        Application.DoEvents()
        AllButtons(main).Single(Function(b) b.Tag Is main.Tile88).PerformClick()
        Return CType(main.GetWindowsUIView().ActiveDocument.Control, InventoryView)
    End Function

    ' Inventory page, print: the preview shows a line a row of the inventory that the page's filter keeps, under the title and
    ' the columns' captions (the cells' bindings are hidden, 358619109, 358618943, 358806391, 358661380: each shows its text).
    <Fact>
    Public Sub InventoryPrintShowsTheFilteredRows()
        UseFreshStore()
        Dim main As New MainForm2()
        Try
            Dim view = OpenInventoryPage(main)
            ' A row's line starts with its first cell; the captions' line also holds the fifth caption, which a row leaves empty.
            Dim printedRows = Function()
                                  Dim printed = PreviewLines(Sub() view.PrintButton.PerformClick())
                                  Return printed.Count(Function(l) l.StartsWith("358619109") AndAlso Not l.Contains("358980323"))
                              End Function
            Assert.Equal(2, printedRows())
            view.GridView.ActiveFilterCriteria = CriteriaOperator.Parse("idArticolo = ?", "A1")
            Assert.Equal(1, printedRows())
        Finally
            main.Hide()
        End Try
    End Sub

    ' New inventory (Yes): the articles kept out of stock are put under stock, and the page goes back to the tiles.
    <Fact>
    Public Sub NewInventoryPutsArticlesUnderStockAndGoesBack()
        UseFreshStore()
        Dim main As New MainForm2()
        Try
            Dim view = OpenInventoryPage(main)
            Using uow As New UnitOfWork()
                Dim a As New articolo(uow) With {.gid = Guid.NewGuid(), .idArticolo = "S1", .movimentaMagazzino = False}
                uow.CommitChanges()
            End Using
            Using AnswerMessages()
                view.OpenContainerButton.PerformClick()
            End Using
            Assert.Same(main.TileContainer1, main.GetWindowsUIView().ActiveContentContainer)
        Finally
            main.Hide()
        End Try
        Using uow As New UnitOfWork()
            Assert.True(uow.FindObject(Of articolo)(CriteriaOperator.Parse("idArticolo = ?", "S1")).movimentaMagazzino)
        End Using
    End Sub

    ' Import tile: an XML file of counts (an inv element an article: gid, idarticolo, esi) chosen and imported books each count.
    <Fact>
    Public Sub InventoryCountsImportedFromXml()
        UseFreshStore()
        Dim main As New MainForm2()
        Startup.SetMainForm(main)
        Dim art = SaveArticle("A1", "8000000000024")
        Dim file = IO.Path.Combine(IO.Path.GetTempPath(), "caltevex-inv-" & Guid.NewGuid().ToString("N") & ".xml")
        IO.File.WriteAllText(file, "<inventario><inv><gid>" & art.gid.ToString() & "</gid><idarticolo>A1</idarticolo><esi>7</esi></inv></inventario>")
        Using UseOwnSettings(IO.Path.Combine(IO.Path.GetTempPath(), "caltevex-invxml-" & Guid.NewGuid().ToString("N")))
            SettingsProvider.GetSettings().setValue(ResourceStringResolver.GetString(358682159), Guid.NewGuid().ToString(), ResourceStringResolver.GetString(358670069))
            Try
                main.Show()
                Application.DoEvents()
                OnDialog(Of ImportDialog)(Sub(d)
                                              ChooseFile(file)
                                              d.TxtFileCedole.PerformClick(d.TxtFileCedole.Properties.Buttons(0))
                                              Using AnswerMessages()
                                                  d.CmdImporta.PerformClick()
                                              End Using
                                              d.Close()
                                          End Sub)
                AllButtons(main).Single(Function(b) b.Tag Is main.Tile79).PerformClick()
            Finally
                main.Hide()
                IO.File.Delete(file)
            End Try
        End Using
        Using uow As New UnitOfWork()
            Dim moved = Assert.Single(New XPCollection(Of logMov)(uow))
            Assert.Equal((2D, "RILEVAZIONE"), (moved.qta, moved.chiamante))
        End Using
    End Sub

    Private Shared Function Controls(c As Control) As IEnumerable(Of Control)
        Return c.Controls.Cast(Of Control)().SelectMany(Function(k) {k}.Concat(Controls(k)))
    End Function

    <Fact>
    Public Sub DeletesTheFocusedLockOnly()
        UseFreshStore()
        Using uow As New UnitOfWork()
            For i = 1 To 2
                Dim lock As New blocchi_AC(uow) With {.gid = Guid.NewGuid(), .gidArticolo = Guid.NewGuid()}
            Next
            uow.CommitChanges()
        End Using
        Dim doomed As Guid
        Using form As New BlockListForm()
            form.GridView.FocusedRowHandle = 1
            doomed = CType(form.GridView.GetRow(1), blocchi_AC).gid
            form.DeleteButton.PerformClick()
        End Using
        Using uow As New UnitOfWork()
            Assert.NotEqual(doomed, New XPCollection(Of blocchi_AC)(uow).Single().gid)
        End Using
    End Sub

End Class
