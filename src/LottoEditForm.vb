' Form for creating or editing one lot record and loading its initial stock quantity. Each
' constructor checks the licence state first, which decides how many articles the article lookup
' loads. The lot is then added to the form's bound collection, and the title and date captions are
' set by whether the lot already has a gid. On confirm, saving is either handed to the Validator
' handler or done here: a new gid and creation date are set, the lot is saved, and the typed
' quantity is posted through LotStockService.
Imports CALTEVEX.COM.dati
Imports DevExpress.XtraEditors
Imports DevExpress.Data.Filtering
Imports System.Globalization
Imports DevExpress.XtraEditors.Controls

Public NotInheritable Class LottoEditForm

    ''' <summary>The quantity of stock to load with the lot.</summary>
    Friend Function GetAmountEdit() As DevExpress.XtraEditors.TextEdit
        Return TextEdit2
    End Function
    Private _mylotto As lotto
    Private _importo_documento As Decimal
    Private _livello As LicenseStatus = LicenseStatus.CHIUSO
    Private _DB_abilitato As Boolean = True

    ''' <summary>
    ''' The article lookup is locked when the lot already has an article. When a handler is passed,
    ''' ConfirmDialog hands it the lot instead of saving here.
    ''' </summary>
    Friend Sub New(ByVal _lotto As lotto, ByVal r As ToolbarForm.RecordCheckHandler)
        MyBase.New()
        InitializeComponent()
        set_pagamenti_dimensioni_options()
        _mylotto = _lotto
        Validator = r
        If _lotto.idArticolo Is Nothing Then
            Carica_LookUpArticolo()
            LU_idArticolo.Enabled = True
        Else
            Carica_LookUpArticolo()
            LU_idArticolo.EditValue = DirectCast(_lotto.idArticolo, articolo).gid
            LU_idArticolo.Enabled = False
        End If
        imposta_form_new_edit()
        xpcLotto.Add(_lotto)
    End Sub

    ''' <summary>
    ''' Binds the form to the lot's own session. When the lot has no article yet, the given article
    ''' is only preselected, and the user can still change it.
    ''' </summary>
    Friend Sub New(ByVal _lotto As lotto, ByVal _articolo As articolo)
        MyBase.New()
        InitializeComponent()
        set_pagamenti_dimensioni_options()
        _mylotto = _lotto
        DataSession = _lotto.Session
        xpcLotto.Session = DataSession
        If _lotto.idArticolo IsNot Nothing Then
            Carica_LookUpArticolo()
            LU_idArticolo.EditValue = DirectCast(_lotto.idArticolo, articolo).gid
            LU_idArticolo.Enabled = False
        Else
            Carica_LookUpArticolo()
            If _articolo IsNot Nothing Then LU_idArticolo.EditValue = _articolo.gid
            LU_idArticolo.Enabled = True
        End If
        imposta_form_new_edit()
        xpcLotto.Add(_lotto)
    End Sub

    ''' <summary>
    ''' An empty gid marks a lot that has never been saved. Both date captions then show the current
    ''' time, because the lot has no stored dates.
    ''' </summary>
    Private Sub imposta_form_new_edit()

        If _mylotto.gid = Guid.Empty Then
            Me.Text = "Lotto articolo [NUOVO]"
            SetDateCaptions(Date.Now, Date.Now)

        Else
            Me.Text = "Lotto articolo [MODIFICA]"
            SetDateCaptions(_mylotto.dataCreazione, _mylotto.dataUltimaModifica)
        End If
    End Sub

    ''' <summary>
    ''' Any exception from the licence check falls back to CHIUSO. _DB_abilitato starts True and
    ''' becomes False only when the state is allowed and the clock has not expired. It must run
    ''' before Carica_LookUpArticolo, which reads it.
    ''' </summary>
    Private Sub set_pagamenti_dimensioni_options()
        Try
            _livello = LicenseService.CREDITI_LIVELLO5(20UI, 14UI, True, False)
        Catch ex As Exception
            _livello = LicenseStatus.CHIUSO
        End Try
        If AppPaths.IsStateAllowed(_livello) Then
            If Not AppPaths.IsClockExpired() Then
                _DB_abilitato = False
            Else
                _DB_abilitato = True
            End If
        End If
    End Sub

    Private Sub LottoEditForm_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' Existing lots keep their code, so automatic code generation is disabled for them.
        If _mylotto.gid <> Guid.Empty Then
            BtnAuto.Enabled = False
        End If

        Dim decimali As Short = ArticleStock.GetQuantityDecimalsSetting()  'quanti decimali devo far vedere
        ' A negative setting leaves the editor's designer formats in place. For example, with 3
        ' decimals both display and edit use "F3", so 5 shows with three decimal places.
        If decimali >= 0 Then
            ' stampa
            TextEdit2.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
            TextEdit2.Properties.DisplayFormat.FormatString = "F" & decimali
            ' editing
            TextEdit2.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
            TextEdit2.Properties.EditFormat.FormatString = "F" & decimali
        End If

    End Sub

   
    Private Sub Carica_LookUpArticolo()
        ' Only enabled articles whose idMagazzino equals the value from AppPaths.GetVersionLabel
        ' are listed. When _DB_abilitato is set, the list is capped at 100 rows.
        XpCollection1.Criteria = CriteriaOperator.Parse("[abilitato] = True And [idMagazzino] = ?", New Object() {AppPaths.GetVersionLabel()})
        If _DB_abilitato Then
            XpCollection1.TopReturnedObjects = 100
        End If
        XpCollection1.LoadingEnabled = True
        XpCollection1.Reload()
    End Sub
    Private Sub TextEdit1_EditValueChanged(sender As Object, e As EventArgs) Handles LU_idArticolo.EditValueChanged
    End Sub
    

