' Collects either a priced article entry (code, discounted price, list price, VAT rate, VAT code,
' department) on the first tab or a free-text note on the second tab. The constructor binds the
' data sources to the caller's XPO session and adds the passed article. Load preselects the VAT
' code and department flagged def = True, restores the grid layout and picks the tab. OK validates
' only the active tab; on the first tab articolovalido parses the inputs into fields that the
' caller reads through the Get accessors once DialogResult is OK. Leaving either price field
' recomputes the other from the selected VAT code's Percentuale.
Imports System.Globalization
Imports DevExpress.Data.Filtering
Imports DevExpress.XtraEditors

Public NotInheritable Class ArticleEditDialog
    Inherits MainForm

#Region "Dichiarazione variabili e Costanti"
    ''' <summary>
    ''' The article handed in by the caller; the constructor clears its description and adds it to
    ''' ArticleCollection, so the caller's own object is changed.
    ''' </summary>
    Private _articolo As CALTEVEX.COM.dati.articolo
    ''' <summary>
    ''' The caller's session, kept for the default-record lookups in Load.
    ''' </summary>
    Private _sessioneUnit As DevExpress.Xpo.Session
    ''' <summary>
    ''' Set by articolovalido as soon as the list price parses, even if a later check then fails;
    ''' stays 0 until then.
    ''' </summary>
    Private _decPrezzoListino As Decimal = 0
    ''' <summary>
    ''' Set by articolovalido as soon as the discounted price parses, before the list price is
    ''' checked.
    ''' </summary>
    Private _decPrezzoScontato As Decimal = 0
    Private _CodiciIVA As CALTEVEX.COM.dati.codiciIVA = Nothing
    ''' <summary>
    ''' Holds 1 until articolovalido parses the rate field.
    ''' </summary>
    Private _decimalIVA As Decimal = 1
    Private _Dipartimento As CALTEVEX.COM.dati.Dipartimenti = Nothing
    ''' <summary>
    ''' Tab choice shared between callers and the form: written by SetSelectionMode before showing
    ''' and by the OK click, read by Load and GetSelectionMode.
    ''' </summary>
    Dim _selectedTabPage As ArticleStock.ArticleOptionKind
#End Region

#Region "Costuttori"

    ''' <summary>
    ''' The three collections are bound to the caller's session before the article is added, so the
    ''' lookups and the article list all use that same session.
    ''' </summary>
    Public Sub New(ByVal articolo As CALTEVEX.COM.dati.articolo, ByVal sessioneEmissione As DevExpress.Xpo.Session)

        InitializeComponent()

        'impostazione sessioni locali
        ArticleCollection.Session = sessioneEmissione
        VatCodesSource.Session = sessioneEmissione
        DepartmentCollection.Session = sessioneEmissione

        _articolo = articolo
        articolo.descrizione = String.Empty
        _sessioneUnit = sessioneEmissione

        ArticleCollection.Add(articolo)

    End Sub
#End Region

