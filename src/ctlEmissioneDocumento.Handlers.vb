' Event handlers and helpers for a sales-document control whose lines are temporary tmpDoc rows
' shown in a grid. The layout handlers check the license state before they write a grid or layout
' customization to the registry. Other handlers parse currency input, spread an extra discount
' across chosen rows, print or write receipts on background workers depending on the document
' context, import rows from another document, and convert packaged stock into single units.
' Handlers that change rows usually reload the temporary collection inside a grid update block and
' then call RefreshTotals.
Imports System.ComponentModel
Imports System.IO
Imports DevExpress.Data.Filtering
Imports DevExpress.Xpo
Imports DevExpress.XtraReports.UI
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraGrid.Views.Grid
Imports CALTEVEX.COM.dati
Imports CaltevexCom.tmp

Partial Public Class ctlEmissioneDocumento
    Inherits DevExpress.XtraEditors.XtraUserControl
    Implements IActivatable

    ''' <summary>
    ''' Runs when the grid's customization form is hidden. It saves the grid layout only if the
    ''' license state is allowed and the clock has not expired. It removes itself only after a save,
    ''' so on the early-exit paths it stays attached and runs again the next time the form hides.
    ''' </summary>
    Private Sub OnLayoutFormHidden(ByVal sender As Object, ByVal e As EventArgs)
        Dim uniq As String
        ' Starts as Unknown so that an exception from VerifyLicense, which is swallowed, still
        ' leaves a defined value for IsStateAllowed to judge.
        Dim livello As LicenseStatus = LicenseStatus.Unknown
        Try
            livello = LicenseService.VerifyLicense(20UI, 14UI, True, False)
        Catch
        End Try
        If AppPaths.IsStateAllowed(livello) Then
            If AppPaths.IsClockExpired() Then
                DevExpress.XtraEditors.XtraMessageBox.Show(ResourceStringResolver.GetString(358723074), ResourceStringResolver.GetString(358722985) _
                                , MessageBoxButtons.OK, MessageBoxIcon.Information)
                Exit Sub
            End If
        Else
            DevExpress.XtraEditors.XtraMessageBox.Show(ResourceStringResolver.GetString(358722944), ResourceStringResolver.GetString(358722985) _
                            , MessageBoxButtons.OK, MessageBoxIcon.Information)
            Exit Sub
        End If
        uniq = ResourceStringResolver.GetString(358740486)
        ' A non-empty appointment id adds a suffix to the registry key, so the grid keeps a
        ' separate layout when the control is opened for an appointment.
        If Not _appointmentId = Guid.Empty Then
            uniq &= ResourceStringResolver.GetString(358750551)
        End If
        GetMainGridView().SaveLayoutToRegistry(AppPaths.BuildTitle(uniq))
        RemoveHandler GetMainGridView().HideCustomizationForm, AddressOf OnLayoutFormHidden
    End Sub
    ''' <summary>
    ''' Clears the trial flag before the customization form opens. The hidden handler then skips
    ''' saving only if the flag is set again while the form is open. The string passed as the log
    ''' file name is also the key the layout is saved under.
    ''' </summary>
    Private Sub ShowLayoutCustomization()
        GetFlyoutPanel2().HideBeakForm()
        Startup.SetLogFileName(ResourceStringResolver.GetString(358740488))
        Startup.SetIsTrialMode(False)
        GetLayoutHost().ShowCustomizationForm()
        AddHandler GetLayoutHost().HideCustomization, AddressOf OnLayoutCustomizationHidden
    End Sub
    Private Sub OnLayoutCustomizationHidden(ByVal sender As Object, ByVal e As EventArgs)
        ' The handler is removed first, so it runs once for each ShowLayoutCustomization call,
        ' whichever exit path it takes.
        RemoveHandler GetLayoutHost().HideCustomization, AddressOf OnLayoutCustomizationHidden
        ' When the flag is set, it is cleared and nothing is saved. On this path the log file name
        ' is left as it is.
        If Startup.GetIsTrialMode() Then
            Startup.SetIsTrialMode(False)
            Exit Sub
        End If
        Dim livello As LicenseStatus = LicenseStatus.Unknown
        Try
            livello = LicenseService.VerifyLicense(20UI, 14UI, True, False)
        Catch
        End Try
        If AppPaths.IsStateAllowed(livello) Then
            If AppPaths.IsClockExpired() Then
                DevExpress.XtraEditors.XtraMessageBox.Show(ResourceStringResolver.GetString(358723074), ResourceStringResolver.GetString(358722985) _
                                , MessageBoxButtons.OK, MessageBoxIcon.Information)
                Exit Sub
            End If
        Else
            DevExpress.XtraEditors.XtraMessageBox.Show(ResourceStringResolver.GetString(358722944), ResourceStringResolver.GetString(358722985) _
                            , MessageBoxButtons.OK, MessageBoxIcon.Information)
            Exit Sub
        End If
        ' Saves under the same resource string that ShowLayoutCustomization set as the log file
        ' name.
        GetLayoutHost().SaveLayoutToRegistry(AppPaths.BuildSubtitle(ResourceStringResolver.GetString(358740488)))
        RemoveHandler GetLayoutHost().HideCustomization, AddressOf OnLayoutCustomizationHidden
        ' Reached only after a successful save. The early exits above leave the log file name set.
        Startup.SetLogFileName(String.Empty)
    End Sub
    ''' <summary>
    ''' Normalizes the decimal separator before parsing. If the text already has the current
    ''' separator, one resource character is replaced with it. Otherwise the other resource
    ''' character is replaced, but only when the separator equals the first one. Parsing uses
    ''' NumberStyles.Currency under the current culture.
    ''' </summary>
    Private Sub ParseCurrencyEdit(sender As Object, e As ConvertEditValueEventArgs)
        ' Null, DBNull or blank input returns without setting Handled, so the editor's default
        ' conversion still applies.
        If IsNothing(e.Value) Or e.Value Is DBNull.Value Or String.IsNullOrWhiteSpace(e.Value & String.Empty) Then Exit Sub
        Dim tmp As String = e.Value.ToString
        If tmp.Contains(AppPaths.GetCurrencySeparator()) Then
            tmp = tmp.Replace(ResourceStringResolver.GetString(358693353), AppPaths.GetCurrencySeparator())
        Else
            If AppPaths.GetCurrencySeparator() = ResourceStringResolver.GetString(358693353) Then
                tmp = tmp.Replace(ResourceStringResolver.GetString(358630430), AppPaths.GetCurrencySeparator())
            End If
        End If
        Try
            e.Value = Decimal.Parse(tmp, System.Globalization.NumberStyles.Currency)
        Catch ex As FormatException
            Dim err As New ErrorReporter(ResourceStringResolver.GetString(358750534), ex, ResourceStringResolver.GetString(358750372))
            err.SetDetails(String.Format(ResourceStringResolver.GetString(358750446), e.Value, tmp))
            err.ShowErrorDialog(True)
        End Try
        ' Set even after a failed parse, so the editor never runs its own conversion on this
        ' value.
        e.Handled = True
    End Sub
    Private Sub ForwardEditValueConvert(sender As Object, e As ConvertEditValueEventArgs)
        ' Uses the shared ViewHelpers routine, not the local ParseCurrencyEdit above.
        ViewHelpers.ParseCurrencyEdit(e)
    End Sub
    ''' <summary>
    ''' Spreads the amount still left to distribute (_discountTotal minus the typed value) over the
    ''' rows chosen in DiscountDialog, in units of whole cents. Pass 1 adds up quantities. Pass 2
    ''' finds rows priced below the per-unit share and totals their shortfall. Pass 3 lowers each
    ''' row's gross unit price, recomputes its net price, discount and totals, and saves it.
    ''' Example: 10.00 over one row with qty 3 at 20.00 gives a share of 3.33, leaving 0.01. That
    ''' 0.01 is below one cent per unit, so it is not applied and a 0.01 difference is reported.
    ''' </summary>
    Private Sub RedistributeDiscount(sender As Object, e As EventArgs)
        ' Placeholder only; TryParse overwrites it on success.
        Dim sc As Decimal = Decimal.MinValue
        If Decimal.TryParse(GetSecondTextBox().Text, System.Globalization.NumberStyles.Currency, System.Threading.Thread.CurrentThread.CurrentCulture, sc) Then
            Dim sc2 As Decimal = Decimal.Subtract(_discountTotal, sc)
            ' A zero or negative amount does nothing: no dialog, no reload.
            If sc2 > 0 Then
                Dim frm As New DiscountDialog(sc2, GetTempDocuments())
                Try
                    If frm.ShowDialog(Me.ParentForm) = Windows.Forms.DialogResult.OK Then
                        Dim rimasti As Integer = 0
                        Dim cnt As Integer = GetTempDocuments().Count
                        Dim residuoTot As Decimal = 0
                        Dim residuoRigo As Decimal = 0
                        Dim sottoSoglia As Integer = 0
                        Dim extraScontoTot As Decimal = 0
                        Dim extraScontoRigo As Decimal = 0
                        ' Pass 1 sums the quantities of the selected rows only.
                        For idx As Integer = 0 To cnt - 1
                            Dim rig As tmpDoc = GetTempDocuments()(idx)
                            If Not frm.GetSelectedArticles().Contains(rig.Oid) Then Continue For
                            rimasti += rig.qta
                        Next
                        ' A zero or negative total, such as from return rows with negative
                        ' quantities, cannot be divided. Exit Sub still runs the Finally block
                        ' that disposes the dialog, but skips the reload further down.
                        If rimasti <= 0 Then
                            DevExpress.XtraEditors.XtraMessageBox.Show(ResourceStringResolver.GetString(358750271) _
                                                                       , ResourceStringResolver.GetString(358750325) _
                                                                       , MessageBoxButtons.OK, MessageBoxIcon.Warning)
                            Exit Sub
                        End If
                        ' Truncates toward zero to cents. For example, 10.00 over 3 units gives
                        ' 3.33, never 3.34.
                        Dim entroTot As Decimal = Math.Truncate(Decimal.Divide(sc2, rimasti) * 100) / 100
                        ' Pass 2: a row priced below the share can absorb only its own price. The
                        ' rest, (share − price) × qty, has to go to the other units, and
                        ' sottoSoglia counts the units that cannot take the full share.
                        For idx As Integer = 0 To cnt - 1
                            Dim rig As tmpDoc = GetTempDocuments()(idx)
                            If Not frm.GetSelectedArticles().Contains(rig.Oid) Then Continue For
                            If rig.listinoIvato >= entroTot Then Continue For
                            residuoTot = Decimal.Add(residuoTot, Decimal.Multiply(Decimal.Subtract(entroTot, rig.listinoIvato), rig.qta))
                            sottoSoglia += rig.qta
                        Next
                        ' Cents lost to truncation in the base share, placed later on a single
                        ' row.
                        If Decimal.Multiply(entroTot, rimasti) <> sc2 Then
                            residuoRigo = Decimal.Subtract(sc2, Decimal.Multiply(entroTot, rimasti))
                        End If
                        If residuoTot > 0 Then
                            ' Units that can take an extra share. With none, the shortfall is not
                            ' redistributed.
                            Dim rimasti2 As Integer = rimasti - sottoSoglia
                            If rimasti2 > 0 Then
                                ' Example: 10.00 over A (qty 3, price 5.00) and B (qty 1, price
                                ' 1.00). The share is 2.50 and B falls short by 1.50. Split over
                                ' A's 3 units, that is 0.50 extra each, so A ends at 2.00, B at 0,
                                ' and the total is 10.00.
                                extraScontoTot = Math.Truncate(Decimal.Divide(residuoTot, rimasti2) * 100) / 100
                                If Decimal.Multiply(extraScontoTot, rimasti2) <> residuoTot Then
                                    extraScontoRigo = Decimal.Subtract(residuoTot, Decimal.Multiply(extraScontoTot, rimasti2))
                                End If
                            End If
                        End If
                        ' Pass 3: tot collects the amount actually applied, for the check at the
                        ' end.
                        Dim tot As Decimal = 0
                        For idx As Integer = 0 To cnt - 1
                            Dim rig As tmpDoc = GetTempDocuments()(idx)
                            If Not frm.GetSelectedArticles().Contains(rig.Oid) Then Continue For
                            Try
                                ' A row that cannot take the full share drops to zero, and only
                                ' its old price counts toward tot.
                                If rig.listinoIvato >= entroTot Then
                                    rig.listinoIvato = Decimal.Subtract(rig.listinoIvato, entroTot)
                                    tot = Decimal.Add(tot, Decimal.Multiply(entroTot, rig.qta))
                                Else
                                    tot = Decimal.Add(tot, Decimal.Multiply(rig.listinoIvato, rig.qta))
                                    rig.listinoIvato = 0
                                End If
                                ' The truncation remainder goes to the first row that can take it.
                                ' For qty above 1 it is split in whole cents per unit, so a
                                ' remainder smaller than one cent per unit stays unapplied.
                                If residuoRigo > 0 Then
                                    If rig.listinoIvato >= residuoRigo Then
                                        If rig.qta > 1 Then
                                            Dim noSalvo As Decimal = Math.Truncate(Decimal.Divide(residuoRigo, rig.qta) * 100) / 100
                                            If CDbl(noSalvo) >= 0.01 Then
                                                rig.listinoIvato = Decimal.Subtract(rig.listinoIvato, noSalvo)
                                                tot = Decimal.Add(tot, Decimal.Multiply(noSalvo, rig.qta))
                                                residuoRigo = Decimal.Subtract(residuoRigo, Decimal.Multiply(noSalvo, rig.qta))
                                            End If
                                        ElseIf rig.qta = 1 Then
                                            rig.listinoIvato = Decimal.Subtract(rig.listinoIvato, residuoRigo)
                                            tot = Decimal.Add(tot, residuoRigo)
                                            residuoRigo = 0
                                        End If
                                    End If
                                End If
                                ' The extra share is applied only while some shortfall is left and
                                ' the row's price can still cover it.
                                If residuoTot > 0 And residuoTot >= extraScontoTot _
                                    AndAlso rig.listinoIvato >= extraScontoTot Then
                                    rig.listinoIvato = Decimal.Subtract(rig.listinoIvato, extraScontoTot)
                                    tot = Decimal.Add(tot, Decimal.Multiply(extraScontoTot, rig.qta))
                                    residuoTot = Decimal.Subtract(residuoTot, Decimal.Multiply(extraScontoTot, rig.qta))
                                End If
                                ' Same placement as the truncation remainder above, but here the
                                ' price must be strictly greater than the remainder.
                                If extraScontoRigo > 0 Then
                                    If rig.listinoIvato > extraScontoRigo Then
                                        If rig.qta = 1 Then
                                            rig.listinoIvato = Decimal.Subtract(rig.listinoIvato, extraScontoRigo)
                                            tot = Decimal.Add(tot, extraScontoRigo)
                                            residuoTot = Decimal.Subtract(residuoTot, extraScontoRigo)
                                            extraScontoRigo = 0
                                        ElseIf rig.qta > 1 Then
                                            Dim tmp As Decimal = Math.Truncate(Decimal.Divide(extraScontoRigo, rig.qta) * 100) / 100
                                            If CDbl(tmp) >= 0.01 Then
                                                rig.listinoIvato = Decimal.Subtract(rig.listinoIvato, tmp)
                                                tot = Decimal.Add(tot, Decimal.Multiply(tmp, rig.qta))
                                                residuoTot = Decimal.Subtract(residuoTot, Decimal.Multiply(tmp, rig.qta))
                                                extraScontoRigo = Decimal.Subtract(extraScontoRigo, Decimal.Multiply(tmp, rig.qta))
                                            End If
                                        End If
                                    End If
                                End If
                                ' Recomputes the net price from the new gross price and VAT rate.
                                ' The discount percent compares the new gross price with
                                ' listinoNettoIvato and is rounded half away from zero. The row is
                                ' then saved on its own.
                                rig.listino = PriceMath.RemoveVatRounded(rig.listinoIvato, rig.percIva)
                                rig.sconto = Math.Round(PriceMath.ComputeDiscountPercent(rig.listinoNettoIvato, rig.listinoIvato), 2, MidpointRounding.AwayFromZero)
                                rig.totRigo = Decimal.Multiply(rig.listino, rig.qta)
                                rig.totRigoIvato = Decimal.Multiply(rig.listinoIvato, rig.qta)
                                rig.Save()
                            Catch ex As Exception
                                Dim err As New ErrorReporter(ResourceStringResolver.GetString(358750312), ex, ResourceStringResolver.GetString(358634157))
                                err.ShowErrorDialog(True)
                            End Try
                        Next
                        ' Shows the amount that could not be placed, for example the 0.01 from the
                        ' truncation case.
                        If tot <> sc2 Then
                            DevExpress.XtraEditors.XtraMessageBox.Show(String.Format(ResourceStringResolver.GetString(358746010), Decimal.Subtract(sc2, tot)), ResourceStringResolver.GetString(358745917) _
                                                                       , MessageBoxButtons.OK, MessageBoxIcon.Warning)
                        End If
                    End If
                Finally
                    frm.Dispose()
                End Try
                ' Reloads the collection inside BeginUpdate/EndUpdate, which runs after the dialog
                ' whether it was accepted or cancelled. Reload errors are swallowed and break into
                ' the debugger only in debug mode.
                GetMainGrid().BeginUpdate()
                Try
                    GetTempDocuments().Reload()
                Catch
                    If AppPaths.IsDebugMode() Then
                        Diagnostics.Debugger.Break()
                    End If
                Finally
                    GetMainGrid().EndUpdate()
                End Try
                RefreshTotals()
            End If
        Else
            ' Reached when the text box content does not parse as a currency value in the current
            ' culture.
            DevExpress.XtraEditors.XtraMessageBox.Show(ResourceStringResolver.GetString(358745878) _
                                                       , ResourceStringResolver.GetString(358745954) _
                                                       , MessageBoxButtons.OK, MessageBoxIcon.Warning)
        End If
    End Sub
    Private Sub ResetSalesPanel(sender As Object, e As EventArgs)
        Startup.GetMainForm().ResetSalesPanel()
    End Sub
    ''' <summary>
    ''' Styles cells on the main grid. The debugger steps over it because it runs for every painted
    ''' cell. The first branch acts only when the row's boolean flag is true: zero or negative gives
    ''' red on white, a value below the compared column gives light orange, anything else gives pale
    ''' green.
    ''' </summary>
    <DebuggerStepThrough()>
    Private Sub ColorRowCells(sender As Object, e As RowCellStyleEventArgs)
        If e.Column.FieldName = ResourceStringResolver.GetString(358661380) Then
            Dim esci As Boolean = CBool(GetMainGridView().GetRowCellValue(e.RowHandle, GetMainGridView().Columns(ResourceStringResolver.GetString(358730115))))
            If Not esci Then Exit Sub
            Dim listinoIvato As Decimal = CDec(GetMainGridView().GetRowCellValue(e.RowHandle, GetMainGridView().Columns(ResourceStringResolver.GetString(358661380))))
            If listinoIvato <= 0 Then
                e.Appearance.BackColor = Color.Red
                e.Appearance.ForeColor = Color.White
                Exit Sub
            End If
            Dim totRigoIvato As Decimal = CDec(GetMainGridView().GetRowCellValue(e.RowHandle, GetMainGridView().Columns(ResourceStringResolver.GetString(358730236))))
            If listinoIvato < totRigoIvato Then
                e.Appearance.BackColor = Color.FromArgb(255, 223, 160)
            Else
                If listinoIvato >= totRigoIvato Then e.Appearance.BackColor = Color.PaleGreen
            End If
        ElseIf e.Column Is GetDiscountColumn() Then
            ' In the discount column, only the row's promo flag decides the color.
            Dim promo As Boolean = CBool(GetMainGridView().GetRowCellValue(e.RowHandle, GetMainGridView().Columns(ResourceStringResolver.GetString(358730200))))
            If promo Then
                e.Appearance.BackColor = Color.PaleGreen
            End If
        ElseIf verificaScontoMassimo AndAlso e.Column Is GetColumn03() Then
            Dim dacui As Decimal = CDec(GetMainGridView().GetRowCellValue(e.RowHandle, GetMainGridView().Columns(ResourceStringResolver.GetString(358724579))))
            If dacui <= 0 Then
                Exit Sub
            End If
            If dacui >= GetMainGridView().GetRowCellValue(e.RowHandle, GetMainGridView().Columns(ResourceStringResolver.GetString(358730682))) Then
                e.Appearance.BackColor = Color.Orange
            End If
        End If
    End Sub
    ''' <summary>
    ''' DoWork handler of a background worker, so the chosen writer runs off the UI thread. The
    ''' argument must be a docTes. _documentContext picks which receipt writer handles it, and
    ''' contexts not listed do nothing.
    ''' </summary>
    Private Sub RunBackgroundSave(sender As Object, e As System.ComponentModel.DoWorkEventArgs)
        Dim wDoc As docTes = CType(e.Argument, docTes)
        Select Case _documentContext
            Case DocumentAction.creaComposizione
                ' The composition context uses this control's own WriteGiftReceipts, not a
                ' separate printer class.
                WriteGiftReceipts(wDoc)
            Case DocumentAction.preventivazione
                ReceiptWriter.WriteGiftReceipts(wDoc)
            Case DocumentAction.fatturazione
                ReceiptPrinter3.PrintDocument(wDoc)
            Case DocumentAction.carico
                Dim tmp As New FiscalPrinter
                tmp.PrintGiftReceipts(wDoc)
            Case DocumentAction.ordini
                Dim tmp As New ReceiptPrinter6
                tmp.PrintGiftReceipts(wDoc)
            Case DocumentAction.fattureXct
                Dim tmp As New ReceiptPrinter7
                tmp.WriteGiftReceipts(wDoc)
            Case DocumentAction.fattureCct
                Dim tmp As New ReceiptPrinter
                tmp.PrintCourtesyReceipt(wDoc)
            Case DocumentAction.spesa
                Dim tmp As New ReceiptPrinter5
                tmp.WriteGiftReceipts(wDoc)
            Case DocumentAction.resoCliente
                Dim tmp As New ReceiptPrinter2
                tmp.PrintGiftReceipts(wDoc)
        End Select
    End Sub
    Private Sub ClearSearchBox(sender As Object, e As EventArgs)
        ' The poll timer is stopped before the editor is cleared. Both Text and EditValue are
        ' reset.
        GetPollTimer().Enabled = False
        GetMainTextEdit().Text = String.Empty
        GetMainTextEdit().EditValue = String.Empty
    End Sub
    ''' <summary>
    ''' The same id also selects the layout registry key and is checked in ConfirmDocument.
    ''' </summary>
    Public Property gidOriginale() As Guid
        Get
            Return _appointmentId
        End Get
        Set(ByVal value As Guid)
            _appointmentId = value
        End Set
    End Property
    Public ReadOnly Property tmpDal() As IDataLayer
        Get
            Return _dataLayer
        End Get
    End Property
    Public Property tipoDocumento() As DocumentBuilder.eTipoDocumento
        Get
            Return _docKind
        End Get
        Set(ByVal value As DocumentBuilder.eTipoDocumento)
            _docKind = value
        End Set
    End Property
    Private Sub ConfirmDocument(sender As Object, e As EventArgs)
        ' An empty id shows an error dialog, but the method does not return here and the
        ' confirmation continues.
        If _appointmentId = Guid.Empty Then
            Dim err As New ErrorReporter(ResourceStringResolver.GetString(358745944), Nothing, ResourceStringResolver.GetString(358745760))
            err.ShowErrorDialog(True)
        End If
        ' Each click handler sets _dialogAccepted. The parent form closes with OK only when the
        ' chosen handler leaves it true.
        Select Case tipoDocumento
            Case DocumentBuilder.eTipoDocumento.PREVENTIVO
                OnOrderClick(sender, e)
                If Not _dialogAccepted Then Exit Sub
            Case DocumentBuilder.eTipoDocumento.FATTURA, DocumentBuilder.eTipoDocumento.NOTA_DI_CREDITO
                OnInvoiceClick(sender, e)
            Case DocumentBuilder.eTipoDocumento.DeliveryNote
                OnDdtClick(sender, e)
        End Select
        If Not _dialogAccepted Then Exit Sub
        Me.ParentForm.DialogResult = DialogResult.OK
    End Sub
    ''' <summary>
    ''' Looks the client up in the main session. An unknown id returns before anything changes, so
    ''' the current customer stays.
    ''' </summary>
    Friend Sub LoadClient(cid As Guid)
        Dim found As cliente = GetMainSession().GetObjectByKey(Of cliente)(cid)
        If found Is Nothing Then Exit Sub
        _customer = found
        _clientLoaded = True
        RefreshClientInfo()
    End Sub
    ''' <summary>
    ''' Returns True straight away when the aggregate over the temporary rows is null or not
    ''' positive. Otherwise clients with idCliente below 100 are refused. For other clients, a
    ''' document picked in ClientDialog has its contract printed and the main session is set as the
    ''' data session before True is returned. Cancelling or picking nothing returns False.
    ''' </summary>
    Private Function ShowClientSelection() As Boolean
        Dim countNow As Object = GetSecondarySession().Evaluate(GetType(tmpDoc), CriteriaOperator.Parse(ResourceStringResolver.GetString(358680534)), CriteriaOperator.Parse(ResourceStringResolver.GetString(358745838)))
        If countNow IsNot Nothing AndAlso CInt(countNow) > 0 Then
            If _customer.idCliente < 100 Then
                DevExpress.XtraEditors.XtraMessageBox.Show(ResourceStringResolver.GetString(358745818), ResourceStringResolver.GetString(358745704), MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Return False
            Else
                Using frm As New ClientDialog(GetTempDocuments(), _customer)
                    frm.SetDocumentDate(_documentDate)
                    If frm.ShowDialog = DialogResult.OK Then
                        If Not (frm.GetSelectedDocument() Is Nothing) Then
                            Dim vari As Session = GetMainSession()
                            ContractService.PrintContract(vari, CType(frm.GetSelectedDocument(), BASE_ALL).gid, String.Empty, False)
                            SetDataSession(vari)
                            Return True
                        Else
                            Return False
                        End If
                    End If
                    Return False
                End Using
            End If
        Else
            Return True
        End If
    End Function
    ''' <summary>
    ''' Yes from the dialog imports the selected source rows. OK only reloads the rows and refreshes
    ''' totals. Any other result changes nothing. Both paths keep BeginDataUpdate and EndDataUpdate
    ''' paired through Finally, including the early exit when nothing is selected.
    ''' </summary>
    Private Sub OnRowsImport(sender As Object, e As EventArgs)
        Dim frm As New DocumentRowsForm(_articleCount)
        Try
            Dim res As DialogResult = frm.ShowDialog(Me.ParentForm)
            If res = Windows.Forms.DialogResult.Yes Then
                GetMainGridView().BeginDataUpdate()
                Try
                    If frm.GetSelectedRows() Is Nothing Then
                        DevExpress.XtraEditors.XtraMessageBox.Show(ResourceStringResolver.GetString(358734557), ResourceStringResolver.GetString(358745677) _
                                       , MessageBoxButtons.OK, MessageBoxIcon.Information)
                        Exit Sub
                    End If
                    For Each rig As docRig In frm.GetSelectedRows()
                        Dim t As tmpDoc = DocumentBuilder.ToTmpDoc(rig, GetSecondarySession(), Nothing)
                        ' The source quantity is negated, so a source row with qty 2 becomes a row
                        ' with qty −2.
                        t.qta = -rig.Qta
                        RefreshDocumentRow(t)
                        RecalculateRow(t)
                    Next
                Catch ex As Exception
                    Dim err As New ErrorReporter(ResourceStringResolver.GetString(358745530), ex, ResourceStringResolver.GetString(358745500))
                    err.ShowErrorDialog(True)
                Finally
                    ' On this path totals are refreshed before the reload, while the OK path
                    ' reloads first.
                    RefreshTotals()

                    GetTempDocuments().Reload()
                    GetMainGridView().EndDataUpdate()
                End Try
            ElseIf res = Windows.Forms.DialogResult.OK Then
                Try
                    GetMainGridView().BeginDataUpdate()
                    GetTempDocuments().Reload()
                    RefreshTotals()
                Finally
                    GetMainGridView().EndDataUpdate()
                End Try
            End If
        Finally
            frm.Dispose()
        End Try
    End Sub
    Private Sub OnRefreshClick(sender As Object, e As EventArgs)
        EditDefaultArticle()
    End Sub
    ''' <summary>
    ''' Turns a number of packs into loose units. The pack article is reduced by the chosen quantity
    ''' and its single article is increased by quantity × pzPerConfezione. For example, 3 packs of
    ''' 12 add 36 units. Asking for more than is in stock needs confirmation.
    ''' </summary>
    Private Sub AddArticleStock(sender As Object, e As EventArgs)
        Dim frm As New ArticleQuantityDialog()
        Try
            If frm.ShowDialog(Me.ParentForm) = Windows.Forms.DialogResult.OK Then
                Dim art As articolo = GetMainSession().GetObjectByKey(Of articolo)(frm.GetSelectedId())
                If art Is Nothing Then
                    DevExpress.XtraEditors.XtraMessageBox.Show(ResourceStringResolver.GetString(358648053), ResourceStringResolver.GetString(358728518) _
                                                                , MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    Exit Sub
                End If
                If CDec(frm.GetQuantity()) > art.esistenza Then
                    If DevExpress.XtraEditors.XtraMessageBox.Show(ResourceStringResolver.GetString(358745379), ResourceStringResolver.GetString(358745260) _
                                                                  , MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.No Then
                        Exit Sub
                    End If
                End If
                If art.articoloSingolo Is Nothing Then
                    DevExpress.XtraEditors.XtraMessageBox.Show(ResourceStringResolver.GetString(358745219), ResourceStringResolver.GetString(358745204) _
                                                               , MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    Exit Sub
                End If
                ' Each object is reloaded before its movement so the change applies to the stored
                ' values, then both are reloaded again afterwards.
                GetMainSession().Reload(art)
                ArticleStock.RemoveStockMovement(art, CDec(frm.GetQuantity()), ResourceStringResolver.GetString(358745169))
                GetMainSession().Reload(art.articoloSingolo)
                ArticleStock.ApplyStockMovement(art.articoloSingolo, Decimal.Multiply(art.pzPerConfezione, CDec(frm.GetQuantity())), True, ResourceStringResolver.GetString(358744980))
                GetMainSession().Reload(art)
                GetMainSession().Reload(art.articoloSingolo)
            End If
        Finally
            frm.Dispose()
        End Try
    End Sub
    Private Sub SelectStaff(staffId As Guid)
        GetFlyoutPanel().HideBeakForm()
        ' GetObjectByKey returns Nothing for an unknown id, and that is passed to SetAssignee
        ' unchanged.
        Dim staf As staff = GetMainSession().GetObjectByKey(Of staff)(staffId)
        SetAssignee(staf)
        FocusInputControl()
    End Sub
    Private Sub ShowBeak(sender As Object, e As EventArgs)
        GetFlyoutPanel().ShowBeakForm(False)
    End Sub
#Region "printStuff"
    ''' <summary>
    ''' DoWork handler that prints the document bound to rptBuonoRitiro. A custom layout file is
    ''' loaded only when the license is OK or only extended support has expired, and the file
    ''' exists. Otherwise the built-in layout is used. Output goes to the stored printer, and the
    ''' Using blocks dispose the tool and the report.
    ''' </summary>
    Private Sub PrintDeliveryNote(ByVal sender As Object, ByVal e As System.ComponentModel.DoWorkEventArgs)
        Dim wDoc As docTes = CType(e.Argument, docTes)
        Using xtraRep As New rptBuonoRitiro()
            xtraRep.DataSource = wDoc
            Using OurPrintTool As New ReportPrintTool(xtraRep)
                Dim licStatus As LicenseManager.LicenseStatus = LicenseManager.GetLicenseStatus()
                If licStatus = LicenseManager.LicenseStatus.LICENSE_OK Or licStatus = LicenseManager.LicenseStatus.EXT_SUPPORT_EXPIRED Then
                    If File.Exists(ReportDataBuilder.ResolveText(ResourceStringResolver.GetString(358710442), AppPaths.DocumentKind.BUONO_RITIRO)) Then
                        xtraRep.LoadLayout(ReportDataBuilder.ResolveText(ResourceStringResolver.GetString(358710442), AppPaths.DocumentKind.BUONO_RITIRO))
                    End If
                End If
                OurPrintTool.Print(InvoiceController.LoadStoredPrinter())
            End Using
        End Using
    End Sub
#End Region
    ''' <summary>
    ''' Does nothing when no appointment is current.
    ''' </summary>
    Friend Sub LoadAppointment()
        If Startup.GetCurrentAppointment() Is Nothing Then Exit Sub
        LoadAppointmentData(Startup.GetCurrentAppointment())
    End Sub
    Friend Sub LoadAppointmentData(ap As appuntamento)
        ' Passes Nothing as the second argument of the two-argument LoadAppointment overload.
        LoadAppointment(ap, Nothing)
    End Sub
End Class
