' On load, the form refreshes its home subtitle and title, starts two background workers, hides
' the current operator's tiles, can maximize itself and restores its layout. When a stored version
' is above zero, it loads contracts on a separate XPO session, and OnContractsLoaded shows one
' pinned alert. That alert's button opens the contracts document. _dataSession and
' _contractCollection exist only from OnFormLoad until OnContractsLoaded disposes and clears them.
' OnAlertFormLoad stores the alert window in Form2 so that OnAlertButtonClick can close it.
Imports DevExpress.Data.Filtering
Imports DevExpress.Xpo
Imports CALTEVEX.COM.dati

Partial Public NotInheritable Class MainForm2
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' WithEvents lets Handles clauses in this partial class, such as the one on _alertControl3
    ''' below, attach to these designer objects.
    ''' </summary>
    Friend WithEvents Tile85 As DevExpress.XtraBars.Docking2010.Views.WindowsUI.Tile
    Friend WithEvents Document55 As DevExpress.XtraBars.Docking2010.Views.WindowsUI.Document
    Friend WithEvents Tile86 As DevExpress.XtraBars.Docking2010.Views.WindowsUI.Tile
    Friend WithEvents Tile87 As DevExpress.XtraBars.Docking2010.Views.WindowsUI.Tile
    Friend WithEvents Document56 As DevExpress.XtraBars.Docking2010.Views.WindowsUI.Document
    Friend WithEvents TileContainer16 As DevExpress.XtraBars.Docking2010.Views.WindowsUI.TileContainer
    Friend WithEvents Tile88 As DevExpress.XtraBars.Docking2010.Views.WindowsUI.Tile
    Friend WithEvents Document57 As DevExpress.XtraBars.Docking2010.Views.WindowsUI.Document
    Friend WithEvents TileContainer17 As DevExpress.XtraBars.Docking2010.Views.WindowsUI.TileContainer
    Friend WithEvents Tile89 As DevExpress.XtraBars.Docking2010.Views.WindowsUI.Tile
    Friend WithEvents Tile90 As DevExpress.XtraBars.Docking2010.Views.WindowsUI.Tile
    Friend WithEvents Document58 As DevExpress.XtraBars.Docking2010.Views.WindowsUI.Document
    Friend WithEvents Tile91 As DevExpress.XtraBars.Docking2010.Views.WindowsUI.Tile
    Friend WithEvents Document59 As DevExpress.XtraBars.Docking2010.Views.WindowsUI.Document
    Friend WithEvents Tile92 As DevExpress.XtraBars.Docking2010.Views.WindowsUI.Tile
    Friend WithEvents _navigationPanel As DevExpress.XtraBars.Docking2010.WindowsUIButtonPanel
    Friend WithEvents Page7 As DevExpress.XtraBars.Docking2010.Views.WindowsUI.Page
    Friend WithEvents Document60 As DevExpress.XtraBars.Docking2010.Views.WindowsUI.Document
    Friend WithEvents Tile93 As DevExpress.XtraBars.Docking2010.Views.WindowsUI.Tile
    Friend WithEvents Document61 As DevExpress.XtraBars.Docking2010.Views.WindowsUI.Document
    Friend WithEvents Page8 As DevExpress.XtraBars.Docking2010.Views.WindowsUI.Page
    Friend WithEvents Document62 As DevExpress.XtraBars.Docking2010.Views.WindowsUI.Document
    Friend WithEvents Tile94 As DevExpress.XtraBars.Docking2010.Views.WindowsUI.Tile
    Friend WithEvents Document63 As DevExpress.XtraBars.Docking2010.Views.WindowsUI.Document
    Friend WithEvents TileContainer18 As DevExpress.XtraBars.Docking2010.Views.WindowsUI.TileContainer
    Friend WithEvents Tile95 As DevExpress.XtraBars.Docking2010.Views.WindowsUI.Tile
    Friend WithEvents Tile96 As DevExpress.XtraBars.Docking2010.Views.WindowsUI.Tile
    Friend WithEvents Document64 As DevExpress.XtraBars.Docking2010.Views.WindowsUI.Document
    Friend WithEvents _alertControl3 As DevExpress.XtraBars.Alerter.AlertControl
    Friend WithEvents Tile97 As DevExpress.XtraBars.Docking2010.Views.WindowsUI.Tile
    Friend WithEvents Document65 As DevExpress.XtraBars.Docking2010.Views.WindowsUI.Document
    Friend WithEvents Page9 As DevExpress.XtraBars.Docking2010.Views.WindowsUI.Page
    Friend WithEvents Tile98 As DevExpress.XtraBars.Docking2010.Views.WindowsUI.Tile
    Friend WithEvents Document66 As DevExpress.XtraBars.Docking2010.Views.WindowsUI.Document
    Friend WithEvents Tile99 As DevExpress.XtraBars.Docking2010.Views.WindowsUI.Tile
    Friend WithEvents Document67 As DevExpress.XtraBars.Docking2010.Views.WindowsUI.Document
    Friend WithEvents Tile100 As DevExpress.XtraBars.Docking2010.Views.WindowsUI.Tile
    Friend WithEvents Document68 As DevExpress.XtraBars.Docking2010.Views.WindowsUI.Document
    Friend WithEvents Tile101 As DevExpress.XtraBars.Docking2010.Views.WindowsUI.Tile

