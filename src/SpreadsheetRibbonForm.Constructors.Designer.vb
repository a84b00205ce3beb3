Imports DevExpress.Spreadsheet

Partial Public NotInheritable Class SpreadsheetRibbonForm
    Inherits MainForm

    'NOTA: l'avvio della procedura è richiesto da Progettazione Windows Form
    'Può essere modificato in Progettazione Windows Form.  
    'Non modificarlo nella  finestra dell'editor del codice

    Friend Sub New()
        ' Chiamata richiesta da Progettazione Windows Form.
        InitializeComponent()
    End Sub

    Friend Sub New(ByVal n As IO.MemoryStream)
        Me.New()

        'Caricamo una stream di Memoria.
        Me.GetSpreadsheet().LoadDocument(n, DocumentFormat.OpenXml)

    End Sub

    'Form esegue l'override del metodo Dispose per pulire l'elenco dei componenti.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso Components IsNot Nothing Then
            Components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

End Class
