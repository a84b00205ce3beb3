' Drives a network receipt printer by writing UTF-8 command strings over TCP, and keeps the
' printer's host, port, mode and print flags in the application's settings store. ReceiptPrinter2
' reads its address once when built and shows the settings dialog if no host is stored. Its print
' methods build receipts from document rows, loyalty data, an optional barcode and payment
' entries. PrinterSettings holds a separate print-enabled flag and printer name. PrintTest,
' AperturaCassetto and PrintBlankLines report their own errors, while PrintReceiptDocument and
' PrintGiftReceipts let connection failures reach the caller.
Imports System.Net.Sockets
Imports System.Text
Imports System.Threading
Imports CALTEVEX.COM.dati

#Region "Proxy Host Server formato NON Fiscale"
''' <summary>
''' Sends text commands to a network receipt printer over raw TCP. Each print method opens its own
''' connection. Host and port are read in New, so SetHost and SetPort only affect instances
''' created afterwards.
''' </summary>
Friend NotInheritable Class ReceiptPrinter2
    Inherits ReceiptPrinterBase

    ''' <summary>
    ''' _ip and _port are set only in New, and every print method connects to this pair; the port is
    ''' 9100 when none is stored.
    ''' </summary>
    Private _port As Integer
    Private _ip As String
    Private _clientTCP As TcpClient

    Friend Sub New()

        _ip = GetHost()
        _port = GetPort()

        ' When no host is stored, the settings dialog is shown and host and port are read again, so
        ' an address saved in this dialog is used by this instance.
        If String.IsNullOrWhiteSpace(_ip) Then
            ' The dialog is modal, so the constructor waits until it is closed; if no host is
            ' saved there, _ip stays blank and later connections fail.
            DevExpress.XtraEditors.XtraMessageBox.Show(ResourceStringResolver.GetString(358713405), ResourceStringResolver.GetString(358713408))
            Using salvaIP As New SettingsForm2
                salvaIP.ShowDialog()
            End Using
            _ip = GetHost()
            _port = GetPort()
        End If

    End Sub

#Region "Stampa - TestoNonFiscale"
    Public Sub PrintTest()
        Try

            ' A failed connect or write is caught below and shown with the host and port in its
            ' details, so a wrong address is reported here and never reaches the caller.
            Using client As New TcpClient(_ip, _port)
                Using n As NetworkStream = client.GetStream()
                    WriteData(n, ResourceStringResolver.GetString(358713612))
                End Using
            End Using

        Catch ex As Exception

            Dim Notifica As New ErrorReporter(ResourceStringResolver.GetString(358725561), ex, ResourceStringResolver.GetString(358725510))
            Notifica.SetDetails(String.Format(ResourceStringResolver.GetString(358725428), _ip, _port))
            Notifica.ShowErrorDialog(True)

        End Try

    End Sub
#End Region

#Region "Stampa - AperturaCassetto"
    Public Sub AperturaCassetto()
        Try

            Using client As New TcpClient(_ip, _port)

                Using n As NetworkStream = client.GetStream()
                    ' The drawer command depends on the stored mode: in fiscal mode the printer
                    ' model from FiscalPrinter is placed into a format string, otherwise it is put
                    ' in front of a fixed suffix.
                    If IsFiscalMode() Then
                        WriteData(n, String.Format(ResourceStringResolver.GetString(358713716), FiscalPrinter.LoadPrinterModel()))
                    Else
                        WriteData(n, FiscalPrinter.LoadPrinterModel() & ResourceStringResolver.GetString(358647565))
                    End If
                End Using

                client.Close()

            End Using

        Catch ex As Exception

            Dim Notifica As New ErrorReporter(ResourceStringResolver.GetString(358725561), ex, ResourceStringResolver.GetString(358725510))
            Notifica.SetDetails(String.Format(ResourceStringResolver.GetString(358725428), _ip, _port))
            Notifica.ShowErrorDialog(True)

        End Try
    End Sub
#End Region

#Region "Stampa - impostaFineScontrinoNONFISCALE"
    Public Sub PrintBlankLines()
        Try

            Using client As New TcpClient(_ip, _port)

                Using n As NetworkStream = client.GetStream()

                    ' Only the first string depends on the mode and the second is always sent, so
                    ' outside fiscal mode the same string goes out twice.
                    If IsFiscalMode() Then
                        WriteData(n, ResourceStringResolver.GetString(358725392))
                    Else
                        WriteData(n, ResourceStringResolver.GetString(358713685))
                    End If

                    WriteData(n, ResourceStringResolver.GetString(358713685))

                End Using

                client.Close()

            End Using

        Catch ex As Exception

            Dim Notifica As New ErrorReporter(ResourceStringResolver.GetString(358725561), ex, ResourceStringResolver.GetString(358725510))
            Notifica.SetDetails(String.Format(ResourceStringResolver.GetString(358725428), _ip, _port))
            Notifica.ShowErrorDialog(True)

        End Try

    End Sub
#End Region

#Region "Stampa - Scontrino"
    ''' <summary>
    ''' Sends one receipt for doc over a single connection: header, printable rows in sorted order,
    ''' payment name, loyalty block, optional barcode, then payment commands. There is no outer Try,
    ''' so a failed connect or write goes to the caller; only per-row and barcode errors are caught
    ''' and shown. pagamentoMISTO must not be Nothing, because its Count is read.
    ''' </summary>
    Public Sub PrintReceiptDocument(ByVal doc As CALTEVEX.COM.dati.docTes,
                                    ByVal pagamentoNome As String,
                                    ByVal pagamento As DocumentBuilder.PaymentType,
                                    ByVal datiFiscali As clsDatiPagamento,
                                    ByVal pagamentoMISTO As List(Of CaltevexCom.clsPagamentoScontrino))

        Dim r As CALTEVEX.COM.dati.docRig
        Dim codiceBarCode As String

        Using client As New TcpClient(_ip, _port)
            Using n As NetworkStream = client.GetStream()

                WriteData(n, ResourceStringResolver.GetString(358647637))

                Dim riga As String
                ' Running gross total of the printed article rows (Qta × listinoIvato). It is
                ' later compared with the single payment entry to choose how payments are written.
                Dim Importopagamento As Decimal = 0

                ' Rows are sorted ascending by a property before the walk, so the printed order
                ' follows that property.
                doc.docRigs.Sorting.Add(New DevExpress.Xpo.SortProperty(ResourceStringResolver.GetString(358646766), DevExpress.Xpo.DB.SortingDirection.Ascending))

                For Each r In doc.docRigs

                    ' Rows flagged NOScontrino are neither printed nor added to the total.
                    If r.NOScontrino Then
                        'salto la riga
                    Else
                        Try
                            ' Rows without an article print only their desCassa text and add
                            ' nothing to the total.
                            If r.idArticolo Is Nothing Then 'questa è la riga extra

                                WriteData(n, String.Format(ResourceStringResolver.GetString(358714061), DateFormatter.ToPrintableTrimmed(DateFormatter.ToPrintable(r.desCassa))))

                            Else

                                ' The total is added before the branch, so it always uses the
                                ' charged listinoIvato, even when the full price is printed with a
                                ' separate discount line.
                                Importopagamento = Importopagamento + (r.Qta * r.listinoIvato)

                                ' A discount line is printed only when the setting is on, Qta is
                                ' positive and listinoNettoIvato exceeds listinoIvato. Example:
                                ' Qta 2, listinoNettoIvato 10.00 and listinoIvato 8.00 print the
                                ' item at 10.00, then a discount of (10.00 − 8.00) × 2 = 4.00.
                                If ctlEmissioneDocumento.LoadPrintDiscountLine() AndAlso r.Qta > 0 And ((r.listinoNettoIvato - r.listinoIvato) > 0) Then

                                    ' Numbers use resource format strings, then commas become dots
                                    ' and a resource substring is removed, so the printer gets dot
                                    ' decimals whatever the culture.
                                    WriteData(n, String.Format(ResourceStringResolver.GetString(358713918), r.idDipartimento.idDipartimento, r.Qta.ToString(ResourceStringResolver.GetString(358669706)).Replace(","c, "."c), r.listinoNettoIvato.ToString(ResourceStringResolver.GetString(358669822)).Replace(","c, "."c).Replace(ResourceStringResolver.GetString(358630430), String.Empty), DateFormatter.ToPrintableTrimmed(DateFormatter.ToPrintable(r.desCassa))))
                                    WriteData(n, String.Format(ResourceStringResolver.GetString(358713878), ((r.listinoNettoIvato - r.listinoIvato) * r.Qta).ToString(ResourceStringResolver.GetString(358669822)).Replace(","c, "."c).Replace(ResourceStringResolver.GetString(358630430), String.Empty)))

                                Else

                                    ' The absolute quantity is printed, and a negative Qta gets
                                    ' the prefix added below; for example, Qta −1 prints quantity
                                    ' 1 with that prefix.
                                    riga = String.Format(ResourceStringResolver.GetString(358713918), r.idDipartimento.idDipartimento, Math.Abs(r.Qta).ToString(ResourceStringResolver.GetString(358669706)).Replace(","c, "."c), r.listinoIvato.ToString(ResourceStringResolver.GetString(358669822)).Replace(","c, "."c).Replace(ResourceStringResolver.GetString(358630430), String.Empty), DateFormatter.ToPrintableTrimmed(DateFormatter.ToPrintable(r.desCassa)))
                                    If r.Qta < 0 Then riga = ResourceStringResolver.GetString(358713883) & riga 'storno
                                    WriteData(n, riga)

                                End If

                            End If

                        Catch ex As Exception

                            ' A failing row is reported and skipped, and the loop goes on, so the
                            ' receipt is still finished without that row. Building the details can
                            ' itself fail, hence the inner Try.
                            Dim notifica As New ErrorReporter(ResourceStringResolver.GetString(358646535), ex, ResourceStringResolver.GetString(358634157))
                            Try
                                ' Without a department the usual details can't be built, so the
                                ' description and, when present, the article code are reported
                                ' instead.
                                If r.idDipartimento Is Nothing Then
                                    notifica.SetDetails(ResourceStringResolver.GetString(358713856))
                                    notifica.SetDetails(notifica.GetDetails() & String.Format(ResourceStringResolver.GetString(358713944), ResourceStringResolver.GetString(358635765), r.desCassa))
                                    If Not r.idArticolo Is Nothing Then notifica.SetDetails(notifica.GetDetails() & r.idArticolo.idArticolo & String.Empty)
                                Else
                                    If ViewHelpers.IsNullOrDbNull(r.desCassa) Then
                                        notifica.SetDetails(String.Format(ResourceStringResolver.GetString(358713790), ctlEmissioneDocumento.LoadPrintDiscountLine(), r.Qta, r.idDipartimento.idDipartimento, r.listinoIvato))
                                    Else
                                        notifica.SetDetails(String.Format(ResourceStringResolver.GetString(358646596), ctlEmissioneDocumento.LoadPrintDiscountLine(), r.Qta, r.idDipartimento.idDipartimento, r.desCassa, r.listinoIvato))
                                    End If
                                End If
                            Catch mex As Exception
                                notifica.SetDetails(ResourceStringResolver.GetString(358646483) & mex.Message)
                            End Try
                            notifica.ShowErrorDialog(True)
                        End Try

                    End If

                Next

                ' The payment-name line is skipped when the name is empty or blank.
                If Not String.IsNullOrWhiteSpace(pagamentoNome) Then
                    WriteData(n, String.Format(ResourceStringResolver.GetString(358713835), pagamentoNome))
                End If

                ' The loyalty block is printed only when datiFiscali is present and IsFidelityEnabled() is true.
                ' Labels are padded to GetMaxSettingLength so the values line up in one column.
                If Not datiFiscali Is Nothing AndAlso datiFiscali.IsFidelityEnabled() Then

                    ' The block opens with the primary setting text, in the same format used for
                    ' description-only rows.
                    WriteData(n, String.Format(ResourceStringResolver.GetString(358714061), LoyaltyPoints.GetPrimarySetting()))

                    ' numLen is the longest label length; for example, with labels of 8 and 12
                    ' characters, both are padded to 12.
                    Dim numLen As Integer = LoyaltyPoints.GetMaxSettingLength()

                    WriteData(n, String.Format(ResourceStringResolver.GetString(358713819), LoyaltyPoints.GetSecondarySetting().PadRight(numLen), datiFiscali.GetPreviousBalance()))
                    WriteData(n, String.Format(ResourceStringResolver.GetString(358713819), LoyaltyPoints.GetTertiarySetting().PadRight(numLen), datiFiscali.GetEarnedPoints()))

                    ' The redeemed and coupon lines appear only for positive values, while the
                    ' previous, earned and current balances always print.
                    If datiFiscali.GetRedeemedPoints() > 0 Then
                        WriteData(n, String.Format(ResourceStringResolver.GetString(358713819), LoyaltyPoints.GetQuaternarySetting().PadRight(numLen), datiFiscali.GetRedeemedPoints()))
                    End If

                    If datiFiscali.GetCouponPoints() > 0 Then
                        WriteData(n, String.Format(ResourceStringResolver.GetString(358713819), LoyaltyPoints.GetQuinarySetting().PadRight(numLen), datiFiscali.GetCouponPoints()))
                    End If

                    WriteData(n, String.Format(ResourceStringResolver.GetString(358713819), LoyaltyPoints.GetSenarySetting().PadRight(numLen), datiFiscali.GetCurrentBalance()))

                End If


                ' The barcode is built by GenerateEan from the whole document; a blank code prints
                ' nothing, and an error is shown while printing goes on.
                If ctlEmissioneDocumento.scontrino_StampaBarcode Then
                    codiceBarCode = String.Empty

                    Try

                        codiceBarCode = DocumentBuilder.GenerateEan(doc)
                        If Not String.IsNullOrWhiteSpace(codiceBarCode) Then
                            WriteData(n, String.Format(ResourceStringResolver.GetString(358713655), codiceBarCode))
                        End If

                    Catch ex As Exception
                        Dim Notifica As New ErrorReporter(ResourceStringResolver.GetString(358668710), ex, ResourceStringResolver.GetString(358668687))
                        Notifica.SetDetails(ResourceStringResolver.GetString(358698449) & codiceBarCode)
                        Notifica.ShowErrorDialog(True)
                    End Try

                End If

                ' With exactly one payment entry whose importo equals the printed total, the
                ' closing command follows pagamento. Otherwise each entry writes its amount and
                ' then its type command. For example, one entry of 20.00 against rows totalling
                ' 19.50 takes the per-entry path, and an empty list takes it too but writes
                ' nothing.
                If pagamentoMISTO.Count = 1 AndAlso pagamentoMISTO(0).importo = Importopagamento Then

                    Select Case pagamento

                        Case DocumentBuilder.PaymentType.eCASH
                            WriteData(n, ResourceStringResolver.GetString(358713657))
                        Case DocumentBuilder.PaymentType.eBANCOMAT
                            WriteData(n, FiscalPrinter.LoadBancomatCode() & ResourceStringResolver.GetString(358647445))
                        Case DocumentBuilder.PaymentType.eCCREDITO
                            WriteData(n, FiscalPrinter.LoadCreditCardCode() & ResourceStringResolver.GetString(358647445))
                        Case DocumentBuilder.PaymentType.eADEBITO
                            WriteData(n, ResourceStringResolver.GetString(358713646))
                        Case DocumentBuilder.PaymentType.eASSEGNO, DocumentBuilder.PaymentType.eBONIFICO
                            WriteData(n, FiscalPrinter.LoadChequeCode() & ResourceStringResolver.GetString(358647445))
                        ' These types send no payment command.
                        Case DocumentBuilder.PaymentType.eNONE, DocumentBuilder.PaymentType.eFATTURATO, DocumentBuilder.PaymentType.eNON_FISCALE

                    End Select

                Else

                    For Each item As CaltevexCom.clsPagamentoScontrino In pagamentoMISTO

                        ' Each entry's amount is written first, with the same dot-decimal
                        ' formatting as the rows, followed by a fixed suffix.
                        WriteData(n, item.importo.ToString(ResourceStringResolver.GetString(358669822)).Replace(","c, "."c).Replace(ResourceStringResolver.GetString(358630430), String.Empty) & ResourceStringResolver.GetString(358647677))

                        Select Case item.eTipoPagamento

                            Case DocumentBuilder.PaymentType.eCASH
                                WriteData(n, ResourceStringResolver.GetString(358713657))
                            Case DocumentBuilder.PaymentType.eBANCOMAT
                                WriteData(n, FiscalPrinter.LoadBancomatCode() & ResourceStringResolver.GetString(358647445))
                            Case DocumentBuilder.PaymentType.eCCREDITO
                                WriteData(n, FiscalPrinter.LoadCreditCardCode() & ResourceStringResolver.GetString(358647445))
                            Case DocumentBuilder.PaymentType.eADEBITO
                                WriteData(n, ResourceStringResolver.GetString(358713646))
                            Case DocumentBuilder.PaymentType.eASSEGNO, DocumentBuilder.PaymentType.eBONIFICO
                                WriteData(n, FiscalPrinter.LoadChequeCode() & ResourceStringResolver.GetString(358647445))

                            ' Gift card, mixed and change entries send only the amount written
                            ' above.
                            Case DocumentBuilder.PaymentType.eGIFT_CARD
                            Case DocumentBuilder.PaymentType.ePAGAMENTO_MISTO
                            Case DocumentBuilder.PaymentType.eRESTO
                        End Select

                    Next

                End If

                client.Close()

            End Using
        End Using

    End Sub
#End Region

#Region "Stampa - Scontrino_RIGA_REGALO"
    ''' <summary>
    ''' Prints gift receipts for doc's rows. UnoScontrinoRegaloPerOgniArticolo chooses between one
    ''' connection and receipt per article row and a single receipt for all rows. Only row and
    ''' barcode errors are caught; a failed connect or write reaches the caller.
    ''' </summary>
    Public Sub PrintGiftReceipts(ByVal doc As CALTEVEX.COM.dati.docTes)

        doc.docRigs.Sorting.Add(New DevExpress.Xpo.SortProperty(ResourceStringResolver.GetString(358646766), DevExpress.Xpo.DB.SortingDirection.Ascending))

        If ctlEmissioneDocumento.UnoScontrinoRegaloPerOgniArticolo Then

            'stampo uno scontrino regalo per ogni articolo
            For Each r As CALTEVEX.COM.dati.docRig In doc.docRigs

                If r.idArticolo Is Nothing Then 'salto la riga extra
                    Continue For
                End If

                ' Each connection is preceded by a Thread.Sleep of LoadDefaultLimit()
                ' milliseconds, which blocks the calling thread between receipts.
                Thread.Sleep(ctlEmissioneDocumento.LoadDefaultLimit())

                Using client As New TcpClient(_ip, _port)

                    Using n As NetworkStream = client.GetStream()

                        WriteData(n, ResourceStringResolver.GetString(358713623))

                        Try

                            If r.idArticolo Is Nothing Then

                                WriteData(n, String.Format(ResourceStringResolver.GetString(358714061), DateFormatter.ToPrintableTrimmed(DateFormatter.ToPrintable(r.desCassa))))

                            Else

                                ' Article rows print r.idArt and desCassa, each passed through
                                ' DateFormatter's printable conversions.
                                WriteData(n, String.Format(ResourceStringResolver.GetString(358713631), DateFormatter.ToPrintableTrimmed(DateFormatter.ToPrintable(r.idArt)), DateFormatter.ToPrintableTrimmed(DateFormatter.ToPrintable(r.desCassa))))

                            End If

                        Catch ex As Exception

                            Dim Notifica As New ErrorReporter(ResourceStringResolver.GetString(358698351), ex, ResourceStringResolver.GetString(358664181))
                            Notifica.ShowErrorDialog(True)

                            ' Continue For leaves both Using blocks and disposes the connection,
                            ' so a row that fails sends no barcode or closing string for its
                            ' receipt.
                            Continue For

                        End Try

                        If ctlEmissioneDocumento.scontrinoRegalo_StampaBarcode Then
                            Dim codiceBC As String = String.Empty

                            Try

                                ' The code is built from the whole document, so every per-article
                                ' receipt carries the same barcode.
                                codiceBC = DocumentBuilder.GenerateEan(doc)

                                If Not String.IsNullOrWhiteSpace(codiceBC) Then
                                    WriteData(n, String.Format(ResourceStringResolver.GetString(358713655), codiceBC))
                                End If

                            Catch ex As Exception

                                Dim Notifica As New ErrorReporter(ResourceStringResolver.GetString(358663974), ex, ResourceStringResolver.GetString(358668687))
                                Notifica.SetDetails(ResourceStringResolver.GetString(358698449) & codiceBC)
                                Notifica.ShowErrorDialog(True)

                            End Try

                        End If

                        ' The closing string is sent after the optional barcode; the same string
                        ' also ends the single-receipt branch.
                        WriteData(n, ResourceStringResolver.GetString(358647661))

                        client.Close()

                    End Using

                End Using

            Next

        Else

            Thread.Sleep(ctlEmissioneDocumento.LoadDefaultLimit())

            Using client As New TcpClient(_ip, _port)

                Using n As NetworkStream = client.GetStream()

                    WriteData(n, ResourceStringResolver.GetString(358713623))

                    ' Unlike the per-article branch, rows without an article are printed here as
                    ' desCassa text only, and a failing row is reported while the loop continues.
                    For Each r As docRig In doc.docRigs

                        Try

                            If r.idArticolo Is Nothing Then

                                WriteData(n, String.Format(ResourceStringResolver.GetString(358714061), DateFormatter.ToPrintableTrimmed(DateFormatter.ToPrintable(r.desCassa))))

                            Else

                                WriteData(n, String.Format(ResourceStringResolver.GetString(358713631), DateFormatter.ToPrintableTrimmed(DateFormatter.ToPrintable(r.idArt)), DateFormatter.ToPrintableTrimmed(DateFormatter.ToPrintable(r.desCassa))))

                            End If


                        Catch ex As Exception

                            Dim Notifica As New ErrorReporter(ResourceStringResolver.GetString(358698351), ex, ResourceStringResolver.GetString(358664181))
                            Notifica.ShowErrorDialog(True)

                        End Try

                    Next

                    If ctlEmissioneDocumento.scontrinoRegalo_StampaBarcode Then
                        Dim codiceBC As String = String.Empty

                        Try

                            codiceBC = DocumentBuilder.GenerateEan(doc)

                            If Not String.IsNullOrWhiteSpace(codiceBC) Then
                                WriteData(n, String.Format(ResourceStringResolver.GetString(358713655), codiceBC))
                            End If

                        Catch ex As Exception

                            Dim Notifica As New ErrorReporter(ResourceStringResolver.GetString(358663974), ex, ResourceStringResolver.GetString(358668687))
                            Notifica.SetDetails(ResourceStringResolver.GetString(358698449) & codiceBC)
                            Notifica.ShowErrorDialog(True)

                        End Try

                    End If

                    WriteData(n, ResourceStringResolver.GetString(358647661))

                    client.Close()

                End Using

            End Using

        End If


    End Sub
