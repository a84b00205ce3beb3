' Dialog for choosing how an article is rented, returning an end date and a total to the caller.
' The constructor turns the article's JSON option list into the grid's data source. Picking a grid
' option fills price, interval and quantity, then derives the end date and total. Later quantity
' edits recompute both. After the dialog closes, callers read the result through IsDateMode,
' GetSelectedDate and GetTotal.
Imports CALTEVEX.COM.dati
Imports Newtonsoft.Json

Public NotInheritable Class ArticleRentalForm

    Friend Function GetQuantityEdit() As DevExpress.XtraEditors.SpinEdit
        Return QuantityEdit
    End Function

    Friend Function GetDescriptionEdit() As DevExpress.XtraEditors.TextEdit
        Return DescriptionEdit
    End Function

    Public Sub New(articolo As articolo)

        ' This call is required by the designer.
        InitializeComponent()

        If Not String.IsNullOrWhiteSpace(articolo.opzioniNoleggio) Then
            Try
                _opzioneNoleggioArticoli = JsonConvert.DeserializeObject(Of List(Of clsArticoloOpzioniNoleggio))(articolo.opzioniNoleggio)
            Catch ex As Exception
                ' On bad JSON the raw text is attached to the error report and an empty list is
                ' used, so the grid is never bound to Nothing.
                _opzioneNoleggioArticoli = New List(Of clsArticoloOpzioniNoleggio)
                Dim mExc As New ErrorReporter("caltevex_articolo_parsing_opzioni_noleggio_banner", ex, "")
                mExc.SetDetails(articolo.opzioniNoleggio)
                mExc.ShowErrorDialog(True)
            End Try
        Else
            _opzioneNoleggioArticoli = New List(Of clsArticoloOpzioniNoleggio)
        End If

        GridControl.DataSource = _opzioneNoleggioArticoli

    End Sub

    ''' <summary>
    ''' Holds the total that GetTotal returns; only SetTotal writes it.
    ''' </summary>
    Private _prezzoNoleggioArticolo As Decimal
    Private _dataFinePredefinito As Date? = Nothing
    ''' <summary>
    ''' Starts as predefinito, the first enum member, so IsDateMode is False until date mode or a
    ''' grid option is chosen.
    ''' </summary>
    Private _scelta As RentalMode
    Private _opzioneNoleggioArticoli As List(Of clsArticoloOpzioniNoleggio)


    ''' <summary>
    ''' Closes at once with OK, without running ValidationProvider as OkButton does.
    ''' </summary>
    Private Sub PeriodModeButton_Click(sender As Object, e As EventArgs) Handles PeriodModeButton.Click
        _scelta = RentalMode.predefinito
        DialogResult = DialogResult.OK
    End Sub

    ''' <summary>
    ''' Does not close the dialog; it only switches mode and keeps any end date already entered.
    ''' </summary>
    Private Sub DateModeButton_Click(sender As Object, e As EventArgs) Handles DateModeButton.Click
        _scelta = RentalMode.personalizzato
        If EndDateEdit.EditValue IsNot Nothing Then _dataFinePredefinito = EndDateEdit.EditValue
    End Sub

    Public Function IsDateMode() As Boolean
        Return _scelta = RentalMode.personalizzato
    End Function

    Public Function GetSelectedDate() As Date?
        Return EndDateEdit.EditValue
    End Function

    Public Sub SetSelectedDate(value As Date?)
        _dataFinePredefinito = value
        EndDateEdit.EditValue = value
    End Sub

    ''' <summary>
    ''' Visible guard skips syncing while the form is not shown. An end date ten days after today
    ''' sets DaysEdit to 10.
    ''' </summary>
    Private Sub EndDateEdit_Validated(sender As Object, e As EventArgs) Handles EndDateEdit.Validated
        If Not Me.Visible Then Exit Sub

        DaysEdit.EditValue = DateDiff(DateInterval.Day, Date.Today, EndDateEdit.EditValue)
    End Sub

    Private Sub DaysEdit_Validated(sender As Object, e As EventArgs) Handles DaysEdit.Validated
        If Not Me.Visible Then Exit Sub
        ' Inverse of the end-date sync: DaysEdit 7 gives today plus seven days.
        EndDateEdit.EditValue = DateAdd(DateInterval.Day, DaysEdit.EditValue, Date.Today)
    End Sub

    Private Sub ActionButtonEdit_ButtonClick(sender As Object, e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles ActionButtonEdit.ButtonClick
        _scelta = RentalMode.personalizzato
        DateModeButton.Checked = True
        Dim mOpz As clsArticoloOpzioniNoleggio
        Dim mDataCorrente As DateTime = DateTime.Now
        Dim mIntervallo As DateInterval
        ' With no focused row the TypeOf check fails and nothing is changed.
        mOpz = ViewHelpers.GetFocusedRow(Of clsArticoloOpzioniNoleggio)(GridView)

        If TypeOf mOpz Is clsArticoloOpzioniNoleggio Then
            With mOpz
                ' End date is quantity intervals from now: a month interval with quantity 3 gives
                ' three months from the current time.
                mIntervallo = clsArticoloOpzioniNoleggio.eINTERVALLO2DateInterval(.intervallo)
                DescriptionEdit.EditValue = .importoIvato
                IntervalEdit.EditValue = CShort(.intervallo)
                ' Price and interval are set first because changing QuantityEdit can fire its
                ' EditValueChanged handler, which reads both.
                QuantityEdit.EditValue = .Quantità
                EndDateEdit.EditValue = DateAdd(mIntervallo, .Quantità, mDataCorrente)
                ' Total is price times quantity: a price of 12.50 with quantity 3 gives 37.50,
                ' shown in the total field and stored as the total.
                DaysEdit.EditValue = DescriptionEdit.EditValue * QuantityEdit.EditValue
                SetTotal(DaysEdit.EditValue)
            End With
        End If
    End Sub

    Public Function GetTotal() As Decimal
        Return _prezzoNoleggioArticolo
    End Function

    Public Sub SetTotal(ByVal value As Decimal)
        _prezzoNoleggioArticolo = value
    End Sub

    ''' <summary>
    ''' Uses IntervalEdit and DescriptionEdit as they stand, so both must already hold the option's
    ''' interval and price.
    ''' </summary>
    Private Sub QuantityEdit_EditValueChanged(sender As Object, e As EventArgs) Handles QuantityEdit.EditValueChanged
        Dim mIntervallo As DateInterval
        Dim mPeriodo As clsArticoloOpzioniNoleggio.RentalInterval = IntervalEdit.EditValue
        mIntervallo = clsArticoloOpzioniNoleggio.eINTERVALLO2DateInterval(mPeriodo)
        EndDateEdit.EditValue = DateAdd(mIntervallo, QuantityEdit.EditValue, Date.Now)
        DaysEdit.EditValue = DescriptionEdit.EditValue * QuantityEdit.EditValue
        SetTotal(DaysEdit.EditValue)
    End Sub

    Private Sub OkButton_Click(sender As Object, e As EventArgs) Handles OkButton.Click
        ' A failed validation leaves the dialog open.
        If ValidationProvider.Validate Then DialogResult = DialogResult.OK
    End Sub

    Public Enum RentalMode
        predefinito
        personalizzato
    End Enum
End Class
