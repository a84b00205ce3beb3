' A dialog that picks a gift card to pay all or part of an amount passed in by the caller.
' Entering a code, by Enter or by leaving the search box, looks the card up by bCode through the
' form's Session and fills the read-only fields. Loading a card also stores its code and gid and
' the amount to take from it. Confirm closes the dialog with OK only when a card with a positive
' balance is loaded, and the caller then reads the getters.
Imports DevExpress.XtraEditors
Imports DevExpress.Data.Filtering
Imports CALTEVEX.COM.dati

Public NotInheritable Class GiftCardDialog

#Region "Declarations"
    Dim _codiceAttuale As String
    Dim _prezzo As Decimal
    Dim _guidTS As Guid
#End Region

    ''' <summary>
    ''' Amount to cover, fixed at construction; it is the upper bound for _prezzo.
    ''' </summary>
    Dim _totaleDaScalare As Decimal

    Public Sub New(ByVal importo As Decimal)
        InitializeComponent()
        _totaleDaScalare = importo
    End Sub

    Private Sub onLoad(sender As Object, e As EventArgs) Handles Me.Load
        Me.AmountEdit.EditValue = _totaleDaScalare
    End Sub
    Private Sub onShow(sender As Object, e As EventArgs) Handles Me.Shown
        SearchEdit.Focus()
    End Sub

    Private Sub SearchEdit_KeyDown(sender As Object, e As KeyEventArgs) Handles SearchEdit.KeyDown
        If e.KeyCode = Keys.Enter Then
            findCheck()
            e.Handled = True
        End If
    End Sub

    Private Sub findCheck()

        ' Blank input does nothing, so the previous selection and the Confirm state stay as they
        ' were.
        If Not String.IsNullOrWhiteSpace(SearchEdit.Text) Then
            selectedGiftCard = Session.FindObject(Of giftCard)(CriteriaOperator.Parse("bCode = ?", SearchEdit.Text))
            If Not selectedGiftCard Is Nothing Then
                popola()
                Me.ConfirmButton.Enabled = True
                Me.ConfirmButton.Focus()
            Else
                XtraMessageBox.Show("Nessun buono trovato con il Codice", "ERRORE", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                Me.ConfirmButton.Enabled = False
            End If
        End If

    End Sub
    Dim selectedGiftCard As giftCard

    Private Sub popola()
        OwnerEdit.EditValue = selectedGiftCard.intestatario
        IssueDateEdit.EditValue = selectedGiftCard.dataRilascio
        ValidToEdit.EditValue = selectedGiftCard.validaAl
        BalanceEdit.EditValue = selectedGiftCard.bilancio

        _codiceAttuale = selectedGiftCard.bCode
        _guidTS = selectedGiftCard.gid

        ' The amount used is the smaller of balance and total: a total of 50 with a balance of 30
        ' gives 30, and a balance of 80 gives 50.
        If selectedGiftCard.bilancio >= _totaleDaScalare Then
            _prezzo = _totaleDaScalare
        Else
            _prezzo = selectedGiftCard.bilancio
        End If

    End Sub

    Private Sub SearchEdit_Validated(sender As Object, e As EventArgs) Handles SearchEdit.Validated
        If String.IsNullOrWhiteSpace(SearchEdit.Text) Then Exit Sub
        ' Enter moves focus to ConfirmButton, which raises Validated; this check keeps that from
        ' running the same lookup twice.
        If Not selectedGiftCard Is Nothing Then
            If selectedGiftCard.bCode = SearchEdit.Text Then Exit Sub
        End If
        findCheck()
    End Sub

    ''' <summary>
    ''' Before any card is found, these getters return default values unless the setters were
    ''' called.
    ''' </summary>
    Public Function GetGiftCardGid() As Guid
        Return _guidTS
    End Function

    Public Sub SetGiftCardGid(value As Guid)
        _guidTS = value
    End Sub

    Public Function GetAmountToUse() As Decimal
        Return _prezzo
    End Function

    Public Sub SetAmountToUse(value As Decimal)
        Me._prezzo = value
    End Sub

    Public Function GetCardCode() As String
        Return _codiceAttuale
    End Function

    Public Sub SetCardCode(value As String)
        Me._codiceAttuale = value
    End Sub

    Private Sub ConfirmButton_Click(sender As Object, e As EventArgs) Handles ConfirmButton.Click
        If selectedGiftCard Is Nothing Then
            XtraMessageBox.Show("Nessuna Prepagata Selezionata", "Attenzione", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Exit Sub
        End If

        ' A card with a balance of zero or less would give an amount of zero or less, so it is
        ' refused here.
        If selectedGiftCard.bilancio <= 0 Then
            XtraMessageBox.Show("La Prepagata selezionata ha già finito il Bilancio", "Attenzione", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            SearchEdit.Focus()
            SearchEdit.SelectAll()
            Exit Sub
        End If

        ' Setting DialogResult closes a modal form; the caller reads the chosen values afterwards.
        Me.DialogResult = DialogResult.OK
    End Sub

End Class
