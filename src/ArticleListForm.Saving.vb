' Partial form code that sets quantity number formats when the form loads and saves an edited
' record through a unit of work, telling the user about each failure. ApplyQuantityFormat runs on
' Load and takes its decimals from a setting; with 100 or more rows it may also show a message and
' reposition the top panel. SaveArticle assigns identity and timestamps, adjusts article flags,
' then saves and commits. On failure it resets a freshly assigned gid, so a retry is again treated
' as new. onActivate clears cached objects before reloading, and the locking-conflict path calls
' it to refresh the data.
Imports CALTEVEX.COM
Imports CALTEVEX.COM.dati
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraPrinting.Control
Imports DevExpress.XtraBars
Imports DevExpress.XtraLayout.Customization
Imports DevExpress.XtraReports.UI
Imports DevExpress.XtraReports.Parameters
Imports DevExpress.XtraGrid
Imports DevExpress.Data.Filtering
Imports System.Windows.Forms

Partial Public NotInheritable Class ArticleListForm
    Inherits PageHostControl

    ''' <summary>
    ''' Designer-created components; WithEvents lets handlers in this class attach to them through
    ''' Handles clauses.
    ''' </summary>
    Friend WithEvents ArticleCollection As DevExpress.Xpo.XPCollection
    Friend WithEvents CategoryLookup As DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
    Friend WithEvents ColumnSlot31 As GridColumn
    Friend WithEvents ColumnSlot32 As GridColumn
    Friend WithEvents ColumnSlot33 As GridColumn
    Friend WithEvents CodeColumn As GridColumn
    Friend WithEvents DescriptionColumn As GridColumn
    Friend WithEvents TextEditSlot04 As DevExpress.XtraEditors.Repository.RepositoryItemTextEdit
    Friend WithEvents PriceColumn As GridColumn
    Friend WithEvents QuantityColumn As GridColumn
    Friend WithEvents SupplierCollection As DevExpress.Xpo.XPCollection
    Friend WithEvents TotalColumn As GridColumn
    Friend WithEvents UnitLookup As DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
    Friend WithEvents CodeFilterColumn As GridColumn
    Friend WithEvents RemarksEditor As DevExpress.XtraEditors.Repository.RepositoryItemTextEdit
    Friend WithEvents StatusColumn As GridColumn
    Friend WithEvents DateColumn As GridColumn
    Friend WithEvents BarcodeColumn As GridColumn
    Friend WithEvents SerialColumn As GridColumn
    Friend WithEvents LocationColumn As GridColumn
    Friend WithEvents ImageEditor As DevExpress.XtraEditors.Repository.RepositoryItemPictureEdit
    Friend WithEvents LotColumn As GridColumn
    Friend WithEvents QuantityEditor As DevExpress.XtraEditors.Repository.RepositoryItemTextEdit
    Friend WithEvents ExpiryColumn As GridColumn
    Friend WithEvents NetColumn As GridColumn
    Friend WithEvents GrossColumn As GridColumn
    Friend WithEvents TaxColumn As GridColumn
    Friend WithEvents MarginColumn As GridColumn
    Friend WithEvents WeightColumn As GridColumn
    Friend WithEvents VolumeColumn As GridColumn
    Friend WithEvents ColorColumn As GridColumn
    Friend WithEvents SizeColumn As GridColumn
    Friend WithEvents SupplierColumn As GridColumn
    Friend WithEvents BrandColumn As GridColumn
    Friend WithEvents ModelColumn As GridColumn
    Friend WithEvents NoteColumn As GridColumn
    Friend WithEvents CommentColumn As GridColumn
    Friend WithEvents ReferenceColumn As GridColumn
    Friend WithEvents CodeNoColumn As GridColumn
    Friend WithEvents OrderColumn As GridColumn
    Friend WithEvents DetailEditor As DevExpress.XtraEditors.Repository.RepositoryItemTextEdit
    Friend WithEvents LabelColumn As GridColumn
    Friend WithEvents DeliveryColumn As GridColumn
    Friend WithEvents InvoiceColumn As GridColumn
    Friend WithEvents StatusImageBox As DevExpress.XtraEditors.Repository.RepositoryItemImageComboBox
    Friend WithEvents MainBarManager As DevExpress.XtraBars.BarManager
    Friend WithEvents ToolBar As DevExpress.XtraBars.Bar
    Friend WithEvents TotalItem As DevExpress.XtraBars.BarStaticItem
    Friend WithEvents PrintButton As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents TopDock As DevExpress.XtraBars.BarDockControl
    Friend WithEvents BottomDock As DevExpress.XtraBars.BarDockControl
    Friend WithEvents LeftDock As DevExpress.XtraBars.BarDockControl
    Friend WithEvents RightDock As DevExpress.XtraBars.BarDockControl

