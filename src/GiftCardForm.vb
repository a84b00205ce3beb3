''' <summary>
''' Edits one gift card record shown through the giftCoh binding, and titles and dates the dialog by
''' whether the card's gid is empty. On confirm it validates the editors. If a RecordCheckHandler
''' was supplied, it passes the card to that handler and closes only when canClose comes back True.
''' Otherwise it saves the card, but only a new one, after giving it a fresh gid and timestamps.
''' </summary>
Public NotInheritable Class GiftCardForm
    Inherits ToolbarForm

#Region " Costanti "

    Private ReadOnly currentCard As CALTEVEX.COM.dati.giftCard

#End Region

#Region " Costruttori "

    Friend Sub New(ByVal cardRecord As CALTEVEX.COM.dati.giftCard,
                   ByVal EditForm As RecordCheckHandler)
        InitializeComponent()
        Me.giftCoh.Session = cardRecord.Session
        Me.currentCard = cardRecord
        Me.DataSession = Me.currentCard.Session

        Validator = EditForm

        Me.giftCoh.Add(cardRecord)

        ' An empty gid marks a card never saved, so both date captions show the current time.
        If Me.currentCard.gid = Guid.Empty Then
            Me.Text = "Nuovo Gift Card"
            SetDateCaptions(Date.Now, Date.Now)
        Else
            SetDateCaptions(Me.currentCard.dataCreazione, Me.currentCard.dataUltimaModifica)
            Me.Text = "Modifica Gift Card"
            Me.LayoutControlItem3.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        End If

        ' If the "giftCoDo" lookup finds nothing or another control type, the error is swallowed
        ' and only the highlighting is lost.
        Try
            Dim giftCoLayc As DevExpress.XtraDataLayout.DataLayoutControl = Me.Controls("giftCo")
            giftCoLayc.OptionsView.HighlightFocusedItem = True
            giftCoLayc.OptionsView.AllowHotTrack = True
        Catch ex As Exception

        End Try

    End Sub

#End Region

    Protected Friend Overrides Sub ConfirmDialog()
        If Me.dxta.Validate = False Then Exit Sub

        If Validator IsNot Nothing Then
            Dim canClose As Boolean = False
            Validator.Invoke(Me.currentCard, canClose)
            If canClose Then MyBase.ConfirmDialog()
            Exit Sub
        End If

        ' Without a handler, an existing card is refused here rather than saved.
        If Me.currentCard.gid <> Guid.Empty Then
            Throw New Exception("Errore 3887287327487 - Non salvo più un Gift Card esistente dalla GUI")
        End If

        Try
            With Me.currentCard
                .gid = Guid.NewGuid

                .dataCreazione = DateTime.Now
                .dataUltimaModifica = DateTime.Now

                .Save()
            End With

            Me.DialogResult = DialogResult.OK

        Catch ex As Exception
            ' Restoring the empty gid after a failed save lets a retry pass the check above again.
            Me.currentCard.gid = Guid.Empty
            With New ErrorReporter("Errore 34824332", ex, "Gift Card err54543")
                .ShowErrorDialog(True)
            End With
        End Try
    End Sub

    Private Sub btnGenera_Click(sender As Object, e As EventArgs) Handles btnGenera.Click
        Me.txtBarcoh.EditValue = PatternGenerator.GenerateFromPattern(12, "lol")
        ' The generated code is written onto the card as well as into the editor.
        Me.currentCard.bCode = CStr(Me.txtBarcoh.EditValue)
        Me.TextEdit5.Focus()
    End Sub

    Private Sub gift_Card_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        Me.txtBarcoh.Focus()
    End Sub

    Private Sub txt_ParseEditValue(sender As Object, e As DevExpress.XtraEditors.Controls.ConvertEditValueEventArgs) Handles TextEdit5.ParseEditValue
        Call ViewHelpers.ParseCurrencyEdit(e)
    End Sub

End Class
