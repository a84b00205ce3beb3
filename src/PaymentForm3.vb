' Shows a document's payments in a grid and compares the fiscal total with what has been paid,
' then lets the user issue a non-fiscal document for a chosen customer. The public constructor
' loads the grid, fills both labels and, when the dashboard holds a saved-document key, rewrites
' them as a variation against that saved document. The click handler reuses the stored document.
Imports DevExpress.Xpo
Imports DevExpress.Data.Filtering
Imports CALTEVEX.COM

Public NotInheritable Class PaymentForm3

    Private docTes As Object
    Private ReadOnly righeMatricole As XPCollection(Of dati.docTesPagamento)

    ''' <summary>
    ''' Runs InitializeComponent before the public constructor touches any control.
    ''' </summary>
    Private Sub New()
        MyBase.New()
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' Visualizza la maschera di conferma stampa
    ''' </summary>
    ''' <param name="doc">Documento di riferimento</param>
    ''' <remarks></remarks>
    Public Sub New(ByVal doc As dati.docTes)
        Me.New()
        Me.docTes = doc
        'Carichiamo i pagamenti del documento
        Dim crit As CriteriaOperator = CriteriaOperator.Parse("IdTes = ? AND TipoPagamento < ?", doc, DocumentBuilder.PaymentType.eRESTO)
        ' The grid shows only payments whose type is below eRESTO.
        righeMatricole = New XPCollection(Of dati.docTesPagamento)(doc.Session, crit)

        TitleLabel.Text = String.Format("Totale fiscale: {0:c2}", doc.totDocIvato)

        GridControl.DataSource = righeMatricole

        Dim totale As Decimal = 0

        For Each p As dati.docTesPagamento In doc.pagamenti
            ' The total instead sums doc.pagamenti, leaving out payments of type 12.
            If p.tipoPagamento <> 12 Then
                totale = totale + p.importo
            End If
        Next

        Dim importoMancante As Decimal = doc.totDocIvato - totale

        ' Zero or negative means overpaid, e.g. total 100, paid 120 gives -20, shown as "Resto:
        ' 20".
        If importoMancante > 0 Then
            BalanceLabel.Text = String.Format("Mancante: {0:c2}", importoMancante)
        Else
            BalanceLabel.Text = String.Format("Resto: {0:c2}", Math.Abs(importoMancante))
        End If

        If Startup.GetMainForm().GetDashboard().GetProcessingAcconto() <> Guid.Empty Then
            Dim savedDoc As dati.savedDocTes = doc.Session.GetObjectByKey(Of dati.savedDocTes)(Startup.GetMainForm().GetDashboard().GetProcessingAcconto())
            If Not (savedDoc Is Nothing) Then
                TitleLabel.Text = String.Format("Totale fiscale: {0:c2}{1}modificato rispetto al documento iniziale ({2:c2})", doc.totDocIvato, vbCr, savedDoc.totDocIvato)
                ' Positive when the current total is lower than the saved one.
                BalanceLabel.Text = String.Format("Variazione: {0:c2}", savedDoc.totDocIvato - doc.totDocIvato)
            End If
        End If

    End Sub

    Private Sub btnNoFiscale_Click(sender As System.Object, e As System.EventArgs) Handles NonFiscalButton.Click

        Dim lbl As New CustomerPickerForm
        Try
            ' docTes is Object, so these members are resolved late-bound.
            lbl.SetCode(CInt(docTes.idSottoContoPartenzaDoc))
            lbl.SetSelectedClient(CType(docTes.partenzaDoc, dati.cliente))

            If lbl.ShowDialog = DialogResult.OK Then
                Try
                    Dim numFatture As New DocumentIssuer(CType(docTes, dati.docTes), lbl.GetCode(), lbl.GetSelectedClient(), lbl.GetMode())
                    numFatture.IssueDocument()
                    ' Disabled only after success; a failure leaves the button usable.
                    NonFiscalButton.Enabled = False
                Catch ex As Exception
                    Dim reporter As New ErrorReporter("neemmlCreaMovimentiFtlXcl", ex, ex.Message)
                    reporter.ShowErrorDialog(True)
                End Try
            End If
        Finally
            ' Disposes the picker whether it was cancelled, confirmed or failed.
            lbl.Dispose()
        End Try

    End Sub

End Class
