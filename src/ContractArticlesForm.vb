' Shows one contract's customer details and the list of articles rented under it, and lets the
' user add, return or release those articles through ArticleEditDialog2. The contract constructor
' reloads the contract into this form's XPO Session, filters ArticlesCollection to that contract
' and fills the editors. The click handlers save changes through the same Session and then reload
' the collection. The caller reads the edited values back through the Get methods.
Imports DevExpress.Xpo
Imports DevExpress.Data.Filtering
Imports DevExpress.XtraEditors
Imports CALTEVEX.COM.dati

Partial Public NotInheritable Class ContractArticlesForm
    Inherits MainForm

    ''' <summary>
    ''' Contract as loaded in this form's Session. It is Nothing after the parameterless
    ''' constructor, but CaricaProprieta and the add handler both read it.
    ''' </summary>
    Private ReadOnly cont As CALTEVEX.COM.dati.contratto

    Friend Sub New()
        MyBase.New()
        cont = Nothing 'nuovo oggetto
        InitializeComponent()
    End Sub

    Friend Sub New(ByVal c As CALTEVEX.COM.dati.contratto)
        Me.New()
        ' The contract is fetched again by gid so that it, and the articles linked to it, belong
        ' to this form's Session rather than the caller's.
        cont = Session.GetObjectByKey(Of CALTEVEX.COM.dati.contratto)(c.gid)
        ' The criteria come from a resource string with cont as its parameter, and they are set
        ' before loading is enabled and the collection reloaded.
        ArticlesCollection.Criteria = CriteriaOperator.Parse(ResourceStringResolver.GetString(358826305), cont)
        ArticlesCollection.LoadingEnabled = True 'Carico gli articoli in noleggio
        ArticlesCollection.Reload()
        CaricaProprieta()
    End Sub

#Region "Properties"

    Friend Function GetSignDate() As Date
        ' CDate of a Nothing EditValue gives Date's default value rather than failing, so an empty
        ' editor reads as that date.
        Return CDate(SignDateEdit.EditValue)
    End Function

    Friend Sub SetSignDate(ByVal data_ As Date)
        SignDateEdit.EditValue = data_
    End Sub

    Friend Function GetAmount() As Decimal
        ' CDec and CInt give 0 for an empty editor.
        Return CDec(AmountEdit.EditValue)
    End Function

    Friend Sub SetAmount(ByVal d As Decimal)
        AmountEdit.EditValue = d
    End Sub

    Friend Function GetTerm() As Integer
        Return CInt(TermEdit.EditValue)
    End Function

    Friend Sub SetTerm(ByVal i As Integer)
        TermEdit.EditValue = i
    End Sub

    Friend Function GetNotes() As String
        Return CStr(NotesEdit.EditValue)
    End Function

    Friend Sub SetOkEnabled(ByVal b As Boolean)
        ' Passing True leaves the button unchanged; this method can only disable it.
        If Not b Then
            OkButton.Enabled = False
        End If
    End Sub

#End Region

#Region "Methods"

    Private Sub CaricaProprieta()
        'interfaccia
        CustomerNameEdit.Text = cont.idCliente.RagioneSociale
        AddressEdit.Text = cont.idCliente.indirizzo
        ' The format resource receives postal code, city and province as arguments 0, 1 and 2.
        CityLineEdit.Text = String.Format(ResourceStringResolver.GetString(358826836), cont.idCliente.CAP, cont.idCliente.city, cont.idCliente.provincia)
        VatNumberEdit.Text = cont.idCliente.PIVA
        FiscalCodeEdit.Text = cont.idCliente.CF
        AmountEdit.EditValue = cont.importo
        ContractNumberEdit.EditValue = cont.num
        ' The contract number is shown but locked against editing.
        ContractNumberEdit.Enabled = False
        SignDateEdit.EditValue = cont.dataStipula
        EndDateEdit.EditValue = cont.dataFine
        AmountEdit.EditValue = cont.importo
        TermEdit.EditValue = cont.cadenza
        NotesEdit.EditValue = cont.note

    End Sub

#End Region