#Region "Metodi Generali"

    Private Sub frmSelezionearticoloDaArchivio_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Try

            ' If no VAT code has def = True, FindObject returns Nothing and reading gid throws;
            ' the catch turns that into the configuration message and leaves the lookup empty.
            VatCodeLookUp.EditValue = CType(_sessioneUnit.FindObject(GetType(CALTEVEX.COM.dati.codiciIVA), CriteriaOperator.Parse("def = ?", True)), CALTEVEX.COM.dati.codiciIVA).gid

        Catch ex As Exception
            XtraMessageBox.Show("Configurazione Errata," & vbCrLf & "Contattare Assistenza", "Configurazione Errata", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try

        Try

            ' Same default lookup for departments; a missing default record ends in the same
            ' message.
            DepartmentLookUp.EditValue = _sessioneUnit.FindObject(Of CALTEVEX.COM.dati.Dipartimenti)(CriteriaOperator.Parse("def = ?", True)).gid

        Catch ex As Exception
            XtraMessageBox.Show("Configurazione Errata," & vbCrLf & "Contattare Assistenza", "Configurazione Errata", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try

        ' BeginUpdate batches layout changes while the grid layout is restored; Finally makes sure
        ' EndUpdate still runs if LoadLayout throws.
        LayoutControl.BeginUpdate()
        Try
            ItemGrid.LoadLayout()
        Finally
            LayoutControl.EndUpdate()
        End Try
        ' Opens on the tab matching _selectedTabPage, so a SetSelectionMode call made before the
        ' form is shown keeps its tab choice.
        If _selectedTabPage = ArticleStock.ArticleOptionKind.Tab2_OrdiniFornitori Then
            TabbedGroup.SelectedTabPageIndex = 1
        Else
            TabbedGroup.SelectedTabPageIndex = 0
        End If

    End Sub
    Private Sub frmSelezionearticoloDaArchivio_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Shown

        ' A non-blank receipt text prefills the code field, so focus skips ahead to the discounted
        ' price; otherwise focus starts on the code field.
        If Not String.IsNullOrWhiteSpace(CaltevexCom.ctlEmissioneDocumento.LoadReceiptText()) Then

            TitleEdit.Text = CaltevexCom.ctlEmissioneDocumento.LoadReceiptText()
            NetPriceEdit.Focus()

            ' BeginInvoke queues the focus change until the current Shown handling has finished.
            Me.BeginInvoke(New MethodInvoker(Sub()

                                                 Me.LayoutControl.FocusHelper.FocusElement(Me.NetPriceItem, True)

                                             End Sub))
        Else

            Me.BeginInvoke(New MethodInvoker(Sub()

                                                 Me.LayoutControl.FocusHelper.FocusElement(Me.TitleItem, True)

                                             End Sub))

        End If

    End Sub

    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OkButton.Click
        ' DialogResult is set only when the active tab's checks pass, so an invalid entry leaves
        ' the modal dialog open.
        If Me.TabbedGroup.SelectedTabPageIndex = 0 Then
            _selectedTabPage = ArticleStock.ArticleOptionKind.Tab1_StampaDocumenti

            If articolovalido() = True Then

                Me.DialogResult = System.Windows.Forms.DialogResult.OK

            End If

        Else

            _selectedTabPage = ArticleStock.ArticleOptionKind.Tab2_OrdiniFornitori

            ' Tab 1 needs only a non-blank note; prices, VAT code and department are neither
            ' checked nor updated on this path.
            If String.IsNullOrWhiteSpace(DescriptionMemo.EditValue) Then

                DevExpress.XtraEditors.XtraMessageBox.Show("Inserire obbligatoriamente" & vbCrLf & "le Note articolo" & vbCrLf & "a da Ricercare")

            Else
                ' Only trailing spaces are removed; leading spaces and line breaks stay.
                DescriptionMemo.Text = DescriptionMemo.Text.TrimEnd(" ")
                Me.DialogResult = System.Windows.Forms.DialogResult.OK


            End If
        End If

    End Sub

    ''' <summary>
    ''' Returns the raw EditValue, which can be Nothing if the memo was never filled.
    ''' </summary>
    Public Function GetMemoText() As String

        Return DescriptionMemo.EditValue

    End Function
    Public Sub SetMemoText(ByVal note As String)

        DescriptionMemo.EditValue = note

    End Sub

    Friend Function GetSelectionMode() As ArticleStock.ArticleOptionKind

        Return _selectedTabPage

    End Function

    ''' <summary>
    ''' Any value other than Tab1_StampaDocumenti selects the second tab; changing the index also
    ''' raises SelectedPageChanged, which queues the focus move.
    ''' </summary>
    Friend Sub SetSelectionMode(ByVal selTP As ArticleStock.ArticleOptionKind)

        _selectedTabPage = selTP
        If _selectedTabPage = ArticleStock.ArticleOptionKind.Tab1_StampaDocumenti Then

            TabbedGroup.SelectedTabPageIndex = 0

        Else

            TabbedGroup.SelectedTabPageIndex = 1

        End If

    End Sub

    Friend Function GetTitleText() As String

        Return TitleEdit.Text

    End Function

    Friend Sub SetTitleText(ByVal codice As String)

        TitleEdit.Text = codice

    End Sub

    ''' <summary>
    ''' Checks run in a fixed order: code, discounted price, list price, rate, VAT code, department.
    ''' The first failure shows a message, queues focus on that field and returns False, so values
    ''' parsed before it stay stored.
    ''' </summary>
    Private Function articolovalido() As Boolean

        If TitleEdit.Text = String.Empty Then

            XtraMessageBox.Show("Inserire il Codice Articolo", "Articolo non valido", MessageBoxButtons.OK, MessageBoxIcon.Error)

            Me.BeginInvoke(New MethodInvoker(Sub()

                                                 Me.LayoutControl.FocusHelper.FocusElement(Me.TitleItem, True)

                                             End Sub))
            Return False

        End If

        If NetPriceEdit.Text = String.Empty Then

            XtraMessageBox.Show("Inserire il Prezzo Scontato", "Articolo non valido", MessageBoxButtons.OK, MessageBoxIcon.Error)

            Me.BeginInvoke(New MethodInvoker(Sub()

                                                 Me.LayoutControl.FocusHelper.FocusElement(Me.NetPriceItem, True)

                                             End Sub))
            Return False

        Else
            Try
                ' NumberStyles.Currency parses using the current culture; for example, under a
                ' culture whose decimal separator is a comma, "12,50" gives 12.50, and a currency
                ' symbol is accepted.
                _decPrezzoScontato = Decimal.Parse(NetPriceEdit.Text, NumberStyles.Currency)
            Catch ex As Exception
                Dim errorEx As New ErrorReporter("Articolo non valido", ex, "Inserire il Prezzo Scontato")
                errorEx.ShowErrorDialog(True)
                Me.BeginInvoke(New MethodInvoker(Sub()

                                                     Me.LayoutControl.FocusHelper.FocusElement(Me.NetPriceItem, True)

                                                 End Sub))
                Return False
            End Try

        End If

        If GrossPriceEdit.Text = String.Empty Then

            XtraMessageBox.Show("Inserire il Prezzo di Listino", "Articolo non valido", MessageBoxButtons.OK, MessageBoxIcon.Error)

            Me.BeginInvoke(New MethodInvoker(Sub()

                                                 Me.LayoutControl.FocusHelper.FocusElement(Me.GrossPriceItem, True)

                                             End Sub))
            Return False

        Else
            Try
                _decPrezzoListino = Decimal.Parse(GrossPriceEdit.Text, NumberStyles.Currency)
            Catch ex As Exception
                XtraMessageBox.Show("Inserire il Prezzo di Listino", "Articolo non valido", MessageBoxButtons.OK, MessageBoxIcon.Error)

                Me.BeginInvoke(New MethodInvoker(Sub()

                                                     Me.LayoutControl.FocusHelper.FocusElement(Me.GrossPriceItem, True)

                                                 End Sub))
                Return False
            End Try

        End If

        ' Or evaluates both sides; a blank string also fails IsNumeric, so non-numeric text is
        ' rejected here before Decimal.Parse is reached.
        If RatePercentEdit.Text = String.Empty Or Not IsNumeric(RatePercentEdit.Text) Then

            XtraMessageBox.Show("Inserire il Codice IVA", "Articolo non valido", MessageBoxButtons.OK, MessageBoxIcon.Error)

            Me.BeginInvoke(New MethodInvoker(Sub()

                                                 Me.LayoutControl.FocusHelper.FocusElement(Me.RatePercentItem, True)

                                             End Sub))
            Return False

        Else
            Try
                _decimalIVA = Decimal.Parse(RatePercentEdit.Text, NumberStyles.Currency)
            Catch ex As Exception
                XtraMessageBox.Show("Inserire il Codice IVA", "Articolo non valido", MessageBoxButtons.OK, MessageBoxIcon.Error)

                Me.BeginInvoke(New MethodInvoker(Sub()

                                                     Me.LayoutControl.FocusHelper.FocusElement(Me.RatePercentItem, True)

                                                 End Sub))
                Return False
            End Try

        End If

        Try

            ' The selected row is cast implicitly; a row of another type throws and a missing row
            ' throws explicitly, so both end in the same catch branch.
            _CodiciIVA = VatCodeLookUp.GetSelectedDataRow
            If _CodiciIVA Is Nothing Then Throw New Exception("Configuare la voce specifica corretttamente")

        Catch _exception As Exception

            _CodiciIVA = Nothing
            XtraMessageBox.Show("Articolo non selezionato", "Articolo non valido", MessageBoxButtons.OK, MessageBoxIcon.Error)

            Me.BeginInvoke(New MethodInvoker(Sub()

                                                 Me.LayoutControl.FocusHelper.FocusElement(Me.VatCodeItem, True)

                                             End Sub))
            Return False
        End Try

        Try

            ' Same pattern as the VAT code: no selected department makes the method return False.
            _Dipartimento = DepartmentLookUp.GetSelectedDataRow
            If _Dipartimento Is Nothing Then Throw New Exception("Articolo non selezionato")

        Catch _exception As Exception

            XtraMessageBox.Show("Articolo non selezionato", "Articolo non valido", MessageBoxButtons.OK, MessageBoxIcon.Error)

            Me.BeginInvoke(New MethodInvoker(Sub()

                                                 Me.LayoutControl.FocusHelper.FocusElement(Me.DepartmentItem, True)

                                             End Sub))
            Return False
        End Try

        Return True
    End Function

    ''' <summary>
    ''' The accessors below return whatever the last articolovalido run stored, so they are
    ''' meaningful only after OK succeeded on the first tab.
    ''' </summary>
    Friend Function GetGrossPrice() As Decimal

        Return _decPrezzoListino

    End Function

    Friend Function GetNetPrice() As Decimal

        Return _decPrezzoScontato

    End Function

    Friend Function GetSelectedVatCode() As CALTEVEX.COM.dati.codiciIVA

        Return _CodiciIVA

    End Function

    Friend Function GetRatePercent() As Decimal

        Return _decimalIVA

    End Function

    Friend Function GetSelectedDepartment() As CALTEVEX.COM.dati.Dipartimenti

        Return _Dipartimento

    End Function

    ''' <summary>
    ''' Runs when the list-price field has validated and loses focus; blank text or no selected VAT
    ''' code leaves the discounted price unchanged.
    ''' </summary>
    Private Sub txtPrezzoListino_Validated(ByVal sender As Object, ByVal e As System.EventArgs) Handles GrossPriceEdit.Validated
        If (GrossPriceEdit.Text) = String.Empty = False Then
            Try
                Dim vat As CALTEVEX.COM.dati.codiciIVA = VatCodeLookUp.GetSelectedDataRow
                If vat Is Nothing Then
                    Exit Sub
                End If
                ' The discounted price becomes the list price passed through
                ' PriceMath.AddVatRounded with the selected code's percentage; a parse failure or
                ' a failure inside that call shows the VAT message instead.
                NetPriceEdit.EditValue = PriceMath.AddVatRounded(Decimal.Parse(GrossPriceEdit.Text, NumberStyles.Currency), vat.Percentuale).ToString()
            Catch ex As Exception
                XtraMessageBox.Show("Inserire un'Aliquota IVA Valida", "Errore Inserimento", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Finally
            End Try
        End If
    End Sub
    ''' <summary>
    ''' Reverse direction: leaving the discounted-price field writes PriceMath.RemoveVat of it back
    ''' into the list-price field.
    ''' </summary>
    Private Sub txtPrezzoScontato_Validated(ByVal sender As Object, ByVal e As System.EventArgs) Handles NetPriceEdit.Validated
        If (NetPriceEdit.Text) = String.Empty = False Then
            Try

                Dim vat As CALTEVEX.COM.dati.codiciIVA = VatCodeLookUp.GetSelectedDataRow

                If vat Is Nothing Then
                    Exit Sub
                End If

                GrossPriceEdit.EditValue = PriceMath.RemoveVat(Decimal.Parse(NetPriceEdit.Text, NumberStyles.Currency), vat.Percentuale).ToString()
                ' Text is assigned after EditValue so that the field displays the figure in the
                ' current culture's currency format.
                GrossPriceEdit.Text = PriceMath.RemoveVat(Decimal.Parse(NetPriceEdit.Text, NumberStyles.Currency), vat.Percentuale).ToString("C")
            Catch ex As Exception
                MsgBox("Inserire un'Aliquota IVA Valida" & vbCrLf & "e un Prezzo Netto Valido")
            End Try
        End If
    End Sub
    ''' <summary>
    ''' Shared ParseEditValue handler for the rate and both price fields: it normalizes the decimal
    ''' separator against AppPaths.GetCurrencySeparator and turns the text into a Decimal.
    ''' </summary>
    Private Sub PrezzoValidating(ByVal sender As Object, ByVal e As DevExpress.XtraEditors.Controls.ConvertEditValueEventArgs) Handles RatePercentEdit.ParseEditValue, NetPriceEdit.ParseEditValue, GrossPriceEdit.ParseEditValue

        ' Null or DBNull values leave before e.Handled is set, so the editor's own conversion
        ' applies to them.
        If e.Value Is Nothing Or e.Value Is DBNull.Value Then Exit Sub
        Dim _strPrezzoPresel As String = e.Value.ToString

        ' Text without the configured separator is rewritten only when that separator equals the
        ' literal compared here; text that already contains it has occurrences of that literal
        ' replaced by it.
        If _strPrezzoPresel.Contains(AppPaths.GetCurrencySeparator()) = False Then

            If AppPaths.GetCurrencySeparator() = ".Root.EE." Then

                _strPrezzoPresel = _strPrezzoPresel.Replace(ResourceStringResolver.GetString(358630430), AppPaths.GetCurrencySeparator())

            End If

        Else

            _strPrezzoPresel = _strPrezzoPresel.Replace(".Root.EE.", AppPaths.GetCurrencySeparator())

        End If

        Try

            e.Value = Decimal.Parse(_strPrezzoPresel, NumberStyles.Currency)

        Catch ex As Exception

            ' On a parse failure e.Value keeps the original object; the warning appears only if
            ' that value is not blank.
            If Not String.IsNullOrWhiteSpace(e.Value) Then

                DevExpress.XtraEditors.XtraMessageBox.Show(ResourceStringResolver.GetString(358811883), "Inserire Prezzo Valido", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)

            End If

        End Try
        ' Marks the conversion as done, so the editor takes e.Value as it stands, including the
        ' unparsed value after a failure.
        e.Handled = True

    End Sub

    ''' <summary>
    ''' Each tab switch moves focus to the first field of that tab: the code field on tab 0 and the
    ''' note field on tab 1.
    ''' </summary>
    Private Sub TabbedControlGroup1_SelectedPageChanged(ByVal sender As Object, ByVal e As DevExpress.XtraLayout.LayoutTabPageChangedEventArgs) Handles TabbedGroup.SelectedPageChanged

        Select Case Me.TabbedGroup.SelectedTabPageIndex

            Case 0

                Me.BeginInvoke(New MethodInvoker(Sub()

                                                     Me.LayoutControl.FocusHelper.FocusElement(Me.TitleItem, True)

                                                 End Sub))

            Case 1

                Me.BeginInvoke(New MethodInvoker(Sub()

                                                     Me.LayoutControl.FocusHelper.FocusElement(Me.DescriptionItem, True)

                                                 End Sub))

        End Select

    End Sub

    ''' <summary>
    ''' The ItemGrid keypad events are forwarded to NumericKeypad helpers, which work on
    ''' LayoutControl rather than on a named editor.
    ''' </summary>
    Private Sub ItemGrid_KeyPressed(ByVal testo As String) Handles ItemGrid.KeyPressed

        NumericKeypad.InsertText(LayoutControl, testo)

    End Sub

    Private Sub ItemGrid_Submit() Handles ItemGrid.Submit

        NumericKeypad.SendKeystroke()

    End Sub

    ''' <summary>
    ''' Negation is handled by ItemGrid itself and applied through LayoutControl.
    ''' </summary>
    Private Sub ItemGrid_Negate() Handles ItemGrid.Negate

        ItemGrid.NegateEditValue(LayoutControl)

    End Sub

    Private Sub ItemGrid_Backspace() Handles ItemGrid.Backspace

        NumericKeypad.MoveCaretLeft(LayoutControl)

    End Sub

    ''' <summary>
    ''' The Clear event calls NumericKeypad.MoveCaretRight.
    ''' </summary>
    Private Sub ItemGrid_Clear() Handles ItemGrid.Clear

        NumericKeypad.MoveCaretRight(LayoutControl)

    End Sub

#End Region


End Class
