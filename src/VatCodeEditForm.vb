''' <summary>
''' Dialog that creates or edits one VAT code record. The constructor binds the record and its
''' session, fills the two lookups from ElectronicInvoiceExporter lists, and sets the title, date
''' captions and icon depending on whether the record already has a gid. On confirm, validoDati
''' checks NameEdit first. Then, if a callback was supplied, it decides whether the base confirm
''' runs; without one, a new record gets a fresh gid and timestamps and is saved.
''' </summary>
Public NotInheritable Class VatCodeEditForm

    Friend Sub New(ByVal codiceIva As CALTEVEX.COM.dati.codiciIVA, ByVal editRecord As ToolbarForm.RecordCheckHandler)

        ' This call is required by the Windows Form Designer.
        Me.InitializeComponent()
        Me.DataSession = codiceIva.Session
        Me.codiceIvaCorrente = codiceIva
        Validator = editRecord
        ' Add any initialization after the InitializeComponent() call.
        Me.VatCodes.Session = DataSession
        ' VatCodes holds just the record being edited and shares its session.
        Me.VatCodes.Add(codiceIva)


        CType(Me.RateLookUp.Properties, DevExpress.XtraEditors.Repository.RepositoryItemLookUpEditBase).DataSource = ElectronicInvoiceExporter.LoadVatChargeabilities()
        CType(Me.RateLookUp.Properties, DevExpress.XtraEditors.Repository.RepositoryItemLookUpEditBase).DisplayMember = "descrizione"
        CType(Me.RateLookUp.Properties, DevExpress.XtraEditors.Repository.RepositoryItemLookUpEditBase).ValueMember = "id"

        CType(Me.GroupLookUp.Properties, DevExpress.XtraEditors.Repository.RepositoryItemLookUpEditBase).DataSource = ElectronicInvoiceExporter.LoadVatNatures()
        CType(Me.GroupLookUp.Properties, DevExpress.XtraEditors.Repository.RepositoryItemLookUpEditBase).DisplayMember = "descrizione"
        CType(Me.GroupLookUp.Properties, DevExpress.XtraEditors.Repository.RepositoryItemLookUpEditBase).ValueMember = "id"


        ' A gid equal to Nothing (the empty Guid) marks a record not yet saved, so both date
        ' captions show the current time.
        If codiceIva.gid = Nothing Then
            Me.Text = "Nuovo codice iva"
            SetDateCaptions(Date.Now, Date.Now)
            Me.Icon = DevExpress.Utils.ResourceImageHelper.CreateIconFromResourcesEx("NEW", GetType(ToolbarForm).Assembly)

        Else

            Me.Text = "Modifica codice iva"
            SetDateCaptions(codiceIva.dataCreazione, codiceIva.dataUltimaModifica)
            Me.Icon = DevExpress.Utils.ResourceImageHelper.CreateIconFromResourcesEx("ALIQUOTA_IVA", GetType(ToolbarForm).Assembly)

        End If

    End Sub

    Private Function validoDati() As Boolean

        If Not String.IsNullOrWhiteSpace(Me.NameEdit.Text) Then
            ' Accepts an optional minus, then digits starting 1-9 with an optional fraction (as
            ' "12.5"), or an optional single 0 before a fraction ("0.5", ".5"); "0" and "05" fail.
            ' Empty text skips the check.
            Dim regexp As String = "^-?[1-9]\d*([\.]\d+)?$|^-?[0]{0,1}[\.]\d+$"

            If Not System.Text.RegularExpressions.Regex.IsMatch(Me.NameEdit.Text, regexp) Then
                DevExpress.XtraEditors.XtraMessageBox.Show("Il valore inserito non è un numero intero o decimale valido.", "ATTENZIONE", MessageBoxButtons.OK, MessageBoxIcon.Information)
                Me.NameEdit.Focus()
                Return False
            End If

        End If


        Return True


    End Function

    Protected Friend Overrides Sub ConfirmDialog()
        If Me.validoDati = False Then Exit Sub
        If Not Me.Validator Is Nothing Then
            ' cancella starts False, and the base ConfirmDialog runs only if it is True after the
            ' callback returns.
            Dim cancella As Boolean = False
            Me.Validator.Invoke(Me.codiceIvaCorrente, cancella)
            If cancella = True Then MyBase.ConfirmDialog()
        Else
            ' Without a callback, only an unsaved record may be saved here.
            If Not Me.codiceIvaCorrente.gid = Nothing Then Throw New Exception("Impossibile salvare este oggetto perchè già in archivio.")
            Try
                With Me.codiceIvaCorrente
                    .gid = Guid.NewGuid
                    .dataCreazione = Date.Now
                    .dataUltimaModifica = Date.Now
                    .Save()
                End With
                Me.DialogResult = DialogResult.OK
            Catch
                ' Putting gid back to Nothing keeps the record marked unsaved, so a retry passes
                ' the check above.
                Me.codiceIvaCorrente.gid = Nothing
                DevExpress.XtraEditors.XtraMessageBox.Show("E' avvenuto un errore durante il salvataggio dei dati.")
            End Try
        End If
    End Sub

    Private Sub Nuovo_codiceIva_Shown(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Shown
        Me.CodeEdit.Focus()
    End Sub

    ''' <summary>
    ''' Set once in the constructor; every confirm path works on this instance.
    ''' </summary>
    Private codiceIvaCorrente As CALTEVEX.COM.dati.codiciIVA
End Class