#Region "Eventi"

    ''' <summary>
    ''' Edits the focused article. The dialog result decides the outcome: RIT deletes the record,
    ''' DISP unlinks it from the contract, and any other status saves nothing.
    ''' </summary>
    Private Sub modificaArticoloInNoleggio(ByVal sender As Object, ByVal e As System.EventArgs) Handles EditArticleButton.Click
        Dim row As articoloInNoleggio = ViewHelpers.GetFocusedRow(Of articoloInNoleggio)(ArticlesView)
        If row Is Nothing Then Return
        Using frm As New ArticleEditDialog2(row.idArticolo, row.seriale, CType(row.stato, RentalHelper.RentalStatus), row.note, True)
            If frm.ShowDialog(Me) = DialogResult.OK Then
                If frm.getStato = RentalHelper.RentalStatus.RIT Then
                    ' The row leaves the collection before Delete and Save persist its removal.
                    ArticlesCollection.Remove(row)
                    row.Delete()
                    row.Save()
                ElseIf frm.getStato = RentalHelper.RentalStatus.DISP Then
                    row.idContratto = Nothing
                    row.stato = frm.getStato
                    row.Save()
                    ' After unlinking, the row no longer matches the contract filter, so the
                    ' reload drops it from the list.
                    ArticlesCollection.Reload()
                End If
            End If
        End Using

    End Sub

    Private Sub aggiungiArticoloInNoleggio(ByVal sender As Object, ByVal e As System.EventArgs) Handles AddArticleButton.Click
        Dim frm As New ArticleEditDialog2
        Using frm
            ' Nothing is added unless the dialog returns OK with an article id and a serial that
            ' is not blank.
            If frm.ShowDialog(Me) = DialogResult.OK AndAlso frm.getIdArticolo <> Guid.Empty AndAlso Not String.IsNullOrWhiteSpace(frm.getSeriale) Then
                Dim articolo_selezionato As articolo = Session.GetObjectByKey(Of articolo)(frm.getIdArticolo)
                ' An existing record for the same article and serial is reused; otherwise a new
                ' one is built with the article's list prices.
                Dim an As articoloInNoleggio = RentalHelper.FindRentedArticle(articolo_selezionato, frm.getSeriale)

                If an Is Nothing Then
                    an = New articoloInNoleggio(Session)
                    an.gid = Guid.NewGuid
                    an.dataCreazione = DateTime.Now
                    an.idArticolo = articolo_selezionato
                    an.seriale = frm.getSeriale
                    an.valore = articolo_selezionato.listinoVendita
                    an.valoreIvato = articolo_selezionato.listinoVenditaIvato
                Else 'articoloInNoleggio esistente
                    ' A serial already tied to any contract is refused with a warning; one with no
                    ' contract is reassigned here.
                    If an.idContratto IsNot Nothing Then 'ATTENZIONE:trovo un seriale non disponibile
                        XtraMessageBox.Show(String.Format(ResourceStringResolver.GetString(358829987), articolo_selezionato.idArticolo, articolo_selezionato.descrizione, frm.getSeriale), ResourceStringResolver.GetString(358829887), MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                        Return
                    End If
                End If
                an.note = frm.getNote
                an.idContratto = cont
                an.dataUltimaModifica = DateTime.Now
                ' The customer's address is copied into the article at assignment time, so later
                ' customer changes do not update it.
                an.via = cont.idCliente.indirizzo
                an.cap = cont.idCliente.CAP
                an.city = cont.idCliente.city
                an.prov = cont.idCliente.provincia

                an.Save()
                ArticlesCollection.Add(an)
                ArticlesCollection.Reload()
            End If
        End Using
    End Sub

    Private Sub dataEditValueChanged(ByVal sender As Object, ByVal e As DevExpress.XtraEditors.Controls.ConvertEditValueEventArgs) Handles AmountEdit.ParseEditValue
        ' Converts the text typed into the amount editor into a currency value.
        ViewHelpers.ParseCurrencyEdit(e)
    End Sub

    Private Sub btnCancel_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles OkButton.Click
        ' Setting DialogResult to OK closes the modal form and reports OK to the caller.
        Me.DialogResult = DialogResult.OK
    End Sub

#End Region

End Class
