' Shows inventory valuation rows from a parameterized session query in a grid, with group sums,
' optional size, color and cup columns, printing, pivot export and layout customization. Rows are
' loaded only by caricaDati, which runs on activation and from the refresh button. It rebuilds the
' shared ListaRiepilogoGiacenzeGirocoppe view, which the export and filter routines then read.
' After every load, and whenever the filter checkbox changes, imposta_filtro_data applies that
' checkbox's filter to the view. The grid layout uses a key resolved in the constructor and is
' saved again when the customization form closes, if the license checks pass.
Imports DevExpress.Xpo
Imports DevExpress.Data.Filtering
Imports DevExpress.XtraGrid

Public NotInheritable Class InventoryValuationControl
    Implements IActivatable
    ''' <summary>
    ''' Resolved once in the constructor, so the layout is applied and later saved under the same
    ''' key.
    ''' </summary>
    Private StrutturaConfigurazioneChiave As String

    Public Sub New()
        InitializeComponent()
        StrutturaConfigurazioneChiave = ResourceStringResolver.GetString(359037148)
        ' Runs after InitializeComponent because GridView must already exist.
        ViewHelpers.ApplyGridLayout(GridView, StrutturaConfigurazioneChiave)
    End Sub

    Private Sub InventoryValuationControl_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load


        ' Group summaries sum two fields within each grid group.
        Dim mySummaryQta As New DevExpress.XtraGrid.GridGroupSummaryItem()
        mySummaryQta.FieldName = ResourceStringResolver.GetString(359032761)
        mySummaryQta.DisplayFormat = ResourceStringResolver.GetString(359032397)
        mySummaryQta.SummaryType = DevExpress.Data.SummaryItemType.Sum

        Dim mySummaryValore As New DevExpress.XtraGrid.GridGroupSummaryItem()
        With mySummaryValore
            .FieldName = ResourceStringResolver.GetString(359032606)
            .DisplayFormat = ResourceStringResolver.GetString(359032233)
            .SummaryType = DevExpress.Data.SummaryItemType.Sum
        End With

        GridView.GroupSummary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {mySummaryQta, mySummaryValore})

        ' When sizes are disabled, size, color and cup are all hidden. The cup setting is
        ' consulted only when sizes are enabled.
        If Not TagliaService.IsSizeManagementEnabled() Then
            Me.SizeColumn.Visible = False
            ColorColumn.Visible = False
            Me.CupColumn.Visible = False
        ElseIf Not TagliaService.IsCupManagementEnabled() Then
            Me.CupColumn.Visible = False
        End If

        ViewHelpers.SetDecimalDisplayFormat(QuantityColumn)

    End Sub

    Private Sub PrintButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PrintButton.Click
        If Me.GridControl1.IsPrintingAvailable Then
            Me.GridControl1.ShowRibbonPrintPreview()
        End If
    End Sub

    Private Sub caricaDati()
        Dim Fields() As String = {ResourceStringResolver.GetString(358635529)}
        Dim Value() As String


        ' The default cutoff is ten years after Today. The date editor's value replaces it only
        ' when the checkbox is ticked and a value is present.
        Dim DataScadenzaMastrino As Date = DateAdd(DateInterval.Year, 10, Today)
        If DateEnableCheck.Checked Then
            If Not FilterDateEdit.EditValue Is Nothing Then
                DataScadenzaMastrino = FilterDateEdit.EditValue
            End If

        End If


        ' Fields and Value pair up by position, one parameter name with one value. The Date is
        ' converted implicitly into the String array.
        Value = {DataScadenzaMastrino}


        Try

            ' Paired with EndDataUpdate in Finally, so the grid is unlocked even when loading
            ' fails.
            GridView.BeginDataUpdate()

            ' Any previous view is disposed before it is replaced, so each load starts from a
            ' fresh view.
            If Not (Me.ListaRiepilogoGiacenzeGirocoppe Is Nothing) Then
                Me.ListaRiepilogoGiacenzeGirocoppe.Dispose()
                Me.ListaRiepilogoGiacenzeGirocoppe = Nothing
            End If


            Me.ListaRiepilogoGiacenzeGirocoppe = New XPDataView()
            ' The properties must be populated from the class info before LoadData, because they
            ' define the columns that the query result fills.
            Me.ListaRiepilogoGiacenzeGirocoppe.PopulateProperties(Session.GetClassInfo(Of CaltevexCom.xpValorizzazioneEInventario)())
            Me.ListaRiepilogoGiacenzeGirocoppe.LoadData(Session.ExecuteQuery(ReceiptTexts.BuildSampleReceipt(), Fields, Value))
            Me.GridControl1.DataSource = Me.ListaRiepilogoGiacenzeGirocoppe
        Catch ex As Exception
            ' Load errors are shown in a dialog, and the Finally block still runs.
            Dim reporter As New ErrorReporter(ResourceStringResolver.GetString(359032308), ex, ResourceStringResolver.GetString(358920930))
            reporter.ShowErrorDialog(True)
        Finally
            ' Filter errors are only sent as a report, so EndDataUpdate is still reached.
            Try
                imposta_filtro_data()
            Catch ex As Exception
                Dim reporter As New ErrorReporter(ResourceStringResolver.GetString(359032285), ex, ResourceStringResolver.GetString(359032265))
                reporter.SendReport()
            End Try
            GridView.EndDataUpdate()
        End Try

    End Sub


