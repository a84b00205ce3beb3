' Shows a grid of article records loaded with the reorderable criteria and lets the user filter
' it, switch it to read-only, publish or push updates for the selected rows, import articles
' picked in a selection dialog, and edit the focused article. The constructor decides limitedMode
' from a license status and a clock check, and passes it to the grid setup. The edit form saves
' through the TrySaveArticle callback, which commits in a nested unit of work on the control's
' Session. On failure, the callback resets a freshly assigned gid. The Articles collection is
' reloaded after imports, after edits and in onActivate.
Imports DevExpress.Xpo
Imports DevExpress.Data.Filtering
Imports DevExpress.XtraEditors
Imports CaltevexCom.clsWLog

''' <summary>
''' Implements IActivatable so the host can call onActivate to reload the article list.
''' </summary>
Public NotInheritable Class ArticleCatalogControl
    Implements IActivatable
    ''' <summary>
    ''' Starts True and is cleared only when the license status is allowed and the clock is not
    ''' expired; while True, filter dialog results are discarded.
    ''' </summary>
    Private limitedMode As Boolean
    ''' <summary>
    ''' Exists only during a single TrySaveArticle call; it is created lazily there and disposed and
    ''' cleared in its Finally.
    ''' </summary>
    Private nestedUow As NestedUnitOfWork

    Sub New()

        limitedMode = True
        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Criteria is assigned before Load so the first fetch is already filtered.
        Articles.Criteria = ArticleStock.ReorderableCriteria()

        Articles.LoadingEnabled = True
        Articles.Load()

        Dim status As LicenseStatus = 2

        ' Any exception from the license call falls back to the same status 2 used as the default,
        ' so a failing check is treated like that returned value.
        Try
            status = LicenseService.eao(20, 14, 1, 0)
        Catch
            status = 2
        End Try
        If AppPaths.IsStateAllowed(status) Then
            If Not AppPaths.IsClockExpired() Then
                limitedMode = False
            End If

        End If
        ' Runs after limitedMode is final, because its value is handed to the grid configuration.
        ViewHelpers.ConfigureReadOnlyGrid(GridView, limitedMode, ResourceStringResolver.GetString(358983479))


        ' Column 14 uses the size lookup and column 24 the cup lookup. Both are hidden, along with
        ' column 17, when IsSizeManagementEnabled is false.
        If Not TagliaService.IsSizeManagementEnabled Then
            ArticleColumn14.Visible = False
            ArticleColumn17.Visible = False
            ArticleColumn24.Visible = False
        End If

    End Sub

    ''' <summary>
    ''' The dialog is pre-filled with the grid's current filter and is disposed in Finally on every
    ''' path, including the Exit Sub taken in limited mode.
    ''' </summary>
    Private Sub FilterButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FilterButton.Click
        Dim dialog As New FilterDialog
        Try
            dialog.SetGridControl(Grid)
            dialog.GetFilterControl().FilterCriteria = GridView.ActiveFilterCriteria
            If dialog.ShowDialog(Startup.GetMainForm()) = DialogResult.OK Then
                If limitedMode Then Exit Sub
                GridView.ActiveFilterCriteria = dialog.GetFilterControl().FilterCriteria
            End If
        Finally
            dialog.Dispose()
        End Try
    End Sub

    Private Sub ReadOnlyButton_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ReadOnlyButton.CheckedChanged
        ' Flips the grid's own ReadOnly flag rather than reading the button's Checked value; the
        ' image then follows the resulting flag.
        GridView.OptionsBehavior.ReadOnly = Not (GridView.OptionsBehavior.ReadOnly)
        If (GridView.OptionsBehavior.ReadOnly) Then
            ReadOnlyButton.Image = ImageResources.aact
        Else
            ReadOnlyButton.Image = ImageResources.aahc
        End If
    End Sub

    Private Sub DeleteButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DeleteButton.Click
        If GridView.SelectedRowsCount < 1 Then
            XtraMessageBox.Show(ResourceStringResolver.GetString(358721571), ResourceStringResolver.GetString(358982438), MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Exit Sub
        End If
        ' GetSelectedRows gives row handles; with 3 selected rows, lastIndex is 2 and i runs 0, 1,
        ' 2.
        Dim rows() As Integer = GridView.GetSelectedRows
        Dim lastIndex As Integer = GridView.SelectedRowsCount - 1
        ' The wait form is closed in Finally. The first exception ends the loop, so rows after the
        ' failing one are not published.
        Startup.GetMainForm().ShowWaitForm()
        Try
            Dim article As CALTEVEX.COM.dati.articolo
            For i As Integer = 0 To lastIndex
                article = GridView.GetRow(rows(i))
                ArticleStock.PublishArticle(article, True)
            Next
        Catch ex As Exception
            Dim reporter As New ErrorReporter(ResourceStringResolver.GetString(358982417), ex, ResourceStringResolver.GetString(358982517))
            reporter.ShowErrorDialog(1)
        Finally
            Startup.GetMainForm().CloseWaitForm()
        End Try
    End Sub

    ''' <summary>
    ''' Same selection, wait-form and error pattern as DeleteButton_Click, but each article is
    ''' passed to PushArticleUpdate.
    ''' </summary>
    Private Sub ProcessButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ProcessButton.Click
        If GridView.SelectedRowsCount < 1 Then
            XtraMessageBox.Show(ResourceStringResolver.GetString(358721571), ResourceStringResolver.GetString(358982438), MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Exit Sub
        End If
        Dim rows() As Integer = GridView.GetSelectedRows
        Dim lastIndex As Integer = GridView.SelectedRowsCount - 1
        Startup.GetMainForm().ShowWaitForm()
        Try
            Dim article As CALTEVEX.COM.dati.articolo
            For i As Integer = 0 To lastIndex
                article = GridView.GetRow(rows(i))
                ArticleStock.PushArticleUpdate(article)
            Next
        Catch ex As Exception
            Dim reporter As New ErrorReporter(ResourceStringResolver.GetString(358982417), ex, ResourceStringResolver.GetString(358982517))
            reporter.ShowErrorDialog(1)
        Finally
            Startup.GetMainForm().CloseWaitForm()
        End Try
    End Sub

    Private Sub ImportButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ImportButton.Click


        ' The collection uses the control's Session, the same one later used to resolve the
        ' selected ids. It is disposed in the outer Finally.
        Dim collection As New XPCollection(Session, GetType(CALTEVEX.COM.dati.articolo), ArticleStock.ParsedCustomCriteria)

        Try
            collection.Criteria = ArticleStock.ParsedCustomCriteria()
            Dim selector As New ArticleSelectionForm2(collection, True)
            Try
                If selector.ShowDialog(Me.ParentForm) = Windows.Forms.DialogResult.OK Then
                    ' An OK result with no ids shows a warning and exits; the Finally blocks still
                    ' dispose the selector and the collection.
                    If selector.SelectedIds Is Nothing Then
                        XtraMessageBox.Show(ResourceStringResolver.GetString(358908057), ResourceStringResolver.GetString(358721571), MessageBoxButtons.OK, MessageBoxIcon.Warning)
                        Exit Sub
                    End If

                    Try
                        Startup.ShowLogWindow()
                        ' Progress is logged as counter of total; for example, 5 ids log 1 of 5
                        ' through 5 of 5.
                        Dim total As Integer = selector.SelectedIds.Count
                        Dim counter As Integer = 0
                        Dim article As CALTEVEX.COM.dati.articolo
                        For Each id As Guid In selector.SelectedIds
                            counter += 1
                            Startup.WriteLogWithResult(String.Format(ResourceStringResolver.GetString(358693516), counter, total), LogLevel.anp)
                            article = Session.GetObjectByKey(Of CALTEVEX.COM.dati.articolo)(id)
                            ArticleStock.PublishArticle(article, True)
                        Next
                        ' Reached only if every article was published; an exception skips the
                        ' reload.
                        Articles.Reload()
                    Catch ex As Exception
                        Dim reporter As New ErrorReporter(ResourceStringResolver.GetString(358982389), ex, ResourceStringResolver.GetString(358982196))
                        reporter.ShowErrorDialog(1)
                    End Try
                End If
            Finally
                selector.Dispose()
            End Try
        Finally
            collection.Dispose()
        End Try

    End Sub

    Private Sub LinkEditor_OpenLink(ByVal sender As System.Object, ByVal e As DevExpress.XtraEditors.Controls.OpenLinkEventArgs) Handles LinkEditor.OpenLink
        ' The focused row is re-fetched by gid through its own Session and then refreshed with
        ' Reload on the control's Session before editing.
        Dim selected = ViewHelpers.GetFocusedRow(Of CALTEVEX.COM.dati.articolo)(GridView)


        If selected Is Nothing Then Exit Sub

        Dim article = selected.Session.GetObjectByKey(Of CALTEVEX.COM.dati.articolo)(selected.gid)

        If article Is Nothing Then Exit Sub
        Session.Reload(article)


        ' TrySaveArticle is handed to the edit form as its save callback.
        Using editor As New ArticleEditForm(article, AddressOf TrySaveArticle)
            If editor.ShowDialog(Me.ParentForm) = Windows.Forms.DialogResult.OK Then
                ' Stock is adjusted only when scade is False and the edited quantity differs. For
                ' example, esistenza 10 and an edited value of 12 call AdjustStock with 12 on an
                ' article loaded in a separate new Session.
                If Not (article.scade) Then
                    If Not (article.esistenza = editor.GetQuantityValue) Then
                        Using s As New DevExpress.Xpo.Session
                            Dim stockArticle As CALTEVEX.COM.dati.articolo = s.FindObject(Of CALTEVEX.COM.dati.articolo)(CriteriaOperator.Parse(ResourceStringResolver.GetString(358661595), article.gid))
                            If stockArticle IsNot Nothing Then ArticleStock.AdjustStock(stockArticle, editor.GetQuantityValue, ResourceStringResolver.GetString(358982263))
                        End Using
                    End If
                End If
                ' Reloads after any OK result, whether or not stock was adjusted.
                Articles.Reload()
            End If
        End Using
    End Sub

    ''' <summary>
    ''' Reports the outcome through saved, which starts False and becomes True only after a
    ''' successful commit.
    ''' </summary>
    Friend Sub TrySaveArticle(ByRef record As CALTEVEX.COM.dati.BASE_ALL, ByRef saved As Boolean)
        saved = False
        Dim article As CALTEVEX.COM.dati.articolo

        Dim isNew As Boolean = False
        ' Created only if absent; the Finally disposes it and sets it to Nothing, so each call
        ' works in a fresh nested unit.
        If nestedUow Is Nothing Then nestedUow = Session.BeginNestedUnitOfWork
        Try
            ' An empty gid marks a new record. isNew lets every catch block restore Guid.Empty, so
            ' a retry is again treated as new.
            If record.gid = Guid.Empty Then
                record.gid = Guid.NewGuid
                record.dataCreazione = Date.Now
                isNew = True
            End If

            record.dataUltimaModifica = Date.Now


            article = TryCast(record, CALTEVEX.COM.dati.articolo)

            If article IsNot Nothing Then
                If article.scade Then
                    ' The limit on scade applies only when HasFeature1 is False.
                    If Not (LicenseManager.HasFeature1) Then
                        Try
                            ' The evaluated value is converted to a string and parsed. Above 3
                            ' (for example, 4), scade is cleared and the save continues. A parse
                            ' or evaluation failure also clears scade, with an error message.
                            Dim articleCount As Integer = Integer.Parse(CStr(nestedUow.Evaluate(Of CALTEVEX.COM.dati.articolo)(CriteriaOperator.Parse(ResourceStringResolver.GetString(358680534)), CriteriaOperator.Parse(ResourceStringResolver.GetString(358721519)))))
                            If (articleCount > 3) Then
                                article.scade = False
                                XtraMessageBox.Show(ResourceStringResolver.GetString(358721500), ResourceStringResolver.GetString(358721346), MessageBoxButtons.OK, MessageBoxIcon.Information)
                            End If
                        Catch
                            article.scade = False
                            XtraMessageBox.Show(ResourceStringResolver.GetString(358721189), ResourceStringResolver.GetString(358721039), MessageBoxButtons.OK, MessageBoxIcon.Error)
                        End Try
                    End If
                End If
            End If

            ' saved is set only after both Save and CommitChanges succeed; an exception in either
            ' leaves it False.
            record.Save()
            nestedUow.CommitChanges()
            saved = True

        Catch ex As DevExpress.Xpo.DB.Exceptions.ConstraintViolationException
            ' A new record gets its gid reset so the caller can try again with a fresh id.
            If isNew Then
                record.gid = Guid.Empty
            End If
            Dim duplicate As CALTEVEX.COM.dati.articolo
            duplicate = record
            If duplicate IsNot Nothing Then
                ' Looks up another article with the same idArticolo in the nested unit; in XPO the
                ' second argument True also includes deleted objects.
                Dim existing As CALTEVEX.COM.dati.articolo = nestedUow.FindObject(Of CALTEVEX.COM.dati.articolo)(CriteriaOperator.Parse(ResourceStringResolver.GetString(358650635), duplicate.idArticolo), True)

                If existing IsNot Nothing Then
                    ' A non-Nothing value in the member named by the resource string selects the
                    ' error message. Otherwise, the warning shows the existing article's
                    ' idArticolo and descrizione.
                    If existing.GetMemberValue(ResourceStringResolver.GetString(358721133)) IsNot Nothing Then
                        XtraMessageBox.Show(ResourceStringResolver.GetString(358721116), ResourceStringResolver.GetString(358720809), MessageBoxButtons.OK, MessageBoxIcon.Error)
                        saved = False
                    Else
                        XtraMessageBox.Show(String.Format(ResourceStringResolver.GetString(358720778), existing.idArticolo, existing.descrizione, ResourceStringResolver.GetString(358635765)), ResourceStringResolver.GetString(358720643), MessageBoxButtons.OK, MessageBoxIcon.Warning)
                        saved = False
                    End If

                Else
                    XtraMessageBox.Show(ResourceStringResolver.GetString(358720760), ResourceStringResolver.GetString(358720524), MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    saved = False
                End If
            End If
        Catch ex As DevExpress.Xpo.DB.Exceptions.LockingException
            ' On a locking conflict, the list is reloaded through onActivate and a report is sent
            ' without a dialog before the user is warned; saved stays False.
            If isNew Then
                record.gid = Guid.Empty
            End If
            onActivate()
            Dim reporter As New ErrorReporter(ResourceStringResolver.GetString(358720608), ex, ResourceStringResolver.GetString(358720580))
            reporter.SendReport()
            XtraMessageBox.Show(ResourceStringResolver.GetString(358720482), ResourceStringResolver.GetString(358720608), MessageBoxButtons.OK, MessageBoxIcon.Warning)
        Catch ex As Exception
            ' Unexpected errors show the report dialog, restore the gid of a new record and leave
            ' saved False.
            Dim reporter As New ErrorReporter(ResourceStringResolver.GetString(358640676), ex, ResourceStringResolver.GetString(358649031))
            reporter.ShowErrorDialog(1)
            If isNew Then
                record.gid = Guid.Empty

            End If
            saved = False
        Finally
            nestedUow.Dispose()
            nestedUow = Nothing
        End Try
    End Sub

    ''' <summary>
    ''' Reloads the article list; also called after a locking conflict in TrySaveArticle.
    ''' </summary>
    Sub onActivate() Implements IActivatable.onActivate
        Articles.Reload()
    End Sub
End Class
