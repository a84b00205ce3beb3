' Validates and saves a promotion edited on the form, and keeps the layout in step with the chosen
' promotion kind. On Load, an existing record's subTipo picks the option and decides whether the
' grid group shows; on Shown, focus goes to the title box. ConfirmDialog runs the form validator
' and then ValidateInput. It then either hands the record to the Validator callback or, when none
' is set, assigns a new gid, stamps both dates and saves the record itself. OnModeSelectionChanged
' swaps which groups and grid columns are available, and ParseCurrencyEditValue turns typed
' currency text into a Decimal before the editor stores it.
Imports DevExpress.XtraGrid.Views.Base, DevExpress.Xpo, DevExpress.Utils, DevExpress.XtraGrid.Views.Grid, DevExpress.XtraGrid.Columns, DevExpress.XtraGrid.Menu, DevExpress.Data.Filtering, DevExpress.XtraLayout, DevExpress.XtraLayout.Utils, DevExpress.XtraEditors, DevExpress.XtraEditors.Repository

Partial Public NotInheritable Class PromotionEditForm
    Inherits ToolbarForm

    ''' <summary>
    ''' Designer fields for the layout items, grid, columns and buttons; WithEvents lets methods
    ''' bind to their events through Handles clauses.
    ''' </summary>
    Friend WithEvents MainGroup As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents MinValueItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents MaxValueItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents MinSpacerItem As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents TypeSelectItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents TypeSpacerItem As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents ButtonSpacerItem As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents ActiveCheckBox As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents ActiveItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents DetailsGroup As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents ScopeGroup As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents ScopeSpacerItem As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents GridSpacerItem As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents GridGroup As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents PromotionList As DevExpress.Xpo.XPCollection
    Friend WithEvents PromotionGrid As DevExpress.XtraGrid.GridControl
    Friend WithEvents PromotionGridView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents NameColumn As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents CodeColumn As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents SaveButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents CloseButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents FirstOptionItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents SecondOptionItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents OptionSpacerItem As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents StartDateColumn As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents EndDateColumn As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents TypeColumn As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ValueColumn As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents StatusColumn As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ResetButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents ButtonItem As DevExpress.XtraLayout.LayoutControlItem

    ''' <summary>
    ''' Restores the saved grid layout first and only then clears the filter criteria and find text,
    ''' so a filter stored with the layout does not hide rows when the form opens. The registry key
    ''' comes from AppPaths.BuildTitle over a resolved title string.
    ''' </summary>
    Private Sub ConfigureGridView()
        GetOrderGridView.RestoreLayoutFromRegistry(AppPaths.BuildTitle(ResourceStringResolver.GetString(358909394)))
        GetOrderGridView.OptionsFilter.AllowFilterEditor = True
        GetOrderGridView.ActiveFilterCriteria = Nothing
        GetOrderGridView.FindFilterText = String.Empty
    End Sub

    ''' <summary>
    ''' Runs on Load and acts only for a record that already has a gid, so a new promotion keeps the
    ''' designer defaults. subTipo 0 and 1 pick their option and hide the grid group, 2 picks the
    ''' gift option and shows it, and any other value changes nothing.
    ''' </summary>
    Private Sub ApplySubTypeSelection(sender As Object, e As EventArgs) Handles MyBase.Load
        If CurrentPromotion.gid <> Guid.Empty Then
            Select Case CurrentPromotion.subTipo
                Case 0
                    GetPercentOption.Checked = True
                    GridGroup.Visibility = LayoutVisibility.Never
                Case 1
                    GetFlagCheck.Checked = True
                    GridGroup.Visibility = LayoutVisibility.Never
                Case 2
                    GetGiftOption.Checked = True
                    GridGroup.Visibility = LayoutVisibility.Always
            End Select
        End If

    End Sub

    ''' <summary>
    ''' Shown fires after Load, so focus lands on the title box once the layout set up on Load is in
    ''' place.
    ''' </summary>
    Private Sub FocusNameBox(sender As System.Object, e As EventArgs) Handles Me.Shown
        GetTitleEdit.Focus()
    End Sub

    ''' <summary>
    ''' Stops at the first failed check, first the form validator and then ValidateInput, so the
    ''' callback or the save below only see input that passed both.
    ''' </summary>
    Protected Friend Overrides Sub ConfirmDialog()
        If Not GetValidator.Validate Then Exit Sub
        If Not ValidateInput() Then Exit Sub
        If Validator IsNot Nothing Then
            Dim cancel As Boolean = False
            ' Taken before the callback runs, so it records whether the record was new when the
            ' user confirmed, whatever the callback then does to gid.
            Dim salvataggioPrimario As Boolean = CurrentPromotion.gid = Guid.Empty

            Validator.Invoke(CurrentPromotion, cancel)
            If cancel Then
                If salvataggioPrimario Then
                    ' On a first save the user may stay on the form: Yes unlocks the actions and
                    ' grid groups and moves to the tab at index 1, while No closes through the
                    ' base dialog.
                    If XtraMessageBox.Show(ResourceStringResolver.GetString(358909384), ResourceStringResolver.GetString(358909198), MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then
                        GetActionsGroup.Enabled = True
                        GridGroup.Enabled = True
                        GetMainTabs.SelectedTabPageIndex = 1
                    Else
                        MyBase.ConfirmDialog()
                    End If
                Else
                    MyBase.ConfirmDialog()
                End If
            End If
        Else
            ' Without a callback this branch only creates records, so a record that already has a
            ' gid is refused by throwing.
            If CurrentPromotion.gid <> Guid.Empty Then Throw New Exception(ResourceStringResolver.GetString(358814727))
            Try
                With CurrentPromotion
                    ' The new gid and both timestamps are set before Save, and the two dates come
                    ' from separate Date.Now reads.
                    .gid = Guid.NewGuid
                    .dataCreazione = Date.Now
                    .dataUltimaModifica = Date.Now
                    .Save()
                End With

                DialogResult = Windows.Forms.DialogResult.OK
            Catch ex As Exception
                ' Putting gid back to Empty lets the user confirm again after a failed save
                ' without hitting the check that throws for an existing record.
                CurrentPromotion.gid = Guid.Empty
                Dim reporter As New ErrorReporter(ResourceStringResolver.GetString(358649031), ex, ResourceStringResolver.GetString(358909289))
                reporter.ShowErrorDialog(True)
            End Try
        End If
    End Sub


    ''' <summary>
    ''' Returns False at the first broken rule, after telling the user. Tipo 0 checks the two
    ''' percentage boxes, tipo 1 checks amount, quantity and the option-specific values, and any
    ''' other tipo goes straight to the end-date rule that applies to all.
    ''' </summary>
    Private Function ValidateInput() As Boolean
        If CurrentPromotion.tipo = 0 Then
            If String.IsNullOrEmpty(GetTaxSpinEdit.Text) Then
                XtraMessageBox.Show(ResourceStringResolver.GetString(358909094), ResourceStringResolver.GetString(358909179), MessageBoxButtons.OK, MessageBoxIcon.Error)
                Return False
            End If
            If String.IsNullOrEmpty(GetDiscountSpinEdit.Text) Then
                XtraMessageBox.Show(ResourceStringResolver.GetString(358909094), ResourceStringResolver.GetString(358909179), MessageBoxButtons.OK, MessageBoxIcon.Error)
                Return False
            End If
            Dim percentuale_inizio As Decimal, percentuale_fine As Decimal
            Try
                ' AllowDecimalPoint accepts only digits and a decimal point, so a sign or
                ' thousands separator in the text makes the parse fail and brings up the error
                ' report below.
                percentuale_inizio = Decimal.Parse(GetDiscountSpinEdit.Text, Globalization.NumberStyles.AllowDecimalPoint)
                percentuale_fine = Decimal.Parse(GetTaxSpinEdit.Text, Globalization.NumberStyles.AllowDecimalPoint)
            Catch ex As Exception
                Dim reporter As New ErrorReporter(ResourceStringResolver.GetString(358909161), ex, ResourceStringResolver.GetString(358908981))
                reporter.SetDetails(String.Format(ResourceStringResolver.GetString(358908850), GetDiscountSpinEdit.Text, GetTaxSpinEdit.Text))
                reporter.ShowErrorDialog(True)
            End Try
            ' The discount value must be strictly below the tax value: 5 and 10 pass, while 10 and
            ' 10 or 12 and 10 are rejected.
            If percentuale_inizio >= percentuale_fine Then
                XtraMessageBox.Show(ResourceStringResolver.GetString(358908820), ResourceStringResolver.GetString(358909179), MessageBoxButtons.OK, MessageBoxIcon.Error)
                Return False
            End If
        ElseIf CurrentPromotion.tipo = 1 Then
            Dim valore_sconto As Decimal, valore_omaggio As Int32
            Try
                ' EditValue is turned into text with CStr before parsing, so the same
                ' digits-and-decimal-point rule applies to the amount.
                valore_sconto = Decimal.Parse(CStr(GetAmountSpinEdit.EditValue), Globalization.NumberStyles.AllowDecimalPoint)
            Catch ex As Exception
                Dim reporter As New ErrorReporter(ResourceStringResolver.GetString(358908885), ex, ResourceStringResolver.GetString(358908875))
                reporter.SetDetails(ResourceStringResolver.GetString(358669206) & GetAmountSpinEdit.EditValue)
                reporter.ShowErrorDialog(True)
                GetAmountSpinEdit.Focus()
                Return False
            End Try
            Try
                ' The Object EditValue is converted to Int32 by assignment; a value that cannot be
                ' converted raises an exception that is reported as a bad quantity.
                valore_omaggio = GetQuantitySpinEdit.EditValue
            Catch ex As Exception
                Dim reporter As New ErrorReporter(ResourceStringResolver.GetString(358908783), ex, ResourceStringResolver.GetString(358908875))
                reporter.SetDetails(String.Format(ResourceStringResolver.GetString(358908596), GetQuantitySpinEdit.EditValue))
                reporter.ShowErrorDialog(True)
                GetQuantitySpinEdit.Focus()
                Return False
            End Try
            If valore_omaggio < 0 Then
                XtraMessageBox.Show(ResourceStringResolver.GetString(358908587), ResourceStringResolver.GetString(358741207), MessageBoxButtons.OK, MessageBoxIcon.Error)
                GetQuantitySpinEdit.Focus()
                Return False
            End If
            ' A zero or negative amount is allowed only together with a gift quantity: amount 0
            ' with quantity 2 passes, while amount 0 with quantity 0 is rejected.
            If valore_sconto <= 0 Then
                If valore_omaggio = 0 Then
                    XtraMessageBox.Show(ResourceStringResolver.GetString(358908640), ResourceStringResolver.GetString(358908434), MessageBoxButtons.OK, MessageBoxIcon.Error)
                    GetAmountSpinEdit.Focus()
                    Return False
                End If
            End If
            If GetFlagCheck.Checked Then
                ' The level must exceed 1, so 1 is rejected and 2 accepted. ErrorText is set on
                ' failure and cleared on success, so the editor's error mark follows the latest
                ' check.
                If CDec(GetLevelSpinEdit.EditValue) <= 1 Then
                    XtraMessageBox.Show(ResourceStringResolver.GetString(358908538), ResourceStringResolver.GetString(358908310), MessageBoxButtons.OK, MessageBoxIcon.Error)
                    GetLevelSpinEdit.ErrorText = ResourceStringResolver.GetString(358908300)
                    Return False
                Else
                    GetLevelSpinEdit.ErrorText = String.Empty
                End If
            End If
            If GetGiftOption.Checked Then
                ' The weight must be at least 1, so 0.5 is rejected and 1 accepted, with ErrorText
                ' kept in step the same way as for the level.
                If CDec(GetWeightSpinEdit.EditValue) < 1 Then
                    XtraMessageBox.Show(ResourceStringResolver.GetString(358908383), ResourceStringResolver.GetString(358908206), MessageBoxButtons.OK, MessageBoxIcon.Error)
                    GetWeightSpinEdit.ErrorText = ResourceStringResolver.GetString(358908383)
                    Return False
                Else
                    GetWeightSpinEdit.ErrorText = String.Empty
                End If
            End If
        End If
        ' Only dates are compared, so a promotion ending today passes whatever the time, and one
        ' that ended yesterday is refused for every tipo.
        If CurrentPromotion.dataFine.Date < Date.Now.Date Then
            XtraMessageBox.Show(ResourceStringResolver.GetString(358908164), ResourceStringResolver.GetString(358825445), MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Return False
        End If
        Return True
    End Function

    ''' <summary>
    ''' Index 0 locks the extras group, opens the postal group, and hides the amount and price
    ''' columns and the grid group; index 1 reverses these settings.
    ''' </summary>
    Private Sub OnModeSelectionChanged(sender As Object, e As EventArgs) Handles _choiceRadio.SelectedIndexChanged
        Select Case GetModeRadioGroup.SelectedIndex
            Case 0
                GetExtrasGroup.Enabled = False
                GetPostalGroup.Enabled = True
                GetAmountColumn.Visible = False
                GetPriceColumn.Visible = False
                SetControlsEnabled(False)
                GridGroup.Visibility = LayoutVisibility.Never
            Case 1
                GetExtrasGroup.Enabled = True
                GetPostalGroup.Enabled = False
                GetAmountColumn.Visible = True
                ' Each VisibleIndex is read from the column placed just before it, so amount,
                ' price and quantity must be set in this order to sit one after another.
                GetAmountColumn.VisibleIndex = GetColumnStatus.VisibleIndex + 1
                GetPriceColumn.Visible = True
                ' With the status column at VisibleIndex 3, amount lands at 4, price at 5 and
                ' quantity at 6.
                GetPriceColumn.VisibleIndex = GetAmountColumn.VisibleIndex + 1
                GetQuantityColumn.VisibleIndex = GetPriceColumn.VisibleIndex + 1
                SetControlsEnabled(True)
                ' The grid group is shown only when the gift option is on; otherwise its
                ' visibility is left as it was.
                If GetGiftOption.Checked Then GridGroup.Visibility = LayoutVisibility.Always
            Case Else
                ' Any other index, such as -1 when nothing is selected, only shows a warning and
                ' leaves the layout unchanged.
                XtraMessageBox.Show(ResourceStringResolver.GetString(358908224), ResourceStringResolver.GetString(358908079), MessageBoxButtons.OK, MessageBoxIcon.Warning)
        End Select
    End Sub

    ''' <summary>
    ''' Converts the typed text into a Decimal before the editor stores it as its value.
    ''' </summary>
    Private Sub ParseCurrencyEditValue(sender As Object, e As DevExpress.XtraEditors.Controls.ConvertEditValueEventArgs)
        ' Null, DBNull and blank values leave e.Handled False, so the editor's own conversion
        ' applies to them.
        If e.Value Is Nothing Or e.Value Is DBNull.Value Or String.IsNullOrWhiteSpace(e.Value & String.Empty) Then Exit Sub
        Dim tmph As String
        tmph = e.Value.ToString
        ' Brings the text in line with the application's currency separator before parsing.
        ' Without the separator, and only when the separator equals one resolved string, a second
        ' resolved string is replaced by the separator. With the separator present, the first
        ' resolved string is replaced by it instead.
        If Not tmph.Contains(AppPaths.GetCurrencySeparator) Then
            If AppPaths.GetCurrencySeparator = ResourceStringResolver.GetString(358693353) Then
                tmph = tmph.Replace(ResourceStringResolver.GetString(358630430), AppPaths.GetCurrencySeparator)
            End If
        Else
            tmph = tmph.Replace(ResourceStringResolver.GetString(358693353), AppPaths.GetCurrencySeparator)
        End If
        ' NumberStyles.Currency, read with the current culture, accepts a currency symbol,
        ' thousands separators, a sign and parentheses; Handled = True keeps this Decimal as the
        ' edit value.
        e.Value = Decimal.Parse(tmph, Globalization.NumberStyles.Currency)
        e.Handled = True
    End Sub
End Class