#Region "IActivatable Implementations"

    Private ListaRiepilogoGiacenzeGirocoppe As XPDataView

    ''' <summary>
    ''' Occorre effettuarvi il setup di questa pagina dei dati necessari.
    ''' </summary>
    ''' <remarks></remarks>
    Public Sub onActivate() Implements IActivatable.onActivate
        caricaDati()
    End Sub

#End Region


    Private Sub DateEnableCheck_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DateEnableCheck.CheckedChanged
        ' The editor is enabled to match the checkbox. caricaDati also checks the box, so a value
        ' typed earlier is ignored while the box is unticked.
        Me.FilterDateEdit.Enabled = Me.DateEnableCheck.Checked
    End Sub

    Private Sub RefreshButton_Click(ByVal sender As System.Object, ByVal e As EventArgs) Handles RefreshButton.Click
        caricaDati()
    End Sub

    Private Sub ExportButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ExportButton.Click

        ' Holds a default tag until the dialog returns a choice. Cancel leaves before any pivot is
        ' opened.
        Dim Field As String = ResourceStringResolver.GetString(358632907)
        Dim frm As New ExportOptionsDialog
        Using (frm)
            If frm.ShowDialog(Me.ParentForm) = Windows.Forms.DialogResult.Cancel Then Return
            Field = frm.sceltaTag()

        End Using

        ' The pivot receives the current view, so it shows the data from the last load.
        Using pivot As New ProductPivotForm(ListaRiepilogoGiacenzeGirocoppe, Field)
            pivot.ShowDialog(Me.ParentForm)
        End Using

    End Sub

    Private Sub CustomizeButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CustomizeButton.Click
        Me.GridView.ShowCustomization()
        ' Removing before adding keeps a single subscription, even after repeated clicks.
        RemoveHandler Me.GridView.HideCustomizationForm, AddressOf GridView_HideCustomizationForm
        AddHandler Me.GridView.HideCustomizationForm, AddressOf GridView_HideCustomizationForm
    End Sub


    Private Sub GridView_HideCustomizationForm(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' The state starts as regNonDefinito, and lookup exceptions are swallowed, so that default
        ' is what gets checked.
        Dim licenza As LicenseStatus = LicenseStatus.regNonDefinito
        Try
            licenza = LicenseService.GetLicenseState(20UI, 14UI, True, False)
        Catch
        End Try

        ' The layout is saved only when the license state is allowed and the clock is not expired.
        ' Otherwise a message appears, and the handler stays attached so the next close tries
        ' again.
        If AppPaths.IsStateAllowed(licenza) Then
            If AppPaths.IsClockExpired() Then
                MessageBox.Show(ResourceStringResolver.GetString(358723074), ResourceStringResolver.GetString(358722985), MessageBoxButtons.OK, MessageBoxIcon.Information)
                Return
            End If
        Else
            MessageBox.Show(ResourceStringResolver.GetString(358722944), ResourceStringResolver.GetString(358722985), MessageBoxButtons.OK, MessageBoxIcon.Information)
            Return
        End If

        Me.GridView.SaveLayoutToRegistry(AppPaths.BuildTitle(Me.StrutturaConfigurazioneChiave))
        ' The handler is detached only after a successful save.
        RemoveHandler Me.GridView.HideCustomizationForm, AddressOf GridView_HideCustomizationForm
    End Sub

    Private Sub imposta_filtro_data()
        ' Ticked shows all rows. Unticked applies criteria parsed from a resolved string.
        If Me.FilterCheck.Checked Then
            Me.ListaRiepilogoGiacenzeGirocoppe.Filter = Nothing
        Else
            Me.ListaRiepilogoGiacenzeGirocoppe.Filter = CriteriaOperator.Parse(ResourceStringResolver.GetString(359032091))
        End If

    End Sub

    Private Sub FilterCheck_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FilterCheck.CheckedChanged
        imposta_filtro_data()
    End Sub
End Class
