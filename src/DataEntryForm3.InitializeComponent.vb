Partial NotInheritable Class DataEntryForm3
    Inherits MainForm

    ''' <summary>
    ''' Only SetCentreId writes this field; until it is called it holds Guid.Empty.
    ''' </summary>
    Private _centreId As Guid

    Private Sub InitializeComponent()
        _components = New System.ComponentModel.Container()
        xpoSession1 = New DevExpress.Xpo.Session(_components)
        xpCollection1 = NewCollection(GetType(CALTEVEX.COM.dati.cliente))
        xpCollection2 = NewCollection(GetType(CALTEVEX.COM.dati.pagamento))
        xpCollection3 = NewCollection(GetType(CALTEVEX.COM.dati.nazione))
        xpCollection4 = NewCollection(GetType(CALTEVEX.COM.dati.vettore))
        xpCollection5 = NewCollection(GetType(CALTEVEX.COM.dati.causaliTrasporto))
        xpCollection6 = NewCollection(GetType(CALTEVEX.COM.dati.pagamento))
        xpCollection7 = NewCollection(GetType(CALTEVEX.COM.dati.banca))
        xpCollection8 = NewCollection(GetType(CALTEVEX.COM.dati.fattureSerie))
        xpCollection9 = NewCollection(GetType(CALTEVEX.COM.dati.fatturaTipi))
        xpCollection10 = NewCollection(GetType(CALTEVEX.COM.dati.postazioni))

        _layoutControl = New DevExpress.XtraLayout.LayoutControl() With {.Dock = DockStyle.Fill}
        tabbedControlGroup = New DevExpress.XtraLayout.TabbedControlGroup() With {.Location = New Point(0, 0), .Size = New Size(900, 560)}
        layoutControlGroup15 = New DevExpress.XtraLayout.LayoutControlGroup() With {.Name = "layoutControlGroup15", .Text = "Cliente"}
        layoutControlGroup16 = New DevExpress.XtraLayout.LayoutControlGroup() With {.Name = "layoutControlGroup16", .Text = "Documento"}
        layoutControlGroup17 = New DevExpress.XtraLayout.LayoutControlGroup() With {.Name = "layoutControlGroup17", .Text = "Trasporto"}
        layoutControlGroup18 = New DevExpress.XtraLayout.LayoutControlGroup() With {.Name = "layoutControlGroup18", .Text = "Documenti collegati"}
        tabbedControlGroup.TabPages.AddRange({layoutControlGroup15, layoutControlGroup16, layoutControlGroup17, layoutControlGroup18})
        _layoutControl.Root.Items.Add(tabbedControlGroup)

        _textEdit8 = AddEdit(layoutControlGroup15, New DevExpress.XtraEditors.TextEdit(), 0, 0)
        _textEdit7 = AddEdit(layoutControlGroup15, New DevExpress.XtraEditors.TextEdit(), 1, 0)
        _textEdit6 = AddEdit(layoutControlGroup15, New DevExpress.XtraEditors.TextEdit(), 2, 0)
        _textEdit5 = AddEdit(layoutControlGroup15, New DevExpress.XtraEditors.TextEdit(), 3, 0)
        _textEdit4 = AddEdit(layoutControlGroup15, New DevExpress.XtraEditors.TextEdit(), 4, 0)
        textEdit18 = AddEdit(layoutControlGroup15, New DevExpress.XtraEditors.TextEdit(), 5, 0)
        textEdit19 = AddEdit(layoutControlGroup15, New DevExpress.XtraEditors.TextEdit(), 6, 0)
        lookUpEdit2 = AddEdit(layoutControlGroup15, NewLookUp(xpCollection3), 7, 0)
        _textEdit3 = AddEdit(layoutControlGroup15, New DevExpress.XtraEditors.TextEdit(), 0, 1)
        _textEdit2 = AddEdit(layoutControlGroup15, New DevExpress.XtraEditors.TextEdit(), 1, 1)
        textEdit21 = AddEdit(layoutControlGroup15, New DevExpress.XtraEditors.TextEdit(), 2, 1)
        textEdit20 = AddEdit(layoutControlGroup15, New DevExpress.XtraEditors.TextEdit(), 3, 1)
        textEdit23 = AddEdit(layoutControlGroup15, New DevExpress.XtraEditors.TextEdit(), 4, 1)
        textEdit24 = AddEdit(layoutControlGroup15, New DevExpress.XtraEditors.TextEdit(), 5, 1)
        lookUpEdit4 = AddEdit(layoutControlGroup15, NewLookUp(xpCollection3), 6, 1)

        _dateEdit1 = AddEdit(layoutControlGroup16, New DevExpress.XtraEditors.DateEdit(), 0, 0)
        _textEdit1 = AddEdit(layoutControlGroup16, New DevExpress.XtraEditors.TextEdit(), 1, 0)
        _lookUpEdit1 = AddEdit(layoutControlGroup16, NewLookUp(xpCollection9), 2, 0)
        _lookUpEdit3 = AddEdit(layoutControlGroup16, NewLookUp(xpCollection8), 3, 0)
        lookUpEdit7 = AddEdit(layoutControlGroup16, NewLookUp(xpCollection10), 4, 0)
        _gridLookUpEdit2 = AddEdit(layoutControlGroup16, New DevExpress.XtraEditors.GridLookUpEdit(), 5, 0)
        _gridLookUpEdit1 = AddEdit(layoutControlGroup16, New DevExpress.XtraEditors.GridLookUpEdit(), 6, 0)
        BindLookUp(_gridLookUpEdit2, xpCollection2)
        BindLookUp(_gridLookUpEdit1, xpCollection7)
        textEdit22 = AddEdit(layoutControlGroup16, New DevExpress.XtraEditors.TextEdit(), 7, 0)
        _textEdit13 = New DevExpress.XtraEditors.TextEdit()
        _layoutControlItem11 = AddItem(layoutControlGroup16, _textEdit13, 8, 0)
        _textEdit14 = New DevExpress.XtraEditors.TextEdit()
        _layoutControlItem15 = AddItem(layoutControlGroup16, _textEdit14, 9, 0)
        spinEdit3 = New DevExpress.XtraEditors.SpinEdit()
        layoutControlItem41 = AddItem(layoutControlGroup16, spinEdit3, 10, 0)
        memoEdit1 = AddEdit(layoutControlGroup16, New DevExpress.XtraEditors.MemoEdit(), 11, 0)
        _layoutControlGroup6 = New DevExpress.XtraLayout.LayoutControlGroup() With {.Location = New Point(440, 0), .Size = New Size(440, 200)}
        _layoutControlGroup7 = New DevExpress.XtraLayout.LayoutControlGroup() With {.Location = New Point(440, 200), .Size = New Size(440, 200)}
        layoutControlGroup16.Items.AddRange({_layoutControlGroup6, _layoutControlGroup7})
        _dateEdit6 = AddEdit(_layoutControlGroup6, New DevExpress.XtraEditors.DateEdit(), 0, 0)
        _dateEdit5 = AddEdit(_layoutControlGroup6, New DevExpress.XtraEditors.DateEdit(), 1, 0)
        _dateEdit4 = AddEdit(_layoutControlGroup6, New DevExpress.XtraEditors.DateEdit(), 2, 0)
        _dateEdit3 = AddEdit(_layoutControlGroup6, New DevExpress.XtraEditors.DateEdit(), 3, 0)
        _dateEdit2 = AddEdit(_layoutControlGroup6, New DevExpress.XtraEditors.DateEdit(), 4, 0)
        _dateEdit7 = AddEdit(_layoutControlGroup6, New DevExpress.XtraEditors.DateEdit(), 5, 0)
        _textEdit12 = AddEdit(_layoutControlGroup7, New DevExpress.XtraEditors.TextEdit(), 0, 0)
        _textEdit11 = AddEdit(_layoutControlGroup7, New DevExpress.XtraEditors.TextEdit(), 1, 0)
        _textEdit10 = AddEdit(_layoutControlGroup7, New DevExpress.XtraEditors.TextEdit(), 2, 0)
        _textEdit16 = AddEdit(_layoutControlGroup7, New DevExpress.XtraEditors.TextEdit(), 3, 0)
        _textEdit15 = AddEdit(_layoutControlGroup7, New DevExpress.XtraEditors.TextEdit(), 4, 0)
        ' The six instalments' date and amount boxes (in SaveInvoice's order) under the names, prefix and number, that
        ' UpdateDueDates and BuildPaymentDetails find them by.
        Dim dueDates() As Control = {_dateEdit6, _dateEdit5, _dateEdit4, _dateEdit3, _dateEdit2, _dateEdit7}
        Dim amounts() As Control = {_textEdit12, _textEdit11, _textEdit10, _textEdit14, _textEdit16, _textEdit15}
        For i = 1 To 6
            dueDates(i - 1).Name = ResourceStringResolver.GetString(358863040) & i
            amounts(i - 1).Name = ResourceStringResolver.GetString(358862910) & i
        Next
        gridControl2 = New DevExpress.XtraGrid.GridControl()
        gridView4 = NewView(gridControl2)
        layoutControlItem42 = AddItem(layoutControlGroup16, gridControl2, 12, 0)
        layoutControlItem42.Size = New Size(880, 100)

        layoutControlGroup19 = New DevExpress.XtraLayout.LayoutControlGroup() With {.Size = New Size(880, 360)}
        layoutControlGroup17.Items.Add(layoutControlGroup19)
        dateEdit8 = AddEdit(layoutControlGroup19, New DevExpress.XtraEditors.DateEdit(), 0, 0)
        dateEdit9 = AddEdit(layoutControlGroup19, New DevExpress.XtraEditors.DateEdit(), 1, 0)
        textEdit17 = AddEdit(layoutControlGroup19, New DevExpress.XtraEditors.TextEdit(), 2, 0)
        lookUpEdit5 = AddEdit(layoutControlGroup19, NewLookUp(xpCollection4), 3, 0)
        lookUpEdit6 = AddEdit(layoutControlGroup19, NewLookUp(xpCollection5), 4, 0)
        comboBoxEdit1 = AddEdit(layoutControlGroup19, New DevExpress.XtraEditors.ComboBoxEdit(), 0, 1)
        spinEdit1 = AddEdit(layoutControlGroup19, New DevExpress.XtraEditors.SpinEdit(), 1, 1)
        _textEdit9 = AddEdit(layoutControlGroup19, New DevExpress.XtraEditors.TextEdit(), 2, 1)
        spinEdit2 = AddEdit(layoutControlGroup19, New DevExpress.XtraEditors.SpinEdit(), 3, 1)
        textEdit25 = AddEdit(layoutControlGroup19, New DevExpress.XtraEditors.TextEdit(), 4, 1)

        gridControl1 = New DevExpress.XtraGrid.GridControl()
        gridView3 = NewView(gridControl1)
        AddItem(layoutControlGroup18, gridControl1, 0, 0).Size = New Size(880, 480)

        ' The credit note and invoice buttons sit in the action drop-down's popup (which OnSaveClicked closes first), as the
        ' program's other drop-downs hold theirs: a disabled drop-down leaves neither to press.
        simpleButton2 = New DevExpress.XtraEditors.SimpleButton() With {.Text = "Nota di credito", .Dock = DockStyle.Top}
        simpleButton3 = New DevExpress.XtraEditors.SimpleButton() With {.Text = "Fattura", .Dock = DockStyle.Top}
        Dim popup As New DevExpress.XtraBars.PopupControlContainer(_components) With {.Size = New Size(150, 46)}
        popup.Controls.AddRange({simpleButton2, simpleButton3})
        dropDownButton1 = New DevExpress.XtraEditors.DropDownButton() With {.Text = "Preventivo", .DropDownControl = popup}
        AddItem(_layoutControl.Root, dropDownButton1, 19, 0)
        AddHandler dropDownButton1.Click, AddressOf OnSaveClicked
        AddHandler simpleButton2.Click, AddressOf OnSaveClicked
        AddHandler simpleButton3.Click, AddressOf OnSaveClicked
        AddHandler _gridLookUpEdit2.EditValueChanged, AddressOf OnPaymentSelected
        AddHandler _lookUpEdit3.EditValueChanged, AddressOf OnSeriesChanged
        AddHandler lookUpEdit5.ProcessNewValue, AddressOf HandleCarrierNewValue

        ClientSize = New Size(920, 640)
        Controls.Add(_layoutControl)
    End Sub

    ''' <summary>
    ''' Each collection is built with _components passed in and bound to xpoSession1 as it stands at
    ''' that moment, so InitializeComponent must create the session first. LoadCollections later
    ''' reassigns each collection's Session from GetDataSession().
    ''' </summary>
    Private Function NewCollection(ByVal type As Type) As DevExpress.Xpo.XPCollection
        Return New DevExpress.Xpo.XPCollection(_components) With {.ObjectType = type, .Session = xpoSession1}
    End Function

    ''' <summary>
    ''' Uses the function name as its return variable: the new editor is bound through BindLookUp
    ''' before it is returned. For example, NewLookUp(xpCollection3) gives an editor listing nazione
    ''' objects.
    ''' </summary>
    Private Function NewLookUp(ByVal source As DevExpress.Xpo.XPCollection) As DevExpress.XtraEditors.LookUpEdit
        NewLookUp = New DevExpress.XtraEditors.LookUpEdit()
        BindLookUp(NewLookUp, source)
    End Function

    ''' <summary>
    ''' Accepts LookUpEditBase so the same binding serves both LookUpEdit and GridLookUpEdit. With
    ''' ValueMember set to gid, an editor's EditValue is a key, not an object. That is why
    ''' OnFormLoad assigns .gid values and SaveInvoiceHeader turns EditValue back into an object
    ''' with GetObjectByKey. Every bound type needs descrizione and gid properties.
    ''' </summary>
    Private Sub BindLookUp(ByVal edit As DevExpress.XtraEditors.LookUpEditBase, ByVal source As DevExpress.Xpo.XPCollection)
        edit.Properties.DataSource = source
        edit.Properties.DisplayMember = "descrizione"
        edit.Properties.ValueMember = "gid"
    End Sub

    ''' <summary>
    ''' The view is wired both ways: it is told its grid, then made the grid's MainView and added to
    ''' its ViewCollection, giving one view per grid.
    ''' </summary>
    Private Function NewView(ByVal grid As DevExpress.XtraGrid.GridControl) As DevExpress.XtraGrid.Views.Grid.GridView
        NewView = New DevExpress.XtraGrid.Views.Grid.GridView() With {.GridControl = grid}
        grid.MainView = NewView
        grid.ViewCollection.Add(NewView)
    End Function

    ''' <summary>
    ''' Returns the control itself, typed as T, so a caller can assign it straight to a typed field.
    ''' The layout item is dropped; use AddItem when the item is needed later, for example to hide
    ''' it.
    ''' </summary>
    Private Function AddEdit(Of T As Control)(ByVal g As DevExpress.XtraLayout.LayoutControlGroup, ByVal c As T, ByVal row As Integer, ByVal col As Integer) As T
        AddItem(g, c, row, col)
        Return c
    End Function

    ''' <summary>
    ''' Places items on a fixed grid of 440-pixel columns and 30-pixel rows, each 430 by 28 with no
    ''' caption, leaving small gaps. For example, row 5, column 1 lands at (440, 150), and the
    ''' action drop-down at row 19, column 0 lands at (0, 570).
    ''' </summary>
    Private Function AddItem(ByVal g As DevExpress.XtraLayout.LayoutControlGroup, ByVal c As Control, ByVal row As Integer, ByVal col As Integer) As DevExpress.XtraLayout.LayoutControlItem
        AddItem = New DevExpress.XtraLayout.LayoutControlItem() With {.Control = c, .TextVisible = False, .Location = New Point(col * 440, row * 30), .Size = New Size(430, 28)}
        g.Items.Add(AddItem)
    End Function

#Region "Accessors"
    ''' <summary>
    ''' Returns whatever session is current; after SetDataSession, the collections keep the session
    ''' they were created with until LoadCollections reassigns them.
    ''' </summary>
    Friend Function GetDataSession() As DevExpress.Xpo.Session
        Return xpoSession1
    End Function
    Friend Sub SetDataSession(ByVal value As DevExpress.Xpo.Session)
        xpoSession1 = value
    End Sub
    ''' <summary>
    ''' Returns the collection created for cliente objects.
    ''' </summary>
    Friend Function GetOrdersCollection() As DevExpress.Xpo.XPCollection
        Return xpCollection1
    End Function
    ''' <summary>
    ''' Returns the pagamento collection bound to _gridLookUpEdit2.
    ''' </summary>
    Friend Function GetItemsCollection() As DevExpress.Xpo.XPCollection
        Return xpCollection2
    End Function
    ''' <summary>
    ''' Returns the nazione collection behind both lookUpEdit2 and lookUpEdit4.
    ''' </summary>
    Friend Function GetCustomersCollection() As DevExpress.Xpo.XPCollection
        Return xpCollection3
    End Function
    ''' <summary>
    ''' Returns the vettore collection behind lookUpEdit5.
    ''' </summary>
    Friend Function GetRegionsCollection() As DevExpress.Xpo.XPCollection
        Return xpCollection4
    End Function
    ''' <summary>
    ''' Returns the causaliTrasporto collection behind lookUpEdit6.
    ''' </summary>
    Friend Function GetContactsCollection() As DevExpress.Xpo.XPCollection
        Return xpCollection5
    End Function
    ''' <summary>
    ''' Returns the second pagamento collection; InitializeComponent binds it to no editor, and
    ''' LoadCollections filters it by the current customer.
    ''' </summary>
    Friend Function GetPaymentsCollection() As DevExpress.Xpo.XPCollection
        Return xpCollection6
    End Function
    ''' <summary>
    ''' Returns the banca collection bound to _gridLookUpEdit1.
    ''' </summary>
    Friend Function GetProductsCollection() As DevExpress.Xpo.XPCollection
        Return xpCollection7
    End Function
    ''' <summary>
    ''' Returns the fattureSerie collection behind _lookUpEdit3.
    ''' </summary>
    Friend Function GetCategoriesCollection() As DevExpress.Xpo.XPCollection
        Return xpCollection8
    End Function
    ''' <summary>
    ''' Returns the fatturaTipi collection behind _lookUpEdit1.
    ''' </summary>
    Friend Function GetCurrenciesCollection() As DevExpress.Xpo.XPCollection
        Return xpCollection9
    End Function
    Friend Function GetMainTabs() As DevExpress.XtraLayout.TabbedControlGroup
        Return tabbedControlGroup
    End Function
    Friend Function GetCustomerGroup() As DevExpress.XtraLayout.LayoutControlGroup
        Return layoutControlGroup15
    End Function
    Friend Function GetDetailsGroup() As DevExpress.XtraLayout.LayoutControlGroup
        Return layoutControlGroup16
    End Function
    ''' <summary>
    ''' Returns the whole Trasporto tab page; GetTransportGroup returns the group nested inside it.
    ''' </summary>
    Friend Function GetSpareGroup() As DevExpress.XtraLayout.LayoutControlGroup
        Return layoutControlGroup17
    End Function
    ''' <summary>
    ''' Returns the Documenti collegati tab page that holds gridControl1, so hiding it hides that
    ''' whole tab.
    ''' </summary>
    Friend Function GetGridGroup() As DevExpress.XtraLayout.LayoutControlGroup
        Return layoutControlGroup18
    End Function
    Friend Function GetTransportGroup() As DevExpress.XtraLayout.LayoutControlGroup
        Return layoutControlGroup19
    End Function
    ''' <summary>
    ''' Holds the six instalment date editors.
    ''' </summary>
    Friend Function GetLayoutControlGroup6() As DevExpress.XtraLayout.LayoutControlGroup
        Return _layoutControlGroup6
    End Function
    ''' <summary>
    ''' Holds five of the six instalment amount boxes; the sixth, _textEdit14, sits in its own item
    ''' outside this group.
    ''' </summary>
    Friend Function GetLayoutControlGroup7() As DevExpress.XtraLayout.LayoutControlGroup
        Return _layoutControlGroup7
    End Function
    Friend Function GetLayoutControlItem11() As DevExpress.XtraLayout.LayoutControlItem
        Return _layoutControlItem11
    End Function
    ''' <summary>
    ''' Wraps _textEdit14, which FillFormFields fills with the gross amount and which is also named
    ''' as the fourth instalment amount.
    ''' </summary>
    Friend Function GetLayoutControlItem15() As DevExpress.XtraLayout.LayoutControlItem
        Return _layoutControlItem15
    End Function
    ''' <summary>
    ''' Wraps spinEdit3, the editor that OnFormLoad fills from importoBollo.
    ''' </summary>
    Friend Function GetSummaryItem() As DevExpress.XtraLayout.LayoutControlItem
        Return layoutControlItem41
    End Function
    ''' <summary>
    ''' Wraps gridControl2 and was given a taller size of 880 by 100.
    ''' </summary>
    Friend Function GetAmountsItem() As DevExpress.XtraLayout.LayoutControlItem
        Return layoutControlItem42
    End Function
    ''' <summary>
    ''' Returns the root layout control of the form, not a sub-panel.
    ''' </summary>
    Friend Function GetInstallmentsPanel() As DevExpress.XtraLayout.LayoutControl
        Return _layoutControl
    End Function
    Friend Function GetTextEdit1() As DevExpress.XtraEditors.TextEdit
        Return _textEdit1
    End Function
    Friend Function GetTextEdit2() As DevExpress.XtraEditors.TextEdit
        Return _textEdit2
    End Function
    Friend Function GetTextEdit3() As DevExpress.XtraEditors.TextEdit
        Return _textEdit3
    End Function
    Friend Function GetTextEdit4() As DevExpress.XtraEditors.TextEdit
        Return _textEdit4
    End Function
    Friend Function GetTextEdit5() As DevExpress.XtraEditors.TextEdit
        Return _textEdit5
    End Function
    Friend Function GetTextEdit6() As DevExpress.XtraEditors.TextEdit
        Return _textEdit6
    End Function
    Friend Function GetTextEdit7() As DevExpress.XtraEditors.TextEdit
        Return _textEdit7
    End Function
    Friend Function GetTextEdit8() As DevExpress.XtraEditors.TextEdit
        Return _textEdit8
    End Function
    Friend Function GetTextEdit10() As DevExpress.XtraEditors.TextEdit
        Return _textEdit10
    End Function
    Friend Function GetTextEdit11() As DevExpress.XtraEditors.TextEdit
        Return _textEdit11
    End Function
    Friend Function GetTextEdit12() As DevExpress.XtraEditors.TextEdit
        Return _textEdit12
    End Function
    Friend Function GetTextEdit13() As DevExpress.XtraEditors.TextEdit
        Return _textEdit13
    End Function
    Friend Function GetTextEdit14() As DevExpress.XtraEditors.TextEdit
        Return _textEdit14
    End Function
    Friend Function GetTextEdit15() As DevExpress.XtraEditors.TextEdit
        Return _textEdit15
    End Function
    Friend Function GetTextEdit16() As DevExpress.XtraEditors.TextEdit
        Return _textEdit16
    End Function
    Friend Function GetDateEdit1() As DevExpress.XtraEditors.DateEdit
        Return _dateEdit1
    End Function
    Friend Function GetDateEdit2() As DevExpress.XtraEditors.DateEdit
        Return _dateEdit2
    End Function
    Friend Function GetDateEdit3() As DevExpress.XtraEditors.DateEdit
        Return _dateEdit3
    End Function
    Friend Function GetDateEdit4() As DevExpress.XtraEditors.DateEdit
        Return _dateEdit4
    End Function
    Friend Function GetDateEdit5() As DevExpress.XtraEditors.DateEdit
        Return _dateEdit5
    End Function
    Friend Function GetDateEdit6() As DevExpress.XtraEditors.DateEdit
        Return _dateEdit6
    End Function
    Friend Function GetDateEdit7() As DevExpress.XtraEditors.DateEdit
        Return _dateEdit7
    End Function
    Friend Function GetStartDateEdit() As DevExpress.XtraEditors.DateEdit
        Return dateEdit8
    End Function
    Friend Function GetEndDateEdit() As DevExpress.XtraEditors.DateEdit
        Return dateEdit9
    End Function
    Friend Function GetCurrencyLookUp() As DevExpress.XtraEditors.LookUpEdit
        Return _lookUpEdit1
    End Function
    ''' <summary>
    ''' Replacing the field leaves the layout item still holding the old editor.
    ''' </summary>
    Friend Sub SetCurrencyLookUp(ByVal value As DevExpress.XtraEditors.LookUpEdit)
        _lookUpEdit1 = value
    End Sub
    Friend Function GetCategoryLookUp() As DevExpress.XtraEditors.LookUpEdit
        Return _lookUpEdit3
    End Function
    Friend Function GetLookUpEdit2() As DevExpress.XtraEditors.LookUpEdit
        Return lookUpEdit2
    End Function
    Friend Function GetPrimaryLookUp() As DevExpress.XtraEditors.LookUpEdit
        Return lookUpEdit4
    End Function
    Friend Function GetTertiaryLookUp() As DevExpress.XtraEditors.LookUpEdit
        Return lookUpEdit5
    End Function
    ''' <summary>
    ''' The ProcessNewValue handler was attached to the original instance with AddHandler, so a
    ''' replacement editor has no HandleCarrierNewValue handler unless one is added again.
    ''' </summary>
    Friend Sub SetTertiaryLookUp(ByVal value As DevExpress.XtraEditors.LookUpEdit)
        lookUpEdit5 = value
    End Sub
    Friend Function GetTransportReasonLookUp() As DevExpress.XtraEditors.LookUpEdit
        Return lookUpEdit6
    End Function
    ''' <summary>
    ''' Bound to the postazioni collection; FillFormFields puts a stored Guid or the application's
    ''' identifier into it.
    ''' </summary>
    Friend Function GetAgentLookUp() As DevExpress.XtraEditors.LookUpEdit
        Return lookUpEdit7
    End Function
    Friend Function GetGridLookUpEdit1() As DevExpress.XtraEditors.GridLookUpEdit
        Return _gridLookUpEdit1
    End Function
    Friend Function GetGridLookUpEdit2() As DevExpress.XtraEditors.GridLookUpEdit
        Return _gridLookUpEdit2
    End Function
    Friend Function GetIbanTextEdit() As DevExpress.XtraEditors.TextEdit
        Return textEdit22
    End Function
    Friend Function GetNumDocTextEdit() As DevExpress.XtraEditors.TextEdit
        Return textEdit18
    End Function
    Friend Function GetDateTextEdit() As DevExpress.XtraEditors.TextEdit
        Return textEdit19
    End Function
    Friend Function GetAddressEdit() As DevExpress.XtraEditors.TextEdit
        Return textEdit20
    End Function
    Friend Function GetCityEdit() As DevExpress.XtraEditors.TextEdit
        Return textEdit21
    End Function
    Friend Function GetPhoneEdit() As DevExpress.XtraEditors.TextEdit
        Return textEdit23
    End Function
    Friend Function GetPostalCodeEdit() As DevExpress.XtraEditors.TextEdit
        Return textEdit24
    End Function
    Friend Function GetTitleEdit() As DevExpress.XtraEditors.TextEdit
        Return textEdit25
    End Function
    Friend Function GetTransportByEdit() As DevExpress.XtraEditors.TextEdit
        Return textEdit17
    End Function
    Friend Function GetBolloTextEdit() As DevExpress.XtraEditors.TextEdit
        Return _textEdit9
    End Function
    Friend Function GetBolloSpinEdit() As DevExpress.XtraEditors.SpinEdit
        Return spinEdit1
    End Function
    Friend Function GetQuantitySpin() As DevExpress.XtraEditors.SpinEdit
        Return spinEdit2
    End Function
    Friend Function GetDiscountSpin() As DevExpress.XtraEditors.SpinEdit
        Return spinEdit3
    End Function
    Friend Function GetStatusComboBox() As DevExpress.XtraEditors.ComboBoxEdit
        Return comboBoxEdit1
    End Function
    Friend Function GetCommentsMemo() As DevExpress.XtraEditors.MemoEdit
        Return memoEdit1
    End Function
    Friend Function GetLinkedDocumentsGrid() As DevExpress.XtraGrid.GridControl
        Return gridControl1
    End Function
    Friend Function GetSecondaryGrid() As DevExpress.XtraGrid.GridControl
        Return gridControl2
    End Function
    Friend Function GetSecondaryGridView() As DevExpress.XtraGrid.Views.Grid.GridView
        Return gridView4
    End Function
    Friend Function GetActionDropDown() As DevExpress.XtraEditors.DropDownButton
        Return dropDownButton1
    End Function
    Friend Function GetCreditNoteButton() As DevExpress.XtraEditors.SimpleButton
        Return simpleButton2
    End Function
    Friend Function GetInvoiceButton() As DevExpress.XtraEditors.SimpleButton
        Return simpleButton3
    End Function
    ' The centre (cost centre or operator) the document is issued for.
    Friend Sub SetCentreId(ByVal id As Guid)
        _centreId = id
    End Sub
#End Region

    Private Sub FocusPrimaryEditor()
        _lookUpEdit1.Focus()
    End Sub
    Private Sub FocusSecondaryEditor()
        _textEdit13.Focus()
    End Sub
    Private Sub FocusTertiaryEditor()
        _gridLookUpEdit2.Focus()
    End Sub
    ''' <summary>
    ''' Builds the header through DocumentBuilder as a FATTURA with eFATTURATO payment, then
    ''' overwrites the fields the user controls before saving. CInt on the number text throws if the
    ''' box does not hold an integer.
    ''' </summary>
    Private Function SaveInvoiceHeader() As CALTEVEX.COM.dati.docTes
        Dim doc As CALTEVEX.COM.dati.docTes = New DocumentBuilder(GetDataSession()).IssueDocument(_docItems, DocumentBuilder.PaymentType.eFATTURATO, Nothing, DocumentBuilder.TypeText(DocumentBuilder.eTipoDocumento.FATTURA), _customer, _documentGuid, Guid.Empty, String.Empty, Nothing, True, False, Nothing)
        ' The date and number come from the form, not from the builder, so the value the user
        ' edited or the generated, locked number is what is stored.
        doc.dataDoc = CDate(GetDateEdit1().EditValue)
        doc.numDoc = CInt(GetTextEdit1().Text)
        ' The counter moves on before the series is resolved and before Save runs.
        MoveNumberCounterOn()
        ' The series editor stores a gid, so its EditValue is a key that GetObjectByKey resolves
        ' in the same session as the document.
        doc.serie = GetDataSession().GetObjectByKey(Of CALTEVEX.COM.dati.fattureSerie)(GetCategoryLookUp().EditValue)
        ' _payment is the payment FillFormFields took from the stored document, unless it has been
        ' changed since.
        doc.idPagamento = _payment
        doc.Save()
        Return doc
    End Function
End Class
