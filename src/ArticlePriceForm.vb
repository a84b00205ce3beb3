' Lets the user pick articles in a grid and write a new price for each one into the current price
' list. The price is either a percentage applied to the article's sale list price or purchase
' price, or a manual VAT-inclusive value. The constructor loads the filtered article source and
' sets up the columns, and Load then settles which columns stay visible. The Filter button edits
' the grid filter behind a license and clock check. Apply confirms with the user, then either
' updates the one matching price-list entry through a shared collection or creates a new entry
' through PriceListArticleFactory. ModeRadio's value picks both the visible tab page and the
' branch Apply takes.
Imports DevExpress.XtraTreeList.Nodes
Imports DevExpress.XtraTreeList
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Base
Imports CALTEVEX.COM.dati
Imports DevExpress.Data.Filtering
Imports DevExpress.Xpo
Imports DevExpress.XtraEditors

Public NotInheritable Class ArticlePriceForm

    ''' <summary>
    ''' This collection lives in the form's DataSession and is reused for every article: Apply
    ''' replaces its Filter on each pass and treats a Count of exactly 1 as an existing entry to
    ''' update.
    ''' </summary>
    Private XpoCollectionListinoDaModificare As XPCollection(Of CALTEVEX.COM.dati.listinoArticolo) = Nothing

    Public Sub New()

        ' Chiamata richiesta dalla finestra di progettazione.
        InitializeComponent()

        ' Aggiungere il codice di inizializzazione dopo la chiamata a InitializeComponent().
        Me.ArticleGrid.ForceInitialize()
        Me.ArticleGridView.OptionsBehavior.ReadOnly = False
        Me.ArticleGridView.OptionsBehavior.Editable = True
        XpoCollectionListinoDaModificare = New XPCollection(Of CALTEVEX.COM.dati.listinoArticolo)(Me.DataSession)
        ' The article source is restricted with ArticleStock.ExcludedCodesCriteria and reloaded,
        ' so the grid only ever lists articles that pass those criteria.
        Me.ArticleSource.Criteria = ArticleStock.ExcludedCodesCriteria()
        Me.ArticleSource.Reload()

        ' The constructor only makes columns visible, and ArticlePriceForm_Load runs later to hide
        ' the ones whose feature is off, so Load decides the final state.
        If TagliaService.IsSizeManagementEnabled() Then
            SizeColumn.Visible = True
            ColorColumn.Visible = True
            CupColumn.Visible = True
            SeasonColumn.Visible = True
            If TagliaService.IsCupManagementEnabled() Then CupColumn.Visible = True
        End If
        ' This string is the percentage-mode value: ModeRadio_EditValueChanged shows PercentPage
        ' for it, and Apply compares against the same string to choose its branch.
        Me.ModeRadio.EditValue = ResourceStringResolver.GetString(358889572)

    End Sub

    ''' <summary>
    ''' With size management off, the size, color and cup columns are hidden, while the season
    ''' column keeps its constructor setting; with sizes on but cups off, only the cup column is
    ''' hidden.
    ''' </summary>
    Private Sub ArticlePriceForm_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.ArticleGrid.ForceInitialize()
        If Not TagliaService.IsSizeManagementEnabled() Then
            SizeColumn.Visible = False
            ColorColumn.Visible = False
            CupColumn.Visible = False
        Else
            If Not TagliaService.IsCupManagementEnabled() Then
                CupColumn.Visible = False
            End If
        End If
    End Sub

    Private Sub FilterButton_Click(sender As Object, e As EventArgs) Handles FilterButton.Click
        Using frmFL As New FilterDialog
            frmFL.SetGridControl(Me.ArticleGrid)
            ' The dialog starts from the grid's active filter, so the user edits the existing
            ' criteria instead of starting over.
            frmFL.GetFilterControl().FilterCriteria = Me.ArticleGridView.ActiveFilterCriteria
            If frmFL.ShowDialog(Startup.GetMainForm()) = Windows.Forms.DialogResult.OK Then
                ' If GetLicenseStatus throws, the Catch leaves this preset status in place for the
                ' checks below.
                Dim rMode As LicenseStatus = LicenseStatus.LicenzaVarianteMagna
                Try
                    rMode = LicenseService.GetLicenseStatus(20UI, 14UI, True, False)
                Catch
                End Try
                ' The new filter reaches the grid only if the status is allowed and the clock has
                ' not expired; otherwise a message is shown and the old filter stays.
                If Not AppPaths.IsStateAllowed(rMode) Then
                    MessageBox.Show(ResourceStringResolver.GetString(358732673), ResourceStringResolver.GetString(358722985), MessageBoxButtons.OK, MessageBoxIcon.Information)
                    Exit Sub
                ElseIf AppPaths.IsClockExpired() Then
                    MessageBox.Show(ResourceStringResolver.GetString(358732892), ResourceStringResolver.GetString(358722985), MessageBoxButtons.OK, MessageBoxIcon.Information)
                    Exit Sub
                End If
                Me.ArticleGridView.ActiveFilterCriteria = frmFL.GetFilterControl().FilterCriteria

            End If
        End Using
    End Sub

    Private Sub ApplyButton_Click(sender As Object, e As EventArgs) Handles ApplyButton.Click

        Dim articoloCorrente As articolo
        Dim messaggioConferma As String
        ' These are grid row handles for the selected rows; with none selected the user is warned
        ' and nothing changes.
        Dim selRows() As Integer = Me.ArticleGridView.GetSelectedRows

        If selRows.Count = 0 Then
            XtraMessageBox.Show(ResourceStringResolver.GetString(358884263), ResourceStringResolver.GetString(358625656), MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Exit Sub
        End If

        ' The confirmation text starts with the number of selected rows, and the mode-specific
        ' part is appended next.
        messaggioConferma = String.Format(ResourceStringResolver.GetString(358884159), selRows.Count, ResourceStringResolver.GetString(358635765))

        If Me.ModeRadio.EditValue = ResourceStringResolver.GetString(358889572) Then
            ' In percentage mode, PriceSourceCombo index 0 means the article's sale list price and
            ' index 1 its purchase price, as the loop reads them; a missing selection (-1) stops
            ' here and focuses the combo.
            If Not DateFormatter.IsBetween(Me.PriceSourceCombo.SelectedIndex, 0, 1) Then
                XtraMessageBox.Show(ResourceStringResolver.GetString(358884125), ResourceStringResolver.GetString(358884205), MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Me.PriceSourceCombo.Focus()
                Exit Sub
            End If
            messaggioConferma = messaggioConferma & String.Format(ResourceStringResolver.GetString(358884161), Me.PercentSpin.EditValue, Me.PriceSourceCombo.Text)
        Else
            messaggioConferma = messaggioConferma & String.Format(ResourceStringResolver.GetString(358884070), Me.ManualValueEdit.EditValue)
        End If

        ' Answering No returns before the wait form opens or any data is touched.
        If XtraMessageBox.Show(messaggioConferma, ResourceStringResolver.GetString(358883877), MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.No Then Exit Sub

        Dim MAXINDEX As Integer = Me.ArticleGridView.SelectedRowsCount - 1

        ' The wait form opens before the price-list checks, so each early exit below must close it
        ' before it shows its error.
        Startup.GetMainForm().ShowWaitForm()
        Startup.GetMainForm().SetWaitCaption(ResourceStringResolver.GetString(358883869))
        Startup.GetMainForm().SetWaitDescription(ResourceStringResolver.GetString(358883956))
        If Startup.GetCurrentPriceList() Is Nothing Then
            Startup.GetMainForm().CloseWaitForm()
            Dim mFRM As New ErrorReporter(ResourceStringResolver.GetString(358883944), Nothing, ResourceStringResolver.GetString(358883761))
            mFRM.ShowErrorDialog(True)

            Exit Sub
        End If
        ' The current price list is fetched again in this form's DataSession, so new and updated
        ' entries refer to an object from the same session as the articles.
        Dim listinoCorrente As listino = Me.DataSession.GetObjectByKey(Of listino)(Startup.GetCurrentPriceList().gid)
        If listinoCorrente Is Nothing Then
            Startup.GetMainForm().CloseWaitForm()
            Dim mFRM As New ErrorReporter(ResourceStringResolver.GetString(358883799), Nothing, ResourceStringResolver.GetString(358883646))
            mFRM.ShowErrorDialog(True)

            Exit Sub
        End If
        For cnt As Integer = 0 To MAXINDEX
            Dim rowArt As ViewRecord = Me.ArticleGridView.GetRow(selRows(cnt))
            Startup.GetMainForm().SetWaitDescription(String.Format(ResourceStringResolver.GetString(358693516), cnt + 1, MAXINDEX + 1))
            ' The article key comes from a column of the grid row; if no article matches, an error
            ' is shown and the loop moves on to the next row.
            articoloCorrente = Me.DataSession.GetObjectByKey(Of articolo)(rowArt.Item(ResourceStringResolver.GetString(358619135)))
            If articoloCorrente IsNot Nothing Then
                'Aggiornare/inserire il prezzo dell'articolo nella tabella listino
                Me.XpoCollectionListinoDaModificare.Filter = CriteriaOperator.Parse(ResourceStringResolver.GetString(358883670), listinoCorrente, articoloCorrente)
                ' Only exactly one match is updated in place; zero matches, and also more than
                ' one, fall through to creating a new entry.
                If Me.XpoCollectionListinoDaModificare.Count = 1 Then
                    'inserire il prezzo
                    If Me.VatCodeLookup.EditValue Is Nothing Then
                        Me.XpoCollectionListinoDaModificare(0).idIva = articoloCorrente.idCodiceIVA
                    Else
                        Me.XpoCollectionListinoDaModificare(0).idIva = Me.XpoCollectionListinoDaModificare.Session.GetObjectByKey(Of CALTEVEX.COM.dati.codiciIVA)(Me.VatCodeLookup.EditValue)
                    End If
                    If Me.DepartmentLookup.EditValue Is Nothing Then
                        Me.XpoCollectionListinoDaModificare(0).idRepartoCassa = articoloCorrente.idDipartimento
                    Else
                        Me.XpoCollectionListinoDaModificare(0).idRepartoCassa = Me.XpoCollectionListinoDaModificare.Session.GetObjectByKey(Of Dipartimenti)(Me.DepartmentLookup.EditValue)
                    End If

                    If CStr(Me.ModeRadio.EditValue) = ResourceStringResolver.GetString(358889572) Then
                        Dim PrezzoUnitario As Decimal = articoloCorrente.listinoVendita
                        If Me.PriceSourceCombo.SelectedIndex = 1 Then PrezzoUnitario = articoloCorrente.prezzoAcquisto

                        ' The percentage is negated before it goes to SubtractPercent, and the net
                        ' is rounded to 2 decimals away from zero (12.345 becomes 12.35).
                        Me.XpoCollectionListinoDaModificare(0).netto = Math.Round(PriceMath.SubtractPercent(PrezzoUnitario, -Me.PercentSpin.EditValue), 2, MidpointRounding.AwayFromZero)
                        ' VAT is added and the gross is rounded by the mode whose enum value
                        ' equals VatModeCombo's index, so the combo's item order must match
                        ' PriceMath.RoundingMode.
                        Me.XpoCollectionListinoDaModificare(0).ivato = PriceMath.RoundToStep(PriceMath.AddVatRounded(Me.XpoCollectionListinoDaModificare(0).netto, Me.XpoCollectionListinoDaModificare(0).idIva.Percentuale), CType(Me.VatModeCombo.SelectedIndex, PriceMath.RoundingMode))
                        ' The net is derived again from the rounded gross, so the stored net and
                        ' gross agree after rounding.
                        Me.XpoCollectionListinoDaModificare(0).netto = PriceMath.RemoveVat(Me.XpoCollectionListinoDaModificare(0).ivato, Me.XpoCollectionListinoDaModificare(0).idIva.Percentuale)
                    Else
                        ' In manual mode the entered value is taken as the VAT-inclusive price,
                        ' and the net is derived from it using the entry's VAT rate.
                        Me.XpoCollectionListinoDaModificare(0).ivato = Me.ManualValueEdit.EditValue
                        Me.XpoCollectionListinoDaModificare(0).netto = PriceMath.RemoveVat(Me.XpoCollectionListinoDaModificare(0).ivato, Me.XpoCollectionListinoDaModificare(0).idIva.Percentuale)
                    End If
                    ' Save goes through the collection's session, the form's DataSession.
                    Me.XpoCollectionListinoDaModificare(0).Save()

                Else
                    ' When creating an entry, an empty lookup passes Nothing for the VAT code or
                    ' department, and the factory handles the rest.
                    Dim iva As codiciIVA = Nothing
                    If Me.VatCodeLookup.EditValue IsNot Nothing Then iva = Me.XpoCollectionListinoDaModificare.Session.GetObjectByKey(Of CALTEVEX.COM.dati.codiciIVA)(Me.VatCodeLookup.EditValue)
                    Dim dip As Dipartimenti = Nothing
                    If Me.DepartmentLookup.EditValue IsNot Nothing Then dip = Me.XpoCollectionListinoDaModificare.Session.GetObjectByKey(Of Dipartimenti)(Me.DepartmentLookup.EditValue)
                    If CStr(Me.ModeRadio.EditValue) = ResourceStringResolver.GetString(358889572) Then
                        ' Here the factory receives the raw percentage and the rounding mode
                        ' rather than a computed price.
                        PriceListArticleFactory.AddDiscountedPriceListArticle(listinoCorrente, articoloCorrente, CDec(Me.PercentSpin.EditValue), CType(Me.VatModeCombo.SelectedIndex, PriceMath.RoundingMode), iva, dip)
                    Else
                        PriceListArticleFactory.AddPriceListArticle(listinoCorrente, articoloCorrente, CDec(Me.ManualValueEdit.EditValue), iva, dip)
                    End If

                End If

            Else
                Dim mFRM As New ErrorReporter(ResourceStringResolver.GetString(358648053), Nothing, ResourceStringResolver.GetString(358883509))
                ' The details show the key value that found no article, so the user can tell which
                ' row failed.
                mFRM.SetDetails(ResourceStringResolver.GetString(358883487) & rowArt.Item(ResourceStringResolver.GetString(358619135)).ToString)
                mFRM.ShowErrorDialog(True)
            End If
        Next
        Startup.GetMainForm().CloseWaitForm()
        ' Setting DialogResult closes the modal form and reports OK to the caller, even when some
        ' rows failed.
        Me.DialogResult = Windows.Forms.DialogResult.OK
    End Sub

    ''' <summary>
    ''' Only the editors of the active mode stay enabled, so Apply reads values the user could
    ''' actually edit.
    ''' </summary>
    Private Sub ModeRadio_EditValueChanged(sender As Object, e As EventArgs) Handles ModeRadio.EditValueChanged
        If CStr(Me.ModeRadio.EditValue) = ResourceStringResolver.GetString(358889572) Then
            Me.TabGroup.SelectedTabPage = Me.PercentPage
            Me.PercentPage.Enabled = True
            Me.PercentSpin.Enabled = True
            Me.VatModeCombo.Enabled = True
            Me.ManualValuePage.Enabled = False
            Me.PriceSourceCombo.Enabled = True
        Else
            Me.TabGroup.SelectedTabPage = Me.ManualValuePage
            Me.ManualValuePage.Enabled = True
            Me.ManualValueEdit.Enabled = True
            Me.PercentPage.Enabled = False
            Me.VatModeCombo.Enabled = False
            Me.PercentSpin.Enabled = False
            Me.PriceSourceCombo.Enabled = False
        End If

    End Sub

    Private Sub ManualValueEdit_ParseEditValue(sender As Object, e As DevExpress.XtraEditors.Controls.ConvertEditValueEventArgs) Handles ManualValueEdit.Properties.ParseEditValue
        ' Typed text is converted by ViewHelpers.ParseCurrencyEdit, which works on the event
        ' arguments; Apply later reads the result through CDec on the edit value.
        ViewHelpers.ParseCurrencyEdit(e)
    End Sub
End Class
