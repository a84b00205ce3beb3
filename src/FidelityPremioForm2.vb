' A DevExpress dialog for creating or editing one fidelity prize record, bound through a shared
' data session to article, tax-code and department lookups. The constructor loads the lookup
' collections, puts the prize into its own collection and configures the form for add or edit
' mode. Handlers keep the prize object in sync with the editors while the user works. Save runs
' layout validation, then the internal field checks, then either the supplied record-check
' callback or a direct insert of a new record.
Imports DevExpress.XtraEditors

Public NotInheritable Class FidelityPremioForm2

    ''' <summary>
    ''' Gives the constructor the bar that receives the status item link.
    ''' </summary>
    Friend Function GetStatusBar() As DevExpress.XtraBars.Bar
        Return _Bar2
    End Function

    ''' <summary>
    ''' The record being edited. Every handler below reads or writes it directly, alongside the
    ''' bound editors.
    ''' </summary>
    Private _premio As CALTEVEX.COM.dati.fidelityPremio
    Private _reperiti As Boolean = False
    Private _scegliRepCassa As Boolean = True
    ''' <summary>
    ''' Stays True until the constructor finishes, so combo changes made during setup do not clear
    ''' the article.
    ''' </summary>
    Private mDataInizializzazione As Boolean = True

    Friend Sub New(ByVal Fid_ As CALTEVEX.COM.dati.fidelityPremio, ByVal fs As ToolbarForm.RecordCheckHandler)
        ' Chiamata richiesta da Progettazione Windows Form.
        InitializeComponent()

        ' Adds the status item link to the bar. Its visibility is then toggled by the article
        ' lookup's Enter and Leave handlers.
        GetStatusBar.LinksPersistInfo.Add(New DevExpress.XtraBars.LinkPersistInfo(Me.StatusBarItem))
        Me.TypeComboBox.Properties.Items.AddRange(ItemSourceHelper.GetAllDescriptions())

        ' All collections share the prize's session, so objects fetched later by key belong to the
        ' same session as the record.
        PremioCollection.Session = Fid_.Session
        DataSession = Fid_.Session
        _premio = Fid_
        Validator = fs

        ArticleCollection.Session = DataSession
        ArticleCollection.Criteria = ArticleStock.StockableArticleCriteria()
        TaxCodeCollection.Session = DataSession
        DepartmentCollection.Session = DataSession

        ArticleCollection.Reload()
        TaxCodeCollection.Reload()
        DepartmentCollection.Reload()
        ' The prize is added only after the lookup collections are reloaded, so bound lookups can
        ' resolve its references.
        PremioCollection.Add(Fid_)

        inizializza()

        ' An empty gid means a new record: the type is unselected, the article lookup is locked
        ' and the price item is hidden until a type is chosen.
        If Fid_.gid = Nothing Then
            Me.Text = "Aggiungi Premio"
            SetDateCaptions(Date.Now, Date.Now)
            Me.Icon = DevExpress.Utils.ResourceImageHelper.CreateIconFromResourcesEx(ResourceStringResolver.GetString(358832719), GetType(ToolbarForm).Assembly)
            Me.TypeComboBox.SelectedIndex = -1
            ArticleLookUp.Enabled = False
            VatPriceItem.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never

        Else
            Me.Text = "Modifica Premio"
            ' Type 1 is the only type that uses an article, matching the check in Vlds.
            If Fid_.tipo = 1 Then
                ArticleLookUp.Enabled = True
                VatPriceItem.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
            Else
                ArticleLookUp.Enabled = False
                VatPriceItem.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
            End If
            SetDateCaptions(Fid_.dataCreazione, Fid_.dataUltimaModifica)
            Me.Icon = DevExpress.Utils.ResourceImageHelper.CreateIconFromResourcesEx(ResourceStringResolver.GetString(358832512), GetType(ToolbarForm).Assembly)
        End If
        mDataInizializzazione = False
    End Sub


#Region "Impostazioni"
    Private Sub inizializza()
        Dim n As LicenseStatus
        Try
            ' If the license call throws, the status is forced to Invalid so the checks below
            ' still run.
            n = LicenseService.eao(20UI, 14UI, True, False)
        Catch

            n = LicenseStatus.Invalid
            _reperiti = False
            _scegliRepCassa = True
        End Try

        ' With an allowed status, _scegliRepCassa is True only when the clock check reports
        ' expiry; otherwise both flags take their restrictive values.
        If AppPaths.IsStateAllowed(n) Then
            _reperiti = True
            If AppPaths.IsClockExpired() Then
                _scegliRepCassa = True
            Else
                _scegliRepCassa = False
            End If
        Else
            _reperiti = False
            _scegliRepCassa = True
        End If
    End Sub

#End Region


#Region "Simboli Valutari"
    Private Sub on_ParseEditValue(sender As Object, e As DevExpress.XtraEditors.Controls.ConvertEditValueEventArgs) Handles PriceEdit.ParseEditValue
        If e.Value Is Nothing Or e.Value Is DBNull.Value Or String.IsNullOrWhiteSpace(e.Value & String.Empty) Then Return

        Dim _s As String = e.Value.ToString()
        ' The separator is normalised before parsing. For example, with separator "," the input
        ' "12.50" has no comma, so "." becomes "," and "12,50" is parsed.
        If Not _s.Contains(AppPaths.GetCurrencySeparator()) Then
            If AppPaths.GetCurrencySeparator() = "," Then _s = _s.Replace(".", AppPaths.GetCurrencySeparator())
        Else
            _s = _s.Replace(",", AppPaths.GetCurrencySeparator())
        End If
        Try
            ' Parsing uses NumberStyles.Currency with the current culture.
            e.Value = Decimal.Parse(_s, Globalization.NumberStyles.Currency)
        Catch ex As FormatException
            Dim msgError As New ErrorReporter("Errore di Formato Valuta", ex, "Hai inserito un valore monetario in un formato non riconosciuto")
            msgError.SetDetails(String.Format("L'importo che stai tentando di inserire ({0}), nel seguente formato ({1}), non è stato riconosciuto.", e.Value, _s))
            msgError.ShowErrorDialog(True)
            ' On a format error, Handled stays False, so the editor keeps its own handling of the
            ' raw text.
            Return
        End Try
        e.Handled = True
    End Sub

#End Region

#Region "Save"
    Protected Friend Overrides Sub ConfirmDialog()
        If ValidationProvider.Validate = False Then Exit Sub
        ' Layout validation runs first; the internal checks run only if it passes.
        If Vlds() = False Then Exit Sub

        If Validator IsNot Nothing Then
            Dim cancel As Boolean = False
            ' The callback decides through the cancel flag. The base confirm runs only when the
            ' callback sets cancel to True.
            Validator(_premio, cancel)
            If cancel Then
                MyBase.ConfirmDialog()
            End If
        Else
            ' Without a callback, only records that have not yet been saved are accepted.
            If _premio.gid <> Nothing Then
                Throw New Exception("NON SI PUO SOVRASCRIVERE ALTRI RIFERIMENTI")
            End If
            Try
                With _premio
                    .gid = Guid.NewGuid()
                    .dataCreazione = Date.Now
                    .dataUltimaModifica = Date.Now
                    .Save()
                End With
                Me.DialogResult = Windows.Forms.DialogResult.OK
            Catch ex As Exception
                ' The gid is reset after a failed save so that a retry passes the new-record guard
                ' above.
                _premio.gid = Nothing
                Dim err As New ErrorReporter("errore", ex, "Impossibile salvare il premio.")
                err.ShowErrorDialog(True)
            End Try

        End If
    End Sub

    ''' <summary>
    ''' Validazione interna
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Private Function Vlds() As Boolean
        ' Every check runs even after one fails, so each missing field shows its own error text.
        Dim res As Boolean = True

        If _premio.tipo = 1 Then
            If _premio.articolo Is Nothing OrElse _premio.articolo Is DBNull.Value Then
                ArticleLookUp.ErrorText = "SELEZIONARE UN ARTICOLO."
                res = False
            End If
        End If
        'è vuoto il codice IVA
        If DateFormatter.IsEmpty(_premio.codiceIVA) Then
            Me.TaxCodeLookUp.ErrorText = "SELEZIONARE CODICE IVA"
            res = False
        End If

        If DateFormatter.IsEmpty(_premio.repCassa) Then
            Me.DepartmentLookUp.ErrorText = "SELEZIONARE DIPARTIMENTO."
            res = False
        End If
        Return res

    End Function

#End Region

    Private Sub ADD_Premio_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Shown
        DescriptionEdit.Focus()
    End Sub
    ''' <summary>
    ''' The status item is shown only while the article lookup has focus.
    ''' </summary>
    Private Sub ArticleLookUp_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles ArticleLookUp.Enter
        StatusBarItem.Visibility = DevExpress.XtraBars.BarItemVisibility.Always

    End Sub
    Private Sub ArticleLookUp_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles ArticleLookUp.Leave
        StatusBarItem.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
    End Sub
    Private Sub ArticleLookUp_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles ArticleLookUp.KeyDown

        ' F8 opens the article picker. Setting EditValue also triggers ML_GetArt, which fills tax
        ' code and department.
        If e.KeyCode = Keys.F8 Then

            Using frmCerca As New ArticleSelectionForm2(Me.ArticleCollection)
                If frmCerca.ShowDialog(Me) = Windows.Forms.DialogResult.OK Then
                    Me.ArticleLookUp.EditValue = frmCerca.SelectedGuid

                    ' The article is fetched from the prize's own session so the reference belongs
                    ' to that session.
                    Dim _articolo As CALTEVEX.COM.dati.articolo = _premio.Session.GetObjectByKey(Of CALTEVEX.COM.dati.articolo)(frmCerca.SelectedGuid)
                    _premio.articolo = _articolo
                End If
            End Using
        End If
    End Sub
    Private Sub ddTipoOperazione_SelectedIndexChanged(sender As Object, e As EventArgs) Handles TypeComboBox.SelectedIndexChanged
        If mDataInizializzazione = True Then Exit Sub
        ' Types 0 and 2 clear and lock the article; type 1 unlocks it. Index -1 changes nothing.
        Select Case TypeComboBox.SelectedIndex
            Case 0, 2
                Me.ArticleLookUp.EditValue = Nothing
                _premio.articolo = Nothing
                ArticleLookUp.Enabled = False
            Case 1
                ArticleLookUp.Enabled = True
        End Select
    End Sub