#End Region

#Region "Metodi Privati"

#Region "include dati al traffico"
    Private Sub WriteData(ByVal n As NetworkStream, ByVal data As String)
        ' The string is sent as UTF-8 bytes exactly as given, with no terminator or separator
        ' added, so any line breaks or commands must already be in data. NetworkStream.Write is
        ' synchronous and throws if the connection fails.
        Dim DataToSend As Byte() = Encoding.UTF8.GetBytes(data)
        n.Write(DataToSend, 0, DataToSend.Length)
    End Sub
#End Region

#End Region

#Region "Metodi Pubblici"

    Public Shared Function GetHost() As String
        ' Each accessor fetches the settings object, reads or writes one key in a shared section
        ' and then drops its reference. Nothing is cached, so a later GetHost sees a value saved
        ' by SetHost. The host defaults to an empty string, which New treats as not configured.
        Dim mindIP As CaltevexCom.DNSettings = SettingsProvider.GetSettings()
        Dim mstrip As String = mindIP.getValue(ResourceStringResolver.GetString(358725382), String.Empty, ResourceStringResolver.GetString(358660329))
        mindIP = Nothing
        Return mstrip
    End Function

    Public Shared Sub SetHost(ByVal ip As String)
        Dim mindIP As CaltevexCom.DNSettings = SettingsProvider.GetSettings()
        mindIP.setValue(ResourceStringResolver.GetString(358725382), ip, ResourceStringResolver.GetString(358660329))
        mindIP = Nothing
    End Sub

    Public Shared Function GetPort() As Integer
        Dim mindIP As CaltevexCom.DNSettings = SettingsProvider.GetSettings()
        ' 9100 is returned when no port is stored.
        Dim mintPort As Integer = mindIP.getValue(ResourceStringResolver.GetString(358725386), 9100, ResourceStringResolver.GetString(358660329))
        mindIP = Nothing
        Return mintPort
    End Function

    Public Shared Sub SetPort(ByVal port As Integer)
        Dim mindIP As CaltevexCom.DNSettings = SettingsProvider.GetSettings()
        ' The port is stored as text via CStr, and GetPort reads it back with an Integer default.
        mindIP.setValue(ResourceStringResolver.GetString(358725386), CStr(port), ResourceStringResolver.GetString(358660329))
        mindIP = Nothing
    End Sub

    Friend Shared Function IsFiscalMode() As Boolean
        Dim mindIP As CaltevexCom.DNSettings = SettingsProvider.GetSettings()
        ' The mode is kept in the same settings section as host and port, with a False default,
        ' and AperturaCassetto and PrintBlankLines read it anew on every call.
        Dim mstrimpostaApriCassetto As String = mindIP.getValue(ResourceStringResolver.GetString(358713560), False, ResourceStringResolver.GetString(358660329))
        mindIP = Nothing

        Return mstrimpostaApriCassetto

    End Function

    Friend Shared Sub SetFiscalMode(ByVal value As Boolean)
        Dim mindIP As CaltevexCom.DNSettings = SettingsProvider.GetSettings()
        mindIP.setValue(ResourceStringResolver.GetString(358713560), CStr(value), ResourceStringResolver.GetString(358660329))
        mindIP = Nothing
    End Sub

