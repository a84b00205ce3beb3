' Builds the grid of linked articles, applies the quantity-decimals setting to several editors and
' a grid column, and handles the ProcessNewValue events of the form's lookups. Each handler
' follows the same path: it confirms the typed text with the user and creates an entity of the
' matching type with that text as its descrizione. It then opens that entity's edit dialog and, on
' OK, saves it, adds it to the lookup's collection, reloads the collection, shows it in the lookup
' and assigns it to _article. When DataSession is a NestedUnitOfWork, the new entity lives in a
' separate Session and is fetched back into DataSession by gid before use. Each handler sets one
' _can* flag only after the save and assignment finish without an exception.
Partial Public NotInheritable Class ArticleEditForm
    Inherits ToolbarForm

    ''' <summary>
    ''' Applies numeric display and edit formats built from the quantity-decimals setting. Each
    ''' format string is a resource prefix with the decimal count appended, so a setting of 2 yields
    ''' the prefix followed by "2". Display and edit formats use two different resource prefixes.
    ''' </summary>
    Private Sub ApplyDisplayFormats()

        ' The setting is read as a Short and converted with CInt, so the digits themselves are
        ' appended to the prefix.
        Dim r As Short = ArticleStock.GetQuantityDecimalsSetting()
        ' A negative setting leaves every control with the format it already had.
        If r >= 0 Then

            Me.GetStockEdit().Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
            Me.GetStockEdit().Properties.DisplayFormat.FormatString = ResourceStringResolver.GetString(358681569) & CInt(r)
            Me.GetStockEdit().Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
            Me.GetStockEdit().Properties.EditFormat.FormatString = ResourceStringResolver.GetString(358725758) & CInt(r)

            Me.SortOrderSpin().Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
            Me.SortOrderSpin().Properties.DisplayFormat.FormatString = ResourceStringResolver.GetString(358681569) & CInt(r)
            Me.SortOrderSpin().Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
            Me.SortOrderSpin().Properties.EditFormat.FormatString = ResourceStringResolver.GetString(358725758) & CInt(r)

            Me.GetNotesEdit().Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
            Me.GetNotesEdit().Properties.DisplayFormat.FormatString = ResourceStringResolver.GetString(358681569) & CInt(r)
            Me.GetNotesEdit().Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
            Me.GetNotesEdit().Properties.EditFormat.FormatString = ResourceStringResolver.GetString(358725758) & CInt(r)

            ' The grid column gets only a display format; no edit format is assigned to it here.
            Me.FifthColumn().DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
            Me.FifthColumn().DisplayFormat.FormatString = ResourceStringResolver.GetString(358681569) & CInt(r)


        End If

    End Sub

    ''' <summary>
    ''' HandleNewColore sets this to True once a saved colore has been assigned to _article.
    ''' </summary>
    Private _canEditColor As Boolean


    ''' <summary>
    ''' Creates three fresh columns for the linked-articles view, configures them and attaches them
    ''' to the view. The setters must run first, because every following line reads the columns back
    ''' through the getters.
    ''' </summary>
    Private Sub InitializeGridColumns()
        Me.SetColumnOne(New DevExpress.XtraGrid.Columns.GridColumn())
        Me.SetColumnTwo(New DevExpress.XtraGrid.Columns.GridColumn())
        Me.SetColumnThree(New DevExpress.XtraGrid.Columns.GridColumn())

        ' Captions and names come from resources. VisibleIndex 0, 1 and 2 fix the left-to-right
        ' order.
        Me.GetColumnOne().Caption = ResourceStringResolver.GetString(358735668)
        Me.GetColumnOne().Name = ResourceStringResolver.GetString(358805413)
        Me.GetColumnOne().Visible = True
        Me.GetColumnOne().VisibleIndex = 0
        Me.GetColumnTwo().Caption = ResourceStringResolver.GetString(358618943)
        Me.GetColumnTwo().Name = ResourceStringResolver.GetString(358805406)
        Me.GetColumnTwo().Visible = True
        Me.GetColumnTwo().VisibleIndex = 1
        Me.GetColumnThree().Caption = ResourceStringResolver.GetString(358741827)
        Me.GetColumnThree().Name = ResourceStringResolver.GetString(358744781)
        Me.GetColumnThree().Visible = True
        Me.GetColumnThree().VisibleIndex = 2
        ' Only the third column gets a custom editor, the form's text editor.
        Me.GetColumnThree().ColumnEdit = Me.GetTextEditor()

        ' The field names depend on the article's gid. A gid still equal to Guid.Empty binds the
        ' three columns to one set of field names, and any other gid binds them to a second set.
        If (CType(_article, CALTEVEX.COM.dati.BASE_ALL).gid = System.Guid.Empty) Then

            Me.GetColumnOne().FieldName = ResourceStringResolver.GetString(358619109)
            Me.GetColumnTwo().FieldName = ResourceStringResolver.GetString(358805384)
            Me.GetColumnThree().FieldName = ResourceStringResolver.GetString(358805502)

        Else
            Me.GetColumnOne().FieldName = ResourceStringResolver.GetString(358805473)
            Me.GetColumnTwo().FieldName = ResourceStringResolver.GetString(358805444)
            Me.GetColumnThree().FieldName = ResourceStringResolver.GetString(358618365)

        End If

        ' Same setting as in ApplyDisplayFormats, read here as an Integer. Only the third column
        ' gets the numeric display format, and a negative value leaves it unformatted.
        Dim r As Integer = ArticleStock.GetQuantityDecimalsSetting()
        If r >= 0 Then
            Me.GetColumnThree().DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
            Me.GetColumnThree().DisplayFormat.FormatString = ResourceStringResolver.GetString(358681569) & CStr(r)
        End If

        ' Columns are added as one array after they are configured, so the view receives them with
        ' captions, field names and formats already set.
        DirectCast(Me.GetLinkedArticlesView(), DevExpress.XtraGrid.Views.Base.ColumnView).Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.GetColumnOne(), Me.GetColumnTwo(), _
                                                                  Me.GetColumnThree()})
        ' The view is linked to the linked-articles grid control and given a resource name. The
        ' group panel is hidden.
        DirectCast(Me.GetLinkedArticlesView(), DevExpress.XtraGrid.Views.Base.BaseView).GridControl = Me.GetLinkedArticlesGrid()
        DirectCast(Me.GetLinkedArticlesView(), DevExpress.XtraGrid.Views.Base.BaseView).Name = ResourceStringResolver.GetString(358796705)
        Me.GetLinkedArticlesView().OptionsView.ShowGroupPanel = False

    End Sub

    ''' <summary>
    ''' Creates a new fornitore from the text typed into the supplier lookup. Empty or
    ''' whitespace-only text does not create anything; it clears the lookup's value instead.
    ''' </summary>
    Private Sub HandleNewSupplier(a As Object, e As DevExpress.XtraEditors.Controls.ProcessNewValueEventArgs)
        If Not String.IsNullOrWhiteSpace(e.DisplayValue.ToString) Then
            Dim ras As Integer
            ' Not binds tighter than Or, so this reads (Not _hasChanges) Or _forceDuplicateCheck.
            ' With _hasChanges = True and _forceDuplicateCheck = False, the existence check is
            ' skipped and the user goes straight to the confirmation prompt.
            If Not _hasChanges Or _forceDuplicateCheck Then
                Try

                    ' Evaluate runs the criterion parsed from the resource string against
                    ' fornitore. Its result is converted to Integer, and a value of 1 or more
                    ' stops the creation.
                    ras = CInt(DataSession.Evaluate(GetType(CALTEVEX.COM.dati.fornitore), DevExpress.Data.Filtering.CriteriaOperator.Parse(ResourceStringResolver.GetString(358805301)), Nothing))

                    If ras >= 1 Then

                        DevExpress.XtraEditors.XtraMessageBox.Show(ResourceStringResolver.GetString(358805284), ResourceStringResolver.GetString(358637498), MessageBoxButtons.OK, MessageBoxIcon.Information)

                        Exit Sub

                    End If

                Catch ex As Exception
                    ' Any failure while evaluating also stops the handler after an error message.
                    ' A supplier is never created when the check cannot run.
                    DevExpress.XtraEditors.XtraMessageBox.Show(ResourceStringResolver.GetString(358805338), ResourceStringResolver.GetString(358805224), MessageBoxButtons.OK, MessageBoxIcon.Error)
                    Exit Sub
                End Try
            End If
            ' The typed text is inserted into the confirmation message. Any answer other than Yes
            ' leaves the lookup and the article unchanged.
            If DevExpress.XtraEditors.XtraMessageBox.Show(String.Format(ResourceStringResolver.GetString(358805195), e.DisplayValue.ToString), ResourceStringResolver.GetString(358805001), MessageBoxButtons.YesNo, MessageBoxIcon.Question) _
                = Windows.Forms.DialogResult.Yes Then
                Dim risMerc As CALTEVEX.COM.dati.fornitore = Nothing
                Dim sessNew As DevExpress.Xpo.Session = Nothing
                ' The type comparison is exact, so only a NestedUnitOfWork itself takes this
                ' branch. In that case the new supplier gets its own Session, and Save persists it
                ' outside the nested unit. Any other session type creates it directly in
                ' DataSession.
                If DataSession.GetType Is GetType(DevExpress.Xpo.NestedUnitOfWork) Then
                    sessNew = New DevExpress.Xpo.Session()
                    risMerc = New CALTEVEX.COM.dati.fornitore(sessNew)
                Else
                    risMerc = New CALTEVEX.COM.dati.fornitore(DataSession)
                End If

                ' The dialog opens with the typed text already in place as the description.
                risMerc.descrizione = e.DisplayValue.ToString

                Using fr As New SupplierEditForm(risMerc, Nothing)

                    ' The dialog is owned by the main form. Closing it with anything but OK leaves
                    ' the new object unsaved and nothing else changes.
                    If fr.ShowDialog(Startup.GetMainForm()) = Windows.Forms.DialogResult.OK Then

                        Try
                            risMerc.Save()
                            ' XPO objects from different sessions cannot be mixed. The saved
                            ' supplier is therefore reloaded into DataSession by its gid before it
                            ' goes into the collection and onto the article.
                            If sessNew IsNot Nothing Then
                                Dim objSave As CALTEVEX.COM.dati.fornitore = DataSession.GetObjectByKey(Of CALTEVEX.COM.dati.fornitore)(risMerc.gid)
                                ' Add followed by Reload refreshes the lookup's data source before
                                ' EditValue is set to the new gid and Text to its description.
                                GetOrders().Add(objSave)
                                GetOrders().Reload()
                                Me.GetSupplierLookUp().EditValue = objSave.gid
                                Me.GetSupplierLookUp().Text = objSave.descrizione
                                _article.fornitore = objSave
                            Else
                                GetOrders().Add(risMerc)
                                GetOrders().Reload()
                                Me.GetSupplierLookUp().EditValue = risMerc.gid
                                Me.GetSupplierLookUp().Text = risMerc.descrizione

                                _article.fornitore = risMerc
                            End If

                            ' This line is reached only when saving and assigning raised no
                            ' exception. Otherwise the error dialog is shown and the flag keeps
                            ' its value.
                            _canEditCode = True

                        Catch ex As Exception

                            ' Save or assignment failures are shown through ErrorReporter with two
                            ' resource strings and the exception.
                            Dim reporter As New ErrorReporter(ResourceStringResolver.GetString(358640676), ex, ResourceStringResolver.GetString(358733807))
                            reporter.ShowErrorDialog(True)

                        End Try


                    End If

                End Using

            End If
        Else
            ' Empty or whitespace-only text clears the supplier selection.
            Me.GetSupplierLookUp().EditValue = Nothing
        End If
    End Sub

    ''' <summary>
    ''' Handles new text in the product-category lookup in the same way as HandleNewSupplier, but
    ''' without the existence check. Only an exactly empty string clears the lookup, so
    ''' whitespace-only text still reaches the confirmation prompt.
    ''' </summary>
    Private Sub HandleNewMerceologica(a As Object, e As DevExpress.XtraEditors.Controls.ProcessNewValueEventArgs)
        If e.DisplayValue.ToString = String.Empty Then
            Me.GetProductCategoryLookUp().EditValue = Nothing

        Else
            If DevExpress.XtraEditors.XtraMessageBox.Show(String.Format(ResourceStringResolver.GetString(358805099), e.DisplayValue.ToString), ResourceStringResolver.GetString(358804890), MessageBoxButtons.YesNo, MessageBoxIcon.Question) _
                = Windows.Forms.DialogResult.Yes Then
                Dim risMerc As CALTEVEX.COM.dati.Merceologiche = Nothing
                Dim sessNew As DevExpress.Xpo.Session = Nothing
                ' Same session choice as for suppliers: a NestedUnitOfWork gets a separate
                ' Session, and the object is read back by gid after saving.
                If DataSession.GetType Is GetType(DevExpress.Xpo.NestedUnitOfWork) Then
                    sessNew = New DevExpress.Xpo.Session()
                    risMerc = New CALTEVEX.COM.dati.Merceologiche(sessNew)
                Else
                    risMerc = New CALTEVEX.COM.dati.Merceologiche(DataSession)
                End If

                risMerc.descrizione = e.DisplayValue.ToString

                Using fr As New CategoryEditForm(risMerc, Nothing)

                    ' The dialog is shown without an explicit owner.
                    If fr.ShowDialog = Windows.Forms.DialogResult.OK Then

                        Try
                            risMerc.Save()
                            If sessNew IsNot Nothing Then
                                Dim objSave As CALTEVEX.COM.dati.Merceologiche = DataSession.GetObjectByKey(Of CALTEVEX.COM.dati.Merceologiche)(risMerc.gid)
                                ' Only the lookup's Text is set here, not its EditValue. The
                                ' article receives the object that belongs to DataSession in both
                                ' branches.
                                GetProductCategoriesCollection().Add(objSave)
                                GetProductCategoriesCollection().Reload()
                                ' risMerc and objSave share the same gid and saved description, so
                                ' either supplies the text.
                                Me.GetProductCategoryLookUp().Text = risMerc.descrizione
                                _article.idMerceologica = objSave
                            Else
                                GetProductCategoriesCollection().Add(risMerc)
                                GetProductCategoriesCollection().Reload()
                                Me.GetProductCategoryLookUp().Text = risMerc.descrizione
                                _article.idMerceologica = risMerc
                            End If

                            ' Like every flag in these handlers, this is set only after save and
                            ' assignment succeed.
                            _canEditWeight = True

                        Catch ex As Exception

                            Dim reporter As New ErrorReporter(ResourceStringResolver.GetString(358640676), ex, ResourceStringResolver.GetString(358733807))
                            reporter.ShowErrorDialog(True)

                        End Try


                    End If

                End Using


            End If
        End If
    End Sub

    ''' <summary>
    ''' Handles new text in the producer lookup. Empty text exits without clearing the lookup,
    ''' unlike the supplier and category handlers.
    ''' </summary>
    Private Sub HandleNewProducer(a As Object, e As DevExpress.XtraEditors.Controls.ProcessNewValueEventArgs)
        If e.DisplayValue.ToString = String.Empty Then
            Exit Sub
        Else
            If DevExpress.XtraEditors.XtraMessageBox.Show(String.Format(ResourceStringResolver.GetString(358804961), e.DisplayValue.ToString), ResourceStringResolver.GetString(358804780), MessageBoxButtons.YesNo, MessageBoxIcon.Question) _
                = Windows.Forms.DialogResult.Yes Then
                Dim risprodutt As CALTEVEX.COM.dati.produttori = Nothing
                Dim sessNew As DevExpress.Xpo.Session = Nothing
                ' When DataSession is a NestedUnitOfWork, the producer is created in a separate
                ' Session and later reloaded into DataSession by gid.
                If DataSession.GetType Is GetType(DevExpress.Xpo.NestedUnitOfWork) Then
                    sessNew = New DevExpress.Xpo.Session()
                    risprodutt = New CALTEVEX.COM.dati.produttori(sessNew)
                Else
                    risprodutt = New CALTEVEX.COM.dati.produttori(DataSession)
                End If

                risprodutt.descrizione = e.DisplayValue.ToString

                Using fr As New ProducerEditForm(risprodutt, Nothing)

                    If fr.ShowDialog = Windows.Forms.DialogResult.OK Then

                        Try
                            risprodutt.Save()
                            If sessNew IsNot Nothing Then
                                Dim objSave As CALTEVEX.COM.dati.produttori = DataSession.GetObjectByKey(Of CALTEVEX.COM.dati.produttori)(risprodutt.gid)
                                GetProducersCollection().Add(objSave)
                                GetProducersCollection().Reload()
                                ' The cast to BASE_ALL_DESC is used to read descrizione for the
                                ' lookup text.
                                Me.GetProducerLookUp().Text = CType(objSave, CALTEVEX.COM.dati.BASE_ALL_DESC).descrizione
                                _article.idProduttore = objSave
                            Else
                                GetProducersCollection().Add(risprodutt)
                                GetProducersCollection().Reload()
                                Me.GetProducerLookUp().Text = CType(risprodutt, CALTEVEX.COM.dati.BASE_ALL_DESC).descrizione
                                _article.idProduttore = risprodutt
                            End If

                            ' The flag is reached only if save and assignment raised no exception.
                            _canEditStock = True

                        Catch ex As Exception

                            ' This handler and the later ones pass the two resource strings to
                            ' ErrorReporter in the opposite order from the supplier and category
                            ' handlers.
                            Dim reporter As New ErrorReporter(ResourceStringResolver.GetString(358733807), ex, ResourceStringResolver.GetString(358634157))
                            reporter.ShowErrorDialog(True)

                        End Try


                    End If

                End Using

            End If

        End If
    End Sub

    ''' <summary>
    ''' Handles new text in the tgSistema lookup, with a license gate before the usual confirm,
    ''' create, edit and save path.
    ''' </summary>
    Private Sub HandleNewTgSistema(a As Object, e As DevExpress.XtraEditors.Controls.ProcessNewValueEventArgs)
        If e.DisplayValue.ToString = String.Empty Then Exit Sub

        ' Without feature 16, creation is refused whenever WebCatalogSync.GetSystemId() returns 1
        ' or more. For example, 0 lets the handler continue and 1 shows the information message
        ' and exits. With the feature, the system id is not consulted.
        If Not LicenseManager.HasFeature16() Then
            If WebCatalogSync.GetSystemId() >= 1 Then
                DevExpress.XtraEditors.XtraMessageBox.Show(ResourceStringResolver.GetString(358804751), ResourceStringResolver.GetString(358804654), MessageBoxButtons.OK, MessageBoxIcon.Information)
                Exit Sub
            End If
        End If

        If DevExpress.XtraEditors.XtraMessageBox.Show(String.Format(ResourceStringResolver.GetString(358804725), e.DisplayValue.ToString), ResourceStringResolver.GetString(358804540), MessageBoxButtons.YesNo, MessageBoxIcon.Question) _
            = Windows.Forms.DialogResult.Yes Then
            Dim risprodutt As CALTEVEX.COM.dati.tgSistema = Nothing
            Dim sessNew As DevExpress.Xpo.Session = Nothing
            ' Uses the same session handling as the other handlers: a separate Session when
            ' DataSession is a NestedUnitOfWork, otherwise DataSession.
            If DataSession.GetType Is GetType(DevExpress.Xpo.NestedUnitOfWork) Then
                sessNew = New DevExpress.Xpo.Session()
                risprodutt = New CALTEVEX.COM.dati.tgSistema(sessNew)
            Else
                risprodutt = New CALTEVEX.COM.dati.tgSistema(DataSession)
            End If

            risprodutt.descrizione = e.DisplayValue.ToString

            Using fr As New SystemEditForm(risprodutt, Nothing)

                If fr.ShowDialog = Windows.Forms.DialogResult.OK Then

                    Try
                        risprodutt.Save()
                        If sessNew IsNot Nothing Then
                            Dim objSave As CALTEVEX.COM.dati.tgSistema = DataSession.GetObjectByKey(Of CALTEVEX.COM.dati.tgSistema)(risprodutt.gid)
                            ' The tgSistema entity is added to the Categories collection and shown
                            ' in CategoryLookup. The object from DataSession is the one assigned
                            ' to _article.
                            Categories().Add(objSave)
                            Categories().Reload()
                            Me.CategoryLookup().Text = CType(objSave, CALTEVEX.COM.dati.BASE_ALL_DESC).descrizione
                            _article.tgSistema = objSave
                        Else
                            Categories().Add(risprodutt)
                            Categories().Reload()
                            Me.CategoryLookup().Text = CType(risprodutt, CALTEVEX.COM.dati.BASE_ALL_DESC).descrizione
                            _article.tgSistema = risprodutt
                        End If

                        ' The flag is set only after save and assignment complete.
                        _canEditTitle = True

                    Catch ex As Exception

                        Dim sh As New ErrorReporter(ResourceStringResolver.GetString(358733807), ex, ResourceStringResolver.GetString(358634157))
                        sh.ShowErrorDialog(True)

                    End Try


                End If

            End Using


        End If

    End Sub

    ''' <summary>
    ''' Handles new text in the taglia lookup. It has two guards that must pass before the user is
    ''' asked to confirm.
    ''' </summary>
    Private Sub HandleNewTaglia(a As Object, e As DevExpress.XtraEditors.Controls.ProcessNewValueEventArgs)
        If e.DisplayValue.ToString = String.Empty Then Exit Sub

        ' Without feature 16, the size count is capped. With 4 existing sizes a fifth can still be
        ' created, and at 5 or more the handler shows a message and exits.
        If Not LicenseManager.HasFeature16() Then
            If TagliaService.CountSizes() >= 5 Then
                DevExpress.XtraEditors.XtraMessageBox.Show(ResourceStringResolver.GetString(358804507), ResourceStringResolver.GetString(358804654), MessageBoxButtons.OK, MessageBoxIcon.Information)
                Exit Sub
            End If
        End If

        ' A value must already be selected in CategoryLookup; both Nothing and DBNull count as
        ' empty. The license check runs first, so its message takes precedence over this one.
        If Me.CategoryLookup().EditValue Is Nothing OrElse Me.CategoryLookup().EditValue Is DBNull.Value Then
            DevExpress.XtraEditors.XtraMessageBox.Show(ResourceStringResolver.GetString(358804413), ResourceStringResolver.GetString(358804363), MessageBoxButtons.OK, MessageBoxIcon.Information)
            Exit Sub
        End If

        If DevExpress.XtraEditors.XtraMessageBox.Show(String.Format(ResourceStringResolver.GetString(358804436), e.DisplayValue.ToString), ResourceStringResolver.GetString(358804247), MessageBoxButtons.YesNo, MessageBoxIcon.Question) _
            = Windows.Forms.DialogResult.Yes Then
            Dim risprodutt As CALTEVEX.COM.dati.taglia = Nothing
            Dim sessNew As DevExpress.Xpo.Session = Nothing
            ' The session choice matches the other handlers, with the saved object reloaded by gid
            ' in the NestedUnitOfWork case.
            If DataSession.GetType Is GetType(DevExpress.Xpo.NestedUnitOfWork) Then
                sessNew = New DevExpress.Xpo.Session()
                risprodutt = New CALTEVEX.COM.dati.taglia(sessNew)
            Else
                risprodutt = New CALTEVEX.COM.dati.taglia(DataSession)
            End If

            risprodutt.descrizione = e.DisplayValue.ToString

            ' SizeEditForm takes a third argument, passed as Nothing here.
            Using fr As New SizeEditForm(risprodutt, Nothing, Nothing)

                If fr.ShowDialog = Windows.Forms.DialogResult.OK Then

                    Try
                        risprodutt.Save()
                        If sessNew IsNot Nothing Then
                            Dim objSave As CALTEVEX.COM.dati.taglia = DataSession.GetObjectByKey(Of CALTEVEX.COM.dati.taglia)(risprodutt.gid)
                            ' The new taglia goes into the Regions collection and is shown in
                            ' RegionLookup before being assigned to _article.
                            Regions().Add(objSave)
                            Regions().Reload()
                            Me.RegionLookup().Text = CType(objSave, CALTEVEX.COM.dati.BASE_ALL_DESC).descrizione
                            _article.taglia = objSave
                        Else
                            Regions().Add(risprodutt)
                            Regions().Reload()
                            Me.RegionLookup().Text = CType(risprodutt, CALTEVEX.COM.dati.BASE_ALL_DESC).descrizione
                            _article.taglia = risprodutt
                        End If

                        ' The flag is set only when save and assignment succeed.
                        _canEditDescription = True

                    Catch ex As Exception

                        Dim sh As New ErrorReporter(ResourceStringResolver.GetString(358733807), ex, ResourceStringResolver.GetString(358634157))
                        sh.ShowErrorDialog(True)

                    End Try


                End If

            End Using

        End If

    End Sub

    ''' <summary>
    ''' Handles new text in the colore lookup with no extra guards. Empty text exits without
    ''' changes.
    ''' </summary>
    Private Sub HandleNewColore(a As Object, e As DevExpress.XtraEditors.Controls.ProcessNewValueEventArgs)
        If e.DisplayValue.ToString = String.Empty Then Exit Sub

        If DevExpress.XtraEditors.XtraMessageBox.Show(String.Format(ResourceStringResolver.GetString(358804234), e.DisplayValue.ToString), ResourceStringResolver.GetString(358804146), MessageBoxButtons.YesNo, MessageBoxIcon.Question) _
            = Windows.Forms.DialogResult.Yes Then
            Dim risColore As CALTEVEX.COM.dati.colore = Nothing
            Dim sessNew As DevExpress.Xpo.Session = Nothing
            ' A separate Session is used when DataSession is a NestedUnitOfWork, and the saved
            ' colore is then reloaded from DataSession by gid.
            If DataSession.GetType Is GetType(DevExpress.Xpo.NestedUnitOfWork) Then
                sessNew = New DevExpress.Xpo.Session()
                risColore = New CALTEVEX.COM.dati.colore(sessNew)
            Else
                risColore = New CALTEVEX.COM.dati.colore(DataSession)
            End If

            risColore.descrizione = e.DisplayValue.ToString

            Using fr As New ColoreEditor(risColore, Nothing)

                If fr.ShowDialog = Windows.Forms.DialogResult.OK Then

                    Try
                        risColore.Save()
                        If sessNew IsNot Nothing Then
                            Dim objSave As CALTEVEX.COM.dati.colore = DataSession.GetObjectByKey(Of CALTEVEX.COM.dati.colore)(risColore.gid)
                            ' The colore goes into the Cities collection and its description into
                            ' CountryLookup.
                            Cities().Add(objSave)
                            Cities().Reload()
                            Me.CountryLookup().Text = CType(objSave, CALTEVEX.COM.dati.BASE_ALL_DESC).descrizione
                            _article.colore = objSave
                            ' _canEditColor is set separately in each branch, after the assignment
                            ' to _article. An exception in either branch leaves it unchanged.
                            _canEditColor = True
                        Else
                            Cities().Add(risColore)
                            Cities().Reload()
                            Me.CountryLookup().Text = CType(risColore, CALTEVEX.COM.dati.BASE_ALL_DESC).descrizione
                            _article.colore = risColore
                            _canEditColor = True
                        End If

                    Catch ex As Exception

                        Dim reporter As New ErrorReporter(ResourceStringResolver.GetString(358733807), ex, ResourceStringResolver.GetString(358634157))
                        reporter.ShowErrorDialog(True)

                    End Try

                End If

            End Using
        End If
    End Sub

    ''' <summary>
    ''' Handles new text in the stagione lookup using the same confirm, create, edit, save, reload
    ''' and assign path, with no extra guards.
    ''' </summary>
    Private Sub HandleNewStagione(a As Object, e As DevExpress.XtraEditors.Controls.ProcessNewValueEventArgs)
        If e.DisplayValue.ToString = String.Empty Then Exit Sub

        If DevExpress.XtraEditors.XtraMessageBox.Show(String.Format(ResourceStringResolver.GetString(358804137), e.DisplayValue.ToString), ResourceStringResolver.GetString(358804189), MessageBoxButtons.YesNo, MessageBoxIcon.Question) _
            = Windows.Forms.DialogResult.Yes Then
            Dim risStagione As CALTEVEX.COM.dati.stagione = Nothing
            Dim sessNew As DevExpress.Xpo.Session = Nothing
            ' A NestedUnitOfWork DataSession gets a separate Session, followed by a reload by gid
            ' after saving.
            If DataSession.GetType Is GetType(DevExpress.Xpo.NestedUnitOfWork) Then
                sessNew = New DevExpress.Xpo.Session()
                risStagione = New CALTEVEX.COM.dati.stagione(sessNew)
            Else
                risStagione = New CALTEVEX.COM.dati.stagione(DataSession)
            End If

            risStagione.descrizione = e.DisplayValue.ToString

            Using fr As New SeasonForm(risStagione, Nothing)

                If fr.ShowDialog = Windows.Forms.DialogResult.OK Then

                    Try
                        risStagione.Save()
                        If sessNew IsNot Nothing Then
                            Dim objSave As CALTEVEX.COM.dati.stagione = DataSession.GetObjectByKey(Of CALTEVEX.COM.dati.stagione)(risStagione.gid)
                            ' The stagione goes into the States collection and its description
                            ' into StateLookup before being assigned to _article.
                            States().Add(objSave)
                            States().Reload()
                            Me.StateLookup().Text = CType(objSave, CALTEVEX.COM.dati.BASE_ALL_DESC).descrizione
                            _article.stagione = objSave
                        Else
                            States().Add(risStagione)
                            States().Reload()
                            Me.StateLookup().Text = CType(risStagione, CALTEVEX.COM.dati.BASE_ALL_DESC).descrizione
                            _article.stagione = risStagione
                        End If

                        ' The flag is set only after save and assignment finish without an
                        ' exception.
                        _canEditBarcode = True

                    Catch ex As Exception

                        Dim reporter As New ErrorReporter(ResourceStringResolver.GetString(358733807), ex, ResourceStringResolver.GetString(358634157))
                        reporter.ShowErrorDialog(True)

                    End Try


                End If

            End Using


        End If
    End Sub

End Class