#Region "Event Handler Admin Stuff"
    Private Sub ML_GetArt(ByVal sender As Object, ByVal e As EventArgs) Handles ArticleLookUp.EditValueChanged
        If ArticleLookUp.EditValue IsNot Nothing AndAlso ArticleLookUp.EditValue IsNot DBNull.Value Then
            Try
                Dim l_articolo As CALTEVEX.COM.dati.articolo = ArticleLookUp.Properties.GetDataSourceRowByKeyValue(Me.ArticleLookUp.EditValue)
                ' Tax code and department are copied from the article only when empty, so values
                ' the user already chose are kept.
                If DateFormatter.IsEmpty(_premio.codiceIVA) Then
                    Dim l_IVA As CALTEVEX.COM.dati.codiciIVA = DataSession.GetObjectByKey(Of CALTEVEX.COM.dati.codiciIVA)(l_articolo.idCodiceIVA.gid)
                    TaxCodeLookUp.EditValue = l_IVA.gid
                    _premio.codiceIVA = l_IVA
                End If

                If DateFormatter.IsEmpty(_premio.repCassa) Then
                    Dim l_dipartimenti As CALTEVEX.COM.dati.Dipartimenti = DataSession.GetObjectByKey(Of CALTEVEX.COM.dati.Dipartimenti)(l_articolo.idDipartimento.gid)
                    DepartmentLookUp.EditValue = l_dipartimenti.gid
                    _premio.repCassa = l_dipartimenti
                End If

                VatPriceItem.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
                ' Shows the article's listinoVenditaIvato value followed by a percent sign, and
                ' makes the price item visible.
                VatPriceLabel.Text = String.Format("{0}%", l_articolo.listinoVenditaIvato)
            Catch ex As Exception
                Dim err As New ErrorReporter("Errore", ex, "Impossibile leggere i dati dell'articolo selezionato.")
                err.ShowErrorDialog(True)
            End Try
        End If
    End Sub


    Private Sub autoComplete_Validated(sender As Object, e As EventArgs) Handles DescriptionEdit.Validated
        If String.IsNullOrWhiteSpace(DescriptionEdit.Text) Then
            Return
        Else
            If String.IsNullOrWhiteSpace(CassaDescriptionEdit.Text) Then
                ' When the till description is blank, it is prefilled from the main description,
                ' truncated to the default label count.
                CassaDescriptionEdit.Text = DateFormatter.Truncate(DescriptionEdit.Text, ArticleStock.GetDefaultLabelCount())
                _premio.desCassa = CassaDescriptionEdit.Text
            End If
        End If

    End Sub
#End Region

End Class