#Region "Home"

#Region "Ateco"

    ''' <summary>
    ''' Steps run in order, and RestoreLayout runs last, after tile visibility and window state are
    ''' set.
    ''' </summary>
    Private Sub OnFormLoad(sender As Object, e As EventArgs) Handles MyBase.Load

        Me.UpdateSubtitle()


        ' The IsBusy check is needed because BackgroundWorker.RunWorkerAsync throws
        ' InvalidOperationException if the worker is already running.
        If Not Me.GetExpiringLotsWorker.IsBusy Then
            Me.GetExpiringLotsWorker.RunWorkerAsync()
        End If

        ' AndAlso checks IsBusy first, so the notification setting is read only when the worker is
        ' idle.
        If Not Me.GetBirthdaysWorker.IsBusy AndAlso AppHelpers.GetNotificationsEnabled() Then
            Me.GetBirthdaysWorker.RunWorkerAsync()
        End If

        If LabelCatalog.LoadFlag() Then
            ' Each hidden-tile entry is looked up by its field name in the view's Tiles
            ' collection.
            For Each unTile In Startup.GetCurrentOperator().GetHiddenTiles()
                Me.GetWindowsUIView.Tiles(unTile.GetFieldName()).Visible = False
            Next
        End If


        If AppPaths.IsOptionEnabled() Then
            Me.WindowState = FormWindowState.Maximized
        End If


        If TempDocumentRegistry.GetStoredVersion() > 0 Then
            ' The query window starts on 1 January 2000 and ends at the end of the day two days
            ' from now, so a load on the 10th covers contracts through the 12th.
            Dim precedent = New Date(2000, 1, 1)
            Dim successiva = DateFormatter.GetEndOfDay(DateAdd(DateInterval.Day, 2, Date.Now))

            Me._dataSession = New Session
            Me._contractCollection = New XPCollection(Of contratto)(_dataSession)
            ' Parse fills the parsed criteria's parameter placeholders with precedent and
            ' successiva, in that order.
            Me._contractCollection.Criteria = CriteriaOperator.Parse(ResourceStringResolver.GetString(358635007), precedent, successiva)

            Me._contractCollection.LoadingEnabled = True

            ' LoadAsync returns at once, and OnContractsLoaded runs when the load finishes, so the
            ' session must stay alive until then.
            Me._contractCollection.LoadAsync(AddressOf Me.OnContractsLoaded)

        End If

        Me.RestoreLayout()

    End Sub


#End Region

