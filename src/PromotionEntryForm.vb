''' <summary>
''' Asks the data of a new promotion copied from another: description, dates, and (by the kind of
''' promotion) take and pay quantities or the discount.
''' </summary>
Public Class PromotionEntryForm
    Inherits SimpleDialog

    Private ReadOnly DescriptionEdit As New DevExpress.XtraEditors.TextEdit
    Private ReadOnly StartDateEdit As New DevExpress.XtraEditors.DateEdit
    Private ReadOnly EndDateEdit As New DevExpress.XtraEditors.DateEdit
    Private ReadOnly TakeEdit As New DevExpress.XtraEditors.SpinEdit
    Private ReadOnly PayEdit As New DevExpress.XtraEditors.SpinEdit
    Private ReadOnly DiscountEdit As New DevExpress.XtraEditors.SpinEdit

    Friend Sub New(ByVal kind As PromotionPrinter.PromotionType)
        Text = "Nuova promozione"
        AddRow("Descrizione", DescriptionEdit)
        AddRow("Data inizio", StartDateEdit)
        AddRow("Data fine", EndDateEdit)
        AddRow("Prendi", TakeEdit)
        AddRow("Paghi", PayEdit)
        AddRow("Sconto", DiscountEdit)
        ' Both dates start at today, so the end date equals the start until the user changes it.
        StartDateEdit.EditValue = Date.Today
        EndDateEdit.EditValue = Date.Today
        ' Only a BuyXGetY promotion enables take and pay; every other kind enables only the
        ' discount, so the two groups are never editable together.
        TakeEdit.Enabled = kind = PromotionPrinter.PromotionType.BuyXGetY
        PayEdit.Enabled = TakeEdit.Enabled
        DiscountEdit.Enabled = Not TakeEdit.Enabled
        ClientSize = New Size(420, 260)
    End Sub

    ''' <summary>
    ''' The setters also write to a disabled editor, so a copied value stays visible but cannot be
    ''' edited.
    ''' </summary>
    Friend Sub SetTake(ByVal value As Integer)
        TakeEdit.EditValue = value
    End Sub

    Friend Sub SetPay(ByVal value As Integer)
        PayEdit.EditValue = value
    End Sub

    Friend Sub SetDiscount(ByVal value As Decimal)
        DiscountEdit.EditValue = value
    End Sub

    Friend Function GetDescription() As String
        Return DescriptionEdit.Text
    End Function

    Friend Function GetStartDate() As Date
        Return CDate(StartDateEdit.EditValue)
    End Function

    Friend Function GetEndDate() As Date
        Return CDate(EndDateEdit.EditValue)
    End Function

    Friend Function GetTake() As Integer
        ' A cleared editor holds Nothing and reads as 0. CInt rounds half to even, so 2.5 returns
        ' 2.
        Return CInt(If(TakeEdit.EditValue, 0))
    End Function

    Friend Function GetPay() As Integer
        Return CInt(If(PayEdit.EditValue, 0))
    End Function

    Friend Function GetDiscount() As Decimal
        ' Same fallback as the integer getters, with 0D so the result stays Decimal.
        Return CDec(If(DiscountEdit.EditValue, 0D))
    End Function
End Class
