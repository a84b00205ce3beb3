' Edits one clienteSede record in a dialog. Each constructor checks the license, binds the
' record's session to the site collection, fills the customer lookup and sets the caption. The
' license result limits how many customers load. On confirm, fields are validated first. Then
' either a supplied callback decides whether the dialog closes, or the record gets its identity
' and timestamps and is saved directly.
Imports DevExpress.XtraEditors
Imports CALTEVEX.COM.dati

Partial Public NotInheritable Class SiteEditForm

    ''' <summary>
    ''' The record being edited; a gid of Guid.Empty marks it as new in UpdateCaption and
    ''' ConfirmDialog.
    ''' </summary>
    Private siteRecord As clienteSede
    Private licenseState As LicenseStatus = LicenseStatus.unknown
    ''' <summary>
    ''' Starts True and is cleared only when CheckLicense finds an allowed state and an unexpired
    ''' clock.
    ''' </summary>
    Private demoMode As Boolean = True

    Friend Sub New(ByVal row As clienteSede, ByVal x_callback As RecordCheckHandler)
        MyBase.New()
        Me.InitializeComponent()
        ' Must run before LoadCustomers, which reads demoMode to cap the lookup.
        Me.CheckLicense()

        ' memorizza
        Me.siteRecord = row
        Me.Validator = x_callback

        ' setta sessione
        Me.DataSession = row.Session
        Me.SiteCollection.Session = Me.DataSession

        ' A record without a customer lets the user pick one; otherwise the lookup is locked to
        ' the existing customer. LoadCustomers runs first so the list is loaded before EditValue
        ' is set.
        If row.idCliente Is Nothing Then
            ' nuovo
            Me.LoadCustomers()
            Me.CustomerLookUp.Enabled = True
        Else
            Me.LoadCustomers()
            Me.CustomerLookUp.EditValue = row.idCliente.gid
            Me.CustomerLookUp.Enabled = False
        End If
        Me.UpdateCaption()

        Me.SiteCollection.Add(row)
    End Sub

    ''' <summary>
    ''' Same setup as the other constructor but without a callback, so ConfirmDialog saves the
    ''' record itself.
    ''' </summary>
    Friend Sub New(ByVal row As clienteSede)
        MyBase.New()
        Me.InitializeComponent()
        Me.CheckLicense()

        ' memorizza
        Me.siteRecord = row

        ' setta sessione
        Me.DataSession = row.Session
        Me.SiteCollection.Session = Me.DataSession

        If row.idCliente Is Nothing Then
            ' nuovo
            Me.LoadCustomers()
            Me.CustomerLookUp.Enabled = True
        Else
            Me.LoadCustomers()
            Me.CustomerLookUp.EditValue = row.idCliente.gid
            Me.CustomerLookUp.Enabled = False
        End If
        Me.UpdateCaption()

        Me.SiteCollection.Add(row)
    End Sub

    Private Sub SiteEditForm_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Shown
        ' BeginInvoke defers the focus change until the form has finished showing.
        Me.BeginInvoke(New MethodInvoker(AddressOf Me.FocusNameItem))
    End Sub

    Private Sub CheckLicense()
        Try
            licenseState = LicenseService.eao(20UI, 14UI, True, False)
        Catch ex As Exception
            licenseState = LicenseStatus.unknown
        End Try

        ' If the state is not allowed, demoMode keeps its current value, True by default.
        If AppPaths.IsStateAllowed(licenseState) Then
            If AppPaths.IsClockExpired() = False Then
                demoMode = False
            Else
                demoMode = True
            End If
        End If
    End Sub

    Private Sub UpdateCaption()
        If siteRecord.gid = Guid.Empty Then
            Me.Text = "Nuovo cliente"
            Me.SetDateCaptions(DateTime.Now, DateTime.Now)
        Else
            Me.Text = "Modifica cliente"
            Me.SetDateCaptions(siteRecord.dataCreazione, siteRecord.dataUltimaModifica)
        End If
    End Sub

    Private Sub LoadCustomers()
        ' carica solo i clienti
        Me.CustomerCollection.Criteria = DevExpress.Data.Filtering.CriteriaOperator.Parse("tipo = ?", 99)
        ' In demo mode at most three customers are loaded.
        If demoMode = True Then
            CustomerCollection.TopReturnedObjects = 3
        End If
        Me.CustomerCollection.LoadingEnabled = True
        Me.CustomerCollection.Reload()
    End Sub

    Protected Friend Overrides Sub ConfirmDialog()
        Dim aggiungi As Boolean = False

        ' controllo campi
        If Me.ValidateFields() = False Then Exit Sub

        If Not Me.Validator Is Nothing Then
            Dim x_on_off As Boolean = False
            ' With a callback, the record is not saved here; the dialog confirms only when
            ' x_on_off is True after the call.
            Me.Validator.Invoke(siteRecord, x_on_off)
            If x_on_off = True Then
                MyBase.ConfirmDialog()
            End If

        Else

            ' aggiorna info aggiuntive 
            If siteRecord.gid = Guid.Empty Then
                aggiungi = True
                siteRecord.gid = Guid.NewGuid
                siteRecord.dataCreazione = DateTime.Now
            End If

            Try

                siteRecord.dataUltimaModifica = DateTime.Now
                siteRecord.Save()
                Me.DialogResult = DialogResult.OK

            Catch ex As Exception
                ' A failed insert restores the Empty gid so the next attempt is again handled as
                ' new; the dialog stays open.
                If aggiungi = True Then
                    siteRecord.gid = Guid.Empty
                End If
                XtraMessageBox.Show("Errore durante il salvataggio.. riprovare in seguito o contattare l'assistenza")
            End Try

        End If

    End Sub

    Private Function ValidateFields() As Boolean
        If Me.ValidationProvider.Validate = False Then
            ' almeno un campo non valido
            XtraMessageBox.Show("Inserire tutti i campi in rosso!", "Campi mancanti", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Return False
        Else
            Return True
        End If
    End Function

    Private Sub FocusNameItem()
        Me.DataLayout.FocusHelper.FocusElement(Me.NameItem, True)
    End Sub

End Class
