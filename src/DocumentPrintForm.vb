' Lists stored report layouts in a grid and opens the selected one in the DevExpress ribbon report
' designer for editing. ReloadData builds the list through ReportDataBuilder and binds the grid.
' OpenButton_Click reads the selected row, records its path, kind and subtype in the form's
' fields, and calls the run_Report method for that kind. Each run method builds its report over an
' empty typed list, loads a layout file if one exists, restricts the designer through
' run_designer, and shows it modally. The fields must be set before the designer opens, because
' xrDesignMdiController1_DesignPanelLoaded passes them to the DesignCommandHandler it attaches;
' after the dialog closes, the list is reloaded and the path and subtype are cleared.
Partial Friend NotInheritable Class DocumentPrintForm
    Inherits MainForm

#Region "Instance Var(s)"
    ''' <summary>
    ''' Dataset behind ItemsGrid. Each ReloadData call disposes the old one and creates a
    ''' replacement, so a reference kept across a designer session ends up pointing at a disposed
    ''' dataset.
    ''' </summary>
    Private _dsSource As System.Data.DataSet = Nothing
    ''' <summary>
    ''' Controller of the designer form currently being set up. run_designer assigns it, and the run
    ''' methods use it to attach the panel-loaded handler, open the report and close the active
    ''' panel. Once a run method returns, it still refers to the controller of the last designer
    ''' form, after that form has been disposed.
    ''' </summary>
    Private _xrDesignMdiController As DevExpress.XtraReports.UserDesigner.XRDesignMdiController
    ''' <summary>
    ''' Layout path from the row chosen in OpenButton_Click. ResolveText uses it when the key is
    ''' blank, and it is passed to DesignCommandHandler when the panel loads. Every run method
    ''' resets it to empty at its end.
    ''' </summary>
    Private _PathNomeReportSelezionato As String = String.Empty
    ''' <summary>
    ''' Kind of the selected report, set in OpenButton_Click before the run method is called. No run
    ''' method resets it, so it keeps the last kind opened until the next selection.
    ''' </summary>
    Private _TipoRptSel As AppPaths.DocumentKind
    ''' <summary>
    ''' Subtype of the selected report. Only the ARTICOLI and STATIS branches assign it. For every
    ''' other kind it keeps the empty value restored at the end of the previous run when
    ''' DesignCommandHandler receives it.
    ''' </summary>
    Private _SottotipoRptSel As String = String.Empty
#End Region

#Region "COSTRUTTORE"
    ''' <summary>
    ''' Builds and binds the report list first so the grid has a data source. It then binds again,
    ''' creates the columns and hides the internal ones.
    ''' </summary>
    Public Sub New()
        Me.InitializeComponent()
        Me.ReloadData()

        'Effettua il databinding
        Me.ItemsGrid.DataSource = _dsSource
        ' Tables(0) must exist: CreateDataSet has to return a dataset with at least one table, or
        ' this line throws while the form is being constructed.
        Me.ItemsGrid.DataMember = _dsSource.Tables(0).TableName
        ' ForceInitialize makes the grid create its columns from the bound table now. Without it,
        ' the Columns lookups below could find no column to hide.
        Me.ItemsGrid.ForceInitialize()

        ' The ID and kind columns stay in the data so OpenButton_Click can read them. They are
        ' hidden from the user, and ShowInCustomizationForm = False keeps them out of the column
        ' chooser, so the user cannot show them again.
        Me.ItemsGridView.Columns(SQLCostanti.DBT_Reports_IDReport).Visible = False
        Me.ItemsGridView.Columns(SQLCostanti.DBT_Reports_IDReport).OptionsColumn.ShowInCustomizationForm = False
        Me.ItemsGridView.Columns(SQLCostanti.DBT_Reports_TipoReport).Visible = False
        Me.ItemsGridView.Columns(SQLCostanti.DBT_Reports_TipoReport).OptionsColumn.ShowInCustomizationForm = False
    End Sub
#End Region

    Private Sub CloseButton_Click(sender As Object, e As EventArgs) Handles CloseButton.Click
        Me.Close()
    End Sub

#Region "Private Function(s) & Sub(s)"
    ''' <summary>
    ''' Rebuilds the report list from scratch: it disposes the current dataset, creates and fills a
    ''' new one, then rebinds the grid. It is called from the constructor and after every designer
    ''' session, so the grid reflects changes made while the designer was open.
    ''' </summary>
    Friend Sub ReloadData()
        ' On the first call, from the constructor, the field is still Nothing and disposal is
        ' skipped.
        If _dsSource IsNot Nothing Then
            _dsSource.Dispose()
            _dsSource = Nothing
        End If

        'Lista Reports memorizzati nel DB
        _dsSource = ReportDataBuilder.CreateDataSet()

        ' Fills the new dataset in place, before it is bound to the grid.
        Call ReportDataBuilder.LoadReportFiles(_dsSource)

        ' Rebinding is required because the previous dataset was disposed above; without it the
        ' grid would keep a disposed source.
        Me.ItemsGrid.DataSource = _dsSource
        Me.ItemsGrid.DataMember = _dsSource.Tables(0).TableName
    End Sub

