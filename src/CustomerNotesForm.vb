''' <summary>Edits a customer's notes; OK saves them on the customer.</summary>
Public Class CustomerNotesForm
    Inherits SimpleDialog

    ''' <summary>
    ''' The customer object is kept so that SaveNotes writes to the same instance whose notes were
    ''' loaded into the editor.
    ''' </summary>
    Private ReadOnly _customer As CALTEVEX.COM.dati.cliente
    Private ReadOnly NotesEdit As New DevExpress.XtraEditors.MemoEdit With {.Dock = DockStyle.Fill}

    Public Sub New(ByVal customer As CALTEVEX.COM.dati.cliente)
        _customer = customer
        Text = "Note - " & customer.RagioneSociale
        NotesEdit.Text = customer.note
        Body.Controls.Add(NotesEdit)
        ' The memo spans two columns of Body, so it fills the dialog's width.
        Body.SetColumnSpan(NotesEdit, 2)
        ClientSize = New Size(480, 320)
        ' Only the OK button saves the notes, so any other way of closing the dialog leaves the
        ' customer unchanged.
        AddHandler OkButton.Click, AddressOf SaveNotes
    End Sub

    Private Sub SaveNotes(ByVal sender As Object, ByVal e As EventArgs)
        _customer.note = NotesEdit.Text
        ' The notes are persisted at once through the customer's own Save, not later by the
        ' caller.
        _customer.Save()
    End Sub
End Class
