' Builds a grid-based list page over an article collection, setting its filter criteria, edit mode
' and toolbar buttons once in the constructor. The stock flag selects the collection criteria. The
' license status and the clock check then set _canEdit, which drives grid setup and a row cap.
' Button availability depends on operator permissions, but only when the label catalog flag is
' set.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public NotInheritable Class ArticleListForm
    Inherits PageHostControl

    'Richiesto da Progettazione Windows Form
    Private _components As System.ComponentModel.IContainer

#Region "References"
    Private _isInitialized As Boolean = False
    Private _accessLevel As LicenseStatus = LicenseStatus.Unlicensed
    Private _canEdit As Boolean = True
    Private _nestedUnitOfWork As DevExpress.Xpo.NestedUnitOfWork = Nothing
    Private _amount As Decimal = 0
    Private _sizeCollection As DevExpress.Xpo.XPCollection(Of CALTEVEX.COM.dati.taglia) = Nothing
    Private _filteredSizes As DevExpress.Xpo.XPCollection(Of CALTEVEX.COM.dati.taglia) = Nothing
    Private _currentTitle As String = String.Empty
#End Region

    Public Sub New()
        InitializeComponent()
        _layoutKey = ResourceStringResolver.GetString(358725484)
        If ArticleStock.GetFlagSetting() Then
            GetPrimaryCollection().Criteria = ArticleStock.ExcludedCodesCriteria()
        Else
            GetPrimaryCollection().Criteria = ArticleStock.ExcludedOrNotSoldCriteria()
        End If
        Dim status As LicenseStatus = LicenseStatus.Unlicensed
        GetTopPanel().BindGridClient(GetMainGridControl())
        ' Any exception from the license lookup falls back to Unlicensed, so construction
        ' continues.
        Try
            status = LicenseService.GetStatus(20UI, 14UI, True, False)
        Catch ex As Exception
            status = LicenseStatus.Unlicensed
        End Try

        _accessLevel = status
        ' _canEdit starts True and becomes False only when the status is allowed and the clock has
        ' not expired, so an unlicensed or expired state keeps it True.
        If AppPaths.IsStateAllowed(status) AndAlso Not AppPaths.IsClockExpired() Then
            _canEdit = False
        End If
        ConfigureGridView(GetMainGridView(), _canEdit)
        ' While _canEdit stays True, queries return at most 100 objects and the filter editor is
        ' turned off.
        If _canEdit Then
            GetPrimaryCollection().TopReturnedObjects = 100
            GetMainGridView().OptionsFilter.AllowFilterEditor = False
        End If

        GetTopPanel().ShowFifthButtonItem()
        GetTopPanel().ShowSecondButtonItem()
        If LabelCatalog.LoadFlag() Then
            ' Each permission check disables its own group of buttons, independently of the other.
            If Not LabelCatalog.CanUseAlternateCache(Startup.GetCurrentOperator().GetPermissions()) Then
                GetTopPanel().DisableFirstButton()
                GetTopPanel().DisableSecondButton()
                GetTopPanel().DisableFifthButton()
            End If
            If Not LabelCatalog.CanUseStandardCache(Startup.GetCurrentOperator().GetPermissions()) Then
                GetTopPanel().DisableThirdButton()
                GetTopPanel().DisableCheckButton()
            End If
        End If
        GetTopPanel().SetSixthButtonItemVisible(True)
    End Sub

    'Form esegue l'override del metodo Dispose per pulire l'elenco dei componenti.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The container is disposed only on an explicit dispose, not from a finalizer call.
        If disposing AndAlso _components IsNot Nothing Then
            _components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

End Class
