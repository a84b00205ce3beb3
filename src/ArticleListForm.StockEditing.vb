' Handles the main article grid's editing and toolbar actions. Edits to the unbound stock and
' markup cells go through HandleColumnDataSet. Stock edits continue to ApplyStockChange, which can
' also move stock on kit components and their lots. Most handlers fetch the focused row with
' GetMainGridView, ViewHelpers.GetFocusedRow and then SetMainGridView. After stock writes or
' dialogs, the data session or collections are reloaded so the grid shows persisted values.
Imports DevExpress.Xpo
Imports DevExpress.Data.Filtering
Imports DevExpress.XtraEditors
Imports DevExpress.XtraBars
Imports DevExpress.XtraPrinting
Imports DevExpress.XtraReports.UI
Imports DevExpress.Xpo.DB
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraGrid.Views.Base
Imports CALTEVEX.COM

Partial Public NotInheritable Class ArticleListForm
    Inherits PageHostControl

    ''' <summary>
    ''' Runs each time the grid opens a cell editor. For the size lookup column only, it rebinds the
    ''' lookup to sizes filtered by the focused article's tgSistema.
    ''' </summary>
    Private Sub FilterSizeLookUp(ByVal a As Object, ByVal e As EventArgs) Handles MainGridView.ShownEditor

        Dim gr = CType(a, GridView)

        If gr.FocusedColumn.FieldName = ResourceStringResolver.GetString(358723599) AndAlso TypeOf gr.ActiveEditor Is LookUpEdit Then

            Dim view = GetMainGridView()
            Dim riga = ViewHelpers.GetFocusedRow(Of dati.articolo)(view)
            SetMainGridView(view)

            Dim le = CType(gr.ActiveEditor, LookUpEdit)

            Dim xc = CType(le.Properties.DataSource, XPCollection)

            ' Each time the editor is shown, a fresh collection is built in the data session and
            ' kept in _sizeCollection. The value of tgSistema is passed as the positional
            ' parameter of the parsed criteria.
            _sizeCollection = New XPCollection(Of dati.taglia)(GetDataSession())
            _sizeCollection.Criteria = CriteriaOperator.Parse(ResourceStringResolver.GetString(358732605), riga.tgSistema)
            le.Properties.DataSource = _sizeCollection

        End If

    End Sub


    ''' <summary>
    ''' Needs a focused row and warns without one. It then opens the variant editor modally and
    ''' refreshes only when that editor returns OK.
    ''' </summary>
    Private Sub EditArticle() Handles TopPanel.FifthButtonClicked
        Dim view = GetMainGridView()
        Dim r = ViewHelpers.GetFocusedRow(Of dati.articolo)(view)
        SetMainGridView(view)
        If r Is Nothing Then
            Dim msg = ResourceStringResolver.GetString(358732586)
            XtraMessageBox.Show(msg, ResourceStringResolver.GetString(358732618), MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Exit Sub
        End If
        Using a As New ArticleVariantForm(r)
            If a.ShowDialog(Startup.GetMainForm()) = DialogResult.OK Then
                ' Dropping the identity map makes the reload fetch objects anew instead of reusing
                ' instances the session has already cached.
                GetDataSession().DropIdentityMap()
                ReloadCollections()
            End If
        End Using
    End Sub

    ''' <summary>
    ''' Acts only on writes (IsSetData) to the stock or markup column. Reads of those unbound
    ''' columns are ignored here.
    ''' </summary>
    Private Sub HandleColumnDataSet(ByVal a As Object, ByVal e As DevExpress.XtraGrid.Views.Base.CustomColumnDataEventArgs) Handles MainGridView.CustomUnboundColumnData
        Dim xv = CType(a, GridView)
        If Not (e.Column.Name = GetStockColumn().Name Or e.Column.Name = GetMarkupColumn().Name) Then Exit Sub

        If e.IsSetData Then
            Dim view = GetMainGridView()
            Dim r = ViewHelpers.GetFocusedRow(Of dati.articolo)(view)
            SetMainGridView(view)
            If r Is Nothing Then
                Dim reporter As New ErrorReporter(ResourceStringResolver.GetString(358732461), Nothing, ResourceStringResolver.GetString(358634157))
                reporter.ShowErrorDialog(True)
                Exit Sub
            End If

            If e.Column.Name = GetStockColumn().Name Then


                If r IsNot Nothing Then

                    ' For expiring articles, the typed value is not applied. Stock is edited
                    ' through ExpiredArticleForm, and the article is reloaded when that form
                    ' returns OK.
                    If r.scade Then
                        Using t As New ExpiredArticleForm(ResourceStringResolver.GetString(358732351))
                            t.LoadArticle(r)
                            If t.ShowDialog(Startup.GetMainForm()) = DialogResult.OK Then
                                r.Session.Reload(r)
                            End If
                        End Using
                    Else

                        ' Articles not flagged movimentaMagazzino reject the stock edit with an
                        ' information message, and nothing is written.
                        If Not r.movimentaMagazzino Then
                            Dim msg = ResourceStringResolver.GetString(358732334)
                            XtraMessageBox.Show(msg, ResourceStringResolver.GetString(358732374), MessageBoxButtons.OK, MessageBoxIcon.Information)
                            Exit Sub
                        End If

                        Dim nuova = CDec(e.Value)
                        ApplyStockChange(r, nuova, ResourceStringResolver.GetString(358732362))


                    End If

                End If
            ElseIf e.Column.Name = GetMarkupColumn().Name Then
                ' Markup is applied only when there is a purchase price. The list price becomes
                ' purchase × (1 + markup); for example, 10 with a markup of 0.25 gives 12.5.
                ' RecalculateSalePrice then runs on that price.
                If r.prezzoAcquisto > 0 Then
                    Dim sc = CDec(e.Value)
                    r.listinoVendita = r.prezzoAcquisto + (r.prezzoAcquisto * sc)
                    RecalculateSalePrice(r)
                End If


            End If

        End If

    End Sub

    ''' <summary>
    ''' Sets article a to the new stock e, and g is the text passed to the stock and movement
    ''' records. For a kit with components whose stock is lowered, the user is asked first. Cancel
    ''' aborts before anything is written, and IsNewRequested decides whether components get
    ''' movements too.
    ''' </summary>
    Private Sub ApplyStockChange(ByRef a As dati.articolo, ByVal e As Decimal, ByVal g As String)

        Dim scaricato As Boolean = False
        Dim qt As Decimal = 0D
        If a.tipo = dati.articolo.tpo.KIT Then
            If a.collegati.Count > 0 Then
                ' qt is the size of the decrease. For example, stock 10 set to 7 gives qt 3. When
                ' stock rises, scaricato stays False, so qt is never used.
                qt = e - a.esistenza
                If a.esistenza > e Then
                    qt = a.esistenza - e
                    Using F As New LayoutDialog
                        If F.ShowDialog(Me.ParentForm) = DialogResult.Cancel Then Exit Sub
                        scaricato = F.IsNewRequested()
                    End Using
                End If
            End If
        End If

        ' Runs for every article that reaches this point, kit or not, and before any component
        ' movement.
        ArticleStock.AdjustStock(a, e, g)

        If scaricato Then

            ' Each component moves qt × tt.qta. For example, qt 3 with qta 2 moves 6.
            For Each tt In a.collegati


                ' An expiring component needs a lot. If the picker returns OK without one, a
                ' warning is shown and a movement with no lot is recorded. If the picker is not
                ' confirmed, that component gets no movement.
                If tt.collegato.scade Then
                    Using t As New ArticleLotPicker(ResourceStringResolver.GetString(358732236))
                        t.SetArticle(tt.collegato)
                        t.SetLotRequired(True)
                        If t.ShowDialog(Startup.GetMainForm()) = DialogResult.OK Then
                            If t.GetSelectedLot() Is Nothing Then
                                Dim msg = String.Format(ResourceStringResolver.GetString(358640374), tt.collegato.idArticolo, tt.collegato.descrizione)
                                XtraMessageBox.Show(msg, ResourceStringResolver.GetString(358640165), MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                                MovementWriter.RecordMovement(ResourceStringResolver.GetString(358640141), qt * tt.qta, g & ResourceStringResolver.GetString(358732095), tt.collegato, Nothing)
                            Else
                                ' The chosen lot is fetched again by gid in the article's own
                                ' session before its stock is changed.
                                Dim ll = a.Session.GetObjectByKey(Of dati.lotto)(t.GetSelectedLot().gid)
                                LotStockService.AddStock(ll, qt * tt.qta, ResourceStringResolver.GetString(358732048) & DateFormatter.Truncate(g, 8))
                            End If
                        End If
                    End Using
                Else
                    ArticleStock.AddStockMovement(tt.collegato, tt.qta * qt, String.Format(ResourceStringResolver.GetString(358732162), DateFormatter.Truncate(g, 8)))
                End If


            Next
        End If

        ' The article and each kit component are reloaded so the grid reflects the quantities
        ' written by the stock services.
        GetDataSession().Reload(a)
        If a.tipo = dati.articolo.tpo.KIT Then
            If a.collegati.Count > 0 Then


                For Each cz In a.collegati
                    GetDataSession().Reload(cz.collegato)
                Next

            End If


        End If
    End Sub

    ''' <summary>
    ''' Opens the ribbon print preview only when the grid reports that printing is available.
    ''' </summary>
    Private Sub ShowPrintPreview() Handles TopPanel.FlyoutReset
        If GetMainGridControl().IsPrintingAvailable Then
            GetMainGridControl().ShowRibbonPrintPreview()
        End If
    End Sub


    ''' <summary>
    ''' Needs a focused row. It opens a new log window and then calls PublishArticle. Any exception
    ''' is shown in an error dialog, and the main form's wait form is closed in every case.
    ''' </summary>
    Private Sub RunArticleAction() Handles TopPanel.SixthButtonClicked

        Dim view = GetMainGridView()
        Dim r = ViewHelpers.GetFocusedRow(Of dati.articolo)(view)
        SetMainGridView(view)
        Dim er As String = String.Empty

        If r Is Nothing Then
            Dim msg = ResourceStringResolver.GetString(358732121)
            XtraMessageBox.Show(msg, ResourceStringResolver.GetString(358731920), MessageBoxButtons.OK, MessageBoxIcon.Error)
        Else
            Startup.SetLogWindow(New LogForm)
            Startup.GetLogWindow().AddMessage(ResourceStringResolver.GetString(358732016))
            Try

                ArticleStock.PublishArticle(r, True)

            Catch ex As Exception
                Dim reporter As New ErrorReporter(ResourceStringResolver.GetString(358717092), ex, ResourceStringResolver.GetString(358731988))
                reporter.SetDetails(er)
                reporter.ShowErrorDialog(True)
            Finally
                Startup.GetMainForm().CloseWaitForm()
            End Try
        End If

    End Sub

    ''' <summary>
    ''' When a search text or filter is active, the caption shows the grid's visible row count.
    ''' Otherwise it shows the row count, falling back to the primary collection's count when the
    ''' grid shows no rows; for example, 0 visible rows and 120 loaded gives 120.
    ''' </summary>
    Private Sub UpdateRowCountCaption()
        If Not String.IsNullOrEmpty(CStr(GetTopPanel().GetSearchText())) Or GetMainGridView().ActiveFilterCriteria IsNot Nothing Then
            GetTotalItem().Caption = String.Format(ResourceStringResolver.GetString(358732761), GetMainGridView().RowCount)
        Else
            If GetMainGridView().RowCount <> 0 Then
                GetTotalItem().Caption = String.Format(ResourceStringResolver.GetString(358732761), GetMainGridView().RowCount)
            Else
                GetTotalItem().Caption = String.Format(ResourceStringResolver.GetString(358732761), GetPrimaryCollection().Count)
            End If

        End If

    End Sub
    ''' <summary>
    ''' Passes the filtered and sorted rows to ColumnSetupForm and reloads the primary collection
    ''' when that form returns OK.
    ''' </summary>
    Private Sub ShowFilteredRows(ByVal a As Object, ByVal e As ItemClickEventArgs) Handles PrintButton.ItemClick
        Dim v As ArrayList = CType(GetMainGridView().DataController.GetAllFilteredAndSortedRows, ArrayList)

        ' Without a license, only the first five rows are passed on, and an information message is
        ' shown every time.
        If ((Not LicenseManager.IsLicensed())) Then
            If (v.Count > 5) Then
                v = v.GetRange(0, 5)
            End If

            DevExpress.XtraEditors.XtraMessageBox.Show(ResourceStringResolver.GetString(358731802), ResourceStringResolver.GetString(358722985), System.Windows.Forms.MessageBoxButtons.OK, System.Windows.Forms.MessageBoxIcon.Information)
        End If
        Using pf As New ColumnSetupForm(v)
            If pf.ShowDialog(Me.ParentForm) = DialogResult.OK Then
                GetPrimaryCollection().Reload()
            End If
        End Using
    End Sub
End Class
