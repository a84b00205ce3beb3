''' <summary>
''' Writes one sale document as a sectioned text file for a receipt printer, and stores the payment
''' codes and print mode that file uses in a settings section. PrintReceipt writes the sections in a
''' fixed order: a header, an optional fiscal code, one line per document row, a loyalty marker, the
''' payments, and a loyalty points summary. While writing payments it reads codes through the shared
''' Get functions. Each Get/Set pair reads and writes the same key in the same section, so a value
''' saved by a setter is what the next receipt prints. The lifecycle hooks do nothing, so
''' PrintReceipt needs no prior call.
''' </summary>
Friend NotInheritable Class ReceiptPrinter4
    Inherits ReceiptPrinterBase
    ''' <summary>
    ''' Initialize, Reset, Validate and OnBeforePrint return at once, so calling them in any order
    ''' has no effect on the output.
    ''' </summary>
    Public Sub Initialize()
        Return
    End Sub
    Public Sub Reset()
        Return
    End Sub
    Public Sub Validate()
        Return
    End Sub
    Public Sub OnBeforePrint(ByVal doc As dati.docTes)
        Return
    End Sub
    ''' <summary>
    ''' Overwrites the reports file on each call. Every decimal is formatted and then has any comma
    ''' turned into a dot, so the output is the same under any culture.
    ''' </summary>
    Public Sub PrintReceipt(ByVal doc As dati.docTes, verificafiscale As String, pag1 As DocumentBuilder.PaymentType, clienteFid As clsDatiPagamento, ListPagamenti As List(Of CaltevexCom.clsPagamentoScontrino))
        Dim padR As Integer

        ' Adds an ascending sort on the article's internal code to the rows collection, so the
        ' rows below come out in that order.
        doc.docRigs.Sorting.Add(New DevExpress.Xpo.SortProperty(NameOf(dati.docRig.idArticolo) & "." & NameOf(dati.articolo.codiceInterno), DevExpress.Xpo.DB.SortingDirection.Ascending))

        ' The False argument truncates any existing file instead of appending to it.
        Dim sw As New IO.StreamWriter(AppPaths.GetReportsPath(), False)

        Try
            sw.WriteLine("[MARCHI]")
            sw.WriteLine("102| , NEGOZIO ESEMPIO (XX) - TEL.0000-000000 - VIA ESEMPIO,1||")
            ' The fiscal code section is written only when a non-blank value is passed. Otherwise
            ' the file goes straight from the header to the rows.
            If Not String.IsNullOrWhiteSpace(verificafiscale) Then
                sw.WriteLine("[CODICE_FISCALE]")
                sw.WriteLine(String.Format("{0}|||||", verificafiscale))
            End If

            For Each mov In doc.docRigs
                Try
                    ' A row with no article is written with only its description and gets no price
                    ' or quantity. Apostrophes in descriptions are replaced with spaces here and
                    ' in both branches below.
                    If mov.idArticolo Is Nothing Then
                        sw.WriteLine(String.Format(Global.CaltevexCom.ac.str.scaricoNumericoPReportSDC, (mov.desCassa.Replace("'", " "))))
                        Continue For
                    End If
                    ' Split pricing applies only when the setting is on, the quantity is positive
                    ' and the net price is above the list price. Example: Qta 2, net 12.50 and
                    ' list 10.00 give a row at 12.50 and a second line of (12.50-10.00)*2 =
                    ' "5.00".
                    If CaltevexCom.ctlEmissioneDocumento.LoadPrintDiscountLine() AndAlso (mov.Qta > 0 And mov.listinoNettoIvato - mov.listinoIvato > 0) Then
                        sw.WriteLine(String.Format(Global.CaltevexCom.ac.str.movimentoSdcScontoAggiuntoSuPrimoRigo, mov.idDipartimento.idDipartimento, mov.Qta.ToString("0.000").Replace(",", "."), mov.listinoNettoIvato.ToString("0.00").Replace(",", "."), (mov.desCassa.Replace("'", " "))))
                        sw.WriteLine(ac.str.movimentoSdcSoloDescrizione & ((mov.listinoNettoIvato - mov.listinoIvato) * mov.Qta).ToString("0.00").Replace(",", "."))
                    Else
                        ' The quantity is written as its absolute value with three decimals. A
                        ' negative quantity is marked only by the suffix added next, so -1.5
                        ' becomes "1.500" plus that suffix.
                        Dim x As String = String.Format(Global.CaltevexCom.ac.str.movimentoSdc, mov.idDipartimento.idDipartimento, Math.Abs(mov.Qta).ToString("0.000").Replace(",", "."), mov.listinoIvato.ToString("0.00").Replace(",", "."), (mov.desCassa.Replace("'", " ")))
                        If mov.Qta < 0 Then x = x & ac.str.scaricoQtaNegativa
                        sw.WriteLine(x)
                    End If
                Catch ex As Exception
                    ' A failing row shows a dialog and is left out, and the loop moves on to the
                    ' next row, so the file is still completed without it.
                    Dim reporter As New ErrorReporter(ResourceStringResolver.GetString(358669767), ex, ResourceStringResolver.GetString(358634157))
                    reporter.ShowErrorDialog(False)
                End Try
            Next
            Dim bonusAdded = False


            ' The loyalty line goes between the rows and the payments. bonusAdded then turns on
            ' the points summary at the end.
            If clienteFid IsNot Nothing AndAlso clienteFid.IsFidelityEnabled() Then
                sw.WriteLine(ac.str.scaricoCardFedeltà)
                bonusAdded = True
            End If

            ' A single payment that covers the whole total is written as one line chosen by the
            ' document's payment mode text, with no amount. Otherwise each payment entry gets its
            ' own code and amount.
            If ListPagamenti.Count = 1 AndAlso ListPagamenti(0).importo = doc.totDocIvato Then
                If doc.modalitaPagamento = ViewHelpers.PaymentTypeToText(DocumentBuilder.PaymentType.eADEBITO) Then
                    sw.WriteLine(ac.str.scaricoPagatoADebito)
                ElseIf doc.modalitaPagamento = ViewHelpers.PaymentTypeToText(DocumentBuilder.PaymentType.eBANCOMAT) Then
                    ' The numeric code from settings is joined straight onto the prefix, so a code
                    ' of 1 gives the prefix followed by "1".
                    sw.WriteLine(ac.str.scaricoCodiceFormaPag & GetBancomatCode())
                ElseIf doc.modalitaPagamento = ViewHelpers.PaymentTypeToText(DocumentBuilder.PaymentType.eCCREDITO) Then
                    sw.WriteLine(ac.str.scaricoCodiceFormaPag & GetCreditCardCode())
                ElseIf doc.modalitaPagamento = ViewHelpers.PaymentTypeToText(DocumentBuilder.PaymentType.eADEBITO) Then
                    sw.WriteLine(ac.str.scaricoCodiceFormaPag & GetDebitLabel())
                ElseIf doc.modalitaPagamento = ViewHelpers.PaymentTypeToText(DocumentBuilder.PaymentType.eASSEGNO) Or doc.modalitaPagamento = ViewHelpers.PaymentTypeToText(DocumentBuilder.PaymentType.eBONIFICO) Then
                    sw.WriteLine(ac.str.scaricoCodiceFormaPag & GetChequeCode())
                Else
                    ' A payment mode that matches none of the branches writes a fixed resource
                    ' string instead of a code.
                    sw.WriteLine(ResourceStringResolver.GetString(358669654))
                End If
            Else
                For Each ita In ListPagamenti
                    If ita.eTipoPagamento = DocumentBuilder.PaymentType.eADEBITO Then
                        ' Write leaves the line open so that the amount written after the branch
                        ' lands on the same line.
                        sw.Write(ac.str.scaricoPagatoADebito)
                    ElseIf ita.eTipoPagamento = DocumentBuilder.PaymentType.eBANCOMAT Then
                        sw.Write(ac.str.scaricoCodiceFormaPag & GetBancomatCode())
                    ElseIf ita.eTipoPagamento = DocumentBuilder.PaymentType.eCCREDITO Then
                        sw.Write(ac.str.scaricoCodiceFormaPag & GetCreditCardCode())
                    ElseIf ita.eTipoPagamento = DocumentBuilder.PaymentType.eADEBITO Then
                        sw.Write(ac.str.scaricoCodiceFormaPag & GetDebitLabel())
                    ElseIf ita.eTipoPagamento = DocumentBuilder.PaymentType.eASSEGNO Or ita.eTipoPagamento = DocumentBuilder.PaymentType.eBONIFICO Then
                        sw.Write(ac.str.scaricoCodiceFormaPag & GetChequeCode())
                    ElseIf ita.eTipoPagamento = DocumentBuilder.PaymentType.eRESTO Then
                        ' Change (eRESTO) entries are skipped completely, so no code and no amount
                        ' are written for them.
                        Continue For
                    Else
                        sw.Write(ResourceStringResolver.GetString(358669654))
                    End If
                    ' Closes the payment line with the amount to two decimals. For example, 15.5
                    ' is written as "15.50".
                    sw.WriteLine(String.Format(ac.str.scaricoPagato, ita.importo.ToString("0.00").Replace(",", ".")))
                Next
            End If
            If bonusAdded Then
                sw.WriteLine(String.Format("T2 Nè cumulabile nè convertibile in denaro {0:dd/MM/yyyy}", DateFormatter.ToPrintable(LoyaltyPoints.GetPrimarySetting())))
                ' Every label is padded to the longest label length, so the values line up in one
                ' column.
                padR = LoyaltyPoints.GetMaxSettingLength()
                sw.WriteLine(String.Format(ResourceStringResolver.GetString(358669472), DateFormatter.ToPrintable(LoyaltyPoints.GetSecondarySetting()).PadRight(padR), clienteFid.GetPreviousBalance()))
                sw.WriteLine(String.Format(ResourceStringResolver.GetString(358669472), DateFormatter.ToPrintable(LoyaltyPoints.GetTertiarySetting()).PadRight(padR), clienteFid.GetEarnedPoints()))
                ' The redeemed and coupon lines appear only when their value is above zero. The
                ' previous, earned and current balance lines are written every time.
                If clienteFid.GetRedeemedPoints() > 0 Then
                    sw.WriteLine(String.Format(ResourceStringResolver.GetString(358669472), DateFormatter.ToPrintable(LoyaltyPoints.GetQuaternarySetting()).PadRight(padR), clienteFid.GetRedeemedPoints()))
                End If
                If clienteFid.GetCouponPoints() > 0 Then
                    sw.WriteLine(String.Format(ResourceStringResolver.GetString(358669472), DateFormatter.ToPrintable(LoyaltyPoints.GetQuinarySetting()).PadRight(padR), clienteFid.GetCouponPoints()))
                End If
                sw.WriteLine(String.Format(ResourceStringResolver.GetString(358669472), DateFormatter.ToPrintable(LoyaltyPoints.GetSenarySetting()).PadRight(padR), clienteFid.GetCurrentBalance()))

                ' A fixed marker line ends the loyalty block.
                sw.WriteLine("## DATI PROMOZIONALI DA RESTITUIRE")

            End If

            ' If a write throws, Close is skipped, but the Finally block still releases the file.
            ' Disposing after a normal Close has no further effect.
            sw.Flush()
            sw.Close()
        Finally
            If Not sw Is Nothing Then sw.Dispose()
        End Try
    End Sub
    Public Sub OnAfterPrint(ByVal doc As dati.docTes)
        Return
    End Sub
    ''' <summary>
    ''' Reads the credit card code with a default of 1. CInt raises an exception if the stored text
    ''' is not numeric, and that exception reaches the receipt writer.
    ''' </summary>
    Friend Shared Function GetCreditCardCode() As Integer
        Dim settings As CaltevexCom.DNSettings = SettingsProvider.GetSettings()
        Dim dnv As String = settings.getValue(ac.str.iniSdcCodicePagamentoCreditCardNotDefined, 1, ac.str.iniSdcSezione)
        settings = Nothing
        Return CInt(dnv)
    End Function
    ''' <summary>
    ''' Stores the code as text under the same key its getter reads.
    ''' </summary>
    Friend Shared Sub SetCreditCardCode(ByVal value As Integer)
        Dim settings As CaltevexCom.DNSettings = SettingsProvider.GetSettings()
        settings.setValue(ac.str.iniSdcCodicePagamentoCreditCardNotDefined, CStr(value), ac.str.iniSdcSezione)
        settings = Nothing
    End Sub
    ''' <summary>
    ''' The Bancomat code also defaults to 1, so it matches the credit card code until either one is
    ''' set.
    ''' </summary>
    Friend Shared Function GetBancomatCode() As Integer
        Dim settings As CaltevexCom.DNSettings = SettingsProvider.GetSettings()
        Dim dnv As String = settings.getValue(ac.str.iniSdcCodicePagamentoBankomat, 1, ac.str.iniSdcSezione)
        settings = Nothing
        Return CInt(dnv)
    End Function
    Friend Shared Sub SetBancomatCode(ByVal value As Integer)
        Dim settings As CaltevexCom.DNSettings = SettingsProvider.GetSettings()
        settings.setValue(ac.str.iniSdcCodicePagamentoBankomat, CStr(value), ac.str.iniSdcSezione)
        settings = Nothing
    End Sub
    ''' <summary>
    ''' Defaults to 3. This single value is printed for both cheque and bank transfer payments.
    ''' </summary>
    Public Shared Function GetChequeCode() As Integer
        Dim settings As CaltevexCom.DNSettings = SettingsProvider.GetSettings()
        Dim dnv As String = settings.getValue(ac.str.iniSdcCodicePagamentoBonificoBancario, 3, ac.str.iniSdcSezione)
        settings = Nothing
        Return CInt(dnv)
    End Function
    Public Shared Sub SetChequeCode(ByVal value As Integer)
        Dim settings As CaltevexCom.DNSettings = SettingsProvider.GetSettings()
        settings.setValue(ac.str.iniSdcCodicePagamentoBonificoBancario, CStr(value), ac.str.iniSdcSezione)
        settings = Nothing
    End Sub
    ''' <summary>
    ''' Defaults to 2 and, unlike the other getters, is returned as text without conversion.
    ''' </summary>
    Public Shared Function GetDebitLabel() As String
        Dim settings As CaltevexCom.DNSettings = SettingsProvider.GetSettings()
        Dim dnv As String = settings.getValue(ac.str.iniSdcCodicePagamentoChidere, 2, ac.str.iniSdcSezione)
        settings = Nothing
        Return dnv
    End Function
    Public Shared Sub SetDebitLabel(ByVal value As String)
        Dim settings As CaltevexCom.DNSettings = SettingsProvider.GetSettings()
        settings.setValue(ac.str.iniSdcCodicePagamentoChidere, value, ac.str.iniSdcSezione)
        settings = Nothing
    End Sub
    ''' <summary>
    ''' Reads the print mode with a default of 2 and converts it to Short. A non-numeric stored
    ''' value makes CShort throw.
    ''' </summary>
    Friend Shared Function GetPrintMode() As Int16
        Dim settings As CaltevexCom.DNSettings = SettingsProvider.GetSettings()
        Dim dnv As String = settings.getValue(ac.str.iniCodiceCassa, 2, ac.str.iniSdcSezione)
        settings = Nothing
        Return CShort(dnv)
    End Function
    ''' <summary>
    ''' Only 1, 2 and 3 are accepted. Any other value, such as 4, shows an error dialog with the
    ''' value appended and leaves the stored setting unchanged.
    ''' </summary>
    Friend Shared Sub SetPrintMode(ByVal value As Int16)
        Dim enVs As Int16() = {1, 2, 3}
        If Not enVs.Contains(value) Then
            Dim reporter As New ErrorReporter(Global.CaltevexCom.ac.str.sdcCodiceCassa, Nothing, ac.str.immIcon)
            reporter.SetDetails(Global.CaltevexCom.ac.str.valorePassatoNonValido & value)
            reporter.ShowErrorDialog(True)
        Else
            ' Only a valid value reaches this point and is saved as text.
            Dim settings As CaltevexCom.DNSettings = SettingsProvider.GetSettings()
            settings.setValue(ac.str.iniCodiceCassa, CStr(value), ac.str.iniSdcSezione)
            settings = Nothing
        End If
    End Sub
End Class
