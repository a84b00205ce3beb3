' Shows rented items in a grid bound to the RentedItems collection and lets the user act on the
' focused row. When the control is activated, it discards the session's identity map and reloads
' the collection, so stale cached objects are not shown again. Each button handler reads the
' focused row and stops with a warning when there is none. Handlers that change data then save or
' reload the session object and the collection so the grid matches what was stored.
Imports CALTEVEX.COM.dati
Imports DevExpress.XtraEditors

Public NotInheritable Class RentedItemsControl : Inherits DevExpress.XtraEditors.XtraUserControl : Implements IActivatable

    ''' <summary>
    ''' Dropping the identity map first makes the reload build fresh objects instead of reusing
    ''' instances already cached in the session.
    ''' </summary>
    Public Sub onActivate() Implements IActivatable.onActivate
        Session.DropIdentityMap()
        RentedItems.Reload()
    End Sub

    Public Sub New()

        ' Chiamata richiesta da Progettazione componenti.
        InitializeComponent()
        Try
            ' EndUpdate sits in Finally, so the editor leaves update mode even if filling the
            ' items or binding the grid throws.
            StateEditor.BeginUpdate()
            RentalHelper.AddStatusItems(StateEditor.Items, False)


            ItemsGrid.DataSource = RentedItems

        Catch
        Finally
            StateEditor.EndUpdate()
        End Try

        'Aggiungi le eventuali istruzioni di inizializzazione dopo la chiamata a InitializeComponent()

    End Sub

    Private Sub RentedItemsControl_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load
        ' Makes the grid create its views now, before the main view's behavior options are set.
        ItemsGrid.ForceInitialize()
        MainGridView.OptionsBehavior.[ReadOnly] = True
        MainGridView.OptionsBehavior.[ReadOnly] = False

    End Sub

    ''' <summary>
    ''' Opens the contract of the focused item as a dialog owned by the parent form. Only an OK
    ''' result triggers the reload of the item and the collection.
    ''' </summary>
    Private Sub value(ByVal sender As Object, ByVal e As DevExpress.XtraEditors.Controls.OpenLinkEventArgs) Handles LinkEditor.OpenLink

        Dim articoloInNoleggio As articoloInNoleggio = ViewHelpers.GetFocusedRow(Of articoloInNoleggio)(MainGridView)

        Dim articoloInNoleggioNonNull As articoloInNoleggio = articoloInNoleggio
        If (articoloInNoleggioNonNull Is Nothing) Then
            DevExpress.XtraEditors.XtraMessageBox.Show("seleziona una riga...", "attenzione...", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Exit Sub
        End If


        Dim form As New ContractArticlesForm(articoloInNoleggioNonNull.idContratto)
        Try

            If (form.ShowDialog(Me.ParentForm) = System.Windows.Forms.DialogResult.OK) Then
                Session.Reload(articoloInNoleggioNonNull)
                Me.RentedItems.Reload()
            End If
        Finally
            ' Runs whether or not ShowDialog throws, so the dialog never outlives this handler.
            form.Dispose()
        End Try

    End Sub

    ''' <summary>
    ''' The user confirms before the state check runs, so an item in state 0 is refused only after a
    ''' Yes answer.
    ''' </summary>
    Private Sub EliminaArticolo(ByVal sender As Object, ByVal e As EventArgs) Handles DeleteButton.Click
        Dim articoloInNoleggio As articoloInNoleggio = ViewHelpers.GetFocusedRow(Of articoloInNoleggio)(MainGridView)

        Dim articoloInNoleggioNonNull As articoloInNoleggio = articoloInNoleggio
        If (articoloInNoleggioNonNull Is Nothing) Then
            DevExpress.XtraEditors.XtraMessageBox.Show("Seleziona un articolo da ripristinare", "Attenzione...", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Return
        End If

        If (DevExpress.XtraEditors.XtraMessageBox.Show("Confermare l'articolo da eliminare ?", "conferma.", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = System.Windows.Forms.DialogResult.[No]) Then Return

        ' State 0 blocks deletion here and is also the only state that the release handler
        ' accepts. For example, an item in state 0 shows this message, while an item in any other
        ' state is deleted.
        If (articoloInNoleggioNonNull.stato = 0) Then
            XtraMessageBox.Show("Impossibile eliminare questo articolo, ho pensato che l'articolo non ha uno stato di provenienza,  non può essere in giacenza fantasma ",
                                ResourceStringResolver.GetString(358987924),
                                MessageBoxButtons.OK,
                                MessageBoxIcon.[Exclamation])
            Return
        End If
        ' Removing the item from the bound collection first takes its row off the grid at once.
        ' Unlike the other handlers, no reload follows, so Delete and Save only persist the
        ' removal.
        RentedItems.Remove(articoloInNoleggioNonNull)

        articoloInNoleggioNonNull.Delete()
        articoloInNoleggioNonNull.Save()


    End Sub

    Private Sub changeStore(ByVal sender As Object, ByVal e As EventArgs) Handles EditButton.Click

        Dim articoloInNoleggio As articoloInNoleggio = ViewHelpers.GetFocusedRow(Of articoloInNoleggio)(MainGridView)


        Dim articoloInNoleggioNonNull As articoloInNoleggio = articoloInNoleggio
        If (articoloInNoleggioNonNull Is Nothing) Then
            DevExpress.XtraEditors.XtraMessageBox.Show("Seleziona un contratto", "Attenzione...", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Return
        End If

        ' The stored Short state is cast to RentalStatus so the dialog can show it. The dialog is
        ' opened without an owner form.
        Dim form As New ArticleEditDialog2(articoloInNoleggioNonNull.idArticolo, articoloInNoleggioNonNull.seriale, CType(articoloInNoleggioNonNull.stato, RentalHelper.RentalStatus), articoloInNoleggioNonNull.note, True)

        Try

            If ((form.ShowDialog()) = System.Windows.Forms.DialogResult.OK) Then
                ' The chosen status is converted back to Short, so its value must fit in Int16.
                ' The item is saved before the reload so the reload reads the new state, notes and
                ' timestamp.
                articoloInNoleggioNonNull.stato = CShort(form.getStato())

                articoloInNoleggioNonNull.note = form.getNote()
                articoloInNoleggioNonNull.dataUltimaModifica = DateTime.Now
                articoloInNoleggioNonNull.Save()
                Me.Session.Reload(articoloInNoleggioNonNull)
                Me.RentedItems.Reload()
            End If

        Finally
            form.Dispose()
        End Try


    End Sub

    Private Sub UsciteCliente(ByVal sender As Object, ByVal e As EventArgs) Handles ReleaseButton.Click
        Dim selezionato As articoloInNoleggio = ViewHelpers.GetFocusedRow(Of articoloInNoleggio)(MainGridView)
        Dim selezionata As articoloInNoleggio = selezionato
        ' Items that have no contract pass the checks below but do nothing.
        If Not (selezionata Is Nothing) Then
            If selezionata.stato <> 0 Then
                XtraMessageBox.Show(ResourceStringResolver.GetString(358987830),
                                    "attenzione..",
                                    MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Return
            End If

            If selezionata.idContratto IsNot Nothing Then
                Dim h As String = "Reso del cliente."

                ' With two or more items on the contract, the prompt warns that the whole contract
                ' will change, built from the contract number plus resource text. With one item,
                ' the short text is used. In both cases, Yes closes the entire contract.
                If selezionata.idContratto.articoloInNoleggios.Count > 1 Then
                    h = "Vuoi modificare lo stato di TUTTO il contratto: " & selezionata.idContratto.num & ResourceStringResolver.GetString(358983663)
                End If

                If (DevExpress.XtraEditors.XtraMessageBox.Show(h, "informazione", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.Yes) Then
                    RentalContractsControl.CloseContract(selezionata.idContratto)
                End If
            End If
        Else
            XtraMessageBox.Show("Attenzione...",
                                "attenzione..",
                                MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End If


    End Sub
End Class
