' Lets the user pick an article and set its stock to a typed quantity, posting the difference as a
' stock movement. An article can be picked from the lookup list, from the F8 selection dialog, or
' by typing a code. Typed codes are resolved through an in-memory list of barcode and article-code
' entries that is built at load. Every change of the lookup's value passes through
' Nome_EditValueChanged, which keeps articoloSelezionato in step and calls Aggiornamento_txt to
' reload the article and refill the quantity fields and status bar. The apply button works on
' articoloSelezionato, so an article must have been accepted there first.
Imports DevExpress.Xpo
Imports CALTEVEX.COM.dati
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraBars
Imports DevExpress.Data.Filtering


Public NotInheritable Class StockMovementForm

    ''' <summary>
    ''' Article whose figures are shown and which the apply button moves; Nothing means no
    ''' selection. Only the lookup's value-changed handler assigns it.
    ''' </summary>
    Private articoloSelezionato As articolo = Nothing
    ''' <summary>
    ''' Code-to-article list searched when text typed into the lookup matches no list item. It is
    ''' created in Load and filled by RivenimentoIDArticoli, so it stays empty or partial if that
    ''' query fails.
    ''' </summary>
    Dim FiltraggioIDArticolo As XPCollection(Of testClass)

    Public Sub New()
        InitializeComponent()
        ' Restricts the lookup's article list with criteria from ArticleStock, so excluded
        ' articles cannot be picked from the list.
        Me.ArticleCollection.Criteria = ArticleStock.ExcludedCodesCriteria()
    End Sub

    Private Sub StockMovementForm_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown

        If e.KeyCode = Keys.F8 Then
            ' The dialog's Guid goes into EditValue, which raises EditValueChanged, so the picked
            ' article passes the same checks as one chosen from the list. Dispose in Finally
            ' releases the dialog whether or not it is confirmed.
            Dim F As New ArticleSelectionForm2
            Try
                If F.ShowDialog(Me) = System.Windows.Forms.DialogResult.OK Then
                    Me.ArticleLookUp.EditValue = F.SelectedGuid()
                End If
            Finally
                F.Dispose()
            End Try
        End If

    End Sub

    Private Sub StockMovementForm_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load
        ' Created before the query so it exists even when filling fails; the Catch reports the
        ' error and the form still opens.
        Me.FiltraggioIDArticolo = New XPCollection(Of testClass)(Me.Session, False)
        Try
            RivenimentoIDArticoli()
        Catch ex As Exception
            XtraMessageBox.Show("Errore durante il recupero degli articoli: " & ex.Message)
        End Try
        ' With no article selected yet, this clears the fields and hides the status items.
        Aggiornamento_txt()
    End Sub

    ''' <summary>
    ''' Barcode entries are added before article-code entries, and both point to the owning
    ''' article's gid. Because the typed-text lookup takes the first match, a barcode equal to
    ''' another article's code resolves to the barcode's article. Empty codes are skipped.
    ''' </summary>
    Private Sub RivenimentoIDArticoli()
        Dim codici = From n In Me.Session.Query(Of CodiciABarre)() Where n.codiceABarre <> String.Empty
                     Select n.idArticolo.gid, n.codiceABarre

        For Each t In codici
            FiltraggioIDArticolo.Add(New testClass(Me.Session, t.gid, t.codiceABarre))
        Next
        Dim articoli = From n In Me.Session.Query(Of articolo)() Where n.idArticolo <> String.Empty
                       Select n.gid, n.idArticolo

        For Each t In articoli
            FiltraggioIDArticolo.Add(New testClass(Me.Session, t.gid, t.idArticolo))
        Next


    End Sub

    ''' <summary>
    ''' Runs when the typed text is not an item of the lookup. If PriceTagCodeParser finds an entry
    ''' in the text, its extracted value is searched; otherwise the raw text is. Each call replaces
    ''' the previous filter, and on no match EditValue is left as it was.
    ''' </summary>
    Private Sub popolamentoCatIDarticoli(sender As Object, e As ProcessNewValueEventArgs) Handles ArticleLookUp.ProcessNewValue
        If String.IsNullOrWhiteSpace(e.DisplayValue.ToString) Then Exit Sub
        Dim st As New PriceTagCodeParser(CStr(e.DisplayValue))
        If st.HasEntry() Then
            Me.FiltraggioIDArticolo.Filter = CriteriaOperator.Parse("idArticolo = ?", st.ExtractValue())
        Else
            Me.FiltraggioIDArticolo.Filter = CriteriaOperator.Parse("idArticolo = ?", e.DisplayValue.ToString)
        End If
        ' The first filtered entry wins; its id is turned into a Guid through its string form, and
        ' setting EditValue raises EditValueChanged, which loads the article.
        If Me.FiltraggioIDArticolo.Count > 0 Then Me.ArticleLookUp.EditValue = New Guid(Me.FiltraggioIDArticolo.Object(0).id.ToString)
    End Sub


    Private Sub CloseButton_Click(ByVal sender As Object, ByVal e As EventArgs) Handles CloseButton.Click
        Me.Close()
    End Sub

    Sub Aggiornamento_txt()
        ' Reloads the selected article from the session before display, so values written by
        ' ApplyStockMovement show up. All four figures use the format string returned by
        ' AppPaths.GetVersionSuffix().
        If Me.articoloSelezionato IsNot Nothing Then
            'riaggiornamento dell'oggetto
            Me.Session.Reload(Me.articoloSelezionato, False)

            'attribuzione partendo dall'articolo  selezionato
            Me.StockEdit.Text = Me.articoloSelezionato.esistenza.ToString(AppPaths.GetVersionSuffix())
            Me.AvailabilityEdit.Text = Me.articoloSelezionato.giacenza.ToString(AppPaths.GetVersionSuffix())
            Me.UnloadEdit.Text = Me.articoloSelezionato.scarico.ToString(AppPaths.GetVersionSuffix())
            Me.LoadEdit.Text = Me.articoloSelezionato.carico.ToString(AppPaths.GetVersionSuffix())
        Else
            Me.StockEdit.Text = String.Empty
            Me.AvailabilityEdit.Text = String.Empty
            Me.UnloadEdit.Text = String.Empty
            Me.LoadEdit.Text = String.Empty
        End If

        ' Each status item is shown only when its field has text, so none is shown on the bar
        ' while no article is selected; the availability item uses OnlyInCustomizing, the others
        ' Never.
        If String.IsNullOrWhiteSpace(Me.AvailabilityEdit.Text) Then
            Me.AvailabilityStatusItem.Visibility = BarItemVisibility.OnlyInCustomizing
        Else
            Me.AvailabilityStatusItem.Visibility = BarItemVisibility.Always
            Me.AvailabilityStatusItem.Caption = "Carico: " & Me.AvailabilityEdit.Text
        End If
        If String.IsNullOrWhiteSpace(Me.UnloadEdit.Text) Then
            Me.UnloadStatusItem.Visibility = BarItemVisibility.Never
        Else
            Me.UnloadStatusItem.Visibility = BarItemVisibility.Always
            Me.UnloadStatusItem.Caption = "Scarico: " & Me.UnloadEdit.Text
        End If
        If String.IsNullOrWhiteSpace(Me.LoadEdit.Text) Then
            Me.LoadStatusItem.Visibility = BarItemVisibility.Never
        Else
            Me.LoadStatusItem.Visibility = BarItemVisibility.Always
            Me.LoadStatusItem.Caption = "Esistenza: " & Me.LoadEdit.Text
        End If

    End Sub

#Region "evento spam recupero  articolo"

    Private Sub Nome_EditValueChanged(sender As Object, e As EventArgs) Handles ArticleLookUp.EditValueChanged
        ' Clearing the lookup, including the reset done after the expiry dialog, lands here and
        ' empties the fields.
        If Me.ArticleLookUp.EditValue Is Nothing Then
            Me.articoloSelezionato = Nothing
            Me.Aggiornamento_txt()
            Exit Sub
        End If

        Try

            Dim row_articolo As articolo = CType(Me.ArticleLookUp.GetSelectedDataRow, articolo)

            ' The previous selection is kept when no data row is found.
            If row_articolo Is Nothing Then
                XtraMessageBox.Show("Id non recuperata. Sei sicuro di riuscire ad utilizzare Negozio Facile?", "stupid user error", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Sub
            End If

            ' An expiring article is never selected: after the dialog either EditValue is cleared,
            ' which re-enters this handler with Nothing, or the selection is cleared directly, and
            ' the handler exits in both cases.
            If row_articolo.scade Then

                Dim FV As New ExpiredArticleForm("Articolo in scadenza")
                Try
                    FV.impostaArticolo(row_articolo)
                    If FV.ShowDialog(Startup.GetMainForm()) = System.Windows.Forms.DialogResult.OK Then
                        Me.ArticleLookUp.EditValue = Nothing
                    Else
                        Me.articoloSelezionato = Nothing
                        Me.Aggiornamento_txt()
                    End If
                    Exit Sub
                Finally
                    FV.Dispose()
                End Try
            End If

            Me.articoloSelezionato = row_articolo
            Me.Aggiornamento_txt()

            ' BeginInvoke defers the focus change until the lookup has finished its own event
            ' handling; SelectAll lets a new quantity overwrite the old one.
            Me.BeginInvoke(New MethodInvoker(Sub() Me.LayoutControl.FocusHelper.FocusElement(Me.QuantityItem, True)))
            Me.QuantityEdit.SelectAll()

        Catch ex As System.Exception
            XtraMessageBox.Show("Errore durante il recupero dell'articolo", "stupid user error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

#End Region

#Region "click pulsante carico/scarico"


    Private Sub ApplyButton_Click(sender As Object, e As EventArgs) Handles ApplyButton.Click
        ' An empty quantity only sends focus back to the field, with no message.
        If String.IsNullOrWhiteSpace(Me.QuantityEdit.Text) Then
            Me.BeginInvoke(New MethodInvoker(Sub() Me.LayoutControl.FocusHelper.FocusElement(Me.QuantityItem, True)))
            Exit Sub
        End If
        'bisogna avere un articolo
        If Me.articoloSelezionato Is Nothing Then
            XtraMessageBox.Show("È necessario scegliere un articolo dal quale aggiungere oppure togliere qualcosa.", "carico scarico articolo", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Exit Sub
        End If
        'non può essere un servizio
        If Me.articoloSelezionato.tipo = ArticleStock.ArticleKind.SERVIZIO Then

            XtraMessageBox.Show("Non è possibile effettuare l'aggiunta a magazzino in quanto si tratta di un servizio", "tutorias negotia", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Exit Sub
        End If
        Dim valueTile As Decimal
        Try
            ' Decimal.Parse uses the current culture; invalid text is reported, and focus returns
            ' to the field with its text selected.
            valueTile = Decimal.Parse(Me.QuantityEdit.Text)
        Catch ex As Exception
            Dim reporter As New ErrorReporter("Inserire un valore in decimal", ex, "carico_nummer")
            reporter.SetDetails("è stato inserito: " & Me.QuantityEdit.Text)
            reporter.ShowErrorDialog(True)
            Me.QuantityEdit.Focus()
            Me.QuantityEdit.SelectAll()
            Exit Sub
        End Try

        ' The typed value is the wanted stock level, and its difference from esistenza decides the
        ' movement. With esistenza 10, typing 7 gives 3, applied with flag False; typing 12 gives
        ' -2, negated to 2 and applied with flag True; typing 10 gives 0 and nothing is posted.
        Dim Quantity As Decimal = Decimal.Subtract(Me.articoloSelezionato.esistenza, valueTile)

        '-----------------------------------Verifica della differenza e caso del carico scarico.------------------
        Select Case Quantity
            Case Is > 0
                ArticleStock.ApplyStockMovement(Me.articoloSelezionato, Quantity, False, "Magazzino aumentato")
            Case Is < 0
                ArticleStock.ApplyStockMovement(Me.articoloSelezionato, Decimal.Negate(Quantity), True, "Magazzino ridotto")
            Case 0
                XtraMessageBox.Show("La giacenza è identica non è stata fatta alcuna modifica. ", "modifichestesse", MessageBoxButtons.OK, MessageBoxIcon.Information)
                Exit Sub
        End Select
        '------------------------------------------------------------------------------------------------------------

        Me.Aggiornamento_txt()
        ' After the refresh reloads the figures, focus returns to the lookup for the next article.
        Me.BeginInvoke(New MethodInvoker(Sub() Me.LayoutControl.FocusHelper.FocusElement(Me.LookUpItem, True)))

    End Sub
#End Region

    Private Sub ArticleLookUp_QueryPopUp(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles ArticleLookUp.QueryPopUp
        Dim cmbo As LookUpEdit = DirectCast(sender, LookUpEdit)
        With cmbo.Properties
            ' Keeps the popup as wide as the editor less 4 pixels while leaving its height
            ' unchanged.
            .PopupFormSize = New Size(cmbo.Width - 4, .PopupFormSize.Height)
        End With
    End Sub

    Private Sub StockMovementForm_KeyPress(sender As Object, e As KeyPressEventArgs) Handles MyBase.KeyPress
    End Sub


End Class
