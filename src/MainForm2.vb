' Builds and disposes the main form. The constructor runs in a fixed order: designer setup,
' registration with Startup, a license check that sets the two service flags, optional hiding and
' tile relabelling, a hidden schedule form, and an endpoint host check that sets the log window
' flag. Failures in the license, schedule form and host steps are each caught on their own, so
' construction carries on past them.
#Region " Imports "

Imports DevExpress.XtraEditors
Imports d = DevExpress.XtraEditors
Imports DevExpress.XtraReports
Imports DevExpress.Office
Imports DevExpress.XtraRichEdit
Imports CALTEVEX.COM.dati
Imports DevExpress.Xpo

#End Region

Partial Public NotInheritable Class MainForm2
    Inherits DevExpress.XtraEditors.XtraForm

    Private _components As System.ComponentModel.IContainer = Nothing
    Private WithEvents Tile35 As DevExpress.XtraBars.Docking2010.Views.WindowsUI.Tile

#Region " var "
    Private ServiceAvailable As Boolean
    Private ServiceRestricted As Boolean
    Private ReadOnly _licenseLevel As LicenseStatus = LicenseStatus.Invalid
    Private _openForms(AppPaths.GetMaxVersion()) As MainForm
    Private _articleForm As SpreadsheetImportForm2 = Nothing
    Private _reportForm As SupplierPriceImportForm = Nothing
    Private _detailForm As SpreadsheetImportForm = Nothing
    Private Form1 As Form = Nothing
    Private Form2 As Form = Nothing
    Private _statusForm As ArticleListControl = Nothing
    Private WithEvents _dashboard As DocumentIssueForm = Nothing
    Private WithEvents _scheduleForm As ScheduleForm = Nothing
    Private _dataSession As DevExpress.Xpo.Session = Nothing
    Private _contractCollection As XPCollection(Of contratto) = Nothing
    Private _scaricaFattureForm As CaltevexCom.frmTTScaricaFattureFornitori
    Private _checkedTiles As List(Of TileItem) = Nothing
    Private _tileControl As TileControl = Nothing
#End Region

    Public Sub New()
        InitializeComponent()
        Startup.SetMainForm(Me)
        Me.Icon = Startup.CreateAppIcon()
        Dim status As LicenseStatus
        Try
            ' Any exception from the license check counts as an Invalid status.
            status = LicenseService.CheckLicense(20UI, 14UI, True, False)
        Catch ex As Exception
            status = LicenseStatus.Invalid
            ServiceAvailable = False
            ServiceRestricted = True
        End Try
        ' An allowed status makes the service available, and it is restricted only when the clock
        ' check reports expiry. Any other status leaves it unavailable and restricted.
        If AppPaths.IsStateAllowed(status) Then
            ServiceAvailable = True
            If AppPaths.IsClockExpired() Then
                ServiceRestricted = True
            Else
                ServiceRestricted = False
            End If
        Else
            ServiceAvailable = False
            ServiceRestricted = True
        End If
        ' The form starts hidden only when the loaded flag is set and no operator is current.
        If LabelCatalog.LoadFlag() AndAlso Startup.GetCurrentOperator() Is Nothing Then
            Me.Visible = False
        End If
        If SalesDiscounts.LoadDisplayMode() = SalesDiscounts.DisplayMode.Alternative Then
            ' Elements(0) requires Tile35 to have at least one element.
            Tile35.Elements(0).Text = ResourceStringResolver.GetString(358615579)
        End If
        Try
            ' _scheduleForm is declared WithEvents, so assigning it attaches its handlers. If
            ' construction fails, the error is shown and the field stays Nothing, so any later use
            ' of it must allow for Nothing.
            Me._scheduleForm = New ScheduleForm() With {.Visible = False}
        Catch ex As Exception
            Dim reporter As ErrorReporter
            reporter = New ErrorReporter(ResourceStringResolver.GetString(358615666), ex, ResourceStringResolver.GetString(358615647))
            reporter.ShowErrorDialog(True)
        End Try
        Try
            ' With a blank host, every queued rTblQ row is deleted. Return then ends the
            ' constructor early, so the log window flag stays False. The Using blocks still
            ' dispose the collection and session.
            If String.IsNullOrWhiteSpace(EndpointProvider.GetHost()) Then
                Startup.SetIsLogWindowCreated(False)
                Using session As New DevExpress.Xpo.Session()
                    Using queue As New XPCollection(Of rTblQ)(session)
                        session.Delete(queue)
                        session.Save(queue)
                        Return
                    End Using
                End Using
            End If
            Startup.SetIsLogWindowCreated(True)
        Catch ex As Exception
            ' Errors here are only traced, and the form is still constructed.
            System.Diagnostics.Trace.TraceError(ex.ToString())
        End Try
    End Sub

    Protected Overrides Sub Dispose(disposing As Boolean)
        ' Errors from disposing the container are swallowed, so the base Dispose always runs.
        If disposing AndAlso _components IsNot Nothing Then
            Try
                _components.Dispose()
            Catch ex As Exception
            End Try
        End If
        MyBase.Dispose(disposing)
    End Sub
End Class
