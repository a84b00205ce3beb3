Imports DevExpress.Xpo
Imports DevExpress.XtraGrid.Views.Grid
Imports CALTEVEX.COM.dati

Public NotInheritable Class LotListControl
    Implements IActivatable

    Public Sub New()
        MyBase.New()

        'Chiamata richiesta da Progettazione Windows Form.
        InitializeComponent()
        'Aggiungere le chiamate di inizializzazione dopo la chiamata a InitializeComponent().
        If Not LicenseManager.HasFeature1 Then
            ' Without the licensed feature, the lot collection returns at most five objects.
            Lots.TopReturnedObjects = 5
        End If
        'faccio vedere i decimali della stampata
        Dim ddd = ArticleStock.GetQuantityDecimalsSetting
        ' A negative setting keeps the column's default format. A setting of 2, for example, gives
        ' the numeric format string "c2".
        If ddd >= 0 Then
            IdColumn.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
            IdColumn.DisplayFormat.FormatString = "c" & ddd
        End If
    End Sub
    Public Sub onActivate() Implements IActivatable.onActivate
        Try
            ' BeginUpdate and EndUpdate bracket the reload so the grid does not redraw for each
            ' change. The Finally ensures EndUpdate runs even if the reload throws.
            GridView.BeginUpdate()
            ' Dropping the identity map makes the reload fetch fresh objects instead of reusing
            ' cached instances.
            Session.DropIdentityMap()
            Lots.Reload()
        Finally
            GridView.EndUpdate()
        End Try
    End Sub
    ''' <summary>
    ''' Shared between LinkEdit_OpenLink and SaveLot. The link handler opens it, SaveLot commits
    ''' through it and clears it after a successful save, and a cancelled dialog rolls it back.
    ''' </summary>
    Dim nuow As NestedUnitOfWork = Nothing
    Private Sub LinkEdit_OpenLink(ByVal sender As Object, ByVal e As DevExpress.XtraEditors.Controls.OpenLinkEventArgs) Handles LinkEdit.OpenLink
        Dim r = ViewHelpers.GetFocusedRow(Of lotto)(GridView) : Dim articolo As CALTEVEX.COM.dati.articolo
        ' With no focused row, no form is opened and no nested unit is started.
        If r Is Nothing Then Exit Sub
        ' The article is loaded inside a nested unit, so edits made in the form stay separate
        ' until SaveLot commits them.
        nuow = Lots.Session.BeginNestedUnitOfWork
        articolo = nuow.GetObjectByKey(Of CALTEVEX.COM.dati.articolo)(r.idArticolo.gid)
        Using fr As New ArticleEditForm(articolo, AddressOf SaveLot)
            If fr.ShowDialog = System.Windows.Forms.DialogResult.OK Then
                Try
                    Lots.Reload()
                Catch
                    MessageBox.Show(ResourceStringResolver.GetString(358733807), ResourceStringResolver.GetString(358640676), MessageBoxButtons.OK, MessageBoxIcon.Error)
                End Try
            Else
                nuow.RollbackTransaction()
                nuow.Dispose()
                nuow = Nothing
            End If
        End Using
    End Sub
    Friend Sub SaveLot(ByRef pt As BASE_ALL, ByRef e As Boolean)
        ' e is the success flag returned by reference to the form that calls this method. It stays
        ' False unless the commit completes.
        e = False
        ' If no nested unit is open, SaveLot starts one on the control's own Session.
        If nuow Is Nothing Then
            nuow = Session.BeginNestedUnitOfWork
        End If
        Dim ins As Boolean
        Try
            ' An empty gid marks a new object, which gets a new gid and a creation date. ins
            ' records this so that a failed save can restore the empty gid and a retry again
            ' treats the object as new.
            If pt.gid = Guid.Empty Then
                pt.gid = Guid.NewGuid
                pt.dataCreazione = Date.Now
                ins = True
            End If
            pt.dataUltimaModifica = Date.Now
            pt.Save()
            nuow.CommitChanges()
            e = True
        Catch
            DevExpress.XtraEditors.XtraMessageBox.Show(ResourceStringResolver.GetString(358649031), ResourceStringResolver.GetString(358640676), MessageBoxButtons.OK, MessageBoxIcon.Error)
            If ins Then
                pt.gid = Guid.Empty
            End If
            e = False
        Finally
            ' The nested unit is disposed once the changes are committed. After a failed attempt it
            ' is kept, so a retry saves through it and a cancel rolls it back.
            If e Then
                nuow.Dispose() : nuow = Nothing
            End If
        End Try
    End Sub

    Private Sub FilterButton_Click(sender As Object, e As EventArgs) Handles FilterButton.Click
        Using f As New FilterDialog
            f.SetGridControl(GridControl)
            ' The dialog starts from the grid's current filter.
            f.FilterControl.FilterCriteria = GridView.ActiveFilterCriteria
            If f.ShowDialog(Startup.GetMainForm) = Windows.Forms.DialogResult.OK Then
                Dim ok As LicenseStatus = LicenseStatus.Indeterminato
                Try
                    ' If this call throws, ok stays Indeterminato, and the decision is left to
                    ' IsStateAllowed.
                    ok = LicenseService.eao(20UI, 14UI, True, False)
                Catch
                End Try
                If Not AppPaths.IsStateAllowed(ok) Then
                    MessageBox.Show(ResourceStringResolver.GetString(358732673), ResourceStringResolver.GetString(358722985), MessageBoxButtons.OK, MessageBoxIcon.Information)
                    Exit Sub
                Else
                    If AppPaths.IsClockExpired Then
                        MessageBox.Show(ResourceStringResolver.GetString(358732892), ResourceStringResolver.GetString(358722985), MessageBoxButtons.OK, MessageBoxIcon.Information)
                        Exit Sub
                    End If
                End If
                ' The new filter reaches the grid only after both checks pass. Otherwise the
                ' previous filter stays in place.
                GridView.ActiveFilterCriteria = f.FilterControl.FilterCriteria
            End If
        End Using
    End Sub

    Private Sub PrintButton_Click(sender As Object, e As EventArgs) Handles PrintButton.Click
        Using rep As New LottoReport
            rep.DataSource = Lots
            ' The grid's active criteria are passed to the report as a filter string. With no
            ' active filter, the report uses the whole Lots collection.
            If GridView.ActiveFilterCriteria IsNot Nothing Then
                rep.FilterString = GridView.ActiveFilterCriteria.ToString
            End If
            Using rt As New DevExpress.XtraReports.UI.ReportPrintTool(rep)
                rt.ShowRibbonPreviewDialog()
            End Using
        End Using
    End Sub

    Private Sub PreviewButton_Click(sender As Object, e As EventArgs) Handles PreviewButton.Click
        ' The ribbon preview opens only when the grid reports that printing is available.
        ' Otherwise the click does nothing.
        If GridControl.IsPrintingAvailable Then
            GridView.ShowRibbonPrintPreview()
        End If
    End Sub

End Class