#End Region

    ''' <summary>
    ''' Calls the run method matching the selected row's kind, and for some kinds its subtype.
    ''' Nothing happens unless exactly one row is selected. A kind that matches no case shows a
    ''' message instead of opening the designer.
    ''' </summary>
    Private Sub OpenButton_Click(sender As Object, e As EventArgs) Handles OpenButton.Click
        If Me.ItemsGridView.SelectedRowsCount = 1 Then
            Dim dr2 As System.Data.DataRow

            ' GetSelectedRows returns grid row handles; GetDataRow maps the first handle back to
            ' the DataRow in _dsSource.
            dr2 = Me.ItemsGridView.GetDataRow(Me.ItemsGridView.GetSelectedRows()(0))

            ' If the ID column is DBNull, the key stays empty. Every run method then falls back to
            ' ResolveText with the stored path and kind.
            Dim dr1Key As String = String.Empty 'indica l'ID del record (Se esiste)
            If dr2.Item(SQLCostanti.DBT_Reports_IDReport) IsNot DBNull.Value Then
                dr1Key = dr2(SQLCostanti.DBT_Reports_IDReport)
            End If

            ' Stored in the field before dispatch, because the run methods and
            ' DesignCommandHandler read the path from the field, not from a parameter. It is set
            ' even when the kind later turns out to be unsupported.
            Me._PathNomeReportSelezionato = CType(dr2(SQLCostanti.DBT_Reports_PathFile), String)

            ' Upper-casing the stored value lets lower- or mixed-case data match the labels. The
            ' labels come from enum ToString, which gives the member name:
            ' DocumentKind.FATTURA.ToString is FATTURA, so a stored fattura becomes FATTURA and
            ' selects that case.
            Dim dr1TipoRpt As String = dr2(SQLCostanti.DBT_Reports_TipoReport).ToString.ToUpper
            Select Case dr1TipoRpt
                Case AppPaths.DocumentKind.ARTICOLI.ToString
                    ' The kind is assigned before the run call in every branch, because
                    ' ResolveText and the command handler read _TipoRptSel.
                    Me._TipoRptSel = AppPaths.DocumentKind.ARTICOLI
                    ' The subtype is upper-cased and compared with the constants as they are. If
                    ' it matches neither label, no designer opens and no message is shown.
                    Dim dr1SottotipoRpt As String = dr2(SQLCostanti.DBT_Reports_SottotipoReport).ToString.ToUpper
                    Select Case dr1SottotipoRpt
                        Case AppPaths.SOTTOTIPO_REPORT_LBL_EAN
                            _SottotipoRptSel = AppPaths.SOTTOTIPO_REPORT_LBL_EAN
                            Me.run_ReportArticoli_STP_EtichetteEAN(dr1Key)
                        Case AppPaths.SOTTOTIPO_REPORT_LBL_FRONT
                            _SottotipoRptSel = AppPaths.SOTTOTIPO_REPORT_LBL_FRONT
                            Me.run_ReportArticoli_STP_Frontalini(dr1Key)
                    End Select
                Case AppPaths.DocumentKind.FATTURA.ToString
                    Me._TipoRptSel = AppPaths.DocumentKind.FATTURA
                    Me.run_ReportFattura_InDDT(dr1Key)
                Case AppPaths.DocumentKind.CLIENTI.ToString
                    Me._TipoRptSel = AppPaths.DocumentKind.CLIENTI
                    Me.run_ReportClienti(dr1Key)
                Case AppPaths.DocumentKind.DDT.ToString
                    Me._TipoRptSel = AppPaths.DocumentKind.DDT
                    Me.run_ReportDDT(dr1Key)
                Case AppPaths.DocumentKind.BUONO.ToString
                    Me._TipoRptSel = AppPaths.DocumentKind.BUONO
                    Me.run_ReportBuono(dr1Key)
                Case AppPaths.DocumentKind.INFORMATIVA.ToString
                    Me._TipoRptSel = AppPaths.DocumentKind.INFORMATIVA
                    Me.run_ReportInformativaPrivacy(dr1Key)
                Case AppPaths.DocumentKind.STATIS.ToString
                    Me._TipoRptSel = AppPaths.DocumentKind.STATIS
                    ' Here the constant is upper-cased as well, so the comparison ignores case on
                    ' both sides. A subtype that does not match opens nothing.
                    Dim dr1SottotipoRpt As String = dr2(SQLCostanti.DBT_Reports_SottotipoReport).ToString.ToUpper
                    Select Case dr1SottotipoRpt
                        Case AppPaths.SOTTOTIPO_REPORT_STATIS_VEND_PER_PRODUTT.ToUpper
                            _SottotipoRptSel = AppPaths.SOTTOTIPO_REPORT_STATIS_VEND_PER_PRODUTT
                            run_ReportStatisticheVendutoPerProduttore(dr1Key)
                    End Select
                Case AppPaths.DocumentKind.SCONTRINO.ToString
                    Me._TipoRptSel = AppPaths.DocumentKind.SCONTRINO
                    ' The receipt subtypes are compared with ElseIf, each side upper-cased.
                    ' _SottotipoRptSel is not assigned in this branch. A subtype matching none of
                    ' the three opens nothing.
                    If dr2(SQLCostanti.DBT_Reports_SottotipoReport).ToString.ToUpper = AppPaths.SOTTOTIPO_REPORT_STAMPA_SCONTRINO.ToUpper Then
                        Call Me.run_ReportScontrino(dr1Key)
                    ElseIf dr2(SQLCostanti.DBT_Reports_SottotipoReport).ToString.ToUpper = AppPaths.SOTTOTIPO_REPORT_STAMPA_SCONTRINO_NO_SCONTO.ToUpper Then
                        Call Me.run_ReportScontrino_no_sconto(dr1Key)
                    ElseIf dr2(SQLCostanti.DBT_Reports_SottotipoReport).ToString.ToUpper = AppPaths.SOTTOTIPO_REPORT_STAMPA_SCONTRINO_CORTESIA.ToUpper Then
                        Call Me.run_ReportScontrino_cortesia(dr1Key)
                    End If
                Case AppPaths.DocumentKind.PREVENTIVO.ToString.ToUpper
                    Me._TipoRptSel = AppPaths.DocumentKind.PREVENTIVO
                    Me.run_ReportPreventivo(dr1Key)
                Case AppPaths.DocumentKind.CONTRATTO.ToString.ToUpper
                    Me._TipoRptSel = AppPaths.DocumentKind.CONTRATTO
                    Me.run_ReportContratto(dr1Key)
                ' This label is a subtype constant, not an enum name. A row whose kind column
                ' holds the courtesy-receipt value gets kind SCONTRINO_DI_CORTESIA and opens the
                ' same report as the SCONTRINO courtesy subtype, but with a different _TipoRptSel
                ' for ResolveText and the handler.
                Case AppPaths.SOTTOTIPO_REPORT_STAMPA_SCONTRINO_CORTESIA
                    Me._TipoRptSel = AppPaths.DocumentKind.SCONTRINO_DI_CORTESIA
                    Me.run_ReportScontrino_cortesia(dr1Key)
                ' Select Case runs only the first case whose label equals dr1TipoRpt; listing two
                ' labels in one case just gives that case two values to match.
                Case AppPaths.DocumentKind.GIFT_CARD.ToString.ToUpper, AppPaths.DocumentKind.GIFT_CARD.ToString
                    Me._TipoRptSel = AppPaths.DocumentKind.GIFT_CARD
                    Me.run_ReportGiftCard(dr1Key)
                Case AppPaths.DocumentKind.BUONO_RITIRO.ToString.ToUpper
                    Me._TipoRptSel = AppPaths.DocumentKind.BUONO_RITIRO
                    Me.run_ReportBuonoRitiro(dr1Key)
                Case AppPaths.DocumentKind.SCHEDA_RIPARAZIONE.ToString.ToUpper, AppPaths.DocumentKind.SCHEDA_RIPARAZIONE.ToString
                    Me._TipoRptSel = AppPaths.DocumentKind.SCHEDA_RIPARAZIONE
                    Me.run_ReportSchedaRiparazione(dr1Key)
                Case AppPaths.DocumentKind.RIPARAZIONE_ETICHETTE.ToString.ToUpper, AppPaths.DocumentKind.RIPARAZIONE_ETICHETTE.ToString
                    Me._TipoRptSel = AppPaths.DocumentKind.RIPARAZIONE_ETICHETTE
                    run_ReportRiparazioneEtichette(dr1Key)
                Case AppPaths.DocumentKind.PRE_CONTO.ToString.ToUpper
                    Me._TipoRptSel = AppPaths.DocumentKind.PRE_CONTO
                    Me.run_ReportPreConto(dr1Key)
                ' Reached for any kind not listed above, including an empty kind column.
                Case Else
                    DevExpress.XtraEditors.XtraMessageBox.Show("Report non supportato.", "Attenzione..", MessageBoxButtons.OK, MessageBoxIcon.Asterisk)
            End Select
        End If
    End Sub

    ''' <summary>
    ''' Restricts the designer before it is shown: it hides the new, open, save and save-as commands
    ''' and the ribbon pages at indices 1 and 2, then stores the form's controller. The run methods
    ''' must call it before touching _xrDesignMdiController, because the AddHandler and OpenReport
    ''' calls that follow go through that field.
    ''' </summary>
    Private Sub run_designer(ByRef xrDesignRibbonForm1 As DevExpress.XtraReports.UserDesigner.XRDesignRibbonForm)
        xrDesignRibbonForm1.DesignMdiController.SetCommandVisibility(DevExpress.XtraReports.UserDesigner.ReportCommand.SaveFileAs, DevExpress.XtraReports.UserDesigner.CommandVisibility.None)
        xrDesignRibbonForm1.DesignMdiController.SetCommandVisibility(DevExpress.XtraReports.UserDesigner.ReportCommand.NewReport, DevExpress.XtraReports.UserDesigner.CommandVisibility.None)
        xrDesignRibbonForm1.DesignMdiController.SetCommandVisibility(DevExpress.XtraReports.UserDesigner.ReportCommand.OpenFile, DevExpress.XtraReports.UserDesigner.CommandVisibility.None)
        xrDesignRibbonForm1.DesignMdiController.SetCommandVisibility(DevExpress.XtraReports.UserDesigner.ReportCommand.SaveFile, DevExpress.XtraReports.UserDesigner.CommandVisibility.None)
        xrDesignRibbonForm1.DesignMdiController.SetCommandVisibility(DevExpress.XtraReports.UserDesigner.ReportCommand.SaveFile, DevExpress.XtraReports.UserDesigner.CommandVisibility.None)
        ' Ribbon page indices are zero-based, so these are the second and third pages. The ribbon
        ' must have at least three pages, or these lines throw.
        xrDesignRibbonForm1.Ribbon.Pages(1).Visible = False
        xrDesignRibbonForm1.Ribbon.Pages(2).Visible = False

        _xrDesignMdiController = xrDesignRibbonForm1.DesignMdiController
    End Sub

#Region "Report Articoli"

    'STAMPA ETICHETTE EAN
    Private Sub run_ReportArticoli_STP_EtichetteEAN(ByVal key As String)
        ' Empty list of article records, passed to the report's constructor; no rows are loaded
        ' for editing.
        Dim qrIds As New List(Of dati.stampaArticoli)
        ' xrDesignRibbonForm1_Shown closes the wait form once the designer appears. Finally closes
        ' it again, which covers an exception thrown before the designer is ever shown.
        Call Startup.GetMainForm().ShowWaitForm()

        Try
            Using report As New rptBarCode(qrIds)
                ' A blank key, as set for rows without an ID, is replaced by the path ResolveText
                ' derives from the selected row's stored path and kind.
                If String.IsNullOrWhiteSpace(key) Then
                    key = ReportDataBuilder.ResolveText(_PathNomeReportSelezionato, _TipoRptSel)
                End If
                ' The key is used as a file path here. When no such file exists, the report keeps
                ' the layout it was constructed with.
                If IO.File.Exists(key) Then
                    report.LoadLayout(key)
                End If

                ' Using disposes the designer form once ShowDialog returns and the cleanup below
                ' has run.
                Using xrDesignRibbonForm1 As New DevExpress.XtraReports.UserDesigner.XRDesignRibbonForm()
                    run_designer(xrDesignRibbonForm1)

                    _xrDesignMdiController = xrDesignRibbonForm1.DesignMdiController
                    ' Both handlers are attached before OpenReport and ShowDialog. This way the
                    ' panel for this report gets its command handler, and Shown fires when the
                    ' dialog appears.
                    AddHandler xrDesignRibbonForm1.Shown, AddressOf xrDesignRibbonForm1_Shown
                    AddHandler _xrDesignMdiController.DesignPanelLoaded, AddressOf xrDesignMdiController1_DesignPanelLoaded
                    ' The panel created for this report raises DesignPanelLoaded. That handler
                    ' attaches a DesignCommandHandler built from the kind, path and subtype held
                    ' at that moment.
                    _xrDesignMdiController.OpenReport(report)
                    ' Modal: execution waits here until the user closes the designer.
                    xrDesignRibbonForm1.ShowDialog(Me)
                    ' After the dialog returns, closes the report still open in the active panel.
                    ' The check covers a designer closed with no active panel.
                    If _xrDesignMdiController.ActiveDesignPanel IsNot Nothing Then
                        _xrDesignMdiController.ActiveDesignPanel.CloseReport()
                    End If

                    ' Refreshes the list while still inside the Using blocks, after the designer
                    ' has closed.
                    Call Me.ReloadData()
                End Using
            End Using
        Catch ex As Exception
            ' Any exception from report construction through the reload is shown through
            ' ErrorReporter and does not reach the button handler.
            Dim msg As New ErrorReporter("Errore in stampa.", ex, "Report")
            msg.ShowErrorDialog(True)
        Finally
            Call Startup.GetMainForm().CloseWaitForm()
        End Try

        ' Reached after the Try completes or after the Catch has shown an error, so the path
        ' and subtype are reset in both cases.
        Me._PathNomeReportSelezionato = String.Empty
        Me._SottotipoRptSel = String.Empty
    End Sub

    'STAMPA FRONTALINI
    Private Sub run_ReportArticoli_STP_Frontalini(ByVal key As String)
        ' Same flow as the EAN label method, using rptFrontalini built over an empty article list.
        Dim qrIds As New List(Of dati.stampaArticoli)
        Call Startup.GetMainForm().ShowWaitForm()

        Try
            Using report As New rptFrontalini(qrIds)
                If String.IsNullOrWhiteSpace(key) Then
                    key = ReportDataBuilder.ResolveText(_PathNomeReportSelezionato, _TipoRptSel)
                End If
                If IO.File.Exists(key) Then
                    report.LoadLayout(key)
                End If

                Using xrDesignRibbonForm1 As New DevExpress.XtraReports.UserDesigner.XRDesignRibbonForm()
                    ' Shown is attached before run_designer here. Either order works, because
                    ' nothing is displayed until ShowDialog.
                    AddHandler xrDesignRibbonForm1.Shown, AddressOf xrDesignRibbonForm1_Shown
                    run_designer(xrDesignRibbonForm1)
                    ' This must come after run_designer, which sets _xrDesignMdiController. Placed
                    ' earlier, it would attach to the previous designer's controller, or to
                    ' Nothing on the first run.
                    AddHandler _xrDesignMdiController.DesignPanelLoaded, AddressOf xrDesignMdiController1_DesignPanelLoaded
                    _xrDesignMdiController.OpenReport(report)
                    xrDesignRibbonForm1.ShowDialog(Me)
                    If _xrDesignMdiController.ActiveDesignPanel IsNot Nothing Then
                        _xrDesignMdiController.ActiveDesignPanel.CloseReport()
                    End If
                    Call Me.ReloadData()
                End Using
            End Using

        Catch ex As Exception
            Dim msg As New ErrorReporter("Errore in stampa.", ex, "Report")
            msg.ShowErrorDialog(True)
        Finally
            Call Startup.GetMainForm().CloseWaitForm()
        End Try

        Me._PathNomeReportSelezionato = String.Empty
        Me._SottotipoRptSel = String.Empty
    End Sub
#End Region

    ''' <summary>
    ''' Opens rptFattura over an empty docTes list in the restricted designer. Errors are shown
    ''' through ErrorReporter.
    ''' </summary>
    Private Sub run_ReportFattura_InDDT(ByVal key As String)
        'Fattura in DDT

        Dim qrIds As New List(Of dati.docTes)

        Call Startup.GetMainForm().ShowWaitForm()

        Try
            Using report As New rptFattura()
                ' Assigning an empty typed list gives the report its data source without any rows
                ' to display.
                report.DataSource = qrIds
                If String.IsNullOrWhiteSpace(key) Then
                    key = ReportDataBuilder.ResolveText(_PathNomeReportSelezionato, _TipoRptSel)
                End If
                If IO.File.Exists(key) Then
                    report.LoadLayout(key)
                End If
                Using xrDesignRibbonForm1 As New DevExpress.XtraReports.UserDesigner.XRDesignRibbonForm()
                    AddHandler xrDesignRibbonForm1.Shown, AddressOf xrDesignRibbonForm1_Shown
                    run_designer(xrDesignRibbonForm1)
                    AddHandler _xrDesignMdiController.DesignPanelLoaded, AddressOf xrDesignMdiController1_DesignPanelLoaded
                    _xrDesignMdiController.OpenReport(report)
                    xrDesignRibbonForm1.ShowDialog(Me)
                    If _xrDesignMdiController.ActiveDesignPanel IsNot Nothing Then
                        _xrDesignMdiController.ActiveDesignPanel.CloseReport()
                    End If
                    Call Me.ReloadData()
                End Using
            End Using
        Catch ex As Exception
            Dim msg As New ErrorReporter("Errore in stampa.", ex, "Report")
            msg.ShowErrorDialog(True)
        Finally
            Call Startup.GetMainForm().CloseWaitForm()
        End Try

        Me._PathNomeReportSelezionato = String.Empty
        Me._SottotipoRptSel = String.Empty
    End Sub

    ''' <summary>
    ''' Same steps as run_ReportFattura_InDDT with rptBuonoRitiro, also over docTes rows, with
    ''' errors shown through ErrorReporter.
    ''' </summary>
    Private Sub run_ReportBuonoRitiro(ByVal key As String)
        Dim qrIds As New List(Of dati.docTes)

        Call Startup.GetMainForm().ShowWaitForm()

        Try
            Using report As New rptBuonoRitiro()
                report.DataSource = qrIds
                If String.IsNullOrWhiteSpace(key) Then
                    key = ReportDataBuilder.ResolveText(_PathNomeReportSelezionato, _TipoRptSel)
                End If
                If IO.File.Exists(key) Then
                    report.LoadLayout(key)
                End If
                Using xrDesignRibbonForm1 As New DevExpress.XtraReports.UserDesigner.XRDesignRibbonForm()
                    AddHandler xrDesignRibbonForm1.Shown, AddressOf xrDesignRibbonForm1_Shown
                    run_designer(xrDesignRibbonForm1)
                    AddHandler _xrDesignMdiController.DesignPanelLoaded, AddressOf xrDesignMdiController1_DesignPanelLoaded
                    _xrDesignMdiController.OpenReport(report)
                    xrDesignRibbonForm1.ShowDialog(Me)
                    If _xrDesignMdiController.ActiveDesignPanel IsNot Nothing Then
                        _xrDesignMdiController.ActiveDesignPanel.CloseReport()
                    End If
                    Call Me.ReloadData()
                End Using
            End Using
        Catch ex As Exception
            Dim msg As New ErrorReporter("Errore in stampa.", ex, "Report")
            msg.ShowErrorDialog(True)
        Finally
            Call Startup.GetMainForm().CloseWaitForm()
        End Try

        Me._PathNomeReportSelezionato = String.Empty
        Me._SottotipoRptSel = String.Empty
    End Sub

    ''' <summary>
    ''' Opens rptTesseraClienti with the same steps. Errors are shown through ErrorReporter.
    ''' </summary>
    Private Sub run_ReportClienti(ByVal key As String)
        Dim qrIds As New List(Of dati.cliente)

        Call Startup.GetMainForm().ShowWaitForm()

        Try
            ' Written without parentheses, which in VB calls the same parameterless constructor.
            Using report As New rptTesseraClienti
                report.DataSource = qrIds
                If String.IsNullOrWhiteSpace(key) Then
                    key = ReportDataBuilder.ResolveText(_PathNomeReportSelezionato, _TipoRptSel)
                End If
                If IO.File.Exists(key) Then
                    report.LoadLayout(key)
                End If

                Using xrDesignRibbonForm1 As New DevExpress.XtraReports.UserDesigner.XRDesignRibbonForm()
                    AddHandler xrDesignRibbonForm1.Shown, AddressOf xrDesignRibbonForm1_Shown
                    run_designer(xrDesignRibbonForm1)
                    AddHandler _xrDesignMdiController.DesignPanelLoaded, AddressOf xrDesignMdiController1_DesignPanelLoaded
                    _xrDesignMdiController.OpenReport(report)
                    xrDesignRibbonForm1.ShowDialog(Me)
                    If _xrDesignMdiController.ActiveDesignPanel IsNot Nothing Then
                        _xrDesignMdiController.ActiveDesignPanel.CloseReport()
                    End If
                    Call Me.ReloadData()
                End Using
            End Using
        Catch ex As Exception
            Dim msg As New ErrorReporter("Errore in stampa.", ex, "Report")
            msg.ShowErrorDialog(True)
        Finally
            Call Startup.GetMainForm().CloseWaitForm()
        End Try

        Me._PathNomeReportSelezionato = String.Empty
        Me._SottotipoRptSel = String.Empty
    End Sub

    ''' <summary>
    ''' Opens rptDDT over savedDocTes rows. Exceptions are caught without a message here. The
    ''' Finally still closes the wait form, and the path and subtype are still reset afterwards.
    ''' </summary>
    Private Sub run_ReportDDT(ByVal key As String)
        Dim qrIds As New List(Of dati.savedDocTes)
        Call Startup.GetMainForm().ShowWaitForm()

        Try
            Using report As New rptDDT()
                report.DataSource = qrIds
                If String.IsNullOrWhiteSpace(key) Then
                    key = ReportDataBuilder.ResolveText(_PathNomeReportSelezionato, _TipoRptSel)
                End If
                If IO.File.Exists(key) Then
                    report.LoadLayout(key)
                End If
                Using xrDesignRibbonForm1 As New DevExpress.XtraReports.UserDesigner.XRDesignRibbonForm()
                    AddHandler xrDesignRibbonForm1.Shown, AddressOf xrDesignRibbonForm1_Shown
                    run_designer(xrDesignRibbonForm1)
                    AddHandler _xrDesignMdiController.DesignPanelLoaded, AddressOf xrDesignMdiController1_DesignPanelLoaded
                    _xrDesignMdiController.OpenReport(report)
                    xrDesignRibbonForm1.ShowDialog(Me)
                    If _xrDesignMdiController.ActiveDesignPanel IsNot Nothing Then
                        _xrDesignMdiController.ActiveDesignPanel.CloseReport()
                    End If
                    Call Me.ReloadData()
                End Using
            End Using

        Catch ex As Exception
        Finally
            Call Startup.GetMainForm().CloseWaitForm()
        End Try

        Me._PathNomeReportSelezionato = String.Empty
        Me._SottotipoRptSel = String.Empty
    End Sub

    ''' <summary>
    ''' Opens rptBuono over buoni rows. As in run_ReportDDT, exceptions are caught without a
    ''' message, and cleanup still runs.
    ''' </summary>
    Private Sub run_ReportBuono(ByVal key As String)
        Dim qrIds As New List(Of dati.buoni)
        Call Startup.GetMainForm().ShowWaitForm()

        Try
            Using report As New rptBuono()
                report.DataSource = qrIds
                If String.IsNullOrWhiteSpace(key) Then
                    key = ReportDataBuilder.ResolveText(_PathNomeReportSelezionato, _TipoRptSel)
                End If
                If IO.File.Exists(key) Then
                    report.LoadLayout(key)
                End If
                Using xrDesignRibbonForm1 As New DevExpress.XtraReports.UserDesigner.XRDesignRibbonForm()
                    AddHandler xrDesignRibbonForm1.Shown, AddressOf xrDesignRibbonForm1_Shown
                    run_designer(xrDesignRibbonForm1)
                    AddHandler _xrDesignMdiController.DesignPanelLoaded, AddressOf xrDesignMdiController1_DesignPanelLoaded
                    _xrDesignMdiController.OpenReport(report)
                    xrDesignRibbonForm1.ShowDialog(Me)
                    If _xrDesignMdiController.ActiveDesignPanel IsNot Nothing Then
                        _xrDesignMdiController.ActiveDesignPanel.CloseReport()
                    End If
                    Call Me.ReloadData()
                End Using
            End Using

        Catch ex As Exception
        Finally
            Call Startup.GetMainForm().CloseWaitForm()
        End Try

        Me._PathNomeReportSelezionato = String.Empty
        Me._SottotipoRptSel = String.Empty
    End Sub

    ''' <summary>
    ''' Same flow over cliente rows, plus two privacy parameters set on the report before the layout
    ''' is loaded.
    ''' </summary>
    Private Sub run_ReportInformativaPrivacy(ByVal key As String)
        Dim qrIds As New List(Of dati.cliente)
        Call Startup.GetMainForm().ShowWaitForm()

        Try
            Using report As New rptInformativaPrivacy()
                report.DataSource = qrIds
                ' If the report lacks either parameter, the inner Catch drops the exception and
                ' the designer still opens. A failure on the first assignment also skips the
                ' second.
                Try
                    report.Parameters(SQLCostanti.PRM_NOMETITOLARITRATT).Value = ReportDataBuilder.PRIVACY_NOMETITOLARITRATT
                    report.Parameters(SQLCostanti.PRM_RAGSOCTITOLARITRATT).Value = ReportDataBuilder.PRIVACY_RAGSOCTITOLARITRATT
                Catch
                End Try

                If String.IsNullOrWhiteSpace(key) Then
                    key = ReportDataBuilder.ResolveText(_PathNomeReportSelezionato, _TipoRptSel)
                End If
                If IO.File.Exists(key) Then
                    report.LoadLayout(key)
                End If

                Using xrDesignRibbonForm1 As New DevExpress.XtraReports.UserDesigner.XRDesignRibbonForm()
                    AddHandler xrDesignRibbonForm1.Shown, AddressOf xrDesignRibbonForm1_Shown
                    run_designer(xrDesignRibbonForm1)
                    AddHandler _xrDesignMdiController.DesignPanelLoaded, AddressOf xrDesignMdiController1_DesignPanelLoaded
                    _xrDesignMdiController.OpenReport(report)
                    xrDesignRibbonForm1.ShowDialog(Me)
                    If _xrDesignMdiController.ActiveDesignPanel IsNot Nothing Then
                        _xrDesignMdiController.ActiveDesignPanel.CloseReport()
                    End If
                    Call Me.ReloadData()
                End Using
            End Using
        Catch ex As Exception
        Finally
            Call Startup.GetMainForm().CloseWaitForm()
        End Try

        Me._PathNomeReportSelezionato = String.Empty
        Me._SottotipoRptSel = String.Empty
    End Sub

    ''' <summary>
    ''' Opens the sales statistics report over docRig rows. It is reached only from the STATIS
    ''' branch with a matching subtype, so _SottotipoRptSel is set when the panel loads.
    ''' </summary>
    Private Sub run_ReportStatisticheVendutoPerProduttore(ByVal key As String)
        Dim qrIds As New List(Of dati.docRig)
        Call Startup.GetMainForm().ShowWaitForm()

        Try
            Using report As New rptStatisVendutoPerProduttore
                report.DataSource = qrIds
                If String.IsNullOrWhiteSpace(key) Then
                    key = ReportDataBuilder.ResolveText(_PathNomeReportSelezionato, _TipoRptSel)
                End If
                If IO.File.Exists(key) Then
                    report.LoadLayout(key)
                End If
                Using xrDesignRibbonForm1 As New DevExpress.XtraReports.UserDesigner.XRDesignRibbonForm()
                    AddHandler xrDesignRibbonForm1.Shown, AddressOf xrDesignRibbonForm1_Shown
                    run_designer(xrDesignRibbonForm1)
                    AddHandler _xrDesignMdiController.DesignPanelLoaded, AddressOf xrDesignMdiController1_DesignPanelLoaded
                    _xrDesignMdiController.OpenReport(report)
                    xrDesignRibbonForm1.ShowDialog(Me)
                    If _xrDesignMdiController.ActiveDesignPanel IsNot Nothing Then
                        _xrDesignMdiController.ActiveDesignPanel.CloseReport()
                    End If
                    Call Me.ReloadData()
                End Using
            End Using
        Catch ex As Exception
        Finally
            Call Startup.GetMainForm().CloseWaitForm()
        End Try

        Me._PathNomeReportSelezionato = String.Empty
        Me._SottotipoRptSel = String.Empty
    End Sub

    ''' <summary>
    ''' Reached from the SCONTRINO branch with the print subtype. Errors are shown through
    ''' ErrorReporter.
    ''' </summary>
    Private Sub run_ReportScontrino(ByVal key As String)
        Dim qrIds As New List(Of dati.docTes)
        Call Startup.GetMainForm().ShowWaitForm()

        Try
            Using report As New rptScontrino
                report.DataSource = qrIds
                If String.IsNullOrWhiteSpace(key) Then
                    key = ReportDataBuilder.ResolveText(_PathNomeReportSelezionato, _TipoRptSel)
                End If
                If IO.File.Exists(key) Then
                    report.LoadLayout(key)
                End If
                Using xrDesignRibbonForm1 As New DevExpress.XtraReports.UserDesigner.XRDesignRibbonForm()
                    AddHandler xrDesignRibbonForm1.Shown, AddressOf xrDesignRibbonForm1_Shown
                    run_designer(xrDesignRibbonForm1)
                    AddHandler _xrDesignMdiController.DesignPanelLoaded, AddressOf xrDesignMdiController1_DesignPanelLoaded
                    _xrDesignMdiController.OpenReport(report)
                    xrDesignRibbonForm1.ShowDialog(Me)
                    If _xrDesignMdiController.ActiveDesignPanel IsNot Nothing Then
                        _xrDesignMdiController.ActiveDesignPanel.CloseReport()
                    End If
                    Call Me.ReloadData()
                End Using
            End Using
        Catch ex As Exception
            Dim msg As New ErrorReporter("Errore in stampa.", ex, "Report")
            msg.ShowErrorDialog(True)
        Finally
            Call Startup.GetMainForm().CloseWaitForm()
        End Try

        Me._PathNomeReportSelezionato = String.Empty
        Me._SottotipoRptSel = String.Empty
    End Sub

    ''' <summary>
    ''' Variant for the no-discount receipt subtype, over docTes rows. Exceptions are caught without
    ''' a message.
    ''' </summary>
    Private Sub run_ReportScontrino_no_sconto(ByVal key As String)
        Dim qrIds As New List(Of dati.docTes)
        Call Startup.GetMainForm().ShowWaitForm()

        Try
            Using report As New rptScontrinoNoSconto
                report.DataSource = qrIds
                If String.IsNullOrWhiteSpace(key) Then
                    key = ReportDataBuilder.ResolveText(_PathNomeReportSelezionato, _TipoRptSel)
                End If
                If IO.File.Exists(key) Then
                    report.LoadLayout(key)
                End If
                Using xrDesignRibbonForm1 As New DevExpress.XtraReports.UserDesigner.XRDesignRibbonForm()
                    AddHandler xrDesignRibbonForm1.Shown, AddressOf xrDesignRibbonForm1_Shown
                    run_designer(xrDesignRibbonForm1)
                    AddHandler _xrDesignMdiController.DesignPanelLoaded, AddressOf xrDesignMdiController1_DesignPanelLoaded
                    _xrDesignMdiController.OpenReport(report)
                    xrDesignRibbonForm1.ShowDialog(Me)
                    If _xrDesignMdiController.ActiveDesignPanel IsNot Nothing Then
                        _xrDesignMdiController.ActiveDesignPanel.CloseReport()
                    End If
                    Call Me.ReloadData()
                End Using
            End Using
        Catch ex As Exception
        Finally
            Call Startup.GetMainForm().CloseWaitForm()
        End Try

        Me._PathNomeReportSelezionato = String.Empty
        Me._SottotipoRptSel = String.Empty
    End Sub

    ''' <summary>
    ''' Called from two branches: the SCONTRINO courtesy subtype, and the kind that equals the
    ''' courtesy constant. _TipoRptSel is SCONTRINO in the first and SCONTRINO_DI_CORTESIA in the
    ''' second, which changes what ResolveText and the command handler receive.
    ''' </summary>
    Private Sub run_ReportScontrino_cortesia(ByVal key As String)
        Dim qrIds As New List(Of dati.docTes)
        Call Startup.GetMainForm().ShowWaitForm()

        Try
            Using report As New rptScontrinoCortesia
                report.DataSource = qrIds
                If String.IsNullOrWhiteSpace(key) Then
                    key = ReportDataBuilder.ResolveText(_PathNomeReportSelezionato, _TipoRptSel)
                End If
                If IO.File.Exists(key) Then
                    report.LoadLayout(key)
                End If
                Using xrDesignRibbonForm1 As New DevExpress.XtraReports.UserDesigner.XRDesignRibbonForm()
                    AddHandler xrDesignRibbonForm1.Shown, AddressOf xrDesignRibbonForm1_Shown
                    run_designer(xrDesignRibbonForm1)
                    AddHandler _xrDesignMdiController.DesignPanelLoaded, AddressOf xrDesignMdiController1_DesignPanelLoaded
                    _xrDesignMdiController.OpenReport(report)
                    xrDesignRibbonForm1.ShowDialog(Me)
                    If _xrDesignMdiController.ActiveDesignPanel IsNot Nothing Then
                        _xrDesignMdiController.ActiveDesignPanel.CloseReport()
                    End If
                    Call Me.ReloadData()
                End Using
            End Using
        Catch ex As Exception
        Finally
            Call Startup.GetMainForm().CloseWaitForm()
        End Try

        Me._PathNomeReportSelezionato = String.Empty
        Me._SottotipoRptSel = String.Empty
    End Sub

    ''' <summary>
    ''' Uses savedDocTes rows like run_ReportDDT, but reports errors.
    ''' </summary>
    Private Sub run_ReportPreventivo(ByVal key As String)
        Dim qrIds As New List(Of dati.savedDocTes)
        Call Startup.GetMainForm().ShowWaitForm()

        Try
            Using report As New rptPreventivo
                report.DataSource = qrIds
                If String.IsNullOrWhiteSpace(key) Then
                    key = ReportDataBuilder.ResolveText(_PathNomeReportSelezionato, _TipoRptSel)
                End If
                If IO.File.Exists(key) Then
                    report.LoadLayout(key)
                End If
                Using xrDesignRibbonForm1 As New DevExpress.XtraReports.UserDesigner.XRDesignRibbonForm()
                    AddHandler xrDesignRibbonForm1.Shown, AddressOf xrDesignRibbonForm1_Shown
                    run_designer(xrDesignRibbonForm1)
                    AddHandler _xrDesignMdiController.DesignPanelLoaded, AddressOf xrDesignMdiController1_DesignPanelLoaded
                    _xrDesignMdiController.OpenReport(report)
                    xrDesignRibbonForm1.ShowDialog(Me)
                    If _xrDesignMdiController.ActiveDesignPanel IsNot Nothing Then
                        _xrDesignMdiController.ActiveDesignPanel.CloseReport()
                    End If
                    Call Me.ReloadData()
                End Using
            End Using
        Catch ex As Exception
            ' Passes Preventivo as the third ErrorReporter argument, where the other run methods
            ' pass Report.
            Dim msg As New ErrorReporter("Errore in stampa.", ex, "Preventivo")
            msg.ShowErrorDialog(True)
        Finally
            Call Startup.GetMainForm().CloseWaitForm()
        End Try

        Me._PathNomeReportSelezionato = String.Empty
        Me._SottotipoRptSel = String.Empty
    End Sub

    ''' <summary>
    ''' Opens rptContratto over contratto rows with the same steps. Exceptions are caught without a
    ''' message.
    ''' </summary>
    Private Sub run_ReportContratto(ByVal key As String)
        Dim qrIds As New List(Of dati.contratto)
        Call Startup.GetMainForm().ShowWaitForm()

        Try
            Using report As New rptContratto
                report.DataSource = qrIds
                If String.IsNullOrWhiteSpace(key) Then
                    key = ReportDataBuilder.ResolveText(_PathNomeReportSelezionato, _TipoRptSel)
                End If
                If IO.File.Exists(key) Then
                    report.LoadLayout(key)
                End If
                Using xrDesignRibbonForm1 As New DevExpress.XtraReports.UserDesigner.XRDesignRibbonForm()
                    AddHandler xrDesignRibbonForm1.Shown, AddressOf xrDesignRibbonForm1_Shown
                    run_designer(xrDesignRibbonForm1)
                    AddHandler _xrDesignMdiController.DesignPanelLoaded, AddressOf xrDesignMdiController1_DesignPanelLoaded
                    _xrDesignMdiController.OpenReport(report)
                    xrDesignRibbonForm1.ShowDialog(Me)
                    If _xrDesignMdiController.ActiveDesignPanel IsNot Nothing Then
                        _xrDesignMdiController.ActiveDesignPanel.CloseReport()
                    End If
                    Call Me.ReloadData()
                End Using
            End Using
        Catch ex As Exception
        Finally
            Call Startup.GetMainForm().CloseWaitForm()
        End Try

        Me._PathNomeReportSelezionato = String.Empty
        Me._SottotipoRptSel = String.Empty
    End Sub

    Private Sub run_ReportGiftCard(ByVal key As String)
        Dim qrIds As New List(Of dati.giftCard)
        Call Startup.GetMainForm().ShowWaitForm()

        Try
            ' The report is constructed with Guid.Empty, then given an empty giftCard list as its
            ' data source.
            Using report As New rptGiftCard(Guid.Empty)
                report.DataSource = qrIds
                If String.IsNullOrWhiteSpace(key) Then
                    key = ReportDataBuilder.ResolveText(_PathNomeReportSelezionato, _TipoRptSel)
                End If
                If IO.File.Exists(key) Then
                    report.LoadLayout(key)
                End If
                Using xrDesignRibbonForm1 As New DevExpress.XtraReports.UserDesigner.XRDesignRibbonForm()
                    AddHandler xrDesignRibbonForm1.Shown, AddressOf xrDesignRibbonForm1_Shown
                    run_designer(xrDesignRibbonForm1)
                    AddHandler _xrDesignMdiController.DesignPanelLoaded, AddressOf xrDesignMdiController1_DesignPanelLoaded
                    _xrDesignMdiController.OpenReport(report)
                    xrDesignRibbonForm1.ShowDialog(Me)
                    If _xrDesignMdiController.ActiveDesignPanel IsNot Nothing Then
                        _xrDesignMdiController.ActiveDesignPanel.CloseReport()
                    End If
                    Call Me.ReloadData()
                End Using
            End Using
        Catch ex As Exception
        Finally
            Call Startup.GetMainForm().CloseWaitForm()
        End Try

        Me._PathNomeReportSelezionato = String.Empty
        Me._SottotipoRptSel = String.Empty
    End Sub

    ''' <summary>
    ''' Opens the repair sheet over riparazione rows. Unlike most run methods, it calls
    ''' ReportCompanyData.AddImageParameter before the designer opens.
    ''' </summary>
    Private Sub run_ReportSchedaRiparazione(ByVal key As String)
        Dim qrIds As New List(Of dati.riparazione)
        Call Startup.GetMainForm().ShowWaitForm()

        Try
            Using report As New rptRiparazioneScheda()
                report.DataSource = qrIds
                If String.IsNullOrWhiteSpace(key) Then
                    key = ReportDataBuilder.ResolveText(_PathNomeReportSelezionato, _TipoRptSel)
                End If
                If IO.File.Exists(key) Then
                    report.LoadLayout(key)
                End If

                ' Called after the layout is loaded and before OpenReport, so whatever it adds to
                ' the report is in place when the designer opens.
                ReportCompanyData.AddImageParameter(report)
                Using xrDesignRibbonForm1 As New DevExpress.XtraReports.UserDesigner.XRDesignRibbonForm()
                    AddHandler xrDesignRibbonForm1.Shown, AddressOf xrDesignRibbonForm1_Shown
                    run_designer(xrDesignRibbonForm1)
                    AddHandler _xrDesignMdiController.DesignPanelLoaded, AddressOf xrDesignMdiController1_DesignPanelLoaded
                    _xrDesignMdiController.OpenReport(report)
                    xrDesignRibbonForm1.ShowDialog(Me)
                    If _xrDesignMdiController.ActiveDesignPanel IsNot Nothing Then
                        _xrDesignMdiController.ActiveDesignPanel.CloseReport()
                    End If
                    Call Me.ReloadData()
                End Using
            End Using

        Catch ex As Exception
        Finally
            Call Startup.GetMainForm().CloseWaitForm()
        End Try

        Me._PathNomeReportSelezionato = String.Empty
        Me._SottotipoRptSel = String.Empty
    End Sub


    ''' <summary>
    ''' The key is taken ByRef. When it is blank, the path resolved below is written back into
    ''' dr1Key in OpenButton_Click; the caller does not read it afterwards.
    ''' </summary>
    Private Sub run_ReportRiparazioneEtichette(ByRef xPathNomeRpSel As String)
        Dim qrIds As New List(Of dati.riparazione)
        Call Startup.GetMainForm().ShowWaitForm()

        Try
            Using report As New rptRiparazioneEtichette()
                report.DataSource = qrIds
                If String.IsNullOrWhiteSpace(xPathNomeRpSel) Then
                    xPathNomeRpSel = ReportDataBuilder.ResolveText(_PathNomeReportSelezionato, _TipoRptSel)
                End If
                If IO.File.Exists(xPathNomeRpSel) Then
                    report.LoadLayout(xPathNomeRpSel)
                End If

                ' As in run_ReportSchedaRiparazione, applied after the layout load and before the
                ' report is opened.
                ReportCompanyData.AddImageParameter(report)
                Using xrDesignRibbonForm1 As New DevExpress.XtraReports.UserDesigner.XRDesignRibbonForm()
                    AddHandler xrDesignRibbonForm1.Shown, AddressOf xrDesignRibbonForm1_Shown
                    run_designer(xrDesignRibbonForm1)
                    AddHandler _xrDesignMdiController.DesignPanelLoaded, AddressOf xrDesignMdiController1_DesignPanelLoaded
                    _xrDesignMdiController.OpenReport(report)
                    xrDesignRibbonForm1.ShowDialog(Me)
                    If _xrDesignMdiController.ActiveDesignPanel IsNot Nothing Then
                        _xrDesignMdiController.ActiveDesignPanel.CloseReport()
                    End If
                    Call Me.ReloadData()
                End Using
            End Using

        Catch ex As Exception
        Finally
            Call Startup.GetMainForm().CloseWaitForm()
        End Try

        Me._PathNomeReportSelezionato = String.Empty
        Me._SottotipoRptSel = String.Empty
    End Sub

    ''' <summary>
    ''' Opens rptPreConto over CaltevexCom.tmp.tmpDoc rows and applies the company parameters.
    ''' </summary>
    Private Sub run_ReportPreConto(ByVal key As String)
        ' Empty list of tmpDoc rows, the data source type this report is built for.
        Dim qrIds As New List(Of CaltevexCom.tmp.tmpDoc)
        Call Startup.GetMainForm().ShowWaitForm()

        Try
            Using report As New rptPreConto()
                report.DataSource = qrIds
                If String.IsNullOrWhiteSpace(key) Then
                    key = ReportDataBuilder.ResolveText(_PathNomeReportSelezionato, _TipoRptSel)
                End If
                If IO.File.Exists(key) Then
                    report.LoadLayout(key)
                End If

                ' Failures in SetReportParameters are dropped here, so the designer still opens
                ' when the company parameters cannot be applied.
                Try
                    ReportCompanyData.SetReportParameters(report)
                Catch
                End Try

                Using xrDesignRibbonForm1 As New DevExpress.XtraReports.UserDesigner.XRDesignRibbonForm()
                    AddHandler xrDesignRibbonForm1.Shown, AddressOf xrDesignRibbonForm1_Shown
                    run_designer(xrDesignRibbonForm1)
                    AddHandler _xrDesignMdiController.DesignPanelLoaded, AddressOf xrDesignMdiController1_DesignPanelLoaded
                    _xrDesignMdiController.OpenReport(report)
                    xrDesignRibbonForm1.ShowDialog(Me)
                    If _xrDesignMdiController.ActiveDesignPanel IsNot Nothing Then
                        _xrDesignMdiController.ActiveDesignPanel.CloseReport()
                    End If
                    Call Me.ReloadData()
                End Using
            End Using

        Catch ex As Exception
            ' Errors outside the inner Try are shown through ErrorReporter.
            Dim msg As New ErrorReporter("Errore in stampa.", ex, "Report")
            msg.ShowErrorDialog(True)
        Finally
            Call Startup.GetMainForm().CloseWaitForm()
        End Try

        Me._PathNomeReportSelezionato = String.Empty
        Me._SottotipoRptSel = String.Empty
    End Sub

    ''' <summary>
    ''' Runs when the designer loads a panel for the opened report; sender is that panel. The
    ''' handler receives the kind, path and subtype held at that moment. This is why
    ''' OpenButton_Click sets them before the run method, and the run methods clear the path and
    ''' subtype only after the dialog closes.
    ''' </summary>
    Private Sub xrDesignMdiController1_DesignPanelLoaded(sender As Object, e As DevExpress.XtraReports.UserDesigner.DesignerLoadedEventArgs)
        Dim designPanel As DevExpress.XtraReports.UserDesigner.XRDesignPanel = CType(sender, DevExpress.XtraReports.UserDesigner.XRDesignPanel)
        ' AddCommandHandler lets DesignCommandHandler intercept designer commands issued in this
        ' panel, using the values passed here.
        designPanel.AddCommandHandler(New DesignCommandHandler(designPanel, _TipoRptSel, _PathNomeReportSelezionato, _SottotipoRptSel))
    End Sub

    ''' <summary>
    ''' Closes the wait form as soon as the designer is visible, so it does not stay up while the
    ''' user edits, then brings the designer to the front. The Finally in each run method calls
    ''' CloseWaitForm again after the dialog ends.
    ''' </summary>
    Private Sub xrDesignRibbonForm1_Shown(ByVal sender As Object, ByVal e As EventArgs)
        Startup.GetMainForm().CloseWaitForm()
        With DirectCast(sender, DevExpress.XtraReports.UserDesigner.XRDesignRibbonForm)
            .Activate()
        End With
    End Sub

End Class
