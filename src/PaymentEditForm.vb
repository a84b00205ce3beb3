''' <summary>
''' Edits one payment term (description, deposit, number of instalments). Save hands the payment to
''' the check callback when there is one, else saves it as a new record; xpui_dirtyFlag tells the
''' caller that a record was written.
''' </summary>
Public Class PaymentEditForm
    Inherits ToolbarForm

    ''' <summary>
    ''' Set to True only after the payment passes the callback, or gets its timestamps when there is
    ''' no callback, and just before the base confirm runs. It is never reset to False here.
    ''' </summary>
    Friend xpui_dirtyFlag As Boolean
    Private ReadOnly _payment As CALTEVEX.COM.dati.pagamento
    Private ReadOnly DescriptionEdit As New DevExpress.XtraEditors.TextEdit
    Private ReadOnly DepositEdit As New DevExpress.XtraEditors.SpinEdit
    Private ReadOnly InstalmentsEdit As New DevExpress.XtraEditors.SpinEdit

    Friend Sub New(ByVal payment As CALTEVEX.COM.dati.pagamento, ByVal callback As RecordCheckHandler)
        _payment = payment
        DataSession = payment.Session
        Validator = callback
        Text = If(payment.gid = Guid.Empty, "Nuovo pagamento", "Modifica pagamento")
        Dim body As New TableLayoutPanel With {.Dock = DockStyle.Fill, .ColumnCount = 2, .Padding = New Padding(8)}
        For Each row In {New KeyValuePair(Of String, Control)("Descrizione", DescriptionEdit), New KeyValuePair(Of String, Control)("Acconto", DepositEdit), New KeyValuePair(Of String, Control)("Numero rate", InstalmentsEdit)}
            body.Controls.Add(New Label With {.Text = row.Key, .AutoSize = True, .Anchor = AnchorStyles.Left})
            row.Value.Anchor = AnchorStyles.Left Or AnchorStyles.Right
            body.Controls.Add(row.Value)
        Next
        Controls.Add(body)
        body.BringToFront()
        DescriptionEdit.EditValue = payment.descrizione
        DepositEdit.EditValue = payment.acconto
        InstalmentsEdit.EditValue = payment.nRate
    End Sub

    Protected Friend Overrides Sub ConfirmDialog()
        _payment.descrizione = CStr(DescriptionEdit.EditValue)
        ' A cleared deposit or instalment editor, whose EditValue is Nothing, is stored as 0. The
        ' instalment value must fit in a Short or CShort throws.
        _payment.acconto = CDec(If(DepositEdit.EditValue, 0D))
        _payment.nRate = CShort(If(InstalmentsEdit.EditValue, 0))
        ' The editor values are already written into the payment before this check. A callback
        ' that leaves ok False keeps the dialog open, with no timestamps changed and the flag
        ' unset.
        If Validator IsNot Nothing Then
            Dim ok As Boolean = False
            Validator(_payment, ok)
            If Not ok Then Return
        ElseIf _payment.gid = Guid.Empty Then
            _payment.gid = Guid.NewGuid()
            _payment.dataCreazione = DateTime.Now
        End If
        _payment.dataUltimaModifica = DateTime.Now
        xpui_dirtyFlag = True
        MyBase.ConfirmDialog()
    End Sub
End Class
