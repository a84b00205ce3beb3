' The bulk article edit dialog's designer part: the articles grid, the pages of bulk actions, and the accessors the other parts use.

Partial Public NotInheritable Class ColumnSetupForm
    Inherits MainForm

    Friend WithEvents NavGroup1 As DevExpress.XtraNavBar.NavBarGroup
    ''' <summary>
    ''' Sale price mode combo, with items 0 to 3, where 0 leaves the price unchanged.
    ''' </summary>
    Friend WithEvents ImageCombo1 As ImageComboBoxEdit
    ''' <summary>
    ''' List price mode combo, returned by GetPurchasePriceModeCombo, with items 0, 1, 2 and 4,
    ''' where 0 means no change.
    ''' </summary>
    Friend WithEvents ImageCombo2 As ImageComboBoxEdit
    Friend WithEvents Spin1 As SpinEdit
    Friend WithEvents Spin2 As SpinEdit
    Friend WithEvents Combo1 As ComboBoxEdit
    Friend WithEvents SpinEditNumeroResi As SpinEdit
    Friend WithEvents CheckEditSalvagenteResi As CheckEdit

    Private Shadows Sub InitializeComponent()
        _components = New System.ComponentModel.Container()
        _xpSession = New DevExpress.Xpo.Session(_components)
        _xpCollectionFirst = NewCollection(GetType(codiciIVA))
        categoryCollection = NewCollection(GetType(Dipartimenti))
        customerCollection = NewCollection(GetType(stagione))
        supplierCollection = NewCollection(GetType(fornitore))
        _navBar = New DevExpress.XtraNavBar.NavBarControl()
        NavGroup1 = New DevExpress.XtraNavBar.NavBarGroup()
        _navBar.Groups.Add(NavGroup1)

        _mainLayout = New LayoutControl() With {.Dock = DockStyle.Fill}
        _gridControl = New DevExpress.XtraGrid.GridControl()
        _gridView = New DevExpress.XtraGrid.Views.Grid.GridView() With {.GridControl = _gridControl}
        _gridControl.MainView = _gridView
        For Each f In {"codiceInterno", "descrizione", "listinoVendita", "listinoVenditaIvato"}
            _gridView.Columns.AddField(f).Visible = True
        Next
        _gridLayoutItem = New LayoutControlItem() With {.Control = _gridControl, .Size = New Size(880, 220)}
        _mainLayout.Root.Items.Add(_gridLayoutItem)
        Dim tabs As New TabbedControlGroup() With {.Location = New Point(0, 230), .Size = New Size(880, 300)}
        _settingsGroupA = New LayoutControlGroup() With {.Text = "listinoVendita"}
        _settingsGroupB = New LayoutControlGroup() With {.Text = "codiciIVA"}
        _settingsGroupC = New LayoutControlGroup() With {.Text = "articolo"}
        tabs.TabPages.AddRange({_settingsGroupA, _settingsGroupB, _settingsGroupC})
        _mainLayout.Root.Items.Add(tabs)

        ImageCombo2 = AddEdit(_settingsGroupA, NewImageCombo(0, 1, 2, 4), 0, 0)
        Spin1 = AddEdit(_settingsGroupA, New SpinEdit(), 0, 1)
        _checkFirst = AddEdit(_settingsGroupA, New CheckEdit(), 0, 2)
        ImageCombo1 = AddEdit(_settingsGroupA, NewImageCombo(0, 1, 2, 3), 1, 0)
        Spin2 = AddEdit(_settingsGroupA, New SpinEdit(), 1, 1)
        _checkSecond = AddEdit(_settingsGroupA, New CheckEdit(), 1, 2)
        Combo1 = AddEdit(_settingsGroupA, NewRoundingCombo(), 2, 1)
        _imageComboThird = AddEdit(_settingsGroupA, NewImageCombo(0, 1, 2, 3, 4), 3, 0)
        _spinThird = AddEdit(_settingsGroupA, New SpinEdit(), 3, 1)
        _checkThird = AddEdit(_settingsGroupA, New CheckEdit(), 3, 2)
        _comboSecond = AddEdit(_settingsGroupA, NewRoundingCombo(), 4, 1)
        SpinEditNumeroResi = New SpinEdit()
        CheckEditSalvagenteResi = New CheckEdit()
        _buttonFirst = AddButton(_settingsGroupA, "BuildPricePreview", AddressOf BuildPricePreview, 5, 0)
        AddHandler ImageCombo2.EditValueChanged, AddressOf UpdateQuantityEnabled
        UpdateQuantityEnabled(Nothing, EventArgs.Empty)

        _lookUpFirst = AddEdit(_settingsGroupB, NewLookUp(_xpCollectionFirst), 0, 0)
        _radioGroupFirst = AddEdit(_settingsGroupB, New RadioGroup(), 1, 0)
        _radioGroupFirst.Properties.Items.Add(New DevExpress.XtraEditors.Controls.RadioGroupItem(ResourceStringResolver.GetString(358647653), ResourceStringResolver.GetString(358647653)))
        _radioGroupFirst.Properties.Items.Add(New DevExpress.XtraEditors.Controls.RadioGroupItem("*", "*"))
        _radioGroupFirst.EditValue = "*"
        comboThird = AddEdit(_settingsGroupB, NewRoundingCombo(), 2, 0)
        AddHandler _radioGroupFirst.EditValueChanged, AddressOf UpdateControlEnabledState
        _buttonSecond = AddButton(_settingsGroupB, "ApplySelectedUpdate", AddressOf ApplySelectedUpdate, 3, 0)

        categoryLookUp = AddEdit(_settingsGroupC, NewLookUp(categoryCollection), 0, 0)
        buttonThird = AddButton(_settingsGroupC, "RemoveSelectedItem", AddressOf RemoveSelectedItem, 0, 1)
        checkSeventh = AddEdit(_settingsGroupC, New CheckEdit(), 1, 0)
        applyButton = AddButton(_settingsGroupC, "RemoveItemsByCheckbox", AddressOf RemoveItemsByCheckbox, 1, 1)
        customerLookUp = AddEdit(_settingsGroupC, NewLookUp(customerCollection), 2, 0)
        buttonFifth = AddButton(_settingsGroupC, "DeleteByGuid", AddressOf DeleteByGuid, 2, 1)
        quantitySpinEdit = AddEdit(_settingsGroupC, New SpinEdit(), 3, 0)
        buttonSixth = AddButton(_settingsGroupC, "ApplyValueUpdate", AddressOf ApplyValueUpdate, 3, 1)
        lookUpFourth = AddEdit(_settingsGroupC, NewLookUp(supplierCollection), 4, 0)
        buttonSeventh = AddButton(_settingsGroupC, "RemoveByGuidFromList", AddressOf RemoveByGuidFromList, 4, 1)
        browseButton = AddButton(_settingsGroupC, "ImportItems", AddressOf ImportItems, 5, 1)
        buttonNinth = AddButton(_mainLayout.Root, "CancelDialog", AddressOf CancelDialog, 18, 0)

        ClientSize = New Size(900, 600)
        Controls.Add(_mainLayout)
        _mainLayout.BringToFront()
    End Sub

    ''' <summary>
    ''' Every collection shares _xpSession and is added to _components, so disposing the container
    ''' disposes them too.
    ''' </summary>
    Private Function NewCollection(ByVal type As Type) As DevExpress.Xpo.XPCollection
        Return New DevExpress.Xpo.XPCollection(_components) With {.ObjectType = type, .Session = _xpSession}
    End Function

    ''' <summary>
    ''' The lookup shows descrizione but its EditValue is the selected row's gid. The action
    ''' handlers cast that value to Guid, and an empty pick stays Nothing.
    ''' </summary>
    Private Function NewLookUp(ByVal source As DevExpress.Xpo.XPCollection) As LookUpEdit
        NewLookUp = New LookUpEdit()
        NewLookUp.Properties.DataSource = source
        NewLookUp.Properties.DisplayMember = "descrizione"
        NewLookUp.Properties.ValueMember = "gid"
    End Function

    ''' <summary>
    ''' Each value becomes an item whose text and value are that number, so NewImageCombo(0, 1, 2,
    ''' 4) gives the items "0", "1", "2" and "4". Every caller includes 0 and the combo starts
    ''' there, so each price group starts as unchanged.
    ''' </summary>
    Private Function NewImageCombo(ByVal ParamArray values As Integer()) As ImageComboBoxEdit
        NewImageCombo = New ImageComboBoxEdit()
        For Each v In values
            NewImageCombo.Properties.Items.Add(New DevExpress.XtraEditors.Controls.ImageComboBoxItem(v.ToString(), v))
        Next
        NewImageCombo.EditValue = 0
    End Function

    ''' <summary>The rounding choices, in the order of PriceMath.RoundingMode (the code casts the index).</summary>
    Private Function NewRoundingCombo() As ComboBoxEdit
        ' Starts at index 0, which the price preview treats as no rounding.
        NewRoundingCombo = New ComboBoxEdit()
        NewRoundingCombo.Properties.Items.AddRange([Enum].GetNames(GetType(PriceMath.RoundingMode)))
        NewRoundingCombo.SelectedIndex = 0
    End Function

    ''' <summary>
    ''' The button shows the handler's name as its text and is wired to handler after it is placed.
    ''' </summary>
    Private Function AddButton(ByVal g As LayoutControlGroup, ByVal text As String, ByVal handler As EventHandler, ByVal row As Integer, ByVal col As Integer) As SimpleButton
        AddButton = AddEdit(g, New SimpleButton() With {.Text = text}, row, col)
        AddHandler AddButton.Click, handler
    End Function

    ''' <summary>
    ''' Places c on a fixed grid where x is col * 290 and y is row * 30, and each cell is 280 by 28,
    ''' so row 3, column 1 lands at (290, 90). Returning c with its own type lets callers store it
    ''' in typed fields.
    ''' </summary>
    Private Function AddEdit(Of T As Control)(ByVal g As LayoutControlGroup, ByVal c As T, ByVal row As Integer, ByVal col As Integer) As T
        g.Items.Add(New LayoutControlItem() With {.Control = c, .Location = New Point(col * 290, row * 30), .Size = New Size(280, 28)})
        Return c
    End Function

#Region "Accessors"
    Friend Function GetGridControl() As DevExpress.XtraGrid.GridControl
        Return _gridControl
    End Function

    Friend Function GetSalePriceModeCombo() As ImageComboBoxEdit
        Return ImageCombo1
    End Function

    Friend Function GetPurchasePriceModeCombo() As ImageComboBoxEdit
        Return ImageCombo2
    End Function

    Friend Function GetWebPriceModeCombo() As ImageComboBoxEdit
        Return _imageComboThird
    End Function

    Friend Function GetPurchasePriceSpinEdit() As SpinEdit
        Return Spin1
    End Function

    Friend Function GetSalePriceSpinEdit() As SpinEdit
        Return Spin2
    End Function

    Friend Function GetWebPriceSpinEdit() As SpinEdit
        Return _spinThird
    End Function

    Friend Function GetPurchasePriceVatCheckBox() As CheckEdit
        Return _checkFirst
    End Function

    Friend Function GetSalePriceVatCheckBox() As CheckEdit
        Return _checkSecond
    End Function

    Friend Function GetWebPriceVatCheckBox() As CheckEdit
        Return _checkThird
    End Function

    Friend Function GetSalePriceRoundingComboBox() As ComboBoxEdit
        Return Combo1
    End Function

    Friend Function GetWebPriceRoundingComboBox() As ComboBoxEdit
        Return _comboSecond
    End Function

    Friend Function GetVatCodeLookUp() As LookUpEdit
        Return _lookUpFirst
    End Function

    ''' <summary>
    ''' Its value is either the resource string or "*". UpdateControlEnabledState disables the VAT
    ''' rounding combo when the value is the resource string.
    ''' </summary>
    Friend Function GetPriceTypeRadioGroup() As RadioGroup
        Return _radioGroupFirst
    End Function

    Friend Function GetVatRoundingComboBox() As ComboBoxEdit
        Return comboThird
    End Function

    Friend Function GetDepartmentLookUp() As LookUpEdit
        Return categoryLookUp
    End Function

    Friend Function GetOutOfAssortmentCheckBox() As CheckEdit
        Return checkSeventh
    End Function

    ''' <summary>
    ''' Bound to the stagione collection. DeleteByGuid passes its value to AssignSeason as the
    ''' season.
    ''' </summary>
    Friend Function GetSeasonLookUp() As LookUpEdit
        Return customerLookUp
    End Function

    Friend Function GetQuantitySpinEdit() As SpinEdit
        Return quantitySpinEdit
    End Function

    Friend Function GetSupplierLookUp() As LookUpEdit
        Return lookUpFourth
    End Function
#End Region
End Class
