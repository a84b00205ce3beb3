' Shows the rows of one document header in a grid and lets the user find that header in three
' ways: by free-text number, by date and number, or by the number before the one given at
' construction. Each search passes its array of header ids to gestisciRisultato. That method opens
' a single match directly or asks the user to choose among several. OpenDDT then reloads Rows with
' a criteria on that id and sets IssueButton's state from the header. Issue, delete and print all
' read the header through the first loaded row, so each one passes conditionForGrigliaDDT first.
' The caller gets its answer through DialogResult: Yes with rows readable from GetSelectedRows, or
' OK from the other closing buttons.
Imports CALTEVEX.COM.dati
Imports DevExpress.Data.Filtering
Imports DevExpress.XtraEditors
Imports DevExpress.XtraReports.UI

Public NotInheritable Class DocumentRowsForm

    ''' <summary>
    ''' Filled only by SelectRowsButton_Click and Nothing until then, so GetSelectedRows returns
    ''' Nothing if the form closed any other way.
    ''' </summary>
    Private m_selectedRows As List(Of docRig)
    Private m_liberoListenerReadOnly As Boolean = True
    ''' <summary>
    ''' Always overwritten by the constructor; TodayButton_Click searches for the number just before
    ''' it.
    ''' </summary>
    Private m_nextNumber As Integer = -1

    ''' <summary>
    ''' A nextNumber below 2 turns the today shortcut into a message, because there is no earlier
    ''' number of at least 1 to look up.
    ''' </summary>
    Public Sub New(ByVal nextNumber As Integer)
        InitializeComponent()
        m_nextNumber = nextNumber
    End Sub

    ''' <summary>
    ''' The grid starts read-only. The saved layout and the filter editor are offered only when the
    ''' license status is LICENSE_OK or EXT_SUPPORT_EXPIRED. Filter criteria and find text are
    ''' cleared after the restore, so a filter saved with the layout cannot hide rows when the form
    ''' opens.
    ''' </summary>
    Private Sub DocumentRowsForm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        RowsView.OptionsBehavior.ReadOnly = True
        Dim statoLic As LicenseManager.LicenseStatus = LicenseManager.LicenseStatus.LICENSE_EXIPRED
        statoLic = LicenseManager.GetLicenseStatus()
        If statoLic = LicenseManager.LicenseStatus.LICENSE_OK Or statoLic = LicenseManager.LicenseStatus.EXT_SUPPORT_EXPIRED Then
            Me.RowsView.RestoreLayoutFromRegistry(AppPaths.BuildTitle(ResourceStringResolver.GetString(358917910)))
            RowsView.OptionsFilter.AllowFilterEditor = True
            RowsView.ActiveFilterCriteria = Nothing
            RowsView.FindFilterText = String.Empty
        Else
            RowsView.OptionsFilter.AllowFilterEditor = False
        End If
        ' The shared row height is applied only when it is positive; zero or a negative value
        ' keeps the grid's default.
        If CaltevexCom.ctlEmissioneDocumento.altezzaRighe > 0 Then
            Me.RowsView.RowHeight = CaltevexCom.ctlEmissioneDocumento.altezzaRighe
        End If

    End Sub

    ''' <summary>
    ''' Loads the rows of the header with the given id, then decides whether that header may be
    ''' issued. BeginDataUpdate and EndDataUpdate wrap the reload so the grid redraws once, and the
    ''' Finally keeps them paired even when the reload throws and ErrorReporter shows the error.
    ''' </summary>
    Private Sub OpenDDT(ByVal idTestata As Guid)
        Me.RowsView.BeginDataUpdate()
        Try
            Rows.Criteria = CriteriaOperator.Parse(ResourceStringResolver.GetString(358860201), idTestata)
            Rows.LoadingEnabled = True
            Rows.Reload()
        Catch ex As Exception
            Dim oTmp As ErrorReporter = New ErrorReporter(ResourceStringResolver.GetString(358917902), ex, ResourceStringResolver.GetString(358634157))
            oTmp.ShowErrorDialog(True)
        Finally
            Me.RowsView.EndDataUpdate()
        End Try

        ' An empty result leaves nothing to issue. Otherwise the header itself is fetched by id.
        ' Exactly one match, with the expected tipoDoc and a payment mode other than eFATTURATO,
        ' enables issuing. A wrong type or an eFATTURATO payment disables the button and changes
        ' its caption, and zero or several matches just disable it.
        If Rows.Count = 0 Then
            Me.IssueButton.Enabled = False
        Else
            Dim oCollDocumenti As DevExpress.Xpo.XPCollection(Of docTes) = New DevExpress.Xpo.XPCollection(Of docTes)(Me.Session, CriteriaOperator.Parse(ResourceStringResolver.GetString(358661595), idTestata))
            Try
                If oCollDocumenti.Count = 1 Then
                    ' The early Returns here and below also skip the license step at the end, so
                    ' the layout is not reapplied for a header that cannot be issued.
                    If oCollDocumenti(0).tipoDoc <> ResourceStringResolver.GetString(358640473) Then
                        Me.IssueButton.Enabled = False
                        Me.IssueButton.Text = ResourceStringResolver.GetString(358618115)
                        Return
                    End If
                    If oCollDocumenti(0).modalitaPagamento = ViewHelpers.PaymentTypeToText(DocumentBuilder.PaymentType.eFATTURATO) Then
                        Me.IssueButton.Enabled = False
                        Me.IssueButton.Text = ResourceStringResolver.GetString(358917992)
                        Return
                    End If
                    Me.IssueButton.Enabled = True
                    Me.IssueButton.Text = ResourceStringResolver.GetString(358671877)
                Else
                    Me.IssueButton.Enabled = False
                End If
            Finally
                ' Disposed in Finally so the collection is released on the early Returns as well.
                oCollDocumenti.Dispose()
            End Try
        End If

        ' An exception from the license check counts as NOK. Only an allowed state with an
        ' unexpired clock reapplies the saved layout.
        Dim vTest As LicenseStatus
        vTest = LicenseStatus.NOK
        Try
            vTest = LicenseService.CheckLicense(20UI, 14UI, True, False)
        Catch ex As Exception
            vTest = LicenseStatus.NOK
        End Try
        If AppPaths.IsStateAllowed(vTest) Then
            If Not AppPaths.IsClockExpired() Then
                m_liberoListenerReadOnly = False
                Me.RowsView.RestoreLayoutFromRegistry(AppPaths.BuildTitle(ResourceStringResolver.GetString(358917910)))
            Else
                m_liberoListenerReadOnly = True
            End If
        End If

    End Sub

    ''' <summary>
    ''' Runs when the search box passes validation on losing focus; blank or whitespace text starts
    ''' no search.
    ''' </summary>
    Private Sub SearchEdit_Validated(ByVal sender As Object, ByVal e As EventArgs) Handles SearchEdit.Validated
        If Not String.IsNullOrWhiteSpace(SearchEdit.Text) Then
            Dim oDocs As Guid() = DocumentBuilder.FindByNumber(SearchEdit.Text)
            gestisciRisultato(oDocs)
        End If
    End Sub

    ''' <summary>
    ''' Every field is checked before searching so each can show its own error, and valid fields get
    ''' their error cleared so messages from an earlier attempt disappear. A quantity of 0, for
    ''' example, blocks the search.
    ''' </summary>
    Private Sub ApplyButton_Click(ByVal sender As Object, ByVal e As EventArgs) Handles ApplyButton.Click
        Dim bEsito As Boolean = True
        If DateEdit.EditValue Is Nothing Then
            DateEdit.ErrorText = ResourceStringResolver.GetString(358917962)
            bEsito = False
        Else
            DateEdit.ErrorText = String.Empty
        End If
        If CInt(QuantityEdit.EditValue) < 1 Then
            QuantityEdit.ErrorText = ResourceStringResolver.GetString(358917767)
            bEsito = False
        Else
            QuantityEdit.ErrorText = String.Empty
        End If
        If bEsito Then
            Dim oDocs As Guid() = DocumentBuilder.FindByDateAndNumber(CDate(DateEdit.EditValue), CInt(QuantityEdit.EditValue))
            gestisciRisultato(oDocs)
        End If
    End Sub

    ''' <summary>
    ''' Nothing returns silently, zero ids show a not-found message, and one id opens at once. With
    ''' several ids, for example three from a date search, DocumentPickerForm opens, and a header
    ''' loads only on OK with a non-empty id.
    ''' </summary>
    Private Sub gestisciRisultato(ByVal oDocs As Guid())
        If oDocs Is Nothing Then
            Return
        End If
        Select Case oDocs.Count()
            Case 0
                XtraMessageBox.Show(ResourceStringResolver.GetString(358917852), ResourceStringResolver.GetString(358917692), MessageBoxButtons.OK, MessageBoxIcon.Asterisk)
            Case 1
                OpenDDT(oDocs(0))
            Case Else
                Dim oFrmScelta As New DocumentPickerForm(oDocs)
                Try
                    If oFrmScelta.ShowDialog(Me) = System.Windows.Forms.DialogResult.OK AndAlso oFrmScelta.GetSelectedId() <> Guid.Empty Then
                        OpenDDT(oFrmScelta.GetSelectedId())
                    End If
                Finally
                    oFrmScelta.Dispose()
                End Try
        End Select
    End Sub

    ''' <summary>
    ''' The header comes from the first loaded row's idDocTes. Its number and client prefill
    ''' CustomerPickerForm, and the code, client and mode picked there feed DocumentIssuer.
    ''' IssueButton is disabled only after IssueDocument returns, so a failure is reported through
    ''' ErrorReporter and the button stays enabled.
    ''' </summary>
    Private Sub IssueButton_Click(ByVal sender As Object, ByVal e As EventArgs) Handles IssueButton.Click
        If Not conditionForGrigliaDDT() Then
            Return
        End If
        Using oFormScelta As New CustomerPickerForm()
            Dim oTesta As docTes = CType(Rows(0), docRig).idDocTes
            If oTesta Is Nothing Then
                XtraMessageBox.Show(ResourceStringResolver.GetString(358917652), ResourceStringResolver.GetString(358917749), MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Return
            End If
            oFormScelta.SetCode(oTesta.numDoc)
            oFormScelta.SetSelectedClient(oTesta.idCliente)
            If oFormScelta.ShowDialog() = System.Windows.Forms.DialogResult.OK Then
                Try
                    Dim oEmissione As New DocumentIssuer(oTesta, oFormScelta.GetCode(), oFormScelta.GetSelectedClient(), oFormScelta.GetMode())
                    oEmissione.IssueDocument()
                    Me.IssueButton.Enabled = False
                Catch ex As Exception
                    Dim reporter As New ErrorReporter(ResourceStringResolver.GetString(358824608), ex, ex.Message)
                    reporter.ShowErrorDialog(True)
                End Try
            End If
        End Using
    End Sub

    ''' <summary>
    ''' Any search text passes at once. Otherwise the quantity must be non-blank and parse as an
    ''' Integer, and a date must be set. Each failing field gets its error text before False is
    ''' returned.
    ''' </summary>
    Private Function ValidateInput() As Boolean
        Dim bEsito As Boolean = True
        If Not String.IsNullOrWhiteSpace(SearchEdit.Text) Then
            Return True
        End If
        If String.IsNullOrWhiteSpace(SearchEdit.Text) Then
            If String.IsNullOrWhiteSpace(QuantityEdit.Text) Then
                QuantityEdit.ErrorText = ResourceStringResolver.GetString(358917740)
                bEsito = False
            Else
                Dim nNumero As Integer = -1
                If Not Integer.TryParse(QuantityEdit.Text, nNumero) Then
                    QuantityEdit.ErrorText = ResourceStringResolver.GetString(358917698)
                    bEsito = False
                End If
            End If
            If DateEdit.EditValue Is Nothing Then
                DateEdit.ErrorText = ResourceStringResolver.GetString(358842349)
                bEsito = False
            End If
        End If
        Return bEsito
    End Function

    Private Sub OkButton_Click(ByVal sender As Object, ByVal e As EventArgs) Handles OkButton.Click
        If Not ValidateInput() Then
            Me.DialogResult = System.Windows.Forms.DialogResult.OK
        End If
    End Sub

    ''' <summary>
    ''' Attached by CustomizeButton_Click and detached on its first run, so each customization
    ''' session saves at most once. The layout is written only when the license state is allowed and
    ''' the clock has not expired; otherwise a message explains why and nothing is saved. An
    ''' exception from the check leaves the state at NOK.
    ''' </summary>
    Private Sub RowsView_HideCustomizationForm(ByVal sender As Object, ByVal e As EventArgs)
        RemoveHandler RowsView.HideCustomizationForm, AddressOf RowsView_HideCustomizationForm
        Dim vTest As LicenseStatus = LicenseStatus.NOK
        Try
            vTest = LicenseService.CheckLicense(20UI, 14UI, True, False)
        Catch ex As Exception
        End Try
        If AppPaths.IsStateAllowed(vTest) Then
            If AppPaths.IsClockExpired() Then
                MessageBox.Show(ResourceStringResolver.GetString(358723074), ResourceStringResolver.GetString(358722985), MessageBoxButtons.OK, MessageBoxIcon.Asterisk)
                Return
            End If
        Else
            MessageBox.Show(ResourceStringResolver.GetString(358722944), ResourceStringResolver.GetString(358722985), MessageBoxButtons.OK, MessageBoxIcon.Asterisk)
            Return
        End If
        RowsView.SaveLayoutToRegistry(AppPaths.BuildTitle(ResourceStringResolver.GetString(358917910)))
    End Sub

    ''' <summary>
    ''' Each click attaches the handler once, and the handler detaches itself when the customization
    ''' form closes.
    ''' </summary>
    Private Sub CustomizeButton_Click(ByVal sender As Object, ByVal e As EventArgs) Handles CustomizeButton.Click
        RowsView.ShowCustomization()
        AddHandler RowsView.HideCustomizationForm, AddressOf RowsView_HideCustomizationForm
    End Sub

    ''' <summary>
    ''' GetSelectedRows gives grid row handles, and each one is mapped back to the docRig object it
    ''' shows.
    ''' </summary>
    Private Sub SelectRowsButton_Click(ByVal sender As Object, ByVal e As EventArgs) Handles SelectRowsButton.Click
        If RowsView.SelectedRowsCount = 0 Then
            XtraMessageBox.Show(ResourceStringResolver.GetString(358917546), ResourceStringResolver.GetString(358734557), MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        Else
            Dim idxRowSelected As Integer() = RowsView.GetSelectedRows()
            m_selectedRows = New List(Of docRig)
            For Each idxRow As Integer In idxRowSelected
                m_selectedRows.Add(CType(RowsView.GetRow(idxRow), docRig))
            Next
            ' Yes, not OK, tells the caller that rows were picked and can be read through
            ' GetSelectedRows.
            Me.DialogResult = System.Windows.Forms.DialogResult.Yes
        End If
    End Sub

    Public Function GetSelectedRows() As List(Of docRig)
        Return m_selectedRows
    End Function

    ''' <summary>
    ''' Puts today's date and the number before m_nextNumber into the inputs, then reuses
    ''' ApplyButton's validation and search through PerformClick. For example, m_nextNumber 15
    ''' searches today with 14.
    ''' </summary>
    Private Sub TodayButton_Click(ByVal sender As Object, ByVal e As EventArgs) Handles TodayButton.Click
        If m_nextNumber < 2 Then
            XtraMessageBox.Show(ResourceStringResolver.GetString(358917613), ResourceStringResolver.GetString(358917427), MessageBoxButtons.OK, MessageBoxIcon.Asterisk)
        Else
            DateEdit.EditValue = Today
            QuantityEdit.EditValue = m_nextNumber - 1
            ApplyButton.PerformClick()
        End If
    End Sub

    ''' <summary>
    ''' Shared guard for issue, delete and print, which all index Rows(0); it warns and returns
    ''' False when no row is loaded.
    ''' </summary>
    Private Function conditionForGrigliaDDT() As Boolean
        If Rows.Count <= 0 Then
            XtraMessageBox.Show(ResourceStringResolver.GetString(358917404), ResourceStringResolver.GetString(358917460), MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Return False
        End If
        Return True
    End Function

    Private Sub DeleteButton_Click(ByVal sender As Object, ByVal e As EventArgs) Handles DeleteButton.Click
        If Not conditionForGrigliaDDT() Then
            Return
        End If
        Dim oTesta As docTes = CType(Rows(0), docRig).idDocTes
        ' Deletion needs both a Yes answer and a non-Nothing header; the message box is shown
        ' before the header is checked.
        If XtraMessageBox.Show(ResourceStringResolver.GetString(358758772), ResourceStringResolver.GetString(358758723), MessageBoxButtons.YesNo, MessageBoxIcon.Question) = System.Windows.Forms.DialogResult.Yes AndAlso oTesta IsNot Nothing Then
            DocumentBuilder.DeleteDocument(oTesta)
        End If
    End Sub

    ''' <summary>
    ''' Counts only the header's rows whose idArticolo has stampaBuonoRitiro set; with none, a
    ''' message appears instead of the report.
    ''' </summary>
    Private Sub PrintButton_Click(ByVal sender As Object, ByVal e As EventArgs) Handles PrintButton.Click
        If Not conditionForGrigliaDDT() Then
            Return
        End If
        PopupContainer.HidePopup()
        Dim oTool As ReportPrintTool
        Dim oTesta As docTes = CType(Rows(0), docRig).idDocTes
        Dim statoLic As LicenseManager.LicenseStatus
        Dim oRighe As IQueryable(Of docRig) = oTesta.docRigs.AsQueryable().Where(Function(riga) riga.idArticolo.stampaBuonoRitiro = True)
        If oRighe.Count() <= 0 Then
            XtraMessageBox.Show(ResourceStringResolver.GetString(358917453), ResourceStringResolver.GetString(358917330), MessageBoxButtons.OK, MessageBoxIcon.Asterisk)
            Return
        End If
        Using oReport As New CaltevexCom.rptBuonoRitiro()
            oReport.DataSource = oTesta
            statoLic = LicenseManager.GetLicenseStatus()
            ' The custom layout file is loaded only under the same two license states used for the
            ' grid and only if the file exists; otherwise the report keeps its built-in layout.
            If (statoLic = LicenseManager.LicenseStatus.LICENSE_OK Or statoLic = LicenseManager.LicenseStatus.EXT_SUPPORT_EXPIRED) AndAlso System.IO.File.Exists(ReportDataBuilder.ResolveText(ResourceStringResolver.GetString(358710442), AppPaths.DocumentKind.BUONO_RITIRO)) Then
                oReport.LoadLayout(ReportDataBuilder.ResolveText(ResourceStringResolver.GetString(358710442), AppPaths.DocumentKind.BUONO_RITIRO))
            End If
            oTool = New ReportPrintTool(oReport)
            Try
                oReport.PrintingSystem.ShowMarginsWarning = False
                ' The wait form opened here is closed by PreviewForm_Shown. That handler is
                ' attached before the dialog opens, so it is in place when the preview appears.
                Startup.GetMainForm().ShowWaitForm()
                AddHandler oTool.PreviewRibbonForm.Shown, AddressOf PreviewForm_Shown
                oTool.ShowRibbonPreviewDialog()
            Finally
                oTool.Dispose()
            End Try
        End Using
    End Sub

    ''' <summary>
    ''' Closes the wait form opened by PrintButton_Click once the preview window is on screen.
    ''' </summary>
    Private Sub PreviewForm_Shown(ByVal sender As Object, ByVal e As EventArgs)
        Startup.GetMainForm().CloseWaitForm()
    End Sub

    ''' <summary>
    ''' Any result other than None from SavedDocumentDialog closes this form with OK; the dialog is
    ''' disposed either way.
    ''' </summary>
    Private Sub SettingsButton_Click(ByVal sender As Object, ByVal e As EventArgs) Handles SettingsButton.Click
        Dim oFrm As New SavedDocumentDialog()
        Try
            If oFrm.ShowDialog(Me) <> System.Windows.Forms.DialogResult.None Then
                Me.DialogResult = System.Windows.Forms.DialogResult.OK
            End If
        Finally
            oFrm.Dispose()
        End Try
    End Sub

End Class
