' Writes receipt content as plain text lines into one file whose path is built in the constructor
' from the stored folder and a settings value, and every writer replaces that file's content.
' WritePaymentReceipt emits item rows, an optional description, a loyalty block, an optional
' barcode and payment lines in that order, while WriteGiftReceipts emits price-free rows either as
' one file per article, pausing before each, or as a single file. The shared getters and setters
' read and write individual settings through SettingsProvider, with defaults of 2 for the terminal
' codes and 6 for the printer type. Row and barcode failures go to ErrorReporter and writing
' continues.
Imports CALTEVEX.COM.dati
Imports System.IO
Imports DevExpress.XtraEditors

Friend NotInheritable Class ReceiptPrinter5
    Inherits ReceiptPrinterBase

    ''' <summary>
    ''' Fixed target path; every StreamWriter here opens it with append False, so each call
    ''' overwrites what the previous call wrote instead of adding to it.
    ''' </summary>
    Private strFileName As String = String.Empty

    Friend Sub New()
        MyBase.New()
        ' Path.Combine returns the second part alone when GetReportPath yields a rooted path. The
        ' path is computed once here, so a later SetReportPath only reaches instances created
        ' afterwards.
        strFileName = System.IO.Path.Combine(AppPaths.GetStoredFolder(), GetReportPath())
    End Sub

    ''' <summary>
    ''' Overwrites the file with a single resource-defined line; this writer and the next two differ
    ''' only in the resource ID they write.
    ''' </summary>
    Friend Sub WriteTestPrintLine()

        Using sw As New StreamWriter(strFileName, False)
            sw.WriteLine(ResourceStringResolver.GetString(358698657))
            sw.Flush()
            sw.Close()
        End Using
    End Sub

    Friend Sub WriteAlignLeftLine()


        Using sw As New StreamWriter(strFileName, False)
            sw.WriteLine(ResourceStringResolver.GetString(358698647))
            sw.Flush()
            sw.Close()
        End Using


    End Sub

    Friend Sub WriteCutLine()


        Using sw As New StreamWriter(strFileName, False)
            sw.WriteLine(ResourceStringResolver.GetString(358698630))
            sw.Flush()
            sw.Close()
        End Using


    End Sub

    ''' <summary>
    ''' Closes the main form's wait form first, then shows a modal message box whose text and
    ''' caption both come from resources.
    ''' </summary>
    Friend Sub ConfirmDocumentDispatch(ByVal doc As docTes)

        Startup.GetMainForm().CloseWaitForm()
        DevExpress.XtraEditors.XtraMessageBox.Show(ResourceStringResolver.GetString(358698633), ResourceStringResolver.GetString(358698688))
    End Sub

    ''' <summary>
    ''' listaPagamenti must not be Nothing because it is enumerated unconditionally; result may be
    ''' Nothing, which only skips the loyalty block. Rows are sorted by a resource-named property
    ''' before the file is opened.
    ''' </summary>
    Friend Sub WritePaymentReceipt(ByVal doc As docTes, _
              ByVal descrizioneScontrino As String, _
              ByVal nextPagamento As DocumentBuilder.PaymentType, _
              ByVal result As clsDatiPagamento, _
              ByVal listaPagamenti As List(Of CaltevexCom.clsPagamentoScontrino))

        'Ordina articoli in base inserimento per stampa documento
        doc.docRigs.Sorting.Add(New DevExpress.Xpo.SortProperty(ResourceStringResolver.GetString(358646766), DevExpress.Xpo.DB.SortingDirection.Ascending))

        Using sw As New StreamWriter(strFileName, False)
            ' Adds quantity times VAT-inclusive price for each article row, including reversed
            ' rows: Qta 2 at 3.50 plus Qta -1 at 3.50 gives 3.50.
            Dim righeIvate As Decimal
            righeIvate = 0
            For Each r As docRig In doc.docRigs

                ' Rows flagged NOScontrino contribute neither a line nor an amount.
                If r.NOScontrino Then
                    Continue For
                End If

                ' The Try covers one row, so a failure shows an error dialog and the loop moves to
                ' the next row while the file stays open.
                Try
                    ' Rows with no article print a placeholder line and are left out of
                    ' righeIvate.
                    If r.idArticolo Is Nothing Then
                        sw.WriteLine(String.Format("{0}:> dipartimento non gestito!", DateFormatter.ToPrintable(r.desCassa)))
                        Continue For
                    End If


                    ' totale dei prodotti venduti
                    righeIvate = righeIvate + (r.Qta * r.listinoIvato)

                    ' The discount layout needs the print-discount setting, a positive quantity
                    ' and a net price above the VAT-inclusive price. Example: Qta 2,
                    ' listinoNettoIvato 10.00, listinoIvato 8.00 prints unit price 10.00, then a
                    ' discount of (10.00 - 8.00) x 2 = 4.00 with a leading minus.
                    If CaltevexCom.ctlEmissioneDocumento.LoadPrintDiscountLine() AndAlso (r.Qta > 0 And (r.listinoNettoIvato - r.listinoIvato) > 0) Then
                        sw.WriteLine(String.Format("[{0}] [{1}] x Prz.Unit.: {2} [{3}] IVA: {4}%", r.desCassa, r.Qta.ToString(ResourceStringResolver.GetString(358698608), Globalization.CultureInfo.InvariantCulture), r.listinoNettoIvato.ToString(ResourceStringResolver.GetString(358669822), Globalization.CultureInfo.InvariantCulture), r.idDipartimento.idDipartimento, r.idIVA.Percentuale.ToString(ResourceStringResolver.GetString(358698596), Globalization.CultureInfo.InvariantCulture)))
                        sw.WriteLine(String.Format("PREZZO SCONTATO: -{0}", ((r.listinoNettoIvato - r.listinoIvato) * r.Qta).ToString(ResourceStringResolver.GetString(358669822), Globalization.CultureInfo.InvariantCulture)))
                    Else
                        Dim prezzoUnitario As String = String.Empty
                        ' Reversed rows print the absolute quantity and a minus before the
                        ' VAT-inclusive unit price: Qta -3 at 4.00 shows quantity 3 and -4.00.
                        ' Zero quantity falls into the plain layout.
                        If r.Qta < 0 Then
                            ' sono righe stornate quindi presento il prezzo unitario scontato con il segno invertito
                            prezzoUnitario = String.Format("[{0}] [{1}] x Prz.Unit.: -{2} [{3}] IVA: {4}%", r.desCassa, Math.Abs(r.Qta).ToString(ResourceStringResolver.GetString(358698608), Globalization.CultureInfo.InvariantCulture), r.listinoIvato.ToString(ResourceStringResolver.GetString(358669822), Globalization.CultureInfo.InvariantCulture), r.idDipartimento.idDipartimento, r.idIVA.Percentuale.ToString(ResourceStringResolver.GetString(358698596), Globalization.CultureInfo.InvariantCulture))
                        Else
                            prezzoUnitario = String.Format("[{0}] [{1}] x Prz.Unit.: {2} [{3}] IVA: {4}%", r.desCassa, r.Qta.ToString(ResourceStringResolver.GetString(358698608), Globalization.CultureInfo.InvariantCulture), r.listinoIvato.ToString(ResourceStringResolver.GetString(358669822), Globalization.CultureInfo.InvariantCulture), r.idDipartimento.idDipartimento, r.idIVA.Percentuale.ToString(ResourceStringResolver.GetString(358698596), Globalization.CultureInfo.InvariantCulture))
                        End If

                        sw.WriteLine(prezzoUnitario)
                    End If
                Catch ex As Exception
                    Dim reporter As New ErrorReporter(ResourceStringResolver.GetString(358646535), ex, ResourceStringResolver.GetString(358634157))
                    reporter.ShowErrorDialog(False)
                End Try
            Next

            ' Nothing and whitespace-only descriptions both skip this line.
            If Not String.IsNullOrWhiteSpace(descrizioneScontrino) Then
                sw.WriteLine(String.Format("** {0} **", descrizioneScontrino))
            End If

            ' Written only when a payment result exists and reports fidelity enabled; the redeemed
            ' and coupon lines additionally require values above zero.
            If ((Not result Is Nothing) AndAlso (result.IsFidelityEnabled())) Then
                ' ho fatto anche lo sconto sul TOTALE del documento
                ' stampo i dati del risultato!

                ' Intestazione
                sw.WriteLine(String.Format(ResourceStringResolver.GetString(358698386), LoyaltyPoints.GetPrimarySetting()))
                ' Every label is padded to the longest setting label so the euro amounts start in
                ' the same column.
                Dim kLength As Integer = LoyaltyPoints.GetMaxSettingLength()
                sw.WriteLine(String.Format("{0}: € {1}", LoyaltyPoints.GetSecondarySetting().PadRight(kLength), result.GetPreviousBalance()))
                sw.WriteLine(String.Format("{0}: € {1}", LoyaltyPoints.GetTertiarySetting().PadRight(kLength), result.GetEarnedPoints()))
                If result.GetRedeemedPoints() > 0 Then sw.WriteLine(String.Format("{0}: € {1}", LoyaltyPoints.GetQuaternarySetting().PadRight(kLength), result.GetRedeemedPoints()))
                If result.GetCouponPoints() > 0 Then sw.WriteLine(String.Format("{0}: € {1}", LoyaltyPoints.GetQuinarySetting().PadRight(kLength), result.GetCouponPoints()))
                sw.WriteLine(String.Format("{0}: € {1}", LoyaltyPoints.GetSenarySetting().PadRight(kLength), result.GetCurrentBalance()))
            End If

            If CaltevexCom.ctlEmissioneDocumento.scontrino_StampaBarcode Then

                Dim cBarcode As String = String.Empty
                ' cBarcode is declared outside the Try so the error details can show it; if
                ' GenerateEan throws, it is still empty there. A barcode failure leaves the rest of
                ' the receipt intact.
                Try
                    ' An empty or whitespace EAN writes nothing and raises no error; the bracketed
                    ' number is the code's character count.
                    cBarcode = DocumentBuilder.GenerateEan(doc)
                    If Not String.IsNullOrWhiteSpace(cBarcode) Then
                        sw.WriteLine(String.Format("BARCODE: {0} [{1}] ", cBarcode, cBarcode.Length)) ' CODICE + checksum
                    End If
                Catch ex As Exception
                    Dim reporter As New ErrorReporter(ResourceStringResolver.GetString(358663974), ex, ResourceStringResolver.GetString(358668687))
                    reporter.SetDetails(ResourceStringResolver.GetString(358698449) & cBarcode)
                    reporter.ShowErrorDialog(True)
                End Try


            End If
            ' This prefix is passed to every payment line; printer type 7 switches it, while
            ' GetPrinterType defaults to 6.
            Dim strTipoPagamento As String = "Pagamento: "
            If GetPrinterType() = 7 Then
                strTipoPagamento = "Pagamento PA: "
            End If
            ' Each payment writes at most one line. Card, debit and cheque or transfer payments
            ' share one resource format with the amount, the terminal code and the prefix as
            ' arguments 0, 1 and 2; gift card, mixed, change and any other type write nothing.
            For Each pagamento As CaltevexCom.clsPagamentoScontrino In listaPagamenti
                Select Case pagamento.eTipoPagamento
                    Case DocumentBuilder.PaymentType.eCASH
                        ' Argument 1 is the prefix, so it is printed ahead of the amount even
                        ' though the amount is listed first.
                        sw.WriteLine(String.Format("{1}CONTANTI: {0}", pagamento.importo.ToString(ResourceStringResolver.GetString(358669822), Globalization.CultureInfo.InvariantCulture), strTipoPagamento))
                    Case DocumentBuilder.PaymentType.eBANCOMAT, DocumentBuilder.PaymentType.eCCREDITO
                        ' Bancomat and credit card share a terminal code; each getter reads the
                        ' settings again for every payment line.
                        sw.WriteLine(String.Format(ResourceStringResolver.GetString(358698260), pagamento.importo.ToString(ResourceStringResolver.GetString(358669822), Globalization.CultureInfo.InvariantCulture), GetBancomatTerminalCode(), strTipoPagamento))
                    Case DocumentBuilder.PaymentType.eADEBITO
                        sw.WriteLine(String.Format(ResourceStringResolver.GetString(358698260), pagamento.importo.ToString(ResourceStringResolver.GetString(358669822), Globalization.CultureInfo.InvariantCulture), GetDebitTerminalCode(), strTipoPagamento))
                    Case DocumentBuilder.PaymentType.eASSEGNO, DocumentBuilder.PaymentType.eBONIFICO
                        sw.WriteLine(String.Format(ResourceStringResolver.GetString(358698260), pagamento.importo.ToString(ResourceStringResolver.GetString(358669822), Globalization.CultureInfo.InvariantCulture), GetTransferTerminalCode(), strTipoPagamento))
                    Case DocumentBuilder.PaymentType.eGIFT_CARD
                    Case DocumentBuilder.PaymentType.ePAGAMENTO_MISTO
                    Case DocumentBuilder.PaymentType.eRESTO
                End Select

            Next

            sw.Flush()
            sw.Close()
        End Using
    End Sub

    ''' <summary>
    ''' Gift receipts carry no prices: each article prints its code and cash description between two
    ''' resource lines, followed by the optional document barcode. UnoScontrinoRegaloPerOgniArticolo
    ''' chooses between rewriting the file once per article and writing all rows once.
    ''' </summary>
    Friend Sub WriteGiftReceipts(ByVal doc As docTes)

        'Ordina articoli in base inserimento per stampa documento
        doc.docRigs.Sorting.Add(New DevExpress.Xpo.SortProperty(ResourceStringResolver.GetString(358646766), DevExpress.Xpo.DB.SortingDirection.Ascending))

        ' Per-article mode skips rows with no article before opening the file, and because each
        ' pass reopens it with append False, each article's content replaces the previous one.
        If CaltevexCom.ctlEmissioneDocumento.UnoScontrinoRegaloPerOgniArticolo Then
            For Each r As docRig In doc.docRigs

                If r.idArticolo Is Nothing Then Continue For

                ' Thread.Sleep takes milliseconds, so the calling thread blocks for the
                ' LoadDefaultLimit value before every rewrite.
                System.Threading.Thread.Sleep(CaltevexCom.ctlEmissioneDocumento.LoadDefaultLimit())

                Using sw As New StreamWriter(strFileName, False)
                    sw.WriteLine(ResourceStringResolver.GetString(358698243))
                    Try
                        If r.idArticolo Is Nothing Then
                            sw.WriteLine(String.Format(ResourceStringResolver.GetString(358698386), DateFormatter.ToPrintable(DateFormatter.ToPrintable(r.desCassa))))
                            Continue For
                        End If

                        sw.WriteLine(String.Format("*{0}* {1}", DateFormatter.ToPrintable(DateFormatter.ToPrintable(r.idArt)), DateFormatter.ToPrintable(DateFormatter.ToPrintable(r.desCassa))))
                    Catch ex As Exception
                        Dim reporter As New ErrorReporter(ResourceStringResolver.GetString(358698351), ex, ResourceStringResolver.GetString(358664181))
                        reporter.ShowErrorDialog(True)
                    End Try

                    ' The barcode is generated from the whole document, so in per-article mode
                    ' every file gets the same code.
                    If CaltevexCom.ctlEmissioneDocumento.scontrinoRegalo_StampaBarcode Then

                        Dim cBarcode As String = String.Empty
                        Try
                            cBarcode = DocumentBuilder.GenerateEan(doc)
                            If Not String.IsNullOrWhiteSpace(cBarcode) Then
                                sw.WriteLine(String.Format("BARCODE: {0} [{1}] ", cBarcode, cBarcode.Length)) ' CODICE + checksum
                            End If
                        Catch ex As Exception
                            Dim reporter As New ErrorReporter(ResourceStringResolver.GetString(358663974), ex, ResourceStringResolver.GetString(358668687))
                            reporter.SetDetails(ResourceStringResolver.GetString(358698449) & cBarcode)
                            reporter.ShowErrorDialog(True)
                        End Try
                    End If
                    sw.WriteLine(ResourceStringResolver.GetString(358698314))
                    sw.Flush()
                    sw.Close()
                End Using
            Next
        Else
            ' Single-receipt mode sleeps once, then writes every row, including rows with no
            ' article, which print the resource-formatted cash description instead of a code.
            System.Threading.Thread.Sleep(CaltevexCom.ctlEmissioneDocumento.LoadDefaultLimit())

            Using sw As New StreamWriter(strFileName, False)
                sw.WriteLine(ResourceStringResolver.GetString(358698243))
                For Each r As docRig In doc.docRigs
                    Try
                        If r.idArticolo Is Nothing Then
                            sw.WriteLine(String.Format(ResourceStringResolver.GetString(358698386), DateFormatter.ToPrintable(DateFormatter.ToPrintable(r.desCassa))))
                            Continue For
                        End If

                        sw.WriteLine(String.Format("*{0}* {1}", DateFormatter.ToPrintable(DateFormatter.ToPrintable(r.idArt)), DateFormatter.ToPrintable(DateFormatter.ToPrintable(r.desCassa))))
                    Catch ex As Exception
                        Dim reporter As New ErrorReporter(ResourceStringResolver.GetString(358698351), ex, ResourceStringResolver.GetString(358664181))
                        reporter.ShowErrorDialog(True)
                    End Try
                Next

                ' Same barcode handling as the per-article branch, written once after all rows and
                ' before the closing resource line.
                If CaltevexCom.ctlEmissioneDocumento.scontrinoRegalo_StampaBarcode Then

                    Dim cBarcode As String = String.Empty
                    Try
                        cBarcode = DocumentBuilder.GenerateEan(doc)
                        If Not String.IsNullOrWhiteSpace(cBarcode) Then
                            sw.WriteLine(String.Format("BARCODE: {0} [{1}] ", cBarcode, cBarcode.Length)) ' CODICE + checksum
                        End If
                    Catch ex As Exception
                        Dim reporter As New ErrorReporter(ResourceStringResolver.GetString(358663974), ex, ResourceStringResolver.GetString(358668687))
                        reporter.SetDetails(ResourceStringResolver.GetString(358698449) & cBarcode)
                        reporter.ShowErrorDialog(True)
                    End Try

                End If
                sw.WriteLine(ResourceStringResolver.GetString(358698314))
                sw.Flush()
                sw.Close()
            End Using

        End If

    End Sub


    ''' <summary>
    ''' Returns the report file setting, falling back to a resource default when it is absent; the
    ''' third argument is the same resource in every getter and setter of this class.
    ''' </summary>
    Friend Shared Function GetReportPath() As String
        Dim x As CaltevexCom.DNSettings
        Dim s As String
        x = SettingsProvider.GetSettings()
        s = x.getValue(ResourceStringResolver.GetString(358698172), ResourceStringResolver.GetString(358664024), ResourceStringResolver.GetString(358698145))
        x = Nothing
        Return s
    End Function
    ''' <summary>
    ''' Existing instances keep the path computed in their constructor, so the new value only
    ''' reaches instances created later.
    ''' </summary>
    Friend Shared Sub SetReportPath(ByVal v As String)
        Dim x As CaltevexCom.DNSettings
        x = SettingsProvider.GetSettings()
        x.setValue(ResourceStringResolver.GetString(358698172), v, ResourceStringResolver.GetString(358698145))
        x = Nothing
    End Sub


    ''' <summary>
    ''' Terminal code used for Bancomat and credit-card payment lines, default 2.
    ''' </summary>
    Friend Shared Function GetBancomatTerminalCode() As Integer
        Dim x As CaltevexCom.DNSettings
        Dim n As Integer
        x = SettingsProvider.GetSettings()
        n = x.getValue(ResourceStringResolver.GetString(358698128), 2, ResourceStringResolver.GetString(358698145))
        x = Nothing
        Return n
    End Function
    Friend Shared Sub SetBancomatTerminalCode(ByVal v As Integer)
        Dim x As CaltevexCom.DNSettings
        x = SettingsProvider.GetSettings()
        x.setValue(ResourceStringResolver.GetString(358698128), v, ResourceStringResolver.GetString(358698145))
        x = Nothing
    End Sub


    ''' <summary>
    ''' Terminal code used for debit payment lines, default 2.
    ''' </summary>
    Friend Shared Function GetDebitTerminalCode() As Integer
        Dim x As CaltevexCom.DNSettings
        Dim n As Integer
        x = SettingsProvider.GetSettings()
        n = x.getValue(ResourceStringResolver.GetString(358698127), 2, ResourceStringResolver.GetString(358698145))
        x = Nothing
        Return n
    End Function
    Friend Shared Sub SetDebitTerminalCode(ByVal v As Integer)
        Dim x As CaltevexCom.DNSettings
        x = SettingsProvider.GetSettings()
        x.setValue(ResourceStringResolver.GetString(358698127), v, ResourceStringResolver.GetString(358698145))
        x = Nothing
    End Sub


    ''' <summary>
    ''' Terminal code used for cheque and bank-transfer payment lines, default 2.
    ''' </summary>
    Friend Shared Function GetTransferTerminalCode() As Integer
        Dim x As CaltevexCom.DNSettings
        Dim n As Integer
        x = SettingsProvider.GetSettings()
        n = x.getValue(ResourceStringResolver.GetString(358698233), 2, ResourceStringResolver.GetString(358698145))
        x = Nothing
        Return n
    End Function
    Friend Shared Sub SetTransferTerminalCode(ByVal v As Integer)
        Dim x As CaltevexCom.DNSettings
        x = SettingsProvider.GetSettings()
        x.setValue(ResourceStringResolver.GetString(358698233), v, ResourceStringResolver.GetString(358698145))
        x = Nothing
    End Sub


    ''' <summary>
    ''' Defaults to 6; within this class only the value 7 changes output, switching the payment
    ''' prefix.
    ''' </summary>
    Friend Shared Function GetPrinterType() As Integer
        Dim x As CaltevexCom.DNSettings
        Dim n As Integer
        x = SettingsProvider.GetSettings()
        n = x.getValue(ResourceStringResolver.GetString(358698196), 6, ResourceStringResolver.GetString(358698145))
        x = Nothing
        Return n
    End Function
    Friend Shared Sub SetPrinterType(ByVal v As Integer)
        Dim x As CaltevexCom.DNSettings
        x = SettingsProvider.GetSettings()
        x.setValue(ResourceStringResolver.GetString(358698196), v, ResourceStringResolver.GetString(358698145))
        x = Nothing
    End Sub

End Class
