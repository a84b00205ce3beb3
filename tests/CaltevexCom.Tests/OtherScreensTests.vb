' Edit, import and choice windows: each opens as the program opens it, with the controls its job needs; the
' utilities page's daily closing for the fiscal printer.

Public Class OtherScreensTests

    Private Shared Function Saved(Of T As BASE_ALL)(make As Func(Of UnitOfWork, T)) As Guid
        Using uow As New UnitOfWork()
            Dim record = make(uow)
            record.gid = Guid.NewGuid()
            uow.CommitChanges()
            Return record.gid
        End Using
    End Function

    Private Shared Function Find(Of T As Control)(root As Control) As T
        For Each c As Control In root.Controls
            Dim hit = If(TryCast(c, T), Find(Of T)(c))
            If hit IsNot Nothing Then Return hit
        Next
        Return Nothing
    End Function

    ' Customer detail: the list page opens the chosen customer in its own unit of work; the window shows its code and name.
    <Fact>
    Public Sub ClientEditFormShowsTheCustomersCodeAndName()
        UseFreshStore()
        Dim id = Saved(Function(u) New cliente(u) With {.idCliente = 7, .descrizione = "Rossi"})
        Using uow As New UnitOfWork(), f As New ClientEditForm(uow.GetObjectByKey(Of cliente)(id), Nothing)
            f.Show() : Application.DoEvents()
            Assert.Equal("Rossi", f.DescriptionEdit.EditValue)
            Assert.Equal(7, CInt(f.CodeEdit.EditValue))
        End Using
    End Sub

    ' Customer types: a type is edited in a nested unit of work; the window shows its name.
    <Fact>
    Public Sub CustomerEditFormShowsTheTypesName()
        UseFreshStore()
        Dim id = Saved(Function(u) New tipoCliente(u) With {.descrizione = "Ingrosso"})
        Using uow As New UnitOfWork(), f As New CustomerEditForm(uow.BeginNestedUnitOfWork().GetObjectByKey(Of tipoCliente)(id), Nothing)
            f.Show() : Application.DoEvents()
            Assert.Equal("Ingrosso", f.DescriptionEdit.EditValue)
        End Using
    End Sub

    ' Supplier detail: the window shows the supplier's fax and saves a second phone number typed in it.
    <Fact>
    Public Sub SupplierEditFormShowsTheFaxAndSavesATypedPhone()
        UseFreshStore()
        Dim id = Saved(Function(u) New fornitore(u) With {.descrizione = "Alfa", .fax = "02 123"})
        Using uow As New UnitOfWork(), f As New SupplierEditForm(uow.GetObjectByKey(Of fornitore)(id), Sub(ByRef r As BASE_ALL, ByRef ok As Boolean) ok = True)
            f.Show() : Application.DoEvents()
            Assert.Equal("02 123", f.NoteEdit.EditValue)
            f.VatCodeEdit.EditValue = "333 45"
            f.VatCodeEdit.DoValidate() : f.ConfirmDialog()
            uow.CommitChanges()
        End Using
        Using uow As New UnitOfWork()
            Assert.Equal("333 45", uow.GetObjectByKey(Of fornitore)(id).telefono2)
        End Using
    End Sub

    ' Workstations: the list opens the chosen workstation in its own unit of work; the window shows its name.
    <Fact>
    Public Sub WorkstationEditFormShowsTheWorkstationsName()
        UseFreshStore()
        Dim id = Saved(Function(u) New postazioni(u) With {.descrizione = "Cassa 1"})
        Using uow As New UnitOfWork(), f As New WorkstationEditForm(uow.GetObjectByKey(Of postazioni)(id), Nothing)
            f.Show() : Application.DoEvents()
            Assert.Equal("Cassa 1", f.NameEdit.EditValue)
        End Using
    End Sub

    ' Expense instalments: the expense window opens an instalment in its own unit of work; the window shows its number and amount.
    <Fact>
    Public Sub ExpenseDueFormShowsTheInstalmentsNumberAndAmount()
        UseFreshStore()
        Dim id = Saved(Function(u) New documentoDiSpesa_Scadenza(u) With {.nScadenza = 2S, .importoIvato = 40.5D})
        Using uow As New UnitOfWork(), f As New ExpenseDueForm(uow.GetObjectByKey(Of documentoDiSpesa_Scadenza)(id), Nothing)
            f.Show() : Application.DoEvents()
            Assert.Equal(2, CInt(f.QuantityEdit.EditValue))
            Assert.Equal(40.5D, CDec(f.AmountEdit.EditValue))
        End Using
    End Sub

    ' Staff permissions: the dialog opens from the staff window (its groups collapse on Load) and its confirm button hands back
    ' the functions switched off as the exclusions.
    <Fact>
    Public Sub ExclusionDialogHandsBackTheFunctionsSwitchedOff()
        UseFreshStore()
        Dim fault As Exception = Nothing
        Dim onFault As Threading.ThreadExceptionEventHandler = Sub(s, e) fault = e.Exception
        AddHandler Application.ThreadException, onFault
        Try
            Using f As New ExclusionDialog(New PermissionStore(Guid.NewGuid(), "Anna", "Anna Bianchi", LabelCatalog.UserRole.ins_vel_fatt))
                f.Show() : Application.DoEvents()
                Assert.Null(fault)
                Assert.False(f.FirstGroup.Expanded)
                f.ToggleSwitch02.IsOn = False
                f.ConfirmButton.PerformClick()
                Assert.Equal(DialogResult.OK, f.DialogResult)
                Assert.Equal(f.ToggleSwitch02.Tag, Assert.Single(f.GetExcludedEntries()).GetFieldName())
            End Using
        Finally
            RemoveHandler Application.ThreadException, onFault
        End Try
    End Sub

    ' Colour import: the rows read from the sheet fill the grid with the record's members only, no XPO bookkeeping columns,
    ' the description shown; a row left without a description stops the import with the form's message, nothing saved.
    <Fact>
    Public Sub ColorImportFormListsTheColoursToImport()
        UseFreshStore()
        Using uow As New UnitOfWork(), f As New ColorImportForm()
            Dim rows As New XPCollection(Of memMaps.impColore)(uow)
            rows.Add(New memMaps.impColore(uow) With {.gid = Guid.NewGuid(), .descrizione = "Rosso"})
            f.LoadColors(rows)
            Dim fields = f.GridView.Columns.Cast(Of DevExpress.XtraGrid.Columns.GridColumn)().Select(Function(c) c.FieldName).ToList()
            Assert.Contains("descrizione", fields)
            Assert.DoesNotContain("Session", fields)
            Assert.DoesNotContain("ClassInfo", fields)
            Assert.True(f.GridView.Columns("descrizione").Visible)
            rows.Add(New memMaps.impColore(uow) With {.gid = Guid.NewGuid()})
            Assert.Contains(DialogsDuring(Sub() f.ImportButton.PerformClick()), Function(t) t.Contains("Descrizione non valida"))
            Assert.Empty(New XPCollection(Of colore)(uow))
        End Using
    End Sub

    ' Supplier price import: the articles whose price moved too much are listed; the ticked ones come back by gid.
    <Fact>
    Public Sub SelectionFormListsTheArticlesToExclude()
        UseFreshStore()
        Using uow As New UnitOfWork()
            Dim items As New XPCollection(Of memMaps.tooMuch)(uow)
            Dim item As New memMaps.tooMuch(uow) With {.gid = Guid.NewGuid(), .descrizione = "Borsa"}
            items.Add(item)
            Using f As New SelectionForm(items)
                f.Show() : Application.DoEvents()
                Dim list = Find(Of DevExpress.XtraEditors.CheckedListBoxControl)(f)
                Assert.Equal(1, list.Items.Count)
                list.SetItemChecked(0, True)
                Assert.Equal({item.gid.ToString()}, f.GetCheckedGids())
            End Using
        End Using
    End Sub

    ' Article variants: the cups of the catalogue are listed; the ticked ones come back.
    <Fact>
    Public Sub CoppaSelectionFormListsTheCups()
        UseFreshStore()
        Saved(Function(u) New coppa(u) With {.descrizione = "B"})
        Using uow As New UnitOfWork(), f As New CoppaSelectionForm(New XPCollection(Of coppa)(uow))
            f.Show() : Application.DoEvents()
            Dim list = Find(Of DevExpress.XtraEditors.CheckedListBoxControl)(f)
            Assert.Equal(1, list.Items.Count)
            list.SetItemChecked(0, True)
            Assert.Equal("B", Assert.Single(f.GetSelectedCoppe()).descrizione)
        End Using
    End Sub

    ' Till payment: the cash window opens on the amount received, with the stored notes and coins as tiles.
    <Fact>
    Public Sub CashEntryFormShowsTheAmountAndTheCashTiles()
        UseFreshStore()
        Saved(Function(u) New contante(u) With {.Valore = 10D, .Tipo = MoneyDefinitions.MoneyKind.BANCONOTA, .descrizione = "10"})
        Using f As New CashEntryForm(12.5D)
            f.Show() : Application.DoEvents()
            Assert.Equal(12.5D, CDec(f.AmountEdit.EditValue))
            Assert.Equal(1, f.TrialPanel.GetItemCount())
        End Using
    End Sub

    ' Job: the utilities page's daily closing (Z) hands the fiscal printer's driver its command file, in the driver's working
    ' folder of the settings: the workstation's id and pass key, then the closing's two keys.
    <Fact>
    Public Sub UtilitiesPageSendsTheDailyClosingToTheFiscalDriver()
        UseFreshStore()
        Dim dir = IO.Path.Combine(IO.Path.GetTempPath(), "caltevex-fiscal-" & Guid.NewGuid().ToString("N"))
        Using settings = UseOwnSettings(dir), answers = AnswerMessages(), host As New Form()
            IO.Directory.CreateDirectory(dir)
            ReceiptPrinter3.SetWorkingFolder(dir)
            Dim page As New UtilityControl()
            host.Controls.Add(page)
            host.Show()
            page.Controls(0).Controls.OfType(Of DevExpress.XtraEditors.SimpleButton)().ElementAt(1).PerformClick()
            Dim command = IO.File.ReadAllLines(ReceiptPrinter3.GetCommandFilePath(ReceiptPrinter3.GetEventsFileName()))
            Assert.Equal({CStr(ReceiptPrinter3.GetPid()), ReceiptPrinter3.GetPassKey(), "2"}, command.Take(3))
            Assert.Equal(5, command.Length)
        End Using
    End Sub

End Class