#Region "Metodi"

    ''' <summary>
    ''' Runs on the host's Load event, so the formats are in place before any quantity is shown or
    ''' edited. The grid column and the cell editor get the same number of decimals.
    ''' </summary>
    Private Sub ApplyQuantityFormat(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load
        Me.ColumnSlot30.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.QuantityEditor.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Dim y As Short = ArticleStock.GetQuantityDecimalsSetting()
        ' A negative setting leaves the default format strings untouched; with y = 2, the text "2"
        ' is appended to each resolved prefix.
        If y >= 0 Then
            Me.ColumnSlot30.DisplayFormat.FormatString = ResourceStringResolver.GetString(358681569) + CStr(CInt(y))
            Me.QuantityEditor.EditFormat.FormatString = ResourceStringResolver.GetString(358725758) + CStr(CInt(y))
        End If
        ' Below 100 rows nothing more happens. At 100 or more, the method returns early only when
        ' IsStateAllowed holds and IsClockExpired is false. If the state is allowed but the clock
        ' has expired, a message is shown first. In both remaining cases the top panel is
        ' repositioned.
        If Me.PrimaryCollection.Count >= 100 Then
            If AppPaths.IsStateAllowed(_accessLevel) Then
                If Not AppPaths.IsClockExpired() Then
                    Return
                End If
                DevExpress.XtraEditors.XtraMessageBox.Show(ResourceStringResolver.GetString(358725734), ResourceStringResolver.GetString(358721417), MessageBoxButtons.OK, MessageBoxIcon.Information)
            End If
            Me.GetTopPanel().Reposition()
        End If

    End Sub

    ''' <summary>
    ''' Saves item and reports the outcome through saved, which stays False unless Save and the
    ''' optional commit both complete. ByRef lets the caller see the gid and timestamps set here.
    ''' </summary>
    Friend Sub SaveArticle(ByRef item As BASE_ALL, ByRef saved As Boolean)
        saved = False
        Dim art As articolo
        Dim isNew As Boolean = False
        Try
            ' An empty gid marks an object that has not been saved yet. isNew lets each failure
            ' branch restore Guid.Empty, so a retry again assigns a gid and a creation date.
            If item.gid = Guid.Empty Then
                item.gid = Guid.NewGuid()
                item.dataCreazione = Date.Now
                isNew = True
            End If
            ' The modification stamp is refreshed on every attempt, new or existing, and is not
            ' rolled back on failure.
            item.dataUltimaModifica = Date.Now

            art = TryCast(item, articolo)
            If art IsNot Nothing Then
                ' Service and subscription kinds are forced not to move stock, whatever the caller
                ' set.
                Select Case CType(art.tipo, ArticleStock.ArticleKind)
                    Case ArticleStock.ArticleKind.SERVIZIO, ArticleStock.ArticleKind.ABBONAMENTO
                        art.movimentaMagazzino = False
                End Select
            End If
            ' When the expiry flag is set and HasFeature1 is false, the evaluated count must stay
            ' at 3 or below. A count of 4 clears scade and shows a notice, but the save still goes
            ' ahead.
            If art IsNot Nothing AndAlso art.scade AndAlso _
               Not LicenseManager.HasFeature1() Then
                Try
                    ' Integer.Parse throws if Evaluate returns Nothing or non-numeric text; the
                    ' catch below then also clears scade, so an evaluation failure never blocks
                    ' the save.
                    Dim count As Integer = Integer.Parse(CStr(_nestedUnitOfWork.Evaluate(Of articolo)(CriteriaOperator.Parse(ResourceStringResolver.GetString(358680534)), CriteriaOperator.Parse(ResourceStringResolver.GetString(358721519)))))
                    If count > 3 Then
                        art.scade = False
                        DevExpress.XtraEditors.XtraMessageBox.Show(ResourceStringResolver.GetString(358721500), ResourceStringResolver.GetString(358721346), MessageBoxButtons.OK, MessageBoxIcon.Information)
                    End If
                Catch evalEx As Exception
                    art.scade = False
                    DevExpress.XtraEditors.XtraMessageBox.Show(ResourceStringResolver.GetString(358721189), ResourceStringResolver.GetString(358721039), MessageBoxButtons.OK, MessageBoxIcon.Error)
                End Try
            End If
            ' saved becomes True even when _nestedUnitOfWork is Nothing and no commit runs.
            item.Save()
            If _nestedUnitOfWork IsNot Nothing Then
                _nestedUnitOfWork.CommitChanges()
            End If
            saved = True
        Catch ex2 As DevExpress.Xpo.[DB].Exceptions.ConstraintViolationException
            ' A constraint violation is explained by searching for an article with the same
            ' idArticolo. The True argument makes XPO's FindObject include deleted objects. One
            ' member of the match then decides between the error message and the warning that
            ' names the existing code and description.
            If isNew Then
                item.gid = Guid.Empty
            End If
            art = TryCast(item, articolo)
            If art IsNot Nothing Then
                Dim existing As articolo = _nestedUnitOfWork.FindObject(Of articolo)(CriteriaOperator.Parse(ResourceStringResolver.GetString(358650635), art.idArticolo), True)
                If existing IsNot Nothing Then
                    If existing.GetMemberValue(ResourceStringResolver.GetString(358721133)) IsNot Nothing Then
                        DevExpress.XtraEditors.XtraMessageBox.Show(ResourceStringResolver.GetString(358721116), ResourceStringResolver.GetString(358720809), MessageBoxButtons.OK, MessageBoxIcon.Error)
                        saved = False
                    Else
                        DevExpress.XtraEditors.XtraMessageBox.Show(String.Format(ResourceStringResolver.GetString(358720778), existing.idArticolo, existing.descrizione, ResourceStringResolver.GetString(358635765)), ResourceStringResolver.GetString(358720643), MessageBoxButtons.OK, MessageBoxIcon.Warning)
                        saved = False
                    End If
                Else
                    ' No matching article was found, so only a generic warning is shown.
                    DevExpress.XtraEditors.XtraMessageBox.Show(ResourceStringResolver.GetString(358720760), ResourceStringResolver.GetString(358720524), MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    saved = False
                End If
            End If
        Catch ex3 As DevExpress.Xpo.[DB].Exceptions.LockingException
            If isNew Then
                item.gid = Guid.Empty
            End If

            ' Reloading after a locking conflict replaces the stale copies held in memory with the
            ' current database rows before the user retries.
            onActivate()

            Dim report As New ErrorReporter(ResourceStringResolver.GetString(358720608), ex3, ResourceStringResolver.GetString(358720580))
            ' The report gets the current title and the HasFeature32 result appended to its
            ' details. It is sent before the user sees the warning.
            report.SetDetails(report.GetDetails() + ResourceStringResolver.GetString(358720412) + _currentTitle)
            report.SetDetails(report.GetDetails() + ResourceStringResolver.GetString(358720396) + CStr(LicenseManager.HasFeature32()))
            report.SendReport()
            DevExpress.XtraEditors.XtraMessageBox.Show(ResourceStringResolver.GetString(358720482), ResourceStringResolver.GetString(358720608), MessageBoxButtons.OK, MessageBoxIcon.Warning)
        Catch ex As Exception
            ' Any other failure opens the error dialog. saved is explicitly False here, matching
            ' the constraint branch.
            Dim errorReport As New ErrorReporter(ResourceStringResolver.GetString(358640676), ex, ResourceStringResolver.GetString(358649031))
            errorReport.ShowErrorDialog(True)
            If isNew Then
                item.gid = Guid.Empty
            End If
            saved = False
        Finally
            ' _currentTitle is cleared on every exit, success or failure. A caller must set it
            ' again before each save if a locking report is to include it.
            _currentTitle = String.Empty
        End Try
    End Sub

    Protected Friend Overrides Sub onActivate()

        ' Dropping the identity map first makes ReloadCollections build fresh objects instead of
        ' reusing cached instances. The row-count caption is updated last, after the reload.
        Me.GetDataSession().DropIdentityMap()
        ReloadCollections()
        UpdateRowCountCaption()

    End Sub

#End Region

End Class
