' Drives a fiscal receipt printer over a serial port by writing text commands taken from resource
' strings: sales receipts, gift receipts, a paper feed, a status line and a trailer. Each printing
' method opens its own SerialPort with the connection values captured by the constructor. If the
' port will not open, the method shows an error dialog and returns; otherwise it writes its
' commands and the Using block disposes the port. Row text goes through scriviRiga, which can pace
' output one character at a time. The shared Load/Save pairs read and write printer settings
' through SettingsProvider.GetSettings.
Imports System.IO.Ports
Imports CALTEVEX.COM.dati

Public NotInheritable Class FiscalPrinter

    ''' <summary>
    ''' Shared by every instance, so each constructor call overwrites it, and the most recently
    ''' built instance decides the baud rate that all instances use on their next port open.
    ''' </summary>
    Private Shared meBAUD As Integer
    ''' <summary>
    ''' Per instance and read only in the constructor, so a value saved later with SavePortName
    ''' affects only instances created afterwards.
    ''' </summary>
    Private ReadOnly mePORT As String
    ''' <summary>
    ''' Shared and set to None by every constructor, whatever LoadParity would return.
    ''' </summary>
    Private Shared meParity As Parity
    Private Shared meDataBits As Integer
    ''' <summary>
    ''' Shared stop bits, also exposed through GetStopBits/SetStopBits; each new instance resets it
    ''' to One, so a SetStopBits value lasts only until the next constructor runs.
    ''' </summary>
    Private Shared meStopP As StopBits
    ''' <summary>
    ''' Milliseconds that scriviRiga sleeps after each character; 0 or 1 means the whole string is
    ''' written in one call.
    ''' </summary>
    Private meTimeBetweenRow As Integer

#Region "costruttore"

    ''' <summary>
    ''' Reads the port, baud rate, data bits and write delay from settings every time an instance is
    ''' created; parity and stop bits are fixed here rather than loaded.
    ''' </summary>
    Public Sub New()
        mePORT = LoadPortName()
        meBAUD = LoadBaudRate()
        meParity = Parity.None
        meDataBits = LoadDataBits()
        meStopP = StopBits.One
        meTimeBetweenRow = LoadWriteDelay()
    End Sub

#End Region

    ''' <summary>
    ''' Writes one sales receipt: an opening command, the sorted document rows, an optional
    ''' receipt-number line, an optional loyalty block and barcode, then the payment commands.
    ''' totScont, the sum of Qta × listinoIvato over article rows, decides which payment branch
    ''' runs. elenco must not be Nothing, because its Count is read unconditionally. Row errors are
    ''' reported and skipped, but a failure in any other write propagates to the caller after the
    ''' port is disposed.
    ''' </summary>
    Friend Sub PrintReceipt(ByVal tes As docTes, ByVal txtNumScont As String, ByVal tipoPag As DocumentBuilder.PaymentType, ByVal totbuono As clsDatiPagamento,
                            ByVal elenco As List(Of clsPagamentoScontrino))
        Using ser As New SerialPort(mePORT, meBAUD, meParity, meDataBits, meStopP)
            ' Only this method sets XOnXOff; the other methods keep the SerialPort default
            ' handshake.
            ser.Handshake = Handshake.XOnXOff

            ' If Open fails, nothing is printed: the dialog lists port, baud, parity and stop bits
            ' as numbers and the method returns.
            Try
                ser.Open()
            Catch ex As Exception
                Dim reporter As New ErrorReporter(ResourceStringResolver.GetString(358714230), ex, ResourceStringResolver.GetString(358714198))

                reporter.SetDetails(String.Format(ResourceStringResolver.GetString(358714008), _
                           mePORT, meBAUD, CInt(meParity), meDataBits, CInt(meStopP)))

                reporter.ShowErrorDialog(True)
                Exit Sub
            End Try


            ' The opening command is written directly, so it is never paced by meTimeBetweenRow.
            ser.Write(ResourceStringResolver.GetString(358647637))

            ' Accumulates only article rows, so a document of description lines alone leaves it at
            ' 0, which selects the cash-only branch when there are no payments.
            Dim totScont As Decimal = 0

            '****** INIZIO RIGHE ******
            tes.docRigs.Sorting.Add(New DevExpress.Xpo.SortProperty(ResourceStringResolver.GetString(358646766),
                                                              DevExpress.Xpo.DB.SortingDirection.Ascending))

            ' Rows arrive in the order of the sort just added. Rows flagged NOScontrino are
            ' skipped entirely and add nothing to totScont.
            For Each riga As docRig In tes.docRigs

                If riga.NOScontrino Then Continue For

                Try

                    ' Rows without an article are printed as description text only and do not
                    ' change totScont.
                    If riga.idArticolo Is Nothing Then
                        scriviRiga(ser, String.Format(ResourceStringResolver.GetString(358714061), DateFormatter.RemoveNulls(DateFormatter.ToPrintable(riga.desCassa))))
                        Continue For
                    End If

                    ' The amount is added before anything is written for the row, so if formatting
                    ' or writing throws below, the row's amount stays in totScont. A negative Qta,
                    ' such as -1 at 5.00, subtracts 5.00.
                    totScont += riga.Qta * riga.listinoIvato

                    ' Uses the discount form only when the setting is on, Qta is positive and the
                    ' net list price exceeds listinoIvato; And evaluates both comparisons. Amounts
                    ' are formatted with a resource format, commas become dots so the separator is
                    ' a dot under any culture, and a resource substring is removed.
                    If ctlEmissioneDocumento.LoadPrintDiscountLine() AndAlso
                       (riga.Qta > 0 And riga.listinoNettoIvato - riga.listinoIvato > 0) _
                        Then
                        ' Item line at the higher net price. Example: Qta 2, listinoNettoIvato
                        ' 10.00 and listinoIvato 8.00 print quantity 2 at 10.00.
                        Me.scriviRiga(ser, String.Format(ResourceStringResolver.GetString(358713918),
                                                     riga.idDipartimento.idDipartimento, _
                                                     riga.Qta.ToString(ResourceStringResolver.GetString(358669706)).Replace(","c, "."c), _
                                                     riga.listinoNettoIvato.ToString(ResourceStringResolver.GetString(358669822)).Replace(","c, "."c).Replace(ResourceStringResolver.GetString(358630430), String.Empty), _
                                                     DateFormatter.RemoveNulls(DateFormatter.ToPrintable(riga.desCassa))))
                        ' Discount line for the whole quantity. In the same example it is (10.00 −
                        ' 8.00) × 2 = 4.00, while totScont gained 2 × 8.00 = 16.00.
                        Me.scriviRiga(ser, String.Format(ResourceStringResolver.GetString(358713878),
                                                      ((riga.listinoNettoIvato - riga.listinoIvato) * riga.Qta).ToString(ResourceStringResolver.GetString(358669822)).Replace(","c, "."c).Replace(ResourceStringResolver.GetString(358630430), String.Empty)))
                    Else
                        ' Plain item line at listinoIvato, with the quantity made positive. The
                        ' sign is carried instead by the prefix added below for returns: Qta -3
                        ' prints quantity 3 preceded by that prefix.
                        Dim rig As String = String.Format(ResourceStringResolver.GetString(358713918),
                                                 riga.idDipartimento.idDipartimento, _
                                                 Math.Abs(riga.Qta).ToString(ResourceStringResolver.GetString(358669706)).Replace(","c, "."c), _
                                                 riga.listinoIvato.ToString(ResourceStringResolver.GetString(358669822)).Replace(","c, "."c).Replace(ResourceStringResolver.GetString(358630430), String.Empty), _
                                                 DateFormatter.RemoveNulls(DateFormatter.ToPrintable(riga.desCassa)))
                        If riga.Qta < 0 Then rig = ResourceStringResolver.GetString(358713883) + rig
                        scriviRiga(ser, rig)
                    End If

                Catch ex As Exception

                    ' Any failure on a row is reported in a dialog and the loop continues with the
                    ' next row, so the receipt can still be completed without that row.
                    Dim reporter As New ErrorReporter(ResourceStringResolver.GetString(358646535), ex, ResourceStringResolver.GetString(358634157))

                    ' Building the details reads row properties that may themselves throw, so it
                    ' is guarded. A second failure replaces the details with that exception's
                    ' message.
                    Try
                        ' With no department, the details describe the row by description and,
                        ' when present, by article id; otherwise they include the discount
                        ' setting, quantity, department and price, adding the description when it
                        ' is not null.
                        If riga.idDipartimento Is Nothing Then
                            reporter.SetDetails(ResourceStringResolver.GetString(358713856))
                            reporter.SetDetails(reporter.GetDetails() + String.Format(ResourceStringResolver.GetString(358713944), ResourceStringResolver.GetString(358635765), riga.desCassa))
                            If Not riga.idArticolo Is Nothing Then _
                                reporter.SetDetails(reporter.GetDetails() + riga.idArticolo.idArticolo + String.Empty)
                        Else
                            If ViewHelpers.IsNullOrDbNull(riga.desCassa) Then
                                reporter.SetDetails(String.Format(ResourceStringResolver.GetString(358713790), ctlEmissioneDocumento.LoadPrintDiscountLine(),
                                                    riga.Qta, riga.idDipartimento.idDipartimento, riga.listinoIvato))
                            Else
                                reporter.SetDetails(String.Format(ResourceStringResolver.GetString(358646596), ctlEmissioneDocumento.LoadPrintDiscountLine(),
                                                    riga.Qta, riga.idDipartimento.idDipartimento, riga.desCassa, riga.listinoIvato))
                            End If

                        End If

                    Catch ex2 As Exception
                        reporter.SetDetails(ResourceStringResolver.GetString(358646483) & ex2.Message)
                    End Try


                    reporter.ShowErrorDialog(True)
                End Try

            Next
            '****** FINE RIGHE ******

            If Not String.IsNullOrWhiteSpace(txtNumScont) Then scriviRiga(ser, String.Format(ResourceStringResolver.GetString(358713835), txtNumScont))

            ' The loyalty block is printed only when a payment-data object exists and has fidelity
            ' enabled. The redeemed-points and coupon-points lines appear only when their values
            ' are positive.
            If totbuono IsNot Nothing AndAlso totbuono.IsFidelityEnabled() Then
                scriviRiga(ser, String.Format(ResourceStringResolver.GetString(358714061), LoyaltyPoints.GetPrimarySetting()))
                ' Labels are padded to the longest label length so the values line up. If that
                ' length is 12, a 7-character label gets 5 trailing spaces.
                Dim dgt As Integer = LoyaltyPoints.GetMaxSettingLength()
                scriviRiga(ser, String.Format(ResourceStringResolver.GetString(358713819), LoyaltyPoints.GetSecondarySetting().PadRight(dgt), totbuono.GetPreviousBalance()))
                scriviRiga(ser, String.Format(ResourceStringResolver.GetString(358713819), LoyaltyPoints.GetTertiarySetting().PadRight(dgt), totbuono.GetEarnedPoints()))
                If totbuono.GetRedeemedPoints() > 0 Then
                    scriviRiga(ser, String.Format(ResourceStringResolver.GetString(358713819), LoyaltyPoints.GetQuaternarySetting().PadRight(dgt), totbuono.GetRedeemedPoints()))
                End If
                If totbuono.GetCouponPoints() > 0 Then
                    scriviRiga(ser, String.Format(ResourceStringResolver.GetString(358713819), LoyaltyPoints.GetQuinarySetting().PadRight(dgt), totbuono.GetCouponPoints()))
                End If
                scriviRiga(ser, String.Format(ResourceStringResolver.GetString(358713819), LoyaltyPoints.GetSenarySetting().PadRight(dgt), totbuono.GetCurrentBalance()))
            End If

            ' If GenerateEan throws, barCode is still empty, so the details carry no code. The
            ' receipt continues without a barcode.
            If ctlEmissioneDocumento.scontrino_StampaBarcode Then
                Dim barCode As String = String.Empty
                Try
                    barCode = DocumentBuilder.GenerateEan(tes)
                    ' A blank barcode writes nothing and raises no error.
                    If Not String.IsNullOrWhiteSpace(barCode) Then scriviRiga(ser, String.Format(ResourceStringResolver.GetString(358713655), barCode))
                Catch ex As Exception
                    Dim reporter As New ErrorReporter(ResourceStringResolver.GetString(358668710), ex, ResourceStringResolver.GetString(358668687))

                    reporter.SetDetails(ResourceStringResolver.GetString(358698449) + barCode)
                    reporter.ShowErrorDialog(True)
                End Try
            End If

            '****** INIZIO TOTALI DI TIPO PAGAMENTO ******
            If elenco.Count = 1 AndAlso elenco(0).importo = totScont Then

                ' Reached only when a single payment equals totScont exactly. Only the
                ' payment-type command is sent, with no amount, except for gift card, mixed and
                ' change, which send only the amount.
                Select Case tipoPag

                    ' Cheque and bank transfer share the cheque code from settings. Cheque,
                    ' bancomat and card all send their numeric code followed by the same suffix
                    ' command, with no amount.
                    Case DocumentBuilder.PaymentType.eASSEGNO, DocumentBuilder.PaymentType.eBONIFICO
                        scriviRiga(ser, CStr(LoadChequeCode()) + ResourceStringResolver.GetString(358647445))
                    Case DocumentBuilder.PaymentType.eCASH
                        scriviRiga(ser, ResourceStringResolver.GetString(358713657))
                    Case DocumentBuilder.PaymentType.eBANCOMAT
                        scriviRiga(ser, CStr(LoadBancomatCode()) + ResourceStringResolver.GetString(358647445))
                    Case DocumentBuilder.PaymentType.eCCREDITO
                        scriviRiga(ser, CStr(LoadCreditCardCode()) + ResourceStringResolver.GetString(358647445))
                    Case DocumentBuilder.PaymentType.eADEBITO
                        scriviRiga(ser, ResourceStringResolver.GetString(358713646))
                    ' These types send the amount of the single payment followed by the amount
                    ' command, and no type command.
                    Case DocumentBuilder.PaymentType.eGIFT_CARD, DocumentBuilder.PaymentType.ePAGAMENTO_MISTO, DocumentBuilder.PaymentType.eRESTO
                        Me.scriviRiga(ser, elenco(0).importo.ToString(ResourceStringResolver.GetString(358669822)).Replace(","c, "."c).Replace(ResourceStringResolver.GetString(358630430), String.Empty) + ResourceStringResolver.GetString(358647677))
                    ' These types write nothing in this branch.
                    Case DocumentBuilder.PaymentType.eNONE, DocumentBuilder.PaymentType.eFATTURATO, DocumentBuilder.PaymentType.eNON_FISCALE

                End Select
            ElseIf elenco.Count = 0 AndAlso totScont = 0 Then
                ' With no payments and a zero total, the cash command alone closes the receipt.
                scriviRiga(ser, ResourceStringResolver.GetString(358713657))
            Else
                ' Reached for several payments, or for one payment that differs from totScont,
                ' such as 50.00 against a 42.00 total. Each payment sends its amount and then its
                ' type command. For 20.00 cash plus 15.50 card: amount 20.00, cash command, amount
                ' 15.50, card code.
                For Each pag As clsPagamentoScontrino In elenco
                    Me.scriviRiga(ser, pag.importo.ToString(ResourceStringResolver.GetString(358669822)).Replace(","c, "."c).Replace(ResourceStringResolver.GetString(358630430), String.Empty) + ResourceStringResolver.GetString(358647677))
                    Select Case pag.eTipoPagamento

                        Case DocumentBuilder.PaymentType.eASSEGNO, DocumentBuilder.PaymentType.eBONIFICO
                            scriviRiga(ser, CStr(LoadChequeCode()) + ResourceStringResolver.GetString(358647445))
                        Case DocumentBuilder.PaymentType.eCASH
                            scriviRiga(ser, ResourceStringResolver.GetString(358713657))
                        Case DocumentBuilder.PaymentType.eBANCOMAT
                            scriviRiga(ser, CStr(LoadBancomatCode()) + ResourceStringResolver.GetString(358647445))
                        Case DocumentBuilder.PaymentType.eCCREDITO
                            scriviRiga(ser, CStr(LoadCreditCardCode()) + ResourceStringResolver.GetString(358647445))
                        Case DocumentBuilder.PaymentType.eADEBITO
                            scriviRiga(ser, ResourceStringResolver.GetString(358713646))
                        ' Gift card, mixed and change send only the amount line written above.
                        Case DocumentBuilder.PaymentType.eGIFT_CARD

                        Case DocumentBuilder.PaymentType.ePAGAMENTO_MISTO

                        Case DocumentBuilder.PaymentType.eRESTO

                    End Select
                Next
            End If
            '****** FINE TOTALI DI TIPO PAGAMENTO *******
            ser.Close()

        End Using

    End Sub

    ''' <summary>
    ''' Prints gift receipts for a document, either one receipt per article row or one receipt for
    ''' all rows, depending on a setting. Neither mode checks NOScontrino. Both wait
    ''' LoadDefaultLimit milliseconds before opening a port, and neither sets a handshake.
    ''' </summary>
    Friend Sub PrintGiftReceipts(ByVal tes As docTes)

        tes.docRigs.Sorting.Add(New DevExpress.Xpo.SortProperty(ResourceStringResolver.GetString(358646766),
                                                          DevExpress.Xpo.DB.SortingDirection.Ascending))

        ' Per-article mode: every article row gets its own delay, port, opening command, item
        ' line, optional barcode and closing command. Rows without an article are skipped here,
        ' unlike in the single-receipt mode.
        If ctlEmissioneDocumento.UnoScontrinoRegaloPerOgniArticolo Then
            For Each riga As docRig In tes.docRigs
                If riga.idArticolo Is Nothing Then Continue For

                ' The delay runs before each port open, so n articles wait n times in total.
                System.Threading.Thread.Sleep(ctlEmissioneDocumento.LoadDefaultLimit())

                Using ser As New SerialPort(mePORT, meBAUD, meParity, meDataBits, meStopP)

                    Try
                        ser.Open()
                    Catch ex As Exception
                        Dim reporter As New ErrorReporter(ResourceStringResolver.GetString(358714230), ex, ResourceStringResolver.GetString(358714198))

                        reporter.SetDetails(String.Format(ResourceStringResolver.GetString(358714008),
                                   mePORT, meBAUD, CInt(meParity), meDataBits, CInt(meStopP)))

                        reporter.ShowErrorDialog(True)
                        ' A failed Open abandons the current row and every row after it, not only
                        ' this receipt.
                        Exit Sub
                    End Try

                    ser.Write(ResourceStringResolver.GetString(358713623))

                    Try
                        If riga.idArticolo Is Nothing Then
                            scriviRiga(ser, String.Format(ResourceStringResolver.GetString(358714061), DateFormatter.RemoveNulls(DateFormatter.ToPrintable(riga.desCassa))))
                            Exit Try
                        End If
                        scriviRiga(ser, String.Format(ResourceStringResolver.GetString(358713631), DateFormatter.RemoveNulls(DateFormatter.ToPrintable(riga.idArt)), DateFormatter.RemoveNulls(DateFormatter.ToPrintable(riga.desCassa))))
                    Catch ex As Exception
                        Dim reporter As New ErrorReporter(ResourceStringResolver.GetString(358698351), ex, ResourceStringResolver.GetString(358664181))

                        reporter.ShowErrorDialog(True)
                        ser.Write(ResourceStringResolver.GetString(358647661))
                        Continue For
                    End Try

                    If ctlEmissioneDocumento.scontrinoRegalo_StampaBarcode Then
                        Dim barCode As String = String.Empty
                        Try
                            ' The barcode is built from the whole document, not from the row, for
                            ' every per-article receipt.
                            barCode = DocumentBuilder.GenerateEan(tes)
                            If Not String.IsNullOrWhiteSpace(barCode) Then scriviRiga(ser, String.Format(ResourceStringResolver.GetString(358713655), barCode))
                        Catch ex As Exception
                            Dim reporter As New ErrorReporter(ResourceStringResolver.GetString(358663974), ex, ResourceStringResolver.GetString(358668687))

                            reporter.SetDetails(ResourceStringResolver.GetString(358698449) + barCode)
                            reporter.ShowErrorDialog(True)
                        End Try
                    End If

                    ' Closes this article's receipt before the port is closed and the next row is
                    ' processed.
                    ser.Write(ResourceStringResolver.GetString(358647661))

                    ser.Close()

                End Using


            Next


            ' Stops here so the single-receipt code below runs only when per-article mode is off.
            Exit Sub
        End If

        ' Single-receipt mode waits once and prints every row on one receipt, including
        ' description-only rows.
        System.Threading.Thread.Sleep(ctlEmissioneDocumento.LoadDefaultLimit())

        Using ser As New SerialPort(mePORT, meBAUD, meParity, meDataBits, meStopP)

            Try
                ser.Open()
            Catch ex As Exception
                Dim reporter As New ErrorReporter(ResourceStringResolver.GetString(358714230), ex, ResourceStringResolver.GetString(358714198))

                reporter.SetDetails(String.Format(ResourceStringResolver.GetString(358714008),
                           mePORT, meBAUD, CInt(meParity), meDataBits, CInt(meStopP)))

                reporter.ShowErrorDialog(True)
                Exit Sub
            End Try


            ser.Write(ResourceStringResolver.GetString(358713623))

            For Each riga As docRig In tes.docRigs

                Try
                    If riga.idArticolo Is Nothing Then
                        scriviRiga(ser, String.Format(ResourceStringResolver.GetString(358714061), DateFormatter.RemoveNulls(DateFormatter.ToPrintable(riga.desCassa))))
                        Continue For
                    End If
                    scriviRiga(ser, String.Format(ResourceStringResolver.GetString(358713631), DateFormatter.RemoveNulls(DateFormatter.ToPrintable(riga.idArt)), DateFormatter.RemoveNulls(DateFormatter.ToPrintable(riga.desCassa))))
                Catch ex As Exception
                    ' A failed row is reported and left out, and printing continues with the
                    ' remaining rows.
                    Dim reporter As New ErrorReporter(ResourceStringResolver.GetString(358698351), ex, ResourceStringResolver.GetString(358664181))

                    reporter.ShowErrorDialog(True)
                    Continue For
                End Try

            Next

            If ctlEmissioneDocumento.scontrinoRegalo_StampaBarcode Then
                Dim barCode As String = String.Empty
                Try
                    barCode = DocumentBuilder.GenerateEan(tes)
                    If Not String.IsNullOrWhiteSpace(barCode) Then scriviRiga(ser, String.Format(ResourceStringResolver.GetString(358713655), barCode))
                Catch ex As Exception
                    Dim reporter As New ErrorReporter(ResourceStringResolver.GetString(358663974), ex, ResourceStringResolver.GetString(358668687))

                    reporter.SetDetails(ResourceStringResolver.GetString(358698449) + barCode)
                    reporter.ShowErrorDialog(True)
                End Try
            End If

            ' The closing command is sent even if some rows failed.
            ser.Write(ResourceStringResolver.GetString(358647661))

            ser.Close()

        End Using

    End Sub

    ''' <summary>
    ''' Opens the port, sends a single paper-feed command and closes it; it is Public, unlike the
    ''' other printing methods.
    ''' </summary>
    Public Sub FeedPaper()

        Using ser As New SerialPort(mePORT, meBAUD, meParity, meDataBits, meStopP)

            Try
                ser.Open()
            Catch ex As Exception
                Dim reporter As New ErrorReporter(ResourceStringResolver.GetString(358714230), ex, ResourceStringResolver.GetString(358714198))

                reporter.SetDetails(String.Format(ResourceStringResolver.GetString(358714008),
                           mePORT, meBAUD, CInt(meParity), meDataBits, CInt(meStopP)))

                reporter.ShowErrorDialog(True)
                Exit Sub
            End Try

            ser.Write(ResourceStringResolver.GetString(358713612))

            ser.Close()

        End Using

    End Sub

    ''' <summary>
    ''' Picks one of two format strings by the double-width setting and fills it with the printer
    ''' model number from settings.
    ''' </summary>
    Friend Sub PrintStatusLine()

        Using ser As New SerialPort(mePORT, meBAUD, meParity, meDataBits, meStopP)

            Try
                ser.Open()
            Catch ex As Exception
                Dim reporter As New ErrorReporter(ResourceStringResolver.GetString(358714230), ex, ResourceStringResolver.GetString(358714198))

                reporter.SetDetails(String.Format(ResourceStringResolver.GetString(358714008),
                                                     mePORT, meBAUD, CInt(meParity), meDataBits, CInt(meStopP)))

                reporter.ShowErrorDialog(True)
                Exit Sub
            End Try

            If LoadDoubleWidthFlag() Then
                ser.Write(String.Format(ResourceStringResolver.GetString(358713716), LoadPrinterModel()))
            Else
                ser.Write(String.Format(ResourceStringResolver.GetString(358713720), LoadPrinterModel()))
            End If


            ser.Close()

        End Using

    End Sub


    ''' <summary>
    ''' Sends one of two fixed commands, chosen by the double-width setting; neither takes any
    ''' values.
    ''' </summary>
    Friend Sub PrintTrailer()

        Using ser As New SerialPort(mePORT, meBAUD, meParity, meDataBits, meStopP)


            Try
                ser.Open()
            Catch ex As Exception
                Dim reporter As New ErrorReporter(ResourceStringResolver.GetString(358714230), ex, ResourceStringResolver.GetString(358714198))

                reporter.SetDetails(String.Format(ResourceStringResolver.GetString(358714008),
                                                     mePORT, meBAUD, CInt(meParity), meDataBits, CInt(meStopP)))


                reporter.ShowErrorDialog(True)
                Exit Sub
            End Try


            If LoadDoubleWidthFlag() Then
                ser.Write(String.Format(ResourceStringResolver.GetString(358713711)))
            Else
                ser.Write(ResourceStringResolver.GetString(358713685))
            End If


            ser.Close()

        End Using


    End Sub

    ''' <summary>
    ''' Writes one text line to an open port. Null or whitespace-only text is dropped, so callers
    ''' may pass empty formatted values. With a delay above 1, a 20-character line at 5 ms blocks
    ''' for about 100 ms.
    ''' </summary>
    Private Sub scriviRiga(ByVal ser As SerialPort, ByVal s As String)

        If String.IsNullOrWhiteSpace(s) Then Exit Sub

        If meTimeBetweenRow > 1 Then
            For Each c In s
                ser.Write(c)
                System.Threading.Thread.Sleep(meTimeBetweenRow)
            Next
        Else
            ser.Write(s)
        End If

    End Sub

#Region "proprieta'"

    ''' <summary>
    ''' Every Load/Save pair gets the settings object, reads or writes one key in the same section,
    ''' and releases the local reference; Load supplies the middle argument as the default. The port
    ''' name's default also comes from a resource string.
    ''' </summary>
    Public Shared Function LoadPortName() As String
        Dim doo As DNSettings = SettingsProvider.GetSettings()
        Dim stgVal As String = doo.getValue(ResourceStringResolver.GetString(358713690), ResourceStringResolver.GetString(358660114), ResourceStringResolver.GetString(358660329))
        doo = Nothing
        Return stgVal
    End Function

    Public Shared Sub SavePortName(ByVal value As String)
        Dim doo As DNSettings = SettingsProvider.GetSettings()
        doo.setValue(ResourceStringResolver.GetString(358713690), value, ResourceStringResolver.GetString(358660329))
        doo = Nothing
    End Sub

    ''' <summary>
    ''' Defaults to 9600 when no value is stored.
    ''' </summary>
    Public Shared Function LoadBaudRate() As Integer
        Dim doo As DNSettings = SettingsProvider.GetSettings()
        Dim inVal As Integer = doo.getValue(ResourceStringResolver.GetString(358713674), 9600, ResourceStringResolver.GetString(358660329))
        doo = Nothing
        Return inVal
    End Function

    Public Shared Sub SaveBaudRate(ByVal value As Integer)
        Dim doo As DNSettings = SettingsProvider.GetSettings()
        doo.setValue(ResourceStringResolver.GetString(358713674), CStr(value), ResourceStringResolver.GetString(358660329))
        doo = Nothing
    End Sub


    ''' <summary>
    ''' Defaults to 1, which is Parity.Odd in System.IO.Ports. The constructor does not call this
    ''' method.
    ''' </summary>
    Public Shared Function LoadParity() As Parity
        Dim doo As DNSettings = SettingsProvider.GetSettings()
        Dim inVal As Integer = doo.getValue(ResourceStringResolver.GetString(358713521), 1, ResourceStringResolver.GetString(358660329))
        doo = Nothing
        Return CType(inVal, Parity)
    End Function

    ''' <summary>
    ''' CStr on an enum yields its numeric value, so LoadParity can read the stored text back as an
    ''' Integer.
    ''' </summary>
    Public Shared Sub SaveParity(ByVal value As Parity)
        Dim doo As DNSettings = SettingsProvider.GetSettings()
        doo.setValue(ResourceStringResolver.GetString(358713521), CStr(value), ResourceStringResolver.GetString(358660329))
        doo = Nothing
    End Sub

    ''' <summary>
    ''' Defaults to 8 data bits.
    ''' </summary>
    Public Shared Function LoadDataBits() As Integer
        Dim doo As DNSettings = SettingsProvider.GetSettings()
        Dim inVal As Integer = doo.getValue(ResourceStringResolver.GetString(358713506), 8, ResourceStringResolver.GetString(358660329))
        doo = Nothing
        Return inVal
    End Function

    Public Shared Sub SaveDataBits(ByVal value As Integer)
        Dim doo As DNSettings = SettingsProvider.GetSettings()
        doo.setValue(ResourceStringResolver.GetString(358713506), CStr(value), ResourceStringResolver.GetString(358660329))
        doo = Nothing
    End Sub

    ''' <summary>
    ''' Returns the shared field rather than a stored setting, so the value depends on the last
    ''' constructor or SetStopBits call.
    ''' </summary>
    Public Shared Function GetStopBits() As StopBits
        Return meStopP
    End Function

    Public Shared Sub SetStopBits(ByVal value As StopBits)
        meStopP = value
    End Sub

    ''' <summary>
    ''' Defaults to 3. CShort throws OverflowException if the stored value is outside the Short
    ''' range.
    ''' </summary>
    Public Shared Function LoadCreditCardCode() As Short
        Dim doo As DNSettings = SettingsProvider.GetSettings()
        Dim inVal As Integer = doo.getValue(ResourceStringResolver.GetString(358713492), 3, ResourceStringResolver.GetString(358660329))
        doo = Nothing
        Return CShort(inVal)
    End Function

    Public Shared Sub SaveCreditCardCode(ByVal value As Short)
        Dim doo As DNSettings = SettingsProvider.GetSettings()
        doo.setValue(ResourceStringResolver.GetString(358713492), CStr(value), ResourceStringResolver.GetString(358660329))
        doo = Nothing
    End Sub

    ''' <summary>
    ''' Defaults to 3, the same as the credit-card code, so both print the same code until one is
    ''' changed.
    ''' </summary>
    Public Shared Function LoadBancomatCode() As Short
        Dim doo As DNSettings = SettingsProvider.GetSettings()
        Dim inVal As Integer = doo.getValue(ResourceStringResolver.GetString(358713473), 3, ResourceStringResolver.GetString(358660329))
        doo = Nothing
        Return CShort(inVal)
    End Function

    Public Shared Sub SaveBancomatCode(ByVal value As Short)
        Dim doo As DNSettings = SettingsProvider.GetSettings()
        doo.setValue(ResourceStringResolver.GetString(358713473), CStr(value), ResourceStringResolver.GetString(358660329))
        doo = Nothing
    End Sub

    ''' <summary>
    ''' Defaults to 2; PrintReceipt uses it for both cheque and bank transfer.
    ''' </summary>
    Public Shared Function LoadChequeCode() As Short
        Dim doo As DNSettings = SettingsProvider.GetSettings()
        Dim inVal As Integer = doo.getValue(ResourceStringResolver.GetString(358713596), 2, ResourceStringResolver.GetString(358660329))
        doo = Nothing
        Return CShort(inVal)
    End Function

    Public Shared Sub SaveChequeCode(ByVal value As Short)
        Dim doo As DNSettings = SettingsProvider.GetSettings()
        doo.setValue(ResourceStringResolver.GetString(358713596), CStr(value), ResourceStringResolver.GetString(358660329))
        doo = Nothing
    End Sub

    ''' <summary>
    ''' Read as text and converted with CShort, defaulting to 1. A non-numeric stored value makes
    ''' CShort throw.
    ''' </summary>
    Friend Shared Function LoadPrinterModel() As Short
        Dim doo As DNSettings = SettingsProvider.GetSettings()
        Dim stgVal As String = CStr(doo.getValue(ResourceStringResolver.GetString(358713577), 1, ResourceStringResolver.GetString(358660329)))
        doo = Nothing
        Return CShort(stgVal)
    End Function

    ''' <summary>
    ''' Accepts only 1, 2, 3, 4 or 8. Any other value shows a dialog and leaves the stored model
    ''' unchanged.
    ''' </summary>
    Friend Shared Sub SavePrinterModel(ByVal value As Short)
        Dim doo As DNSettings
        Dim possibili_valori As Short() = {1, 2, 3, 4, 8}

        If Not possibili_valori.Contains(value) Then
            Dim reporter As New ErrorReporter(ResourceStringResolver.GetString(358669336), Nothing, ResourceStringResolver.GetString(358669409))
            reporter.SetDetails(ResourceStringResolver.GetString(358669206) + CStr(value))
            reporter.ShowErrorDialog(True)
            Exit Sub
        End If

        doo = SettingsProvider.GetSettings()
        doo.setValue(ResourceStringResolver.GetString(358713577), CStr(value), ResourceStringResolver.GetString(358660329))
        doo = Nothing
    End Sub

    ''' <summary>
    ''' Stored as the text of a Boolean, "True" or "False", which CBool parses back; the default is
    ''' False.
    ''' </summary>
    Friend Shared Function LoadDoubleWidthFlag() As Boolean
        Dim doo As DNSettings = SettingsProvider.GetSettings()
        Dim stgVal As String = CStr(doo.getValue(ResourceStringResolver.GetString(358713560), False, ResourceStringResolver.GetString(358660329)))
        doo = Nothing
        Return CBool(stgVal)
    End Function

    Friend Shared Sub SaveDoubleWidthFlag(ByVal value As Boolean)
        Dim doo As DNSettings = SettingsProvider.GetSettings()
        doo.setValue(ResourceStringResolver.GetString(358713560), CStr(value), ResourceStringResolver.GetString(358660329))
        doo = Nothing
    End Sub

    ''' <summary>
    ''' Defaults to 0, so scriviRiga writes whole strings until a delay above 1 is saved and a new
    ''' instance is created.
    ''' </summary>
    Public Shared Function LoadWriteDelay() As Integer
        Dim doo As DNSettings = SettingsProvider.GetSettings()
        Dim inVal As Integer = doo.getValue(ResourceStringResolver.GetString(358713546), 0, ResourceStringResolver.GetString(358660329))
        doo = Nothing
        Return inVal
    End Function

    Public Shared Sub SaveWriteDelay(ByVal value As Integer)
        Dim doo As DNSettings = SettingsProvider.GetSettings()
        doo.setValue(ResourceStringResolver.GetString(358713546), CStr(value), ResourceStringResolver.GetString(358660329))
        doo = Nothing
    End Sub

#End Region

End Class