#Region "New/Edit save routines"
    ''' <summary>
    ''' Stops without saving if any required field fails validation.
    ''' </summary>
    Protected Friend Overrides Sub ConfirmDialog()
        Dim isnewcustomer As Boolean = False
        If Not isvalid() Then Exit Sub
        ' se voglio che la save la faccia un altra maschera collegata tramite parametro passato
        If Validator IsNot Nothing Then
            Dim isall As Boolean = False
            ' Closing through the base dialog happens only when isall is True after the handler
            ' returns. The form saves nothing itself in this path.
            Validator.Invoke(_mylotto, isall)
            If isall Then
                MyBase.ConfirmDialog()
            End If
            Exit Sub
        End If
        ' creo una GUID se è un nuovo elemento
        If _mylotto.gid = Guid.Empty Then
            isnewcustomer = True
            With _mylotto
                ' creo una nuova guid
                .gid = Guid.NewGuid
                .dataCreazione = Date.Now
            End With
        End If
        ' salvo
        Try
            ' faccio il salvataggio
            With _mylotto
                .dataUltimaModifica = Date.Now
                .Save()
            End With
            ' A failed stock update is only reported. The lot stays saved and the dialog still
            ' returns OK. CDec of an empty edit value gives 0.
            Try
                LotStockService.SetStockLevel(_mylotto, CDec(TextEdit2.EditValue), "Aggiungi")
            Catch ex As Exception
                Dim msg2 As New ErrorReporter("Impossibile aggiornare le quantita ", ex, "salva")
                msg2.SendReport()
            End Try

            DialogResult = DialogResult.OK
        Catch ex As Exception
            ' Restoring the empty gid lets a retry treat the lot as new again, so it gets a fresh
            ' gid and creation date.
            If isnewcustomer Then _mylotto.gid = Guid.Empty
            Dim msg As New ErrorReporter("Impossibile salvare il Lotto di Articolo", ex, "salva")
            msg.ShowErrorDialog(True)
        End Try
    End Sub
    Private Function isvalid() As Boolean
        If Not Me.DxValidationProvider1.Validate Then
            XtraMessageBox.Show("Uno o piu campi obbligatori mancanti", "Errore", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return False
        End If
        Return True


    End Function

    ''' <summary>
    ''' Blank text gives 0. A parse failure shows the error, marks the editor and returns 0. The
    ''' parse uses the current culture and allows no thousands separators, so "1.234,5" fails under
    ''' Italian settings.
    ''' </summary>
    Public Function ParseAmount() As Decimal
        Dim valoretext As String = TextEdit2.Text
        If String.IsNullOrWhiteSpace(valoretext) Then
            Return 0
        Else
            ' il valore è espresso in formato standard italiano del tipo xx,yyyy
            Dim conto As Decimal
            Try
                conto = Decimal.Parse(CStr(TextEdit2.EditValue), NumberStyles.AllowDecimalPoint Or NumberStyles.AllowLeadingSign)
            Catch ex As Exception
                Dim msg As New ErrorReporter("import may have been rejected by Windows because negative, or imporper format", ex, "quantita")
                msg.SetDetails(" value: " + TextEdit2.Text)
                msg.ShowErrorDialog(True)
                TextEdit2.ErrorText = "valore non corretto"
                TextEdit2.Focus()
            End Try
            Return conto
        End If
    End Function


    Public Sub SetAmount(q As Decimal)
        TextEdit2.EditValue = q
    End Sub
    Private Sub BtnAuto_Click(sender As Object, e As EventArgs) Handles BtnAuto.Click
        ' The generated code is written to both the editor and the lot, so it is kept even if the
        ' editor is not validated again.
        Dim s As String = LotStockService.NextLotCode(DataSession)

        TextEdit1.EditValue = s
        _mylotto.idLotto = s
        TextEdit1.Focus()
    End Sub
    Private Sub TextEdit1_Validated(sender As Object, e As EventArgs) Handles TextEdit1.Validated
    End Sub
    ''' <summary>
    ''' Rejects a lot code that another lot already uses. Blank codes are not checked here. Setting
    ''' e.Cancel keeps the focus in the editor until the code changes.
    ''' </summary>
    Private Sub TextEdit1_Validating(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles TextEdit1.Validating
        TextEdit1.ErrorText = String.Empty
        If String.IsNullOrWhiteSpace(TextEdit1.Text) Then
            Exit Sub
        Else
            ' controllo se esiste
            Dim trovato As lotto = LotStockService.FindLotByCode(TextEdit1.Text, _mylotto.Session)
            If trovato Is Nothing Then Exit Sub
            ' For a new lot, any match is a duplicate. For an existing lot, a match counts only
            ' when it is a different record.
            If _mylotto.gid = Guid.Empty Then
                ' siamo nella creazione
                XtraMessageBox.Show("Già impostato", "Errore", MessageBoxButtons.OK, MessageBoxIcon.Information)
                e.Cancel = True
                TextEdit1.ErrorText = "già impostato"
            Else
                ' siamo nella modifica
                If trovato.gid <> _mylotto.gid Then
                    XtraMessageBox.Show("Già impostato", "Errore", MessageBoxButtons.OK, MessageBoxIcon.Information)
                    e.Cancel = True
                    TextEdit1.ErrorText = "già impostato"
                End If
            End If

        End If
    End Sub
    ''' <summary>
    ''' Quantity input is converted by the shared currency parser, so typed text is normalised
    ''' before it becomes the edit value.
    ''' </summary>
    Private Sub TextEdit4_ParseEditValue(sender As Object, e As ConvertEditValueEventArgs) Handles TextEdit2.ParseEditValue
        ViewHelpers.ParseCurrencyEdit(e)
    End Sub
#End Region

End Class
