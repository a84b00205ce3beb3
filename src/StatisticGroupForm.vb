''' <summary>
''' Classe che gestisce la Fascia dei Prodotti
''' </summary>
''' <remarks></remarks>
Public NotInheritable Class StatisticGroupForm
    Inherits ToolbarForm

#Region " Codice generato da Windows Form Designer "

#End Region

    ''' <summary>
    ''' Costruttore
    ''' </summary>
    ''' <param name="fascia">Fascia da maneggiare alla Maschera</param>
    ''' <param name="Callback"></param>
    ''' <remarks></remarks>
    Friend Sub New(ByVal fascia As CALTEVEX.COM.dati.gruppoStatistico, ByVal Callback As ToolbarForm.RecordCheckHandler)
        MyBase.New()

        'Chiamata richiesta da Progettazione Windows Form.
        InitializeComponent()

        'L'accoppiamento morbido tra Maschera e Dati è necessario, visto
        'che queste due entità da casuale che erano, hanno cominciavo a viaggiare
        'mano nella mano fino ad entrare in simbiosi. Ora con il procedimento seguente,
        'serve a mantenerli è vero uniti ma con facoltà di scissione nel caso di IO-Error
        '(ad esempio, in fase di Save se bisogna dichiarare forfeit)
        Statistics.Session = fascia.Session
        Me.mFascia = fascia
        Me.DataSession = fascia.Session

        'Callback
        Me.Validator = Callback

        'Cosa devo visualizzare?
        'Se sono in modalità Edit, proseguo, altrimenti suppongo che il
        'Progetto Contatti non sia stato ancora salvato su DB
        Statistics.Add(fascia)
        ' An empty gid means the record is not yet on the database, so insert mode shows the
        ' current time as placeholder dates.
        If fascia.gid = Guid.Empty Then
            'Finte
            Me.Text = "Inserisci nuova Fascia"
            Me.SetDateCaptions(Date.Now, Date.Now)
        Else
            'Edit
            Me.SetDateCaptions(fascia.dataCreazione, fascia.dataUltimaModifica)
            Me.Text = "Modifica Fascia"
        End If

        'Autohideactions
        Try
            ' The control is found by its designer Name "LayoutControl1", not the field name; if
            ' the lookup fails, the empty Catch leaves the view options unchanged.
            Dim layout As DevExpress.XtraDataLayout.DataLayoutControl = CType(Me.Controls("LayoutControl1"), DevExpress.XtraDataLayout.DataLayoutControl)
            layout.OptionsView.HighlightFocusedItem = True
            layout.OptionsView.AllowHotTrack = True
        Catch ex As Exception

        End Try
    End Sub

#Region " SOVRASCRITTURE "

    ''' <summary>
    ''' Override del Save della Maschera, Salva su DB se non vi sono eccezioni
    ''' </summary>
    ''' <remarks></remarks>
    Protected Friend Overrides Sub ConfirmDialog()

        'Validazioni. Alcuni campi sono obbliatori
        If String.IsNullOrWhiteSpace(NameEdit.Text) Then
            DevExpress.XtraEditors.XtraMessageBox.Show("Inserire un codice", ResourceStringResolver.GetString(358812072), MessageBoxButtons.OK, MessageBoxIcon.Error)
            NameEdit.ErrorText = ResourceStringResolver.GetString(358813480)
            Return
        End If

        'Reset Error Msg ed Error Data
        NameEdit.ErrorText = String.Empty

        ' This local shadows the field, so Me.mFascia is used wherever the field is meant.
        Dim mFascia As CALTEVEX.COM.dati.gruppoStatistico

        'Salvo...
        Dim kp As Boolean
        ' With a callback, nothing is saved or dated here; the callback decides, and the base
        ' confirm runs only if it sets kp to True.
        If Validator IsNot Nothing Then

            'Callback
            kp = False : Validator(Me.mFascia, kp) : If kp Then MyBase.ConfirmDialog()

        Else

            'Stabilisco in quale modalità mi trovo: se la fascia
            'è già stata salvata, l'operazione non è consentita.
            If Me.mFascia.gid <> Guid.Empty Then Throw New Exception("Soluzione per installazione esterna e' disabilitata")


            'Nel caso, mi trovo in modalità di inserimento
            '
            ' Sono in modalità inserimento..
            '
            Try

                'Assegno il Guid e le date alla nuova istanza
                mFascia = Me.mFascia
                With mFascia
                    .gid = Guid.NewGuid
                    .dataCreazione = Date.Now
                    .dataUltimaModifica = Date.Now
                    .Save()
                End With
                mFascia = Nothing

                ' Set only after Save returns, so the dialog closes with OK only on success.
                Me.DialogResult = Windows.Forms.DialogResult.OK

            Catch ex As Exception
                ' Resetting gid after a failed save puts the record back in insert mode, so a
                ' retry gets past the gid check above.
                Me.mFascia.gid = Guid.Empty
                Dim CriticalError As New ErrorReporter(ResourceStringResolver.GetString(358649031), ex, ResourceStringResolver.GetString(358634157))
                CriticalError.ShowErrorDialog(True)
            End Try
        End If
    End Sub

#End Region

#Region " PROPRIETA' "

    ''' <summary>
    ''' Ottiene o imposta una fascia
    ''' </summary>
    Private ReadOnly mFascia As CALTEVEX.COM.dati.gruppoStatistico

#End Region

#Region " EVENTI "
    ''' <summary>
    '''Posiziona il fuoco sul codice della Fascia
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub SetFocus(ByVal sender As Object, ByVal e As EventArgs) Handles Me.Shown
        ' Done in Shown because focus only takes once the form is visible.
        Me.NameEdit.Focus()
    End Sub
#End Region

End Class
