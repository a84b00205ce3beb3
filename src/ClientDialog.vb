''' <summary>
''' Makes a rental contract for a customer: dates, amount, instalment period and notes; the rows of
''' the document being issued (if any) marked for rental become the contract's rented articles. OK saves it through
''' ContractService.CreateContract, and GetSelectedDocument (tdoc) returns the new contract.
''' </summary>
Public Class ClientDialog
    Inherits SimpleDialog

    ''' <summary>
    ''' Nothing until SaveContract gets a contract back from ContractService.CreateContract;
    ''' GetSelectedDocument hands out this field.
    ''' </summary>
    Friend tdoc As CALTEVEX.COM.dati.contratto
    Private _rows As DevExpress.Xpo.XPCollection(Of CaltevexCom.tmp.tmpDoc)
    Private ReadOnly _customer As CALTEVEX.COM.dati.cliente
    Private ReadOnly StartDateEdit As New DevExpress.XtraEditors.DateEdit
    Private ReadOnly EndDateEdit As New DevExpress.XtraEditors.DateEdit
    Private ReadOnly AmountEdit As New DevExpress.XtraEditors.SpinEdit
    Private ReadOnly PeriodEdit As New DevExpress.XtraEditors.SpinEdit
    Private ReadOnly NoteEdit As New DevExpress.XtraEditors.MemoEdit With {.Height = 60}

    Public Sub New(ByVal rows As DevExpress.Xpo.XPCollection(Of CaltevexCom.tmp.tmpDoc), ByVal customer As CALTEVEX.COM.dati.cliente)
        _rows = rows
        _customer = customer
        Text = "Contratto di noleggio"
        AddRow("Cliente", New Label With {.Text = If(customer Is Nothing, String.Empty, customer.RagioneSociale), .AutoSize = True})
        AddRow("Data stipula", StartDateEdit)
        AddRow("Data fine", EndDateEdit)
        AddRow("Importo", AmountEdit)
        AddRow("Cadenza (mesi)", PeriodEdit)
        AddRow("Note", NoteEdit)
        ClientSize = New Size(480, 320)
        StartDateEdit.EditValue = Date.Today
        EndDateEdit.EditValue = Date.Today.AddYears(1)
        ' Presets the amount to the sum of the rows' totRigoIvato, so rows of 100 and 50 give 150.
        ' With no rows the spin edit keeps its own default.
        If rows IsNot Nothing Then AmountEdit.EditValue = rows.Sum(Function(r) r.totRigoIvato)
        AddHandler OkButton.Click, AddressOf SaveContract
        ' With DialogResult None, the OK click alone does not close the form; SaveContract sets OK
        ' only after a commit.
        OkButton.DialogResult = DialogResult.None
    End Sub

    Friend Sub SetDocumentDate(ByVal documentDate As Date)
        StartDateEdit.EditValue = documentDate
    End Sub

    Friend Function GetSelectedDocument() As CALTEVEX.COM.dati.contratto
        Return tdoc
    End Function

    Private Sub SaveContract(ByVal sender As Object, ByVal e As EventArgs)
        Using uow As New DevExpress.Xpo.UnitOfWork()
            ' An empty amount or period edit is passed as 0.
            tdoc = ContractService.CreateContract(uow, _rows, _customer, CDec(If(AmountEdit.EditValue, 0D)), CDate(StartDateEdit.EditValue), CDate(EndDateEdit.EditValue), NoteEdit.Text, CInt(If(PeriodEdit.EditValue, 0)))
            ' A Nothing result returns without committing: the unit of work is disposed with its
            ' changes, and the dialog stays open.
            If tdoc Is Nothing Then Return
            uow.CommitChanges()
        End Using
        ' Reached only after CommitChanges, so OK always comes with the new contract in tdoc.
        DialogResult = DialogResult.OK
    End Sub
End Class