#Region "Notifica Scadenza"

    ''' <summary>
    ''' With one contract a fixed message is used. With more, the count is formatted in, so 3
    ''' contracts give the plural text with 3.
    ''' </summary>
    Private Sub OnContractsLoaded(ByVal a As Object(), ByVal e As Object)

        Dim numero = Me._contractCollection.Count

        If numero > 0 Then
            Me._alertControl3.AllowHtmlText = True
            Dim testo = String.Empty
            If numero = 1 Then
                testo = ResourceStringResolver.GetString(358634800)
            Else
                testo = String.Format(ResourceStringResolver.GetString(358634769), numero)
            End If
            Dim infoContratto = New DevExpress.XtraBars.Alerter.AlertInfo(ResourceStringResolver.GetString(358634874), testo, ImageResources.aagt)
            ' The handler is attached just before Show, so it sees the FormLoad of this alert and
            ' then detaches itself.
            AddHandler Me._alertControl3.FormLoad, AddressOf Me.OnAlertFormLoad
            Me._alertControl3.Show(Me, infoContratto)

        End If

        ' The collection is disposed before the session it was created on, and both fields are set
        ' to Nothing for the next load.
        Me._contractCollection.Dispose()
        Me._contractCollection = Nothing

        Me._dataSession.Dispose()
        Me._dataSession = Nothing

    End Sub

    ''' <summary>
    ''' The container is activated before the document so that the contracts document opens inside
    ''' its own tile container.
    ''' </summary>
    Private Sub OnAlertButtonClick(a As Object, e As DevExpress.XtraBars.Alerter.AlertButtonClickEventArgs) Handles _alertControl3.ButtonClick
        Me.GetWindowsUIView.ActivateContainer(Me.GetTileContainer4)
        Me.GetWindowsUIView.ActivateDocument(Me.GetContractsDocument)

        ' The null-conditional call does nothing when no alert form has been captured.
        Me.Form2?.Close()

    End Sub

    Private Sub OnAlertFormLoad(a As Object, e As DevExpress.XtraBars.Alerter.AlertFormLoadEventArgs)
        ' Holding the alert window here is what lets the button handler close the pinned alert.
        Me.Form2 = e.AlertForm
        ' Pressing the pin button keeps the alert on screen until it is closed.
        e.Buttons.PinButton.SetDown(True)
        RemoveHandler Me._alertControl3.FormLoad, AddressOf Me.OnAlertFormLoad
    End Sub

#End Region

    Private Sub UpdateSubtitle()

        If Me.ServiceAvailable Then

            If Not Me.ServiceRestricted Then

                Dim dataInizio = AppPaths.GetExpiryDate()

                ' The day difference is negated to give the days from today until dataInizio: an
                ' expiry 15 days ahead gives DateDiff = -15, so giorni = 15.
                Dim giorni = (-(DateDiff(DateInterval.Day, dataInizio, Date.Today)))

                Dim avvertimentoGiorni = String.Empty

                ' Values below 10, including zero and negative ones after expiry, get the first
                ' warning. Values from 10 to 29 get the second, and 30 or more get none.
                If giorni < 10 Then
                    avvertimentoGiorni = ResourceStringResolver.GetString(358634841)
                ElseIf giorni < 30 Then
                    avvertimentoGiorni = ResourceStringResolver.GetString(358634679)
                End If


                Me.GetHomeContainer.Subtitle = String.Format(ResourceStringResolver.GetString(358634656), AppPaths.GetClockValue(), dataInizio, avvertimentoGiorni)
            Else
                Me.GetHomeContainer.Subtitle = String.Format(ResourceStringResolver.GetString(358634715), AppPaths.GetClockValue(), AppPaths.GetExpiryDate())
            End If
        Else
            Me.GetHomeContainer.Subtitle = ResourceStringResolver.GetString(358634610)
        End If

        ' Each call appends the suffix and short version to whatever text the form already has.
        Me.Text &= ResourceStringResolver.GetString(358634605) & VersionStore.ShortVersionString()

    End Sub


#End Region


End Class
