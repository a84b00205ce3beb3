' Builds an edit window around one promotion record. The constructor puts the promotion's session
' on the form. It binds the record collection, the item-source list and the promotion list to that
' session. It filters both lists by criteria parsed with the promotion's gid, then sets caption,
' icon, enabled controls and grid columns depending on gid, tipo, TagliaService modes and
' LicenseManager. Dispose releases the component container before the base form.
Imports DevExpress.Data.Filtering

<Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Public NotInheritable Class PromotionEditForm
    Inherits ToolbarForm

    ''' <summary>
    ''' Released in Dispose only when disposing is true and the container was assigned.
    ''' </summary>
    Private _components As System.ComponentModel.IContainer

    ''' <summary>
    ''' The gid of this record drives both list filters and the new-versus-existing branch below.
    ''' </summary>
    Private CurrentPromotion As CALTEVEX.COM.dati.promozione

    Private _formMode As LicenseStatus = LicenseStatus.InserimentoDatiNegozio
    Private _canEdit As Boolean = True

    Friend Sub New(ByVal paOggettoSelezionato As CALTEVEX.COM.dati.promozione, ByVal paStato As ToolbarForm.RecordCheckHandler)

        ' La chiamata è richiesta dalla finestra di progettazione.
        InitializeComponent()

        ' Aggiungere le eventuali istruzioni di inizializzazione dopo la chiamata a InitializeComponent().


        Me.DataSession = paOggettoSelezionato.Session
        Me.CurrentPromotion = paOggettoSelezionato
        Me.Validator = paStato

        ' The record collection gets the same session before the promotion is added, so the edited
        ' object and the lists share one session.
        Me.GetRecords().Session = DataSession
        Me.GetRecords().Add(paOggettoSelezionato)

        Me.GetItemSources().Session = DataSession
        ' The resource string is parsed as criteria with gid as its positional parameter, so the
        ' list holds only rows tied to this promotion.
        Me.GetItemSources().Criteria = CriteriaOperator.Parse(ResourceStringResolver.GetString(358915614), CurrentPromotion.gid)
        Me.GetItemSources().Reload()

        Me.GetPromotionList().Session = DataSession
        Me.GetPromotionList().Criteria = CriteriaOperator.Parse(ResourceStringResolver.GetString(358915494), CurrentPromotion.gid)
        ' Loading is switched on for the promotion list before Reload, which the item-source list
        ' does not do.
        Me.GetPromotionList().LoadingEnabled = True
        Me.GetPromotionList().Reload()

        Me.GetMainTabs().SelectedTabPageIndex = 0

        ' A gid equal to Nothing takes the new-record branch; any other value is treated as a
        ' saved promotion.
        Select Case paOggettoSelezionato.gid
            Case Nothing
                Me.Text = ResourceStringResolver.GetString(358915572)
                ' A new record shows the current time for both date captions.
                SetDateCaptions(DateTime.Now, DateTime.Now)
                Me.Icon = DevExpress.Utils.ResourceImageHelper.CreateIconFromResourcesEx(ResourceStringResolver.GetString(358832719), GetType(ToolbarForm).Assembly)

                ' For a new promotion the actions, the grid and the print button stay disabled
                ' until the record exists.
                Me.GetActionsGroup().Enabled = False
                Me.GetGridGroup().Enabled = False
                Me.GetPrintButton().Enabled = False
            Case Else
                Me.Text = ResourceStringResolver.GetString(358915567)
                SetDateCaptions(paOggettoSelezionato.dataCreazione, paOggettoSelezionato.dataUltimaModifica)
                Me.Icon = DevExpress.Utils.ResourceImageHelper.CreateIconFromResourcesEx(ResourceStringResolver.GetString(358832512), GetType(ToolbarForm).Assembly)

                Me.GetActionsGroup().Enabled = True
                ' Only promotions with tipo 1 show the created and price columns, placed at
                ' indexes 2 and 3 after total and status. All other types hide both columns.
                If CurrentPromotion.tipo = 1 Then
                    Me.GetColumnCreated().Visible = True
                    Me.GetPriceColumn().Visible = True
                    Me.GetColumnTotal().VisibleIndex = 0
                    Me.GetColumnStatus().VisibleIndex = 1
                    Me.GetColumnCreated().VisibleIndex = 2
                    Me.GetPriceColumn().VisibleIndex = 3
                Else
                    Me.GetColumnCreated().Visible = False
                    Me.GetPriceColumn().Visible = False
                End If

                Me.GetDeleteButton().Enabled = False
        End Select

        Me.GetCodeEdit().Properties.MaxLength = ArticleStock.GetDefaultLabelCount()

        Me.GetEndDateColumn().Visible = TagliaService.IsProfessionalMode()

        ' The type column mirrors the end date column, so both appear only in professional mode.
        Me.GetTypeColumn().Visible = Me.GetEndDateColumn().Visible

        Me.GetStatusSwitch().Visible = TagliaService.IsAdvancedMode()

        If LicenseManager.IsLicensed() Then
            ConfigureGridView()
        End If

        ' Set after the license check above, so a licensed run gets a configured grid and _canEdit
        ' False.
        _canEdit = Not LicenseManager.IsLicensed()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Finally runs the base Dispose even if disposing the container throws.
        Try
            If disposing AndAlso (_components IsNot Nothing) Then
                _components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

End Class
