Imports DevExpress.XtraEditors
Imports CALTEVEX.COM.dati

Partial Public NotInheritable Class RepairLabForm

    Private ReadOnly riparazioneLaboratorioLocale As riparazioneLaboratorio = Nothing

    Friend Sub New(ByVal riparazioneLaboratorio As riparazioneLaboratorio, ByVal ExecuteDelegateBefore As ToolbarForm.RecordCheckHandler)
        ' Chiamata richiesta da Progettazione Windows Form.
        InitializeComponent()

        ' Aggiungere le eventuali istruzioni di inizializzazione dopo la chiamata a InitializeComponent().

        'la collection della base la faccio operare sullo stesso datacontext della collection
        Me.centroBuffet.Session = riparazioneLaboratorio.Session

        Me.riparazioneLaboratorioLocale = riparazioneLaboratorio
        'attenzione, potrei creargli davanti una riparazioneLaboratorio nuova solo per fargli fare il "New Nominativo" o
        'una nuova riparazioneLaboratorio dove inizializzo solo l'id e lo vado a modificare, comunque sia, database.save=save e update
        Me.DataSession = riparazioneLaboratorio.Session
        Me.Validator = ExecuteDelegateBefore
        ' Loading is disabled on this collection, so the bound editors show only this one record.
        Me.centroBuffet.Add(riparazioneLaboratorio)

        ' An empty gid marks a new record, so both date captions show the current time.
        If riparazioneLaboratorio.gid = Guid.Empty Then
            Text = ResourceStringResolver.GetString(358916700)
            SetDateCaptions(System.DateTime.Now, System.DateTime.Now)
        Else
            SetDateCaptions(riparazioneLaboratorio.dataCreazione, riparazioneLaboratorio.dataUltimaModifica)
            Text = ResourceStringResolver.GetString(358916540) & Me.riparazioneLaboratorioLocale.descrizione
        End If

    End Sub

#Region "Save & Close"
    Protected Friend Overrides Sub ConfirmDialog()

        'callBack è un delegato a fuori della form, è il delegato di chi mi chiama che verrà eseguito dopo il mio codice a fuori della form
        'qui gliel'ho passato direttamente con lo stesso nome nel costruttore della form, se non funzionava bisognava rinominarlo

        If Me.Validator IsNot Nothing Then

            ' Starts False, so unless the check sets it the base confirm is skipped and the form
            ' stays open.
            Dim dataIsCorrect As Boolean = False

            Validator.Invoke(riparazioneLaboratorioLocale, dataIsCorrect)

            If dataIsCorrect Then
                'dopo che si è validato il valid() la riporto dentro dentro
                '(dopo che il codice della maschera è stato eseguito)
                MyBase.ConfirmDialog()
            End If
        Else
            ' With no external check, only a new record (empty gid) may be saved from here; an
            ' existing one throws.
            If Me.riparazioneLaboratorioLocale.gid <> Guid.Empty Then
                Throw New Exception(ResourceStringResolver.GetString(358814727))
            Else
                Try
                    With Me.riparazioneLaboratorioLocale
                        .gid = Guid.NewGuid
                        .dataCreazione = System.DateTime.Now
                        .dataUltimaModifica = System.DateTime.Now
                        .Save()
                    End With
                    Me.DialogResult = System.Windows.Forms.DialogResult.OK
                Catch ex As Exception
                    ' Reset to Guid.Empty so that a retry after a failed save passes the
                    ' new-record check again and gets a fresh gid.
                    Me.riparazioneLaboratorioLocale.gid = Nothing
                    Dim salvaGiacenzaErr As New ErrorReporter(ResourceStringResolver.GetString(358733807), ex, ResourceStringResolver.GetString(358634157))
                    salvaGiacenzaErr.ShowErrorDialog(True)
                End Try
            End If
        End If

    End Sub
#End Region
#Region "focus on first field"

    Private Sub FatturaEditD_Shown(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Shown
        ' Deferred so the focus is set after the Shown handling has finished.
        Me.BeginInvoke(New MethodInvoker(AddressOf focusFirstField))
    End Sub
    Private Sub focusFirstField()
        Me.DataLayoutControl1.FocusHelper.FocusElement(Me.LayoutControlItem1, True)
    End Sub
#End Region

End Class
