' Holds the stock, coding, pricing, label-printing and web-publishing rules for articles as shared
' helpers on one class, working on XPO sessions and persisted settings. Stock changes go through
' ApplyStockMovement into RecordStockMovement, which reloads the article, updates average cost on
' loads, runs parameterised SQL, logs the movement, then fans out to linked articles or refreshes
' the combos that contain the article. Combo articles of kind COMBO_SCARICO_IMMEDIATO get their
' stock from their children through GetAvailableComboQuantity and RecalculateComboStock. New codes
' are built from a prefix plus the highest existing numeric suffix, deleted articles included.
' SynchronizeArticleToWeb validates an article, publishes each related record that has no rid yet,
' sends the article, and writes the returned ids back through a separate unit of work.
Imports DevExpress.Xpo
Imports DevExpress.Data.Filtering
Imports DevExpress.XtraEditors
Imports CALTEVEX.COM.dati
Imports Newtonsoft.Json

Partial Public NotInheritable Class ArticleStock

    ''' <summary>
    ''' Builds a new array of ten resolved article codes on every call. Every stock, criteria and
    ''' discount check here uses this list, so adding or removing a code changes all of them
    ''' together.
    ''' </summary>
    Friend Shared Function ExcludedCodes() As String()
        Return New String() {
            ResourceStringResolver.GetString(358641354),
            ResourceStringResolver.GetString(358641208),
            ResourceStringResolver.GetString(358637885),
            ResourceStringResolver.GetString(358641174),
            ResourceStringResolver.GetString(358641156),
            ResourceStringResolver.GetString(358641266),
            ResourceStringResolver.GetString(358641248),
            ResourceStringResolver.GetString(358641246),
            ResourceStringResolver.GetString(358641228),
            ResourceStringResolver.GetString(358641082)}
    End Function

    ''' <summary>
    ''' Matches by exact string equality against ExcludedCodes, so a code that differs only in case
    ''' or spacing counts as not excluded.
    ''' </summary>
    Friend Shared Function IsExcludedCode(ByVal idArticolo As String) As Boolean
        If ExcludedCodes().Contains(idArticolo) Then
            Return True
        End If

        Return False
    End Function

    ''' <summary>
    ''' Returns True only for codes in ExcludedCodes, except the second entry of that list, which
    ''' returns False. Any code outside the list returns False.
    ''' </summary>
    Friend Shared Function IsStockTracked(ByVal idArticolo As String) As Boolean
        If ExcludedCodes().Contains(idArticolo) Then
            If idArticolo = ResourceStringResolver.GetString(358641208) Then
                Return False
            End If
            Return True
        End If
        Return False
    End Function

#Region "criteriaOperator"

    ''' <summary>
    ''' Wraps an IN test on the property named by the resolved string in a NOT. The other criteria
    ''' builders AND it in, so excluded codes never appear in their results.
    ''' </summary>
    Friend Shared Function ExcludedCodesCriteria() As CriteriaOperator
        Return New UnaryOperator(UnaryOperatorType.Not, New InOperator(ResourceStringResolver.GetString(358619109), ExcludedCodes()))
    End Function

    ''' <summary>
    ''' ANDs the exclusion filter with one property equal to True and another equal to False. The
    ''' False test on the same property also appears in the next three builders.
    ''' </summary>
    Friend Shared Function StockableArticleCriteria() As CriteriaOperator
        Return GroupOperator.Combine(GroupOperatorType.And, _
               ExcludedCodesCriteria(), _
               New BinaryOperator(ResourceStringResolver.GetString(358641064), True), _
               New BinaryOperator(ResourceStringResolver.GetString(358641025), False))
    End Function

    ''' <summary>
    ''' Keeps articles outside the exclusion list where either the flag property is False or a
    ''' numeric property is above 0. A row with the flag True and a value of 0 is filtered out.
    ''' </summary>
    Friend Shared Function ExcludedOrNotSoldCriteria() As CriteriaOperator
        Return GroupOperator.Combine(GroupOperatorType.And, _
               ExcludedCodesCriteria(), _
               GroupOperator.Combine(GroupOperatorType.Or, _
                   New BinaryOperator(ResourceStringResolver.GetString(358641025), False), _
                   New BinaryOperator(ResourceStringResolver.GetString(358641145), 0, BinaryOperatorType.Greater)))
    End Function

    ''' <summary>
    ''' The equality test compares the resolved property with the literal 3. It sits alongside the
    ''' same exclusion and flag-False conditions as the other builders.
    ''' </summary>
    Friend Shared Function ActiveWithQuantityCriteria() As CriteriaOperator
        Return GroupOperator.Combine(GroupOperatorType.And, _
               ExcludedCodesCriteria(), _
               New BinaryOperator(ResourceStringResolver.GetString(358641128), 3), _
               New BinaryOperator(ResourceStringResolver.GetString(358641025), False))
    End Function

    ''' <summary>
    ''' Same frame as ActiveWithQuantityCriteria, but the third condition is a strict
    ''' greater-than-zero test on another property, so rows with 0 or a negative value are left out.
    ''' </summary>
    Friend Shared Function ReorderableCriteria() As CriteriaOperator
        Return GroupOperator.Combine(GroupOperatorType.And, _
               ExcludedCodesCriteria(), _
               New BinaryOperator(ResourceStringResolver.GetString(358641025), False), _
               New BinaryOperator(ResourceStringResolver.GetString(358641119), 0, BinaryOperatorType.Greater))
    End Function

    ''' <summary>
    ''' Parses the resolved criteria text on every call. CriteriaOperator.Parse throws on malformed
    ''' text, and the exception reaches the caller because nothing here catches it.
    ''' </summary>
    Friend Shared Function ParsedCustomCriteria() As CriteriaOperator
        Dim customCriteria As CriteriaOperator = CriteriaOperator.Parse(ResourceStringResolver.GetString(358641090))
        Return GroupOperator.Combine(GroupOperatorType.And, _
               ExcludedCodesCriteria(), _
               New BinaryOperator(ResourceStringResolver.GetString(358641025), False), _
               customCriteria)
    End Function

#End Region

    ''' <summary>
    ''' Repeats the opening guards of RecordStockMovement so callers can ask in advance whether a
    ''' movement would be ignored. Keep both in step when the rules change.
    ''' </summary>
    Public Shared Function ShouldSkipStockMovement(ByVal art As articolo) As Boolean
        If IsExcludedCode(art.idArticolo) Then Return True

        ' An article that does not move stock is still handled when it is a COMBO or
        ' COMBO_SCARICO_IMMEDIATO, because combos pass their movements on to their linked
        ' articles.
        If Not art.movimentaMagazzino Then
            If Not (art.tipo = ArticleKind.COMBO_SCARICO_IMMEDIATO Or art.tipo = ArticleKind.COMBO) Then
                Return True
            End If
        End If

        Return False
    End Function

#Region "Gestione Codici A Barre"

    ''' <summary>
    ''' Reads the stored label count through DNSettings under the same key and section that
    ''' SetDefaultLabelCount writes.
    ''' </summary>
    Friend Shared Function GetDefaultLabelCount() As Integer
        Dim s1 As DNSettings = SettingsProvider.GetSettings()
        ' Returns 16 when nothing is stored. This setting and the search delay share the same
        ' settings section.
        Dim ris As Integer = s1.getValue(ResourceStringResolver.GetString(358640931), 16, ResourceStringResolver.GetString(358640926))
        s1 = Nothing
        Return ris
    End Function
    ''' <summary>
    ''' Stores the count as a string with no range check, so zero or negative values are written as
    ''' given.
    ''' </summary>
    Friend Shared Sub SetDefaultLabelCount(ByVal idx As Integer)

        Dim s1 As DNSettings = SettingsProvider.GetSettings()
        s1.setValue(ResourceStringResolver.GetString(358640931), CStr(idx), ResourceStringResolver.GetString(358640926))
        s1 = Nothing

    End Sub

    ''' <summary>
    ''' The stored boolean under the resolved key defaults to True when nothing has been saved yet.
    ''' </summary>
    Friend Shared Function GetFlagSetting() As Boolean
        Dim key As String = ResourceStringResolver.GetString(358640897)
        Dim ris As Boolean = True
        Return ValueStore.LoadBool(key, ris)
    End Function
    Friend Shared Sub SetFlagSetting(ByVal value As Boolean)
        ValueStore.SaveBool(ResourceStringResolver.GetString(358640897), value)
    End Sub

    ''' <summary>
    ''' Uses the same settings section as the label count. The key differs, so the two values never
    ''' overwrite each other.
    ''' </summary>
    Friend Shared Function GetSearchDelaySetting() As Integer
        Dim s1 As DNSettings = SettingsProvider.GetSettings()
        Dim ris As Integer = s1.getValue(ResourceStringResolver.GetString(358641016), 15, ResourceStringResolver.GetString(358640926))
        s1 = Nothing
        Return ris

    End Function
    Friend Shared Sub SetSearchDelaySetting(ByVal nGiorni As Integer)
        ' Out-of-range values are replaced by 15, the same value GetSearchDelaySetting returns when
        ' nothing is stored.
        If Not DateFormatter.IsBetween(nGiorni, 0, 25) Then
            nGiorni = 15
        End If
        Dim s1 As DNSettings = SettingsProvider.GetSettings()
        s1.setValue(ResourceStringResolver.GetString(358641016), CStr(nGiorni), ResourceStringResolver.GetString(358640926))
        s1 = Nothing
    End Sub

    ''' <summary>
    ''' In StockMode.Standard the digit count is fixed at 5 and any stored value is ignored. In
    ''' other modes the stored short is used, with 5 as the default. Code generation calls this
    ''' several times per code, so all calls must see the same mode.
    ''' </summary>
    Friend Shared Function GetCodeDigits() As Short
        If GetStockMode() = StockMode.Standard Then
            Return 5
        End If
        Dim ris As Short = 5
        Return ValueStore.LoadShort(ResourceStringResolver.GetString(358640982), ris)
    End Function
    ''' <summary>
    ''' Saves the width without checking it. The width only takes effect when GetStockMode is not
    ''' Standard.
    ''' </summary>
    Friend Shared Sub SetCodeDigits(ByVal Larghezza As Short)

        ValueStore.SaveShort(ResourceStringResolver.GetString(358640982), Larghezza)
    End Sub

    ''' <summary>
    ''' Clamps on read: a stored value outside 2 to 5 falls back to 2. For example, a stored 7 or 1
    ''' yields 2, and a stored 4 yields 4.
    ''' </summary>
    Friend Shared Function GetCategoryCodeLengthSetting() As Short
        Dim ris As Short = 2

        Dim valueFromDB As Short = ValueStore.LoadShort(ResourceStringResolver.GetString(358640960), ris)
        ' The range check runs on the loaded value, so a bad value saved through
        ' SetCategoryCodeLengthSetting is still corrected here.
        If valueFromDB < 2 OrElse valueFromDB > 5 Then
            Return 2
        Else
            Return valueFromDB
        End If

    End Function
    ''' <summary>
    ''' Writes the value as given; the range rule is applied only by the getter.
    ''' </summary>
    Friend Shared Sub SetCategoryCodeLengthSetting(ByVal LunghezzaCodice As Short)

        ValueStore.SaveShort(ResourceStringResolver.GetString(358640960), LunghezzaCodice)

    End Sub

    ''' <summary>
    ''' The stored string is returned when present; otherwise the resolved default is returned.
    ''' GenerateNextCode uses this value as its code prefix.
    ''' </summary>
    Friend Shared Function GetCodeSeparator() As String
        Dim ris As String = ResourceStringResolver.GetString(358631931)

        Return ValueStore.LoadString(ResourceStringResolver.GetString(358640807), ris)

    End Function
    Friend Shared Sub SetCodeSeparator(ByVal prefisso As String)

        ValueStore.SaveString(ResourceStringResolver.GetString(358640807), prefisso)

    End Sub

    ''' <summary>
    ''' The default of -1 marks the setting as never saved, which sets it apart from any real choice
    ''' of 0 or more.
    ''' </summary>
    Friend Shared Function GetQuantityDecimalsSetting() As Short
        Dim ris As Short = -1

        Return ValueStore.LoadShort(ResourceStringResolver.GetString(358640787), ris)

    End Function
    Friend Shared Sub SetQuantityDecimalsSetting(ByVal tipoCod As Short)

        ValueStore.SaveShort(ResourceStringResolver.GetString(358640787), tipoCod)

    End Sub

    ''' <summary>
    ''' Returns a raw Short whose default 0 matches StockBlockMode.NESSUNA; callers compare it
    ''' against that enum.
    ''' </summary>
    Friend Shared Function GetStockBlockMode() As Short
        Dim ris As Short = 0

        Return ValueStore.LoadShort(ResourceStringResolver.GetString(358640769), ris)

    End Function
    Friend Shared Sub SetStockBlockMode(ByVal tipoCod As Short)

        ValueStore.SaveShort(ResourceStringResolver.GetString(358640769), tipoCod)

    End Sub

    ''' <summary>
    ''' Defaults to False when the key has never been saved.
    ''' </summary>
    Friend Shared Function GetShowDiscountsSetting() As Boolean

        Dim ris As Boolean = False

        Return ValueStore.LoadBool(ResourceStringResolver.GetString(358640866), ris)

    End Function
    Friend Shared Sub SetShowDiscountsSetting(ByVal value As Boolean)

        ValueStore.SaveBool(ResourceStringResolver.GetString(358640866), value)

    End Sub

    ''' <summary>
    ''' Defaults to False when the key has never been saved. Public, unlike most other setting
    ''' accessors here.
    ''' </summary>
    Public Shared Function GetPrintBarcodesSetting() As Boolean

        Dim ris As Boolean = False

        Return ValueStore.LoadBool(ResourceStringResolver.GetString(358640861), ris)

    End Function
    Public Shared Sub SetPrintBarcodesSetting(ByVal value As Boolean)

        ValueStore.SaveBool(ResourceStringResolver.GetString(358640861), value)

    End Sub

    ''' <summary>
    ''' Looks up the barcode row first, then loads the article by the gid of its linked article.
    ''' Returns Nothing when the barcode is unknown. Unlike BarcodeExists, no selectDeleted flag is
    ''' passed, so deleted barcode rows are not matched here.
    ''' </summary>
    Friend Shared Function FindArticleByBarcode(ByVal ABarre As String, ByVal session As Session) As articolo
        Dim cABarre As CodiciABarre = session.FindObject(Of CodiciABarre)(CriteriaOperator.Parse(ResourceStringResolver.GetString(358640843), ABarre))
        If cABarre IsNot Nothing Then
            Return session.GetObjectByKey(Of articolo)(cABarre.idArticolo.gid)
        End If
        Return Nothing
    End Function

