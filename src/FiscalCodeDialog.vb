''' <summary>Asks the fiscal code or VAT number to print on the receipt.</summary>
Public Class FiscalCodeDialog
    Inherits SimpleDialog

    Private ReadOnly CodeEdit As New DevExpress.XtraEditors.TextEdit

    Public Sub New()
        Text = "Codice fiscale / Partita IVA"
        AddRow("Codice", CodeEdit)
        ClientSize = New Size(380, 110)
    End Sub

    Friend Sub SetFiscalCode(ByVal code As String)
        CodeEdit.Text = code
    End Sub

    Friend Function GetFiscalCode() As String
        Return If(CodeEdit.Text, String.Empty)
    End Function
End Class