#End Region

End Class

''' <summary>
''' Uses the same per-call settings access as ReceiptPrinter2, for a print-enabled flag (default
''' False) and a printer name (default empty string).
''' </summary>
Public NotInheritable Class PrinterSettings

    Public Shared Function GetPrintEnabled() As Boolean
        Dim mindIP As CaltevexCom.DNSettings = SettingsProvider.GetSettings()
        Dim mblnStampa As Boolean = mindIP.getValue(ResourceStringResolver.GetString(358712225), False, ResourceStringResolver.GetString(358660329))
        mindIP = Nothing
        Return mblnStampa
    End Function

    Public Shared Sub SetPrintEnabled(ByVal value As Boolean)
        Dim mindIP As CaltevexCom.DNSettings = SettingsProvider.GetSettings()
        mindIP.setValue(ResourceStringResolver.GetString(358712225), CStr(value), ResourceStringResolver.GetString(358660329))
        mindIP = Nothing
    End Sub

    Public Shared Function GetPrinterName() As String
        Dim mindIP As CaltevexCom.DNSettings = SettingsProvider.GetSettings()
        Dim mstrStampante As String = mindIP.getValue(ResourceStringResolver.GetString(358712216), String.Empty, ResourceStringResolver.GetString(358660329))
        mindIP = Nothing
        Return mstrStampante
    End Function

    Public Shared Sub SetPrinterName(ByVal value As String)
        Dim mindIP As CaltevexCom.DNSettings = SettingsProvider.GetSettings()
        mindIP.setValue(ResourceStringResolver.GetString(358712216), value, ResourceStringResolver.GetString(358660329))
        mindIP = Nothing
    End Sub

    Friend Enum ReceiptKind As Integer
        SCONTRINO_SALVATO = 0
        PRE_CONTO = 1
    End Enum

End Class
#End Region