#End Region

    ''' <summary>
    ''' Counts the articles matching the criteria through a temporary XPCollection. The Finally
    ''' block disposes the collection even when counting throws.
    ''' </summary>
    Friend Shared Function CountArticles(ByVal criteria As CriteriaOperator, ByVal session As Session) As Integer
        Dim cnt As Integer
        Dim xpc As New XPCollection(Of articolo)(session, criteria)
        Try
            cnt = xpc.Count
        Finally
            xpc.Dispose()
        End Try
        Return cnt
    End Function

    ''' <summary>
    ''' Turns a target quantity into one movement of the difference. For example, esistenza 10 and
    ''' qta 7 give delta 3, an unload of 3. Esistenza 4 and qta 7 give delta -3, a load of 3. When
    ''' delta is 0, no movement and no log entry are made.
    ''' </summary>
    Friend Shared Sub AdjustStock(ByVal art As articolo, ByVal qta As Decimal, ByVal logRifNote As String)

        Dim delta As Decimal = art.esistenza - qta
        ' The Case Is > 0 branch passes isStorno False (unload). The Case Is < 0 branch negates
        ' delta so the quantity passed on stays positive and uses isStorno True (load).
        Select Case delta
            Case Is > 0
                ApplyStockMovement(art, delta, False, logRifNote)

            Case Is < 0
                ApplyStockMovement(art, -delta, True, logRifNote)
            Case 0

        End Select

    End Sub

    ''' <summary>
    ''' Load entry point: isStorno True means the quantity is added back rather than removed.
    ''' </summary>
    Friend Shared Sub AddStockMovement(ByVal art As articolo, ByVal qta As Decimal, ByVal logRifNote As String)
        ApplyStockMovement(art, qta, True, logRifNote)
    End Sub
    ''' <summary>
    ''' Unload entry point: isStorno False.
    ''' </summary>
    Friend Shared Sub RemoveStockMovement(ByVal art As articolo, ByVal qta As Decimal, ByVal logRifNote As String)
        ApplyStockMovement(art, qta, False, logRifNote)
    End Sub
    ''' <summary>
    ''' Passes isModificaData False and no log date, so every movement made through this path goes
    ''' through RecordStockMovement with those defaults. UpdateLinkedStock also calls this for
    ''' non-expiring linked articles, so the movement can recurse through nested combos.
    ''' </summary>
    Friend Shared Sub ApplyStockMovement(ByVal art As articolo, ByVal qta As Decimal, ByVal isStorno As Boolean, ByVal logRifNote As String)
        RecordStockMovement(art, qta, isStorno, False, logRifNote, Nothing)
    End Sub

    ''' <summary>Incrementa una qta di <b>scarico</b> o di <b>carico</b> di un articolo, aggiornando i lotti o gli articoli collegati.</summary>
    ''' <param name="qta">la qta dell'articolo da caricare o scaricare (sempre positiva)</param>
    ''' <param name="isStorno">Indica se la qta deve essere ricaricata invece che scaricata</param>
    Friend Shared Sub RecordStockMovement(ByVal art As articolo, ByVal qta As Decimal, ByVal isStorno As Boolean, _
       ByVal isModificaData As Boolean, ByVal logRifNote As String, ByVal logData As DateTime?)

        ' A null article or an excluded code is ignored without error. The guards below match
        ' ShouldSkipStockMovement.
        If art Is Nothing Then Return
        If IsExcludedCode(art.idArticolo) Then Return

        If Not art.movimentaMagazzino Then
            If Not (art.tipo = ArticleKind.COMBO_SCARICO_IMMEDIATO Or art.tipo = ArticleKind.COMBO) Then

                Return
            End If
        End If

        ' The reload makes esistenza current before UpdateAverageCost reads it. This matters
        ' because the average-cost formula must see the stock level from before the load SQL runs.
        art.Session.Reload(art)

        ' On loads the average cost is updated first, then the SQL runs with the quantity and gid
        ' as named parameters, and then the movement is logged. Failures in the cost update are
        ' reported and do not stop the load.
        If isStorno Then
            Try
                ' Runs before ExecuteNonQuery on purpose. The weighted average needs the stock
                ' from before the load; run afterwards, the quantity would be counted twice.
                UpdateAverageCost(art, qta)
            Catch ex As Exception
                Dim reporter As New ErrorReporter(ResourceStringResolver.GetString(358640676), ex, ResourceStringResolver.GetString(358640681))
                reporter.SendReport()
            End Try

            Dim sql As String = ResourceStringResolver.GetString(358640748)
            art.Session.ExecuteNonQuery(sql, _
                New String() {ResourceStringResolver.GetString(358640615), ResourceStringResolver.GetString(358640618)}, _
                New Object() {qta, art.gid})

            MovementWriter.RecordMovement(ResourceStringResolver.GetString(358640600), qta, logRifNote, art, Nothing)

            ' On loads, a COMBO passes segno False to its linked articles and a
            ' COMBO_SCARICO_IMMEDIATO passes True. An ordinary article instead refreshes every
            ' immediate combo that contains it, so their derived stock follows the new level.
            If art.tipo = ArticleKind.COMBO Then
                UpdateLinkedStock(art, qta, logRifNote, False)
            ElseIf art.tipo = ArticleKind.COMBO_SCARICO_IMMEDIATO Then
                UpdateLinkedStock(art, qta, logRifNote, True)
            Else
                RefreshParentCombos(art)
            End If
        Else  'scarico
            ' Unloading an immediate combo runs no SQL on the combo itself. Only the linked
            ' articles are moved, and the combo's stock is then derived again from them.
            If art.tipo = ArticleKind.COMBO_SCARICO_IMMEDIATO Then
                UpdateLinkedStock(art, qta, logRifNote, False)
                RecalculateComboStock(art)
            Else
                ' Ordinary unload: the SQL runs with the same parameter names as the load branch.
                ' Every combo that contains this article is refreshed afterwards.
                Dim sql As String = ResourceStringResolver.GetString(358640576)
                art.Session.ExecuteNonQuery(sql, _
                    New String() {ResourceStringResolver.GetString(358640615), ResourceStringResolver.GetString(358640618)}, _
                    New Object() {qta, art.gid})

                MovementWriter.RecordMovement(ResourceStringResolver.GetString(358640473), qta, logRifNote, art, Nothing)

                RefreshParentCombos(art)
            End If

        End If

        ' The change notification and the warehouse link save are each wrapped separately and
        ' their exceptions are discarded. A failure in either leaves the stock movement already
        ' applied.
        Try
            PlaceholderType2.ObjChanged(art.Session, art.gid, rTblQ.eTABELLA.articoli)
        Catch ex As Exception

        End Try

        Try
            ArticleWarehouseService.SaveWarehouseLink(art)
        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' Moves every linked article by the parent movement times the link quantity. For example, qta
    ''' 2 with a link qta of 3 moves 6 units. segno is passed on unchanged to lot changes and to
    ''' ApplyStockMovement.
    ''' </summary>
    Private Shared Sub UpdateLinkedStock(ByVal art As articolo, ByVal qta As Decimal, ByVal logRifNote As String, ByVal segno As Boolean)

        For Each allLetti As articoliCollegati In art.collegati
            ' idDipart holds the parent article's tipo value and is only used in log and dialog
            ' text.
            Dim idDipart As Short = allLetti.articolo.tipo
            If allLetti.collegato.scade Then
                ' Only lots with stock above zero are candidates. When exactly one exists it is
                ' used without asking; zero or several lots open the picker dialog.
                Dim xpcLotti = From Row In allLetti.collegato.lotti.AsEnumerable() _
                               Where Row.esistenza > 0 _
                               Select Row
                If xpcLotti.Count = 1 Then
                    LotStockService.ApplyStockChange(xpcLotti(0), qta * allLetti.qta, segno, String.Format(ResourceStringResolver.GetString(358640449), logRifNote, idDipart), Nothing)
                Else

                    Dim frm As New ArticleLotPicker(ResourceStringResolver.GetString(358640262) & CStr(idDipart))
                    Try
                        frm.SetArticle(allLetti.collegato)

                        ' Cancelling the dialog moves nothing for this linked article. The loop
                        ' then goes on to the next link.
                        If frm.ShowDialog(Startup.GetMainForm()) = DialogResult.OK Then
                            ' When OK is pressed with no lot chosen, a warning is shown and the
                            ' movement is only logged against the linked article, with no lot
                            ' change.
                            If frm.GetSelectedLot() Is Nothing Then
                                XtraMessageBox.Show(String.Format(ResourceStringResolver.GetString(358640374), allLetti.collegato.idArticolo, allLetti.collegato.descrizione), ResourceStringResolver.GetString(358640165), MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                                MovementWriter.RecordMovement(ResourceStringResolver.GetString(358640141), qta * allLetti.qta, String.Format(ResourceStringResolver.GetString(358640245), logRifNote, idDipart), allLetti.collegato, Nothing)
                            Else

                                ' The chosen lot is loaded again by gid into the parent's session,
                                ' so the change is made on an object of that session rather than
                                ' on the dialog's copy.
                                Dim lCarico As lotto = art.Session.GetObjectByKey(Of lotto)(frm.GetSelectedLot().gid)
                                LotStockService.ApplyStockChange(lCarico, qta * allLetti.qta, segno, String.Format(ResourceStringResolver.GetString(358640209), logRifNote, idDipart), Nothing)
                            End If
                        End If
                    Finally
                        frm.Dispose()
                    End Try

                End If
            Else
                'non scade, non ho lotti
                ApplyStockMovement(allLetti.collegato, qta * allLetti.qta, segno, String.Format(ResourceStringResolver.GetString(358640022), logRifNote, idDipart))

                ' The warehouse link is saved for the parent article once per non-expiring child,
                ' not for the child.
                ArticleWarehouseService.SaveWarehouseLink(art)
            End If
            ' Reloading the child after each step keeps later reads of its stock current within
            ' the same session.
            art.Session.Reload(allLetti.collegato)
        Next

        ' After all children have moved, an immediate combo derives its own stock again.
        If art.tipo = ArticleKind.COMBO_SCARICO_IMMEDIATO Then
            RecalculateComboStock(art)
        End If

    End Sub

    ''' <summary>
    ''' Loads the link rows selected by the resolved criteria with art as its parameter, and
    ''' recalculates the parent of each whose kind is COMBO_SCARICO_IMMEDIATO. Other parent kinds
    ''' are left alone.
    ''' </summary>
    Private Shared Sub RefreshParentCombos(ByVal art As articolo)
        Dim xpc As New XPCollection(Of articoliCollegati)(art.Session)
        Try
            xpc.Criteria = CriteriaOperator.Parse(ResourceStringResolver.GetString(358640101), art)
            For Each link As articoliCollegati In xpc
                If link.articolo.tipo = ArticleKind.COMBO_SCARICO_IMMEDIATO Then
                    RecalculateComboStock(link.articolo)
                End If
            Next
        Finally
            xpc.Dispose()
        End Try
    End Sub

    ''' <summary>
    ''' For an immediate combo, returns how many whole sets the children's stock supports: the
    ''' smallest of child esistenza divided by link qta. For example, child A with 10 at qta 2 gives
    ''' 5 and child B with 9 at qta 3 gives 3, so the result is 3. Results can be fractional, such
    ''' as 7 over 2 giving 3.5.
    ''' </summary>
    Friend Shared Function GetAvailableComboQuantity(ByVal art As articolo) As Decimal
        Dim ris As Decimal

        If art.tipo = ArticleKind.COMBO_SCARICO_IMMEDIATO Then
            ' Starts from Decimal.MaxValue so the first child always lowers it.
            ris = New Decimal(-1, -1, -1, False, 0)
            For Each childs As articoliCollegati In art.collegati
                childs.collegato.Reload()
                Dim qtaFigli As Decimal = childs.collegato.esistenza / childs.qta
                ris = Math.Min(ris, qtaFigli)
            Next
            ' If no child lowered the start value, as with no linked articles, the function
            ' returns zero instead of the maximum.
            If ris < New Decimal(-1, -1, -1, False, 0) Then Return ris

            Return Decimal.Zero
        End If

        ' Articles that are not immediate combos report their own esistenza when they move stock,
        ' and zero when they do not.
        If art.movimentaMagazzino Then
            Return art.esistenza
        End If

        Return Decimal.Zero
    End Function

    ''' <summary>
    ''' Recalculates every article of kind COMBO_SCARICO_IMMEDIATO in the session, one by one.
    ''' </summary>
    Friend Shared Sub RefreshImmediateComboStock(ByVal session As Session)
        Dim xpc As New XPCollection(Of articolo)(session, CriteriaOperator.Parse(ResourceStringResolver.GetString(358640083), ArticleKind.COMBO_SCARICO_IMMEDIATO))
        Try
            For Each art As articolo In xpc
                RecalculateComboStock(art)
            Next
        Finally
            xpc.Dispose()
        End Try
    End Sub

    ''' <summary>
    ''' Writes only when the stored esistenza differs from the derived quantity. Carico, scarico and
    ''' giacenza are cleared first, and carico is then set to the available amount, so carico is the
    ''' only nonzero component afterwards. Example: derived 3 gives carico 3, scarico 0, giacenza 0.
    ''' </summary>
    Friend Shared Sub RecalculateComboStock(ByVal art As articolo)
        If art.tipo = ArticleKind.COMBO_SCARICO_IMMEDIATO Then
            ' The reload before GetAvailableComboQuantity makes sure the comparison uses stored
            ' values, not pending edits.
            art.Reload()
            Dim qtaDisponibile As Decimal = GetAvailableComboQuantity(art)
            If art.esistenza <> qtaDisponibile Then
                art.carico = Decimal.Zero
                art.scarico = Decimal.Zero
                art.giacenza = Decimal.Zero
                art.carico = qtaDisponibile
                art.Save()
                art.Reload()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Rebuilds carico and scarico for every article matched by the resolved criteria, using the
    ''' sum of its lots. Giacenza is set to zero. Changes are committed once at the end, so an
    ''' exception partway through commits nothing.
    ''' </summary>
    Friend Shared Sub RecalculateAllStockTotals(ByVal uow As UnitOfWork)
        Dim xpc As New XPCollection(Of articolo)(uow, CriteriaOperator.Parse(ResourceStringResolver.GetString(358640068), True))
        Try
            For Each art As articolo In xpc
                art.carico = Decimal.Zero
                art.scarico = Decimal.Zero
                art.giacenza = Decimal.Zero
                ' Example: lots with carico 5 and 3 and scarico 2 and 1 give the article carico 8
                ' and scarico 3.
                For Each lot As lotto In art.lotti
                    art.carico += lot.carico
                    art.scarico += lot.scarico
                Next
                art.Save()
            Next
            uow.CommitChanges()
        Finally
            xpc.Dispose()
        End Try
    End Sub

    ''' <summary>
    ''' Same rebuild as RecalculateAllStockTotals for one article, looked up again by gid in the
    ''' given session. No commit happens here; the caller's session owns that. A missing article
    ''' only breaks into the debugger in debug mode.
    ''' </summary>
    Friend Shared Sub RecalculateStockTotals(ByVal art As articolo, ByVal session As Session)
        Dim current As articolo = session.GetObjectByKey(Of articolo)(art.gid)
        If current IsNot Nothing Then
            current.carico = Decimal.Zero
            current.scarico = Decimal.Zero
            current.giacenza = Decimal.Zero
            For Each lot As lotto In current.lotti
                current.carico += lot.carico
                current.scarico += lot.scarico
            Next
            current.Save()
        ElseIf AppPaths.IsDebugMode() Then
            Debugger.Break()
        End If
    End Sub

    ''' <summary>
    ''' When the article belongs to a family that is not published as single articles, the update
    ''' carries the family's idWC; otherwise it carries -1.
    ''' </summary>
    Friend Shared Sub PushArticleUpdate(ByVal art As articolo)
        Dim upd As clsS_Articolo_MiniUpdate = Nothing
        If art.famiglia IsNot Nothing AndAlso Not art.famiglia.webArticoliSingoli Then
            upd = New clsS_Articolo_MiniUpdate(art, art.famiglia.idWC)
        Else
            upd = New clsS_Articolo_MiniUpdate(art, -1)
        End If
        upd.aggiorna()
    End Sub

    ''' <summary>
    ''' Applies a signed quantity through SQL with no movement log, no average-cost update and no
    ''' exclusion check; only articles that do not move stock are skipped. For example, qta 4 with
    ''' isCarico False sends -4. isForced is not used.
    ''' </summary>
    Friend Shared Sub AdjustStockQuantity(ByVal art As articolo, ByVal qta As Decimal, ByVal isCarico As Boolean, ByVal isForced As Boolean)
        If art Is Nothing Then Return
        If Not art.movimentaMagazzino Then Return

        Dim delta As Decimal = qta
        If Not isCarico Then
            delta = -qta
        End If
        art.Session.Reload(art)

        Dim sql As String = ResourceStringResolver.GetString(358639926)
        Dim rows As Integer = art.Session.ExecuteNonQuery(sql, _
            New String() {ResourceStringResolver.GetString(358640615), ResourceStringResolver.GetString(358640618)}, _
            New Object() {delta, art.gid})
        ' Exactly one affected row is expected for the gid. Zero or several rows are reported with
        ' the row count, but the change is not undone.
        If rows <> 1 Then
            Dim reporter As New ErrorReporter(ResourceStringResolver.GetString(358639947), Nothing, ResourceStringResolver.GetString(358639760))
            reporter.SetDetails(ResourceStringResolver.GetString(358639852) & CStr(rows))
            reporter.SendReport()
        End If
    End Sub

    ''' <summary>
    ''' Weighted average of the existing value and the incoming load. For example, esistenza 10 at
    ''' average 2 plus a load of 5 at purchase price 3 gives (20 + 15) / 15 ≈ 2.333. With no average
    ''' stored yet, the current purchase price values the existing stock.
    ''' </summary>
    Friend Shared Sub UpdateAverageCost(ByRef art As articolo, ByVal qta As Decimal)
        Dim valoreMagazzino As Decimal = 0
        ' With zero or negative stock, the average simply resets to the current purchase price,
        ' because no prior value exists to weigh against.
        If art.esistenza <= 0 Then
            art.prezzoAcquistoMedio = art.prezzoAcquisto
            art.prezzoAcquistoMedioIvato = PriceMath.AddVatRounded(art.prezzoAcquisto, art.idCodiceIVA.Percentuale)
        Else
            If art.prezzoAcquistoMedio > 0 Then
                valoreMagazzino = art.prezzoAcquistoMedio * art.esistenza
            Else
                valoreMagazzino = art.prezzoAcquisto * art.esistenza
            End If
            Dim valoreCarico As Decimal = qta * art.prezzoAcquisto
            Try
                art.prezzoAcquistoMedio = (valoreMagazzino + valoreCarico) / (qta + art.esistenza)
                art.prezzoAcquistoMedioIvato = PriceMath.AddVatRounded(art.prezzoAcquistoMedio, art.idCodiceIVA.Percentuale)
            Catch ex As Exception
                Dim reporter As New ErrorReporter(ResourceStringResolver.GetString(358640681), ex, ResourceStringResolver.GetString(358634157))
                reporter.SendReport()
                If art.prezzoAcquistoMedio = 0 Then
                    art.prezzoAcquistoMedio = art.prezzoAcquisto
                    Try
                        art.prezzoAcquistoMedioIvato = PriceMath.AddVatRounded(art.prezzoAcquistoMedio, art.idCodiceIVA.Percentuale)
                    Catch ex2 As Exception
                    End Try
                End If
            End Try
        End If
    End Sub

    ''' <summary>
    ''' Uses the stored code separator as the whole prefix, so the next code is that prefix plus the
    ''' next sequence number.
    ''' </summary>
    Public Shared Function GenerateNextCode(ByVal session As Session) As String
        Return GenerateCodeWithPrefix(GetCodeSeparator(), session)
    End Function

    Friend Shared Function GenerateArticleCode(ByVal produttore As produttori, ByVal merceologica As Merceologiche, ByVal session As Session) As String
        ' The code is the producer's codiceAlfa, then the merceologica id formatted to
        ' GetCategoryCodeLengthSetting digits (2 to 5), then a sequence number formatted to
        ' GetCodeDigits digits. The query arguments are the full code length and the prefix.
        Dim formatoMerceologica As String = ResourceStringResolver.GetString(358639838) & CStr(GetCategoryCodeLengthSetting())
        ' The merceologica id is formatted with the resolved format text plus the category length,
        ' so the prefix length depends on that setting.
        Dim codiceMerceologica As String = merceologica.idMerceologica.ToString(formatoMerceologica)
        Dim codePrefix As String = produttore.codiceAlfa & codiceMerceologica
        Dim formatoCodice As String = ResourceStringResolver.GetString(358639838) & CStr(GetCodeDigits())
        ' Only codes of exactly prefix length plus digit count are queried. With a 4-character
        ' prefix and 5 digits, only 9-character codes are considered.
        Dim lunghezza As Integer = codePrefix.Length + GetCodeDigits()

        Dim xpc As New XPCollection(Of articolo)(session, CriteriaOperator.Parse(ResourceStringResolver.GetString(358639814), lunghezza, codePrefix))
        Try
            ' Deleted articles are included so the number of a deleted code is never handed out
            ' again.
            xpc.SelectDeleted = True
            Try
                ' The highest numeric suffix wins. For example, with prefix AB03, the codes
                ' AB0300041 and AB0300007 give 41, and the next code is AB03 followed by 42 in
                ' formatoCodice.
                Dim ultimo As articolo = (From item In xpc.AsEnumerable() _
                                          Select item _
                                          Order By Integer.Parse(item.idArticolo.Substring(codePrefix.Length)) Descending).FirstOrDefault()
                ' With no match the first code is the prefix padded with zeros. For example, AB03
                ' with 5 digits gives AB0300000.
                If ultimo Is Nothing Then
                    Return codePrefix.PadRight(GetCodeDigits() + codePrefix.Length, "0"c)
                End If
                Return codePrefix & (Integer.Parse(ultimo.idArticolo.Substring(codePrefix.Length)) + 1).ToString(formatoCodice)
            Catch ex As Exception
                If AppPaths.IsDebugMode() Then
                    Debugger.Break()
                End If
                Try
                    Dim maxNumero As Integer = 0
                    ' Blank codes and codes of the wrong length are ignored. Each unparsable
                    ' suffix is reported and skipped, and the scan returns the largest valid
                    ' number plus one.
                    For Each item As articolo In xpc
                        If String.IsNullOrWhiteSpace(item.idArticolo) Then
                        ElseIf item.idArticolo.Length = lunghezza Then
                            Try
                                Dim numero As Integer = Integer.Parse(item.idArticolo.Substring(codePrefix.Length))
                                If numero > maxNumero Then
                                    maxNumero = numero
                                End If
                            Catch exNumero As Exception
                                Dim itemReporter As New ErrorReporter(ResourceStringResolver.GetString(358639646), ex, ResourceStringResolver.GetString(358639727))
                                itemReporter.SetDetails(String.Format(ResourceStringResolver.GetString(358651796), codePrefix.Length, codePrefix, xpc.Count, item.idArticolo))
                                itemReporter.SendReport()
                            End Try
                        End If
                    Next
                    Return codePrefix & (maxNumero + 1).ToString(formatoCodice)
                Catch exScan As Exception
                    Dim scanReporter As New ErrorReporter(ResourceStringResolver.GetString(358639646), ex, ResourceStringResolver.GetString(358639727))
                    scanReporter.SetDetails(String.Format(ResourceStringResolver.GetString(358651857), codePrefix.Length, codePrefix, xpc.Count, formatoCodice))
                    scanReporter.SendReport()
                End Try
                ' Reached only when the item scan itself fails. The zero-padded prefix is then
                ' returned, which can equal an existing code.
                Dim finalReporter As New ErrorReporter(ResourceStringResolver.GetString(358651667), ex, ResourceStringResolver.GetString(358639727))
                finalReporter.SetDetails(String.Format(ResourceStringResolver.GetString(358651772), codePrefix.Length, codePrefix, xpc.Count))
                finalReporter.SendReport()
                Return codePrefix.PadRight(GetCodeDigits() + codePrefix.Length, "0"c)
            End Try
        Finally
            xpc.Dispose()
        End Try
    End Function

    ''' <summary>
    ''' Same search as GenerateArticleCode for a caller-supplied prefix, but with no per-item
    ''' fallback. Any non-numeric suffix among matching codes makes it report and return the
    ''' zero-padded prefix.
    ''' </summary>
    Friend Shared Function GenerateCodeWithPrefix(ByVal codePrefix As String, ByVal session As Session) As String
        Dim formatoCodice As String = ResourceStringResolver.GetString(358639838) & CStr(GetCodeDigits())
        Dim lunghezza As Integer = codePrefix.Length + GetCodeDigits()

        Dim xpc As New XPCollection(Of articolo)(session, CriteriaOperator.Parse(ResourceStringResolver.GetString(358639814), lunghezza, codePrefix))
        Try
            xpc.SelectDeleted = True
            Try
                Dim ultimo As articolo = (From item In xpc.AsEnumerable() _
                                          Select item _
                                          Order By Integer.Parse(item.idArticolo.Substring(codePrefix.Length)) Descending).FirstOrDefault()
                If ultimo Is Nothing Then
                    Return codePrefix.PadRight(GetCodeDigits() + codePrefix.Length, "0"c)
                End If
                Return codePrefix & (Integer.Parse(ultimo.idArticolo.Substring(codePrefix.Length)) + 1).ToString(formatoCodice)
            Catch ex As Exception
                If AppPaths.IsDebugMode() Then
                    Debugger.Break()
                End If
                Dim reporter As New ErrorReporter(ResourceStringResolver.GetString(358651667), ex, ResourceStringResolver.GetString(358639727))
                reporter.SendReport()
                Return codePrefix.PadRight(GetCodeDigits() + codePrefix.Length, "0"c)
            End Try
        Finally
            xpc.Dispose()
        End Try
    End Function

    Friend Shared Function GetLastCodeNumber(ByVal codePrefix As String, ByVal session As Session) As Integer
        ' Returns the numeric part of the next code rather than of the existing one. For example,
        ' if the highest is 41 this returns 42. It relies on the generated code starting with
        ' codePrefix.
        Return Integer.Parse(GenerateCodeWithPrefix(codePrefix, session).Substring(codePrefix.Length))
    End Function

    ''' <summary>
    ''' Reads a Short with default 1, so an unset mode is StockMode.Standard. GetCodeDigits depends
    ''' on this.
    ''' </summary>
    Friend Shared Function GetStockMode() As StockMode
        Dim ris As Short = 1
        Return CType(ValueStore.LoadShort(ResourceStringResolver.GetString(358651720), ris), StockMode)
    End Function

    ''' <summary>
    ''' The enum is saved through SaveInt, while GetStockMode reads it back with LoadShort.
    ''' </summary>
    Friend Shared Sub SetStockMode(ByVal mode As StockMode)
        ValueStore.SaveInt(ResourceStringResolver.GetString(358651720), mode)
    End Sub

    ''' <summary>
    ''' Each guard returns zero before any query: no customer, no article, excluded code, no
    ''' customer type, missing feature, discounts disabled, no merceologica or no producer. Some
    ''' guards show a message and some return silently.
    ''' </summary>
    Friend Shared Function GetDiscountPrice(ByRef art As articolo, ByVal cli As cliente, ByVal promozioni As XPCollection(Of promozioneArticolo), ByRef isPromozione As Boolean) As Decimal
        If cli Is Nothing Then
            XtraMessageBox.Show(ResourceStringResolver.GetString(358651558), ResourceStringResolver.GetString(358651428), MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Return Decimal.Zero
        End If
        If art Is Nothing Then
            Dim reporter As New ErrorReporter(ResourceStringResolver.GetString(358651398), Nothing, ResourceStringResolver.GetString(358634157))
            reporter.SendReport()
            Return Decimal.Zero
        End If
        If IsExcludedCode(art.idArticolo) Then
            Return Decimal.Zero
        End If
        If cli.idTipoCliente Is Nothing Then
            XtraMessageBox.Show(ResourceStringResolver.GetString(358651502), ResourceStringResolver.GetString(358651382), MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Return Decimal.Zero
        End If
        If Not LicenseManager.HasFeature2() Then
            Return Decimal.Zero
        End If
        If SalesDiscounts.LoadDisplayMode() = SalesDiscounts.DisplayMode.Disabled Then
            Return Decimal.Zero
        End If
        If art.idMerceologica Is Nothing Then
            XtraMessageBox.Show(ResourceStringResolver.GetString(358651363), ResourceStringResolver.GetString(358651263), MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Return Decimal.Zero
        End If
        If art.idProduttore Is Nothing Then
            Return Decimal.Zero
        End If

        Dim merceologicaId As Guid = art.idMerceologica.gid
        ' A new Session is opened for the discount lookup and disposed afterwards, so the rows
        ' read here stay apart from the article's session.
        Dim ses As New Session()
        Try
            Dim xpc As New XPCollection(Of sconto)(ses, CriteriaOperator.Parse(ResourceStringResolver.GetString(358651240), art.idProduttore.gid))
            Try
                If xpc.Count = 0 Then
                    XtraMessageBox.Show(ResourceStringResolver.GetString(358651203), ResourceStringResolver.GetString(358650995), MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                    Return Decimal.Zero
                End If

                ' A discount for the article's own merceologica takes priority, but only when
                ' exactly one matches. With two or more, the code falls through to the generic
                ' discount.
                Dim perMerceologica = xpc.Where(Function(sc) sc.merceologica IsNot Nothing AndAlso sc.merceologica.gid = merceologicaId)
                If perMerceologica.Count = 1 Then
                    Return SalesDiscounts.GetDiscountValue(perMerceologica(0), cli.idTipoCliente.gid)
                End If

                ' Generic discounts are the rows with no merceologica; again exactly one must
                ' exist. Otherwise a message naming the producer is shown and zero is returned.
                Dim generici = xpc.Where(Function(sc) sc.merceologica Is Nothing)
                If generici.Count = 1 Then
                    Return SalesDiscounts.GetDiscountValue(generici(0), cli.idTipoCliente.gid)
                End If

                XtraMessageBox.Show(ResourceStringResolver.GetString(358650969) & art.idProduttore.descrizione, ResourceStringResolver.GetString(358650752), MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Return Decimal.Zero
            Finally
                xpc.Dispose()
            End Try
        Finally
            ses.Dispose()
        End Try
    End Function

    '''<summary>Aggiorna la qta impegnata di tutti gli articoli in base agli ordini clienti confermati</summary>
    Friend Shared Sub ReserveConfirmedOrders(ByVal uow As UnitOfWork)
        ' The resolved statement runs before any row is added. Because impegnato is increased with
        ' +=, the totals build on whatever values that statement leaves. Rows with no article or
        ' an excluded code are skipped, and everything is committed once.
        uow.ExecuteNonQuery(ResourceStringResolver.GetString(358650858))

        Dim xpc As New XPCollection(Of savedDocRig)(uow, CriteriaOperator.Parse(ResourceStringResolver.GetString(358650676), QuoteWorkflow.QuoteStatus.CONFERMATO))
        Try
            For Each rig As savedDocRig In xpc
                If rig.idArticolo IsNot Nothing Then
                    If Not IsExcludedCode(rig.idArticolo.idArticolo) Then
                        rig.idArticolo.impegnato += rig.Qta
                    End If
                End If
            Next

            uow.CommitChanges()
        Finally
            xpc.Dispose()
        End Try

    End Sub

    ''' <summary>
    ''' Price per unit of measure: 6 over qta 0.5 gives 12. A qta of 0 returns the price unchanged
    ''' instead of dividing.
    ''' </summary>
    Friend Shared Function ComputeRatio(ByVal qta As Decimal, ByVal wholesalePrice As Decimal) As Decimal
        If qta = 0 Then
            Return wholesalePrice
        Else
            Return wholesalePrice / qta
        End If
    End Function

    Friend Shared Function FindArticleByCode(ByVal idArticolo As String, ByVal session As Session) As articolo

        Dim art As articolo = session.FindObject(Of articolo)(CriteriaOperator.Parse(ResourceStringResolver.GetString(358650635), idArticolo), True)
        Return art
    End Function

    Friend Shared Function BarcodeExists(ByVal CodiceABarre As String, ByVal session As Session) As Boolean
        Dim obj As CodiciABarre = session.FindObject(Of CodiciABarre)(CriteriaOperator.Parse(ResourceStringResolver.GetString(358640843), CodiceABarre), True)

        Return obj IsNot Nothing
    End Function

    Friend Shared Function BuildPrintRecordSingle(ByRef session As Session, ByRef counter As Integer, ByVal art As articolo, _
    ByVal isStampaPerQta As Boolean, ByVal isStampaSenzaImmagine As Boolean, ByVal CodiceArticoloBarre As String, ByRef prMerciProm As promozioneArticolo) As stampaArticoli

        ' When printing by quantity, esiQuick becomes the label count through CInt, which rounds
        ' halves to even, so 2.5 gives 2 and 3.5 gives 4. Otherwise one label is made.
        If isStampaPerQta Then
            Return BuildPrintRecord(session, counter, art, New Decimal(CInt(art.esiQuick)), isStampaSenzaImmagine, CodiceArticoloBarre, prMerciProm)
        Else
            Return BuildPrintRecord(session, counter, art, Decimal.One, isStampaSenzaImmagine, CodiceArticoloBarre, prMerciProm)
        End If
    End Function

    ''' <summary>Crea una stampa partendo da un articolo senza preoccuparsi di verificarne la validità degli attributi</summary>
    Friend Shared Function BuildPrintRecord(ByRef session As Session, ByRef nEtichetta As Integer, ByVal art As articolo, _
        ByVal nEtichette As Decimal, ByVal isStampaSenzaImmagine As Boolean, ByVal CodiceArticoloBarre As String, ByRef prMerciProm As promozioneArticolo) As stampaArticoli
        ' The record is created in the given session and saved there; committing is left to the
        ' caller. A non-blank CodiceArticoloBarre replaces the article code on the label.
        Dim ris As New stampaArticoli(session)

        If String.IsNullOrWhiteSpace(CodiceArticoloBarre) Then
            ris.idArticolo = art.idArticolo
        Else
            ris.idArticolo = CodiceArticoloBarre
        End If
        ris.descrizione = art.descrizione
        ris.listinoIvato = art.listinoVenditaIvato

        If prMerciProm IsNot Nothing Then
            ris.prezzoPromozione = CDbl(prMerciProm.prezzoIvato)
            ris.sconto = CDbl(prMerciProm.sconto)
            ris.puntiFidelity = prMerciProm.puntiFidelity
        End If

        If art.taglia IsNot Nothing Then
            ris.Taglia = art.taglia.descrizione & String.Empty
        End If
        If art.colore IsNot Nothing Then
            ris.colore = art.colore.descrizione & String.Empty
        End If
        If art.idProduttore IsNot Nothing Then
            ris.produttore = art.idProduttore.descrizione
        End If
        If art.idMerceologica IsNot Nothing Then
            ris.merceologica = art.idMerceologica.descrizione
        End If
        If art.genere IsNot Nothing Then
            ris.genere = art.genere.descrizione
            ris.genere_abbr = art.genere.abbreviazione
        End If
        ris.nEtichette = CInt(nEtichette)
        ris.desCassa = art.descrizioneCassa
        ris.CodiceFornitore = art.codiceFornitore
        ris.composizione = art.composizione

        If art.unitaDiMisura IsNot Nothing Then
            ris.siglaUnitaDiMisura = art.unitaDiMisura.idUma
            ' A unit of measure with qtaRelativa 0 cannot give a per-unit price. The full price
            ' and a relative quantity of 1 are used, and the shared nEtichetta counter limits
            ' warnings: from 0, the first three records show an error, the fourth adds an info
            ' message, and later ones stay silent.
            If art.qtaRelativa = 0 Then
                If nEtichetta < 3 Then
                    XtraMessageBox.Show(ResourceStringResolver.GetString(358650726) & art.idArticolo & ResourceStringResolver.GetString(358650708) & art.descrizione & _
                        ResourceStringResolver.GetString(358650716), ResourceStringResolver.GetString(358650619), MessageBoxButtons.OK, MessageBoxIcon.Error)
                ElseIf nEtichetta = 3 Then
                    XtraMessageBox.Show(ResourceStringResolver.GetString(358650726) & art.idArticolo & ResourceStringResolver.GetString(358650708) & art.descrizione & _
                        ResourceStringResolver.GetString(358650716), ResourceStringResolver.GetString(358650619), MessageBoxButtons.OK, MessageBoxIcon.Error)
                    XtraMessageBox.Show(ResourceStringResolver.GetString(358650584), ResourceStringResolver.GetString(358650619), MessageBoxButtons.OK, MessageBoxIcon.Information)
                End If
                ris.listinoPerUdm = art.listinoVenditaIvato
                ris.qtaRelativa = Decimal.One
                nEtichetta += 1
            Else
                ris.etichettaPrezzoPerUdM = art.unitaDiMisura.etichettaPrezzo
                ris.qtaRelativa = art.qtaRelativa
                ris.listinoPerUdm = ComputeRatio(art.qtaRelativa, art.listinoVenditaIvato)
            End If
        Else
            ' -1 marks an article without a unit of measure.
            ris.qtaRelativa = -1
        End If

        If Not isStampaSenzaImmagine Then
            If Not String.IsNullOrWhiteSpace(art.imgFileName) Then

                Dim pImgArt As String = IO.Path.Combine(ImageHelper.GetAppFolder(), art.imgFileName)
                If IO.File.Exists(pImgArt) Then

                    ' The image is cloned and the original disposed at once. Image.FromFile keeps
                    ' the file locked while the image lives, so the clone releases the file.
                    Using tmpImg As Image = Image.FromFile(pImgArt)
                        ris.tImg = CType(tmpImg.Clone(), Image)
                    End Using
                    ris.imgFileName = pImgArt
                End If
            End If
        End If

        'Dimensioni Scatola
        ris.confezione_A = art.CH
        ris.confezione_L = art.CL
        ris.confezione_P = art.CP
        ris.confezione_D = art.CD

        'Dimensioni Merce
        ris.numColli = art.nColli
        ris.PesoLordo = art.PesoLordo
        ris.pesoNetto = art.PesoNetto
        ' Text dimensions go through ParseDecimalOrZero, so empty or non-numeric values print as
        ' zero.
        ris.A = ViewHelpers.ParseDecimalOrZero(art.H)

        ris.P = ViewHelpers.ParseDecimalOrZero(art.P)
        ris.L = ViewHelpers.ParseDecimalOrZero(art.L)
        ris.D = ViewHelpers.ParseDecimalOrZero(art.D)

        'descrizione estesa 
        ris.desEstesa = art.desEstesa

        If art.fornitore IsNot Nothing Then
            ris.Fornitore = art.fornitore.descrizione
        End If
        ris.stampaBuonoRitiro = art.stampaBuonoRitiro

        ris.Save()
        Return ris
    End Function

    ''' <summary>
    ''' Rejects text that starts or ends with one resolved string or contains another, logging the
    ''' failure. The two checks use different logging paths, and only the first sets a timestamp
    ''' itself.
    ''' </summary>
    Friend Shared Function ValidateSearchText(ByVal valore As String) As clsRisultatoOperazione
        Dim ris As New clsRisultatoOperazione

        If valore.StartsWith(ResourceStringResolver.GetString(358650708)) Or valore.EndsWith(ResourceStringResolver.GetString(358650708)) Then
            ris.portalResult = ResourceStringResolver.GetString(358650410)
            ris.validationResult = False
            Dim lWLL As New clsWLog
            lWLL.result = clsWLog.LogLevel.Failure
            lWLL.logTime = Date.Now
            lWLL.logEntry = ResourceStringResolver.GetString(358650410)
            Startup.WriteLogEntry(lWLL)
            Return ris
        End If
        If valore.Contains(ResourceStringResolver.GetString(358630430)) Then
            ris.portalResult = ResourceStringResolver.GetString(358650292)
            Startup.WriteLogWithResult(ResourceStringResolver.GetString(358650292), clsWLog.LogLevel.Failure)
            ris.validationResult = False
            Return ris
        End If

        ris.validationResult = True

        Return ris
    End Function

    ''' <summary>
    ''' An article without a family always passes. For each variant the family names (color, then
    ''' cup), a name that is not blank and not equal to the resolved value after upper-casing
    ''' requires the matching attribute to be set. The first missing attribute fails with two
    ''' warning log lines.
    ''' </summary>
    Friend Shared Function ValidateVariants(ByRef art As articolo) As clsRisultatoOperazione
        Dim ris As New clsRisultatoOperazione

        If art.famiglia Is Nothing Then
            ris.validationResult = True
            Return ris
        End If
        If String.IsNullOrWhiteSpace(art.famiglia.nomeVarianteColore) = False Then
            If art.famiglia.nomeVarianteColore.ToUpper <> ResourceStringResolver.GetString(358650311) Then
                If art.colore Is Nothing Then
                    ris.portalResult = ResourceStringResolver.GetString(358650312)

                    ris.validationResult = False

                    Startup.WriteLogWithResult(String.Format(ResourceStringResolver.GetString(358650198), art.idArticolo, art.descrizione), clsWLog.LogLevel.Warning)
                    Startup.WriteLogWithResult(String.Format(ResourceStringResolver.GetString(358650080), art.idArticolo, art.descrizione), clsWLog.LogLevel.Warning)

                    Return ris
                End If
            End If
        End If

        If String.IsNullOrWhiteSpace(art.famiglia.nomeVarianteCoppa) = False Then
            If art.famiglia.nomeVarianteCoppa.ToUpper <> ResourceStringResolver.GetString(358649916) Then
                If art.coppa Is Nothing Then
                    ris.portalResult = ResourceStringResolver.GetString(358649888)

                    ris.validationResult = False

                    Startup.WriteLogWithResult(String.Format(ResourceStringResolver.GetString(358649921), art.idArticolo, art.descrizione), clsWLog.LogLevel.Warning)
                    Startup.WriteLogWithResult(String.Format(ResourceStringResolver.GetString(358650080), art.idArticolo, art.descrizione), clsWLog.LogLevel.Warning)

                    Return ris
                End If
            End If
        End If

        ris.validationResult = True
        Return ris

    End Function

    ''' <summary>
    ''' Fails only when the article has neither a family nor any web category; either one alone is
    ''' enough.
    ''' </summary>
    Friend Shared Function ValidateCategories(ByRef art As articolo) As clsRisultatoOperazione
        Dim ris As New clsRisultatoOperazione

        If art.famiglia Is Nothing AndAlso art.categorieWeb.Count = 0 Then
            ris.portalResult = ResourceStringResolver.GetString(358653917)
            Startup.WriteLogWithResult(ResourceStringResolver.GetString(358653917), clsWLog.LogLevel.Failure)
            ris.validationResult = False
            Return ris
        End If
        ris.validationResult = True

        Return ris
    End Function

    ''' <summary>
    ''' Checks run in a fixed order: search-text rules on the article code, then categories, then
    ''' variants. The first failure is logged and returned.
    ''' </summary>
    Friend Shared Function ValidateArticleForWeb(ByRef art As articolo) As clsRisultatoOperazione
        Dim ris As clsRisultatoOperazione = ValidateSearchText(art.idArticolo)
        If Not ris.validationResult Then
            Startup.WriteLogWithResult(String.Format(ResourceStringResolver.GetString(358653715), art.idArticolo, art.descrizione, ris.portalResult), clsWLog.LogLevel.Warning)

            Return ris
        End If

        ris = ValidateCategories(art)
        If Not ris.validationResult Then
            Startup.WriteLogWithResult(String.Format(ResourceStringResolver.GetString(358653715), art.idArticolo, art.descrizione, ris.portalResult), clsWLog.LogLevel.Warning)

            Return ris
        End If

        ris = ValidateVariants(art)
        Return ris
    End Function

    ''' <summary>
    ''' Publishes with idWC -1 and mustCreateIt False, so the family's idWC is used when the article
    ''' belongs to a non-single family.
    ''' </summary>
    Friend Shared Function PublishArticle(ByVal art As articolo, ByVal isforzaUpdate As Boolean) As clsRisultatoOperazione
        Return SynchronizeArticleToWeb(art, -1, False, isforzaUpdate)
    End Function

    ''' <summary>
    ''' Validates first, then publishes each related record that has no rid yet, then sends the
    ''' article. Setting isforzaUpdate turns a dependency that comes back with no idWC into an early
    ''' return; without it, publishing goes on.
    ''' </summary>
    Friend Shared Function SynchronizeArticleToWeb(ByVal art As articolo, ByVal idWC As Integer, ByVal mustCreateIt As Boolean, ByVal isforzaUpdate As Boolean) As clsRisultatoOperazione

        Dim ses As Session = art.Session
        ses.Reload(art)
        Startup.ShowLogWindow()

        Dim stepToDo As String
        Dim stepDone As String
        ' The existing idWC picks the update or creation wording for the progress and success
        ' messages.
        If art.idWC > 0 Then
            stepDone = ResourceStringResolver.GetString(358653800)
            stepToDo = ResourceStringResolver.GetString(358653608)
        Else
            stepDone = ResourceStringResolver.GetString(358653577)
            stepToDo = ResourceStringResolver.GetString(358653635)
        End If

        Dim risCast As clsRisultatoOperazione = ValidateArticleForWeb(art)
        If Not risCast.validationResult Then
            Return risCast
        End If

        Startup.WriteLogWithResult(ResourceStringResolver.GetString(358653486), clsWLog.LogLevel.Info)

        If art.famiglia IsNot Nothing Then
            ses.Reload(art.famiglia)
            If Not art.famiglia.webArticoliSingoli Then
                ' For families not published as single articles: a family without a rid is
                ' published first, and one still without an idWC is published again. That second
                ' call must return the resolved success text, or the whole sync stops with that
                ' result.
                If art.famiglia.rid = Guid.Empty And Not mustCreateIt Then
                    risCast = FamilyPublisher.PublishFamily(art.famiglia, True, isforzaUpdate)
                    If isforzaUpdate AndAlso risCast.idWC <= 0 Then
                        Startup.WriteLogWithResult(ResourceStringResolver.GetString(358653449), clsWLog.LogLevel.Warning)
                        Return risCast
                    End If
                End If
                If art.famiglia.idWC <= 0 And Not mustCreateIt Then
                    risCast = FamilyPublisher.PublishFamily(art.famiglia, True, isforzaUpdate)
                    If risCast.portalResult <> ResourceStringResolver.GetString(358653535) Then
                        Return risCast
                    End If
                End If
                ' An idWC passed by the caller takes priority over the family's.
                If idWC <= 0 Then
                    idWC = art.famiglia.idWC
                End If
            End If
        End If

        If art.idCodiceIVA IsNot Nothing Then
            If art.idCodiceIVA.rid = Guid.Empty Then
                risCast = VatCodeSync.PublishVatCode(art.idCodiceIVA)
                If isforzaUpdate AndAlso risCast.idWC <= 0 Then
                    Startup.WriteLogWithResult(ResourceStringResolver.GetString(358653449), clsWLog.LogLevel.Warning)
                    Return risCast
                End If
            End If
        End If

        If art.idDipartimento IsNot Nothing Then
            If art.idDipartimento.rid = Guid.Empty Then
                ' The department, merceologica, producer and image sends ignore their results, so
                ' their failures never stop the sync.
                DepartmentSync.SendDepartmentToServer(art.idDipartimento)
            End If
        End If

        If art.idMerceologica IsNot Nothing Then
            If art.idMerceologica.rid = Guid.Empty Then
                MerceologicaOperations.SendMerceologica(art.idMerceologica)
            End If
        End If

        If art.categorieWeb.Count > 0 Then
            art.categorieWeb.Reload()
            For Each catWC As articoloCategorieWeb In art.categorieWeb
                ' Categories are resent when they lack either a rid or an idWC, unlike the other
                ' dependencies, which check only the rid.
                If catWC.categoriaWeb.rid = Guid.Empty OrElse catWC.categoriaWeb.idWC <= 0 Then
                    risCast = WebCategorySync.SyncWebCategory(catWC.categoriaWeb)
                    If isforzaUpdate AndAlso risCast.idWC <= 0 Then
                        Startup.WriteLogWithResult(ResourceStringResolver.GetString(358653449), clsWLog.LogLevel.Warning)
                        Return risCast
                    End If
                End If
            Next

        End If

        If art.idProduttore IsNot Nothing Then
            If art.idProduttore.rid = Guid.Empty Then
                ProducerSyncService.SyncProducerToServer(art.idProduttore)
            End If
        End If

        If art.immagini.Count > 0 Then
            For Each imgWC As articoloImmagine In art.immagini
                If imgWC.immagine.rid <> Guid.Empty Then
                    Continue For
                End If
                ProductImageService.SaveProductImage(imgWC.immagine)
            Next
        End If

        If art.colore IsNot Nothing Then
            ses.Reload(art.colore)
            If art.colore.rid = Guid.Empty Then
                risCast = ColorServerSync.SyncColor(art.colore)
                If isforzaUpdate AndAlso risCast.idWC <= 0 Then
                    Startup.WriteLogWithResult(ResourceStringResolver.GetString(358653449), clsWLog.LogLevel.Warning)
                    Return risCast
                End If
            End If
        End If

        If art.tgSistema IsNot Nothing Then
            If art.tgSistema.rid = Guid.Empty Then
                risCast = WebCatalogSync.SyncWithWebCatalog(art.tgSistema)
                If isforzaUpdate AndAlso risCast.idWC <= 0 Then
                    Startup.WriteLogWithResult(ResourceStringResolver.GetString(358653449), clsWLog.LogLevel.Warning)
                    Return risCast
                End If
            End If
        End If

        If art.taglia IsNot Nothing Then
            If art.taglia.rid = Guid.Empty Then
                risCast = TagliaService.syncTaglieOne(art.taglia)
                If isforzaUpdate AndAlso risCast.idWC <= 0 Then
                    Startup.WriteLogWithResult(ResourceStringResolver.GetString(358653449), clsWLog.LogLevel.Warning)
                    Return risCast
                End If
            End If
        End If

        If art.coppa IsNot Nothing Then
            If art.coppa.rid = Guid.Empty Then
                risCast = CupResultSync.SyncCupWithServer(art.coppa)
                If isforzaUpdate AndAlso risCast.idWC <= 0 Then
                    Startup.WriteLogWithResult(ResourceStringResolver.GetString(358653449), clsWLog.LogLevel.Warning)
                    Return risCast
                End If
            End If
        End If

        Dim obj As New clsS_Articolo(art, idWC)

        Startup.WriteLogWithResult(String.Format(stepToDo, art.descrizione), clsWLog.LogLevel.Info)

        ' The reply is expected as JSON for clsRisultatoOperazione.
        Dim risOp As String = obj.sendToServer()
        Try
            ' If the reply is not valid JSON, a new unsuccessful result carrying the raw reply
            ' is returned.
            risCast = JsonConvert.DeserializeObject(Of clsRisultatoOperazione)(risOp)
        Catch ex As Exception

            risCast = New clsRisultatoOperazione
            risCast.portalResult = risOp
            Dim lWLog As New clsWLog
            ' A non-JSON reply that starts with the resolved prefix is returned without a log
            ' entry; any other non-JSON reply also logs a warning.
            If risOp.StartsWith(ResourceStringResolver.GetString(358653508)) Then
                Return risCast
            End If
            lWLog.result = clsWLog.LogLevel.Warning
            lWLog.logEntry = ResourceStringResolver.GetString(358653514)
            Startup.WriteLogEntry(lWLog)
            Return risCast

        End Try

        If risCast IsNot Nothing Then
            ' A returned rid is written through a separate UnitOfWork onto a fresh copy of the
            ' article. Only rid, idWC and idPS are committed, not other pending edits in the
            ' article's session. Zero or negative ids leave the stored ones as they are.
            If risCast.rid <> Guid.Empty Then
                ses.Reload(art)
                Startup.WriteLogWithResult(ResourceStringResolver.GetString(358653335), clsWLog.LogLevel.Info)
                Dim xuow As New UnitOfWork

                Try
                    Startup.GetMainForm().ShowProgress(ResourceStringResolver.GetString(358653433))
                    Dim artNew As articolo = xuow.GetObjectByKey(Of articolo)(art.gid)

                    If artNew IsNot Nothing Then
                        artNew.rid = risCast.rid
                        If risCast.idWC > 0 Then
                            artNew.idWC = risCast.idWC
                        End If
                        If risCast.idPS > 0 Then
                            artNew.idPS = risCast.idPS
                        End If
                        artNew.Save()
                        xuow.CommitChanges()
                    Else
                        Dim reporter As New ErrorReporter(ResourceStringResolver.GetString(358653401), Nothing, ResourceStringResolver.GetString(358653221))
                        reporter.SendReport()
                        Startup.WriteLogWithResult(ResourceStringResolver.GetString(358653210), clsWLog.LogLevel.Warning)
                    End If
                Finally

                    xuow.Dispose()

                End Try

                ' Reloading after the commit lets the caller's session see the ids written by the
                ' separate unit of work.
                ses.Reload(art)

            End If

            ' Success is judged by comparing portalResult with the resolved success text. A
            ' success without an idWC is logged as a warning together with WCmessage.
            If risCast.portalResult = ResourceStringResolver.GetString(358653535) Then
                Startup.WriteLogWithResult(ResourceStringResolver.GetString(358653252), clsWLog.LogLevel.Success)

                If risCast.idWC > 0 Then
                    Startup.WriteLogWithResult(String.Format(stepDone, art.descrizione, risCast.idWC), clsWLog.LogLevel.Success)
                Else
                    Startup.WriteLogWithResult(ResourceStringResolver.GetString(358653094) & risCast.WCmessage, clsWLog.LogLevel.Warning)
                End If
            Else
                Startup.WriteLogWithResult(ResourceStringResolver.GetString(358653159), clsWLog.LogLevel.Failure)
            End If
        Else
            Startup.WriteLogWithResult(ResourceStringResolver.GetString(358653123), clsWLog.LogLevel.Warning)
        End If

        Return risCast

    End Function

#Region "Gestione Articoli Classe nuova"
    ''' <summary>
    ''' Margin as a percentage of the net list price. For example, guadagno 25 on listinoVendita 100
    ''' gives 25. With a list price of zero or below it returns Nothing instead of dividing.
    ''' </summary>
    Public Shared Function GetMarginPercent(ByVal art As articolo) As Decimal?
        Dim ris As Object = If(art.listinoVendita > 0, CObj(art.guadagno / art.listinoVendita * 100), Nothing)
        If ris Is Nothing Then Return Nothing
        Return DirectCast(ris, Decimal?)
    End Function
    ''' <summary>
    ''' For example, buying at 60 and selling at 100 gives (100 - 60) / 100 * 100 = 40. A sale price
    ''' of zero or below gives Nothing.
    ''' </summary>
    Public Shared Function ComputeMarginPercent(ByVal prezzoAcq As Decimal, ByVal prezzoVendita As Decimal) As Decimal?
        Dim ris As Object = If(prezzoVendita > 0, CObj((prezzoVendita - prezzoAcq) / prezzoVendita * 100), Nothing)
        If ris Is Nothing Then Return Nothing
        Return DirectCast(ris, Decimal?)
    End Function

    ''' <summary>
    ''' Needs both a VAT code and a department. It loads the article whose code is one of the
    ''' ExcludedCodes entries and fills in VAT, department, price, descriptions and zero discount.
    ''' Nothing is saved here, so the caller decides whether to persist or discard the changes.
    ''' </summary>
    Friend Shared Function CreateDefaultArticle(ByVal dipa As Dipartimenti, ByVal iva As codiciIVA, ByVal newPrezzo As Decimal) As articolo
        If iva Is Nothing Then
            XtraMessageBox.Show(ResourceStringResolver.GetString(358652960), ResourceStringResolver.GetString(358653038), MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return Nothing
        End If
        If dipa Is Nothing Then
            XtraMessageBox.Show(ResourceStringResolver.GetString(358653000), ResourceStringResolver.GetString(358652917), MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return Nothing
        End If
        Dim art As articolo = iva.Session.FindObject(Of articolo)(CriteriaOperator.Parse(ResourceStringResolver.GetString(358650635), ResourceStringResolver.GetString(358641266)))
        ' When that article is missing, the wait form is closed, articles are seeded into the VAT
        ' code's session and Nothing is returned, so the caller has to try again.
        If art Is Nothing Then
            Startup.GetMainForm().CloseWaitForm()
            Startup.SeedArticles(iva.Session)
            XtraMessageBox.Show(ResourceStringResolver.GetString(358652888), ResourceStringResolver.GetString(358652703), MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Return Nothing
        End If

        art.idCodiceIVA = iva
        art.idDipartimento = dipa

        art.listinoVenditaIvato = newPrezzo
        ' The net list price is derived from the gross price given and the VAT percentage, so both
        ' always come from the same input.
        art.listinoVendita = PriceMath.RemoveVat(art.listinoVenditaIvato, art.idCodiceIVA.Percentuale)

        art.descrizione = ResourceStringResolver.GetString(358652787)

        art.descrizioneCassa = ResourceStringResolver.GetString(358652787)
        art.sconto = Decimal.Zero

        Return art
    End Function

#End Region

    ''' <summary>
    ''' The stock code treats COMBO and COMBO_SCARICO_IMMEDIATO specially. Only kind 4 derives its
    ''' stock from its linked articles.
    ''' </summary>
    Friend Enum ArticleKind As Integer
        SEMPLICE = 0
        COMBO = 1
        ABBONAMENTO = 2
        SERVIZIO = 3
        COMBO_SCARICO_IMMEDIATO = 4
    End Enum

    ''' <summary>
    ''' GetStockBlockMode returns the raw Short; 0 matches NESSUNA, which is also the default when
    ''' nothing is stored.
    ''' </summary>
    Friend Enum StockBlockMode As Integer
        NESSUNA = 0
        BLOCCA = 1
    End Enum


    ''' <summary>
    ''' Values run from 0 to 3 in declaration order.
    ''' </summary>
    Public Enum ArticleOptionKind
        OK
        Articolo
        Tab1_StampaDocumenti
        Tab2_OrdiniFornitori
    End Enum

    ' Stored as a Short; an unset mode reads as 1, Standard.
    Public Enum StockMode As Short
        ''' <summary>
        ''' Members after Standard take the next integers, 2 to 11. Progressive is 9 and Progressivo
        ''' is 10, so they are separate values.
        ''' </summary>
        Simple = 0
        Standard = 1
        Pieces
        PiecesAndCartons
        AutomaticCode
        ProducerCode
        Online
        Sequential
        Manual
        Progressive
        Progressivo
        Managed
    End Enum
End Class
