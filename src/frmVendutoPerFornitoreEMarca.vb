' Shows sales grouped by supplier and brand for a date range, loaded by a parameterised query into
' an XPDataView that is bound to the grid. On load the form sets column formats and visibility,
' sets the range from January 1 of the current year to today, and calls resetSQL. Later refreshes
' come from the date picker and the supplier lookup through RefreshButton.PerformClick. resetSQL
' builds the parameters, replaces the form's single xpoDataView according to the barcode checkbox,
' reloads it and rebinds the grid.
Imports DevExpress.Data.Filtering
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls

Public Class frmVendutoPerFornitoreEMarca
    ''' <summary>
    ''' Owned by the form and Nothing until the first resetSQL. Each refresh disposes it and creates
    ''' a new one, so only one view exists at a time.
    ''' </summary>
    Private xpoDataView As DevExpress.Xpo.XPDataView = Nothing
    Private Const DIALOG_ERROR_DEFAULT As String = "DIALOG_ERROR_DEFAULT"

    Private Sub frmVendutoPerFornitoreEMarca_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' A negative setting keeps the designer formats. A setting of 2 gives "N2", so 3.456 is
        ' shown as 3.46.
        Dim impostazione As Short = Global.CaltevexCom.ArticleStock.GetQuantityDecimalsSetting()

        If impostazione >= 0 Then
            Me.NinthDataColumn.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
            Me.NinthDataColumn.DisplayFormat.FormatString = "N" & CStr(impostazione)
            Me.EighthDataColumn.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
            Me.EighthDataColumn.DisplayFormat.FormatString = "N" & CStr(impostazione)
        End If

        Me.StartDate.EditValue = New Date(Today.Year, 1, 1)
        Me.EndDate.EditValue = Today
        ' The size columns are shown only when size management is enabled, and the cup column only
        ' when cup management is enabled.
        Me.SixthDataColumn.Visible = Global.CaltevexCom.TagliaService.IsSizeManagementEnabled()
        Me.FifthDataColumn.Visible = Global.CaltevexCom.TagliaService.IsSizeManagementEnabled()
        Me.SeventhDataColumn.Visible = Global.CaltevexCom.TagliaService.IsCupManagementEnabled()
        Me.resetSQL()
    End Sub

    Private Function isDettaglio() As Boolean
        Return Me.BarcodeCheckBox.Checked
    End Function

    ''' <summary>
    ''' The barcode detail mode replaces the base clause instead of adding to it. The supplier
    ''' clause is appended under the same condition in which resetSQL adds the ID_FORNITORE
    ''' parameter, so the clauses and the parameters stay in step.
    ''' </summary>
    Private Function whereScadenze() As String
        Dim ret As String = mdb.whereScadenzaPrev
        If Me.isDettaglio = True Then
            ret = mdb.whereScadenzaCons
        End If
        If Not (Me.SupplierLookUp.EditValue Is Nothing) Then
            ret = ret & mdb.whereFornitori
        End If
        Return ret
    End Function

    Private Sub resetSQL()
        Dim ps_nam() As String
        Dim ps_value() As Object
        ' The names and values are parallel arrays whose order must match the placeholders in the
        ' whereScadenze text. The payment date name appears twice, for the start and end bounds,
        ' and the end bound is passed through GetEndOfDay.
        If (Me.SupplierLookUp.EditValue Is Nothing) Then
            ps_nam = New String() {mdb.DBSCADENZARIO_DATA_DEL_PAGAMENTO, _
                                   mdb.DBSCADENZARIO_DATA_DEL_PAGAMENTO, _
                                   mdb.GETDATA_DATA_FINE_FINE_MESE_PREVISIONE_PAGAMENTO}
            ps_value = New Object() {Me.StartDate.EditValue, _
                                     Global.CaltevexCom.DateFormatter.GetEndOfDay(CDate(Me.EndDate.EditValue)), _
                                     Global.CaltevexCom.ViewHelpers.PaymentTypeToText(Global.CaltevexCom.DocumentBuilder.PaymentType.eFATTURATO)}
        Else
            ' With a supplier selected, a fourth pair carries the supplier id for the clause that
            ' whereScadenze appends.
            ps_nam = New String() {mdb.DBSCADENZARIO_DATA_DEL_PAGAMENTO, _
                                   mdb.DBSCADENZARIO_DATA_DEL_PAGAMENTO, _
                                   mdb.GETDATA_DATA_FINE_FINE_MESE_PREVISIONE_PAGAMENTO, _
                                   mdb.ID_FORNITORE}
            ps_value = New Object() {Me.StartDate.EditValue, _
                                     Global.CaltevexCom.DateFormatter.GetEndOfDay(CDate(Me.EndDate.EditValue)), _
                                     Global.CaltevexCom.ViewHelpers.PaymentTypeToText(Global.CaltevexCom.DocumentBuilder.PaymentType.eFATTURATO), _
                                     Me.SupplierLookUp.EditValue}
        End If
        ' Because the old view is disposed here, the following Is Nothing test always succeeds and
        ' a new view is always built.
        If Not (Me.xpoDataView Is Nothing) Then
            Me.xpoDataView.Dispose()
            Me.xpoDataView = Nothing
        End If
        If Me.xpoDataView Is Nothing Then
            Me.xpoDataView = New DevExpress.Xpo.XPDataView
            If Me.isDettaglio = True Then
                ' The view's properties come from the barcode class in detail mode and from the
                ' plain class otherwise. The barcode column's visibility follows the same choice.
                xpoDataView.PopulateProperties(Me.Session.GetClassInfo(Of VendutoPerFornitoreEMarcaWIthBarCode)())
                Me.BarcodeColumn.Visible = True
            Else
                xpoDataView.PopulateProperties(Me.Session.GetClassInfo(Of VendutoPerFornitoreEMarca)())
                Me.BarcodeColumn.Visible = False
            End If
        End If

        xpoDataView.LoadData(Me.Session.ExecuteQuery(Me.whereScadenze, ps_nam, ps_value))
        ' The excluded-codes criteria filter the loaded rows on the view itself, not in the query.
        xpoDataView.Filter = Global.CaltevexCom.ArticleStock.ExcludedCodesCriteria()
        Try
            ' EndUpdate in the Finally block unlocks the grid even when binding throws. The error
            ' is reported through an ErrorReporter dialog.
            Me.Grid.BeginUpdate()
            Me.Grid.DataSource = Me.xpoDataView
        Catch ex As Exception
            Dim lex As New Global.CaltevexCom.ErrorReporter(DIALOG_ERROR_DEFAULT, ex, "resetSQL")
            lex.ShowErrorDialog(True)
        Finally
            Me.Grid.EndUpdate()
        End Try
        Me.setFilterSubOrMarca()
    End Sub

    Private Sub setFilterSubOrMarca()

        ' Calls ColumnView's non-public GetSelectedDataRows by reflection for the supplier column.
        ' A non-null result becomes an InOperator list of supplier ids for the Suppliers source; a
        ' Nothing result leaves its filter unchanged.
        Dim mi As System.Reflection.MethodInfo = GetType(DevExpress.XtraGrid.Views.Base.ColumnView).GetMethod(("GetSelectedDataRows"), System.Reflection.BindingFlags.Instance Or System.Reflection.BindingFlags.NonPublic)
        Dim o() As Object = mi.Invoke(Me.GridView, {Me.SupplierColumn, False, Nothing})
        If Not (o Is Nothing) Then
            For Each oo In o

            Next
            Me.Suppliers.Filter = New InOperator("id_anagraficheFornitori", o)
        End If
    End Sub

    Private Sub FlyoutButton_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles FlyoutButton.Click
        Me.FlyoutPanel.ShowBeakForm(False)
    End Sub

    Private Sub RefreshButton_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles RefreshButton.Click
        Me.resetSQL()
    End Sub

    Private Sub DateRangePicker_DateRangeChanged(ByVal dateDal As Date, ByVal dateAl As Date) Handles DateRangePicker.DateRangeChanged
        ' The flyout is closed first, and the new range is then reloaded through the same click
        ' path as the refresh button.
        Me.FlyoutPanel.HideBeakForm()
        Me.StartDate.EditValue = dateDal
        Me.EndDate.EditValue = dateAl
        Me.RefreshButton.PerformClick()
    End Sub

    Private Sub PrintButton_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PrintButton.Click
        ' Preview opens only when the grid reports that printing is available.
        If Me.Grid.IsPrintingAvailable Then
            Me.Grid.ShowRibbonPrintPreview()
        End If
    End Sub

    Private Sub FilterButton_Click(sender As Object, e As EventArgs) Handles FilterButton.Click
        ' The dialog starts with the grid's current filter. On OK, the filter is applied only when
        ' the license is neither expired nor missing; otherwise a message is shown and the grid
        ' filter stays as it was.
        Dim f As New Global.CaltevexCom.FilterDialog
        Try
            f.SetGridControl(Me.Grid)
            f.GetFilterControl().FilterCriteria = Me.GridView.ActiveFilterCriteria
            If f.ShowDialog(Global.CaltevexCom.Startup.GetMainForm()) = DialogResult.OK Then
                Dim stato As Global.CaltevexCom.LicenseManager.LicenseStatus = Global.CaltevexCom.LicenseManager.GetLicenseStatus()
                If stato = Global.CaltevexCom.LicenseManager.LicenseStatus.LICENSE_EXIPRED Or stato = Global.CaltevexCom.LicenseManager.LicenseStatus.NO_LICENSE Then
                    XtraMessageBox.Show("Licenza scaduta o non presente.", "NegozioFacile", MessageBoxButtons.OK, MessageBoxIcon.Asterisk)
                Else
                    Me.GridView.ActiveFilterCriteria = f.GetFilterControl().FilterCriteria
                End If
            End If
        Finally
            f.Dispose()
        End Try
    End Sub

    Private Sub SupplierLookUp_EditValueChanged(sender As Object, e As EventArgs) Handles SupplierLookUp.EditValueChanged
        ' Keeps named suppliers that have a subdivision whose id equals the selected value, then
        ' reloads the data.
        Me.Suppliers.Filter = CriteriaOperator.Parse("!(nome is null)" & " and max(caltevex.subdivisioni[].select(id = ?)) is not null", Me.SupplierLookUp.EditValue)
        Me.RefreshButton.PerformClick()
    End Sub

    Private Sub SupplierLookUp_ButtonClick(sender As Object, e As ButtonPressedEventArgs) Handles SupplierLookUp.ButtonClick
        ' Clearing the value raises EditValueChanged, so the data reloads without the supplier
        ' parameter.
        If e.Button.Kind = ButtonPredefines.Delete Then
            DirectCast(sender, LookUpEdit).EditValue = Nothing
        End If
    End Sub

End Class
