' Drives an external printing program through a command file. Each print routine writes the
' configured pid, the pass key, a count of lines and then those lines to one file in the working
' folder. It replaces any earlier content of that file and then starts the configured executable
' from that folder. PrintReceipt builds a sale receipt from document rows, loyalty totals,
' payments and an optional barcode, while PrintReturnHeader, PrintGiftReceipt and the Send
' routines write shorter command sets. Paths, keys and payment codes come from a settings store
' through paired Get and Set members that share one section argument. Every routine reuses the
' same file name, so each run overwrites the previous command; some routines pause for a
' configured time before writing.
Imports System.IO
Imports CALTEVEX.COM.dati

Public NotInheritable Class ReceiptPrinter3

    ''' <summary>
    ''' The file gets the pid, the pass key, the line count and the lines, in that order. The lines
    ''' are two fixed header lines, one or two lines per printable row, totals, optional notes, a
    ''' payment marker, payment lines and an optional barcode. Totals go before the notes or after
    ''' the payments, depending on GetPrintTotals.
    ''' </summary>
    Friend Shared Sub PrintReceipt(ByVal tes As docTes,
                   ByVal noteFinali As String,
                   ByVal tipoPagamento As DocumentBuilder.PaymentType,
                   ByVal refPrintClass As clsDatiPagamento,
                   ByVal pagamento As List(Of clsPagamentoScontrino))

        ' Opening with append set to False truncates the shared command file, so only this
        ' receipt's command is in it when the driver starts.
        Dim sw As New StreamWriter(GetCommandFilePath(GetEventsFileName()), False)
        Try
            sw.WriteLine(GetPid())
            sw.WriteLine(GetPassKey())

            ' Lines are gathered in memory first because their count has to be written before
            ' them.
            Dim keys As New List(Of String)

            keys.Add(ResourceStringResolver.GetString(358707918))
            keys.Add(ResourceStringResolver.GetString(358707767))
            Dim totImporto As Decimal = 0
            ' The sort is added to the caller's row collection itself, so rows print in that order
            ' and the collection keeps the sort after this call returns.
            tes.docRigs.Sorting.Add(New DevExpress.Xpo.SortProperty(ResourceStringResolver.GetString(358646766), DevExpress.Xpo.DB.SortingDirection.Ascending))
            For Each siga In tes.docRigs
                ' Rows flagged NOScontrino are left off the receipt and are not added to
                ' totImporto.
                If siga.NOScontrino Then
                    'skip
                Else
                    Try
                        ' A row without an article becomes a description-only line and adds
                        ' nothing to totImporto.
                        If siga.idArticolo Is Nothing Then
                            keys.Add(String.Format(ResourceStringResolver.GetString(358707773), DateFormatter.ToPrintable(siga.desCassa)))
                            Continue For
                        End If

                        ' The sum is signed, so returned items lower it: quantities 2 at 3.50 and
                        ' -1 at 1.00 give 6.00. This total is later compared with a single payment
                        ' amount.
                        totImporto += (siga.Qta * siga.listinoIvato)

                        If siga.Qta > 0 Then
                            ' A discount is shown only when the setting allows it and the net
                            ' price is above listinoIvato. The item is then printed at
                            ' listinoNettoIvato and followed by a discount line. With 10.00
                            ' against 8.00 and Qta 3, the discount line gets FormatAmount(6.00).
                            If ctlEmissioneDocumento.LoadPrintDiscountLine() AndAlso siga.listinoNettoIvato - siga.listinoIvato > 0 Then
                                keys.Add(String.Format(ResourceStringResolver.GetString(358707755),
                                                       siga.idDipartimento.idDipartimento,
                                                       FormatAmount(siga.listinoNettoIvato),
                                                       siga.Qta.ToString(ResourceStringResolver.GetString(358669706)).Replace(","c, "."c),
                                                       DateFormatter.ToPrintable(siga.desCassa)))
                                keys.Add(String.Format(ResourceStringResolver.GetString(358707727), FormatAmount((siga.listinoNettoIvato - siga.listinoIvato) * siga.Qta)))
                            Else
                                keys.Add(String.Format(ResourceStringResolver.GetString(358707755),
                                                           siga.idDipartimento.idDipartimento,
                                                           FormatAmount(siga.listinoIvato),
                                                           siga.Qta.ToString(ResourceStringResolver.GetString(358669706)).Replace(","c, "."c),
                                                           DateFormatter.ToPrintable(siga.desCassa)))
                            End If

                        Else
                            ' A zero or negative quantity first writes a marker line, then the
                            ' item at listinoIvato with the absolute quantity. Qta -2 is written
                            ' as 2, and no discount line is written.
                            keys.Add(ResourceStringResolver.GetString(358707815))
                            keys.Add(String.Format(ResourceStringResolver.GetString(358707755),
                                                   siga.idDipartimento.idDipartimento,
                                                   FormatAmount(siga.listinoIvato),
                                                   Math.Abs(siga.Qta).ToString(ResourceStringResolver.GetString(358669706)).Replace(","c, "."c),
                                                   DateFormatter.ToPrintable(siga.desCassa)))
                        End If
                    Catch ex As Exception
                        ' When a row fails, the error is shown and the loop goes on to the next
                        ' row, so that row may be partly or wholly missing from the output.
                        Dim reporter As New ErrorReporter(ResourceStringResolver.GetString(358707820), ex, ResourceStringResolver.GetString(358634157))
                        reporter.ShowErrorDialog(False)
                    End Try
                End If
            Next

            'print barCode ?
            Dim barCode As Boolean = ctlEmissioneDocumento.scontrino_StampaBarcode

            ' When this setting is true, the totals block sits before the notes and payments. When
            ' it is false, the block is added after the payments instead. Each check reads the
            ' setting again.
            If GetPrintTotals() Then
                '' inserisco qui i totali
                keys.Add(ResourceStringResolver.GetString(358707601))
                ' The argument is true on this path, so AddTotals never adds its closing line
                ' here.
                AddTotals(refPrintClass, keys, barCode, GetPrintTotals())
            End If

            ' Notes that are blank or only whitespace add no line.
            If Not String.IsNullOrWhiteSpace(noteFinali) Then
                keys.Add(String.Format(ResourceStringResolver.GetString(358707589), noteFinali))
            End If


            keys.Add(ResourceStringResolver.GetString(358707699))

            ' The shortcut applies when there is one payment whose amount exactly equals
            ' totImporto. It writes one line without an amount, and that line's type comes from
            ' tipoPagamento, not from the payment's own eTipoPagamento. A total of 6.00 paid by
            ' one 6.00 payment takes this path; a 6.50 payment does not.
            If (pagamento.Count = 1 AndAlso pagamento(0).importo = totImporto) Then

                Select Case tipoPagamento
                    Case DocumentBuilder.PaymentType.eCASH
                        keys.Add(ResourceStringResolver.GetString(358707704))
                    Case DocumentBuilder.PaymentType.eBANCOMAT, DocumentBuilder.PaymentType.eCCREDITO
                        ' Card, debit and cheque-like types add the integer code read from
                        ' settings to a common prefix. The defaults are 2, 3 and 3.
                        keys.Add(ResourceStringResolver.GetString(358707694) & GetCardPaymentType())
                    Case DocumentBuilder.PaymentType.eADEBITO
                        keys.Add(ResourceStringResolver.GetString(358707694) & GetDebitPaymentType())
                    Case DocumentBuilder.PaymentType.eASSEGNO, DocumentBuilder.PaymentType.eBONIFICO
                        keys.Add(ResourceStringResolver.GetString(358707694) & GetChequePaymentType())
                    Case Else
                        ' Any other type is written the same way as cash.
                        keys.Add(ResourceStringResolver.GetString(358707704))
                End Select

                ' Jumps past the itemized payment lines to the shared tail that handles totals and
                ' the barcode.
                GoTo exitImportoDefault
            End If

            Dim keyPagamento As String
            ' Each payment gets its own line with its amount, except eRESTO entries, which are
            ' skipped. An empty list adds no payment lines after the marker.
            For Each pa In pagamento
                keyPagamento = String.Empty
                Select Case pa.eTipoPagamento
                    Case DocumentBuilder.PaymentType.eCASH
                        keyPagamento = ResourceStringResolver.GetString(358707704)

                    Case DocumentBuilder.PaymentType.eBANCOMAT, DocumentBuilder.PaymentType.eCCREDITO
                        keyPagamento = ResourceStringResolver.GetString(358707694) & GetCardPaymentType()

                    Case DocumentBuilder.PaymentType.eADEBITO
                        keyPagamento = ResourceStringResolver.GetString(358707694) & GetDebitPaymentType()

                    Case DocumentBuilder.PaymentType.eASSEGNO, DocumentBuilder.PaymentType.eBONIFICO
                        keyPagamento = ResourceStringResolver.GetString(358707694) & GetChequePaymentType()

                    Case DocumentBuilder.PaymentType.eRESTO
                        Continue For

                    Case Else
                        keyPagamento = ResourceStringResolver.GetString(358707704)
                End Select

                ' The amount passes through FormatAmount, so it is truncated to whole cents, not
                ' rounded.
                keyPagamento += String.Format(ResourceStringResolver.GetString(358707671), FormatAmount(pa.importo))

                keys.Add(keyPagamento)
            Next

exitImportoDefault:

            ' When totals were not printed earlier they go here, and false is passed so AddTotals
            ' may add the closing line when there is no barcode.
            If Not GetPrintTotals() Then
                AddTotals(refPrintClass, keys, barCode, GetPrintTotals())
            End If

            Dim codiceBarre As String
            ' The barcode is generated from the whole document. A blank result adds nothing. A
            ' failure shows a dialog whose details contain codiceBarre as it stood, which is still
            ' empty because the assignment did not complete, and printing goes on.
            If barCode Then
                codiceBarre = String.Empty
                Try
                    codiceBarre = DocumentBuilder.GenerateEan(tes)
                    If Not String.IsNullOrWhiteSpace(codiceBarre) Then
                        keys.Add(String.Format(ResourceStringResolver.GetString(358707675), codiceBarre))
                    End If
                Catch ex As Exception
                    Dim reporter As New ErrorReporter(ResourceStringResolver.GetString(358668710), ex, ResourceStringResolver.GetString(358668687))
                    reporter.SetDetails(ResourceStringResolver.GetString(358707657) & codiceBarre)
                    reporter.ShowErrorDialog(True)
                End Try

                ' The closing line is added at most once. With barcode and totals last it is added
                ' here, after the barcode. Without barcode and with totals last, AddTotals adds
                ' it, but only if loyalty is enabled. With totals first it is never added.
                If Not GetPrintTotals() Then
                    keys.Add(ResourceStringResolver.GetString(358707476))
                End If
            End If

            ' The count comes from the finished list, so it matches the number of lines that
            ' follow.
            sw.WriteLine(keys.Count)
            For Each A In keys
                sw.WriteLine(A)
            Next
            sw.Flush()
            sw.Close()
        Finally
            sw.Dispose()
        End Try

        ' The driver starts only after the Finally block has disposed the writer, so it reads a
        ' complete, closed file.
        RunDriver()
    End Sub

    ''' <summary>
    ''' Adds nothing when ds is Nothing or IsFidelityEnabled() is false. Labels are padded to GetMaxSettingLength
    ''' so the values line up, with parentheses turned into spaces and slashes into hyphens.
    ''' </summary>
    Private Shared Sub AddTotals(ByVal ds As clsDatiPagamento,
                    ByVal keys As List(Of String),
                    ByVal barCode As Boolean,
                    ByVal stampaImportoTotaleScontrino As Boolean)
        If ds Is Nothing OrElse Not ds.IsFidelityEnabled() Then Return

        ' The first loyalty line carries the primary setting passed through
        ' DateFormatter.ToPrintable.
        keys.Add(String.Format(ResourceStringResolver.GetString(358707485), DateFormatter.ToPrintable(LoyaltyPoints.GetPrimarySetting())))

        ' totale is the width every label is padded to. The replacements that swap parentheses and
        ' slashes are one character for one, so they keep that width.
        Dim totale As Integer = LoyaltyPoints.GetMaxSettingLength()
        ' The previous balance and the earned points are always printed; the same format string is
        ' used for every value line.
        keys.Add(String.Format(ResourceStringResolver.GetString(358707468), LoyaltyPoints.GetSecondarySetting().PadRight(totale).Replace(ResourceStringResolver.GetString(358618306), ResourceStringResolver.GetString(358618167)).Replace("("c, " "c).Replace(")"c, " "c).Replace("/"c, "-"c), ds.GetPreviousBalance()))
        keys.Add(String.Format(ResourceStringResolver.GetString(358707468), LoyaltyPoints.GetTertiarySetting().PadRight(totale).Replace(ResourceStringResolver.GetString(358618306), ResourceStringResolver.GetString(358618167)).Replace("("c, " "c).Replace(")"c, " "c).Replace("/"c, "-"c), ds.GetEarnedPoints()))

        ' The GetRedeemedPoints and GetCouponPoints lines appear only when positive; the other totals lines are always
        ' written.
        If ds.GetRedeemedPoints() > 0 Then
            keys.Add(String.Format(ResourceStringResolver.GetString(358707468), LoyaltyPoints.GetQuaternarySetting().PadRight(totale).Replace(ResourceStringResolver.GetString(358618306), ResourceStringResolver.GetString(358618167)).Replace("("c, " "c).Replace(")"c, " "c).Replace("/"c, "-"c), ds.GetRedeemedPoints()))
        End If

        If ds.GetCouponPoints() > 0 Then
            keys.Add(String.Format(ResourceStringResolver.GetString(358707468), LoyaltyPoints.GetQuinarySetting().PadRight(totale).Replace(ResourceStringResolver.GetString(358618306), ResourceStringResolver.GetString(358618167)).Replace("("c, " "c).Replace(")"c, " "c).Replace("/"c, "-"c), ds.GetCouponPoints()))
        End If

        ' The current balance closes the block and is always printed.
        keys.Add(String.Format(ResourceStringResolver.GetString(358707468), LoyaltyPoints.GetSenarySetting().PadRight(totale).Replace(ResourceStringResolver.GetString(358618306), ResourceStringResolver.GetString(358618167)).Replace("("c, " "c).Replace(")"c, " "c).Replace("/"c, "-"c), ds.GetCurrentBalance()))

        ' The closing line is added here only when no barcode follows and totals come after the
        ' payments. In every other case it is either added after the barcode or left out.
        If Not barCode AndAlso Not stampaImportoTotaleScontrino Then
            keys.Add(ResourceStringResolver.GetString(358707476))
        End If

    End Sub

    ''' <summary>
    ''' Writes a three-line command: the two header lines the sale receipt also starts with, plus
    ''' one more line. It then starts the driver.
    ''' </summary>
    Friend Shared Sub PrintReturnHeader()
        ' Blocks the calling thread for the configured number of milliseconds before the shared
        ' command file is overwritten.
        System.Threading.Thread.Sleep(ctlEmissioneDocumento.LoadDefaultLimit())

        Dim sw As New StreamWriter(GetCommandFilePath(GetEventsFileName()), False)
        Try
            sw.WriteLine(GetPid())
            sw.WriteLine(GetPassKey())

            Dim keys As New List(Of String)

            keys.Add(ResourceStringResolver.GetString(358707918))
            keys.Add(ResourceStringResolver.GetString(358707767))
            keys.Add(ResourceStringResolver.GetString(358707558))

            sw.WriteLine(keys.Count)
            For Each A In keys
                sw.WriteLine(A)
            Next
            sw.Flush()
            sw.Close()
        Finally
            sw.Dispose()
        End Try

        RunDriver()
    End Sub


    ''' <summary>
    ''' Works in one of two modes chosen by UnoScontrinoRegaloPerOgniArticolo. It writes either one
    ''' command file and runs the driver once per article row, or writes one command for the whole
    ''' document. The header here starts with a different pair of lines than the sale receipt.
    ''' </summary>
    Friend Shared Sub PrintGiftReceipt(ByVal tes As docTes)
        ' Adds the same sort as PrintReceipt to the caller's row collection, giving the same row
        ' order.
        tes.docRigs.Sorting.Add(New DevExpress.Xpo.SortProperty(ResourceStringResolver.GetString(358646766), DevExpress.Xpo.DB.SortingDirection.Ascending))

        If ctlEmissioneDocumento.UnoScontrinoRegaloPerOgniArticolo Then
            For Each A In tes.docRigs
                ' In per-article mode, rows without an article produce no receipt at all.
                If A.idArticolo Is Nothing Then
                    Continue For
                End If

                ' Each iteration overwrites the same file, so the pause comes before every write,
                ' not just the first.
                System.Threading.Thread.Sleep(ctlEmissioneDocumento.LoadDefaultLimit())

                Dim sw As New StreamWriter(GetCommandFilePath(GetEventsFileName()), False)
                Try
                    sw.WriteLine(GetPid())
                    sw.WriteLine(GetPassKey())
                    Dim keys As New List(Of String)

                    keys.Add(ResourceStringResolver.GetString(358707767))
                    keys.Add(ResourceStringResolver.GetString(358707561))
                    Try
                        If A.idArticolo Is Nothing Then
                            keys.Add(String.Format(ResourceStringResolver.GetString(358707485), A.desCassa.Replace(ResourceStringResolver.GetString(358618306), ResourceStringResolver.GetString(358618167)).Replace("("c, " "c).Replace(")"c, " "c).Replace("/"c, "-"c)))
                        Else
                            ' The article id is printed with the description. In the description,
                            ' parentheses become spaces and slashes become hyphens, as with the
                            ' loyalty labels.
                            keys.Add(String.Format(ResourceStringResolver.GetString(358707550), A.idArticolo.idArticolo, A.desCassa.Replace(ResourceStringResolver.GetString(358618306), ResourceStringResolver.GetString(358618167)).Replace("("c, " "c).Replace(")"c, " "c).Replace("/"c, "-"c)))
                        End If
                    Catch ex As Exception
                        Dim reporter As New ErrorReporter(ResourceStringResolver.GetString(358707531), ex, ResourceStringResolver.GetString(358707384))
                        reporter.ShowErrorDialog(True)
                        ' The Finally block still disposes the writer, but the driver is not run,
                        ' so a failing row produces no gift receipt. The loop then moves to the
                        ' next row.
                        Continue For
                    End Try

                    ' The barcode comes from the whole document, so every per-article receipt gets
                    ' the same code.
                    If ctlEmissioneDocumento.scontrinoRegalo_StampaBarcode Then
                        'stampaBarcode
                        Dim Barcode As String = String.Empty
                        Try
                            Barcode = DocumentBuilder.GenerateEan(tes)
                            If Not String.IsNullOrWhiteSpace(Barcode) Then
                                keys.Add(String.Format(ResourceStringResolver.GetString(358707675), Barcode))
                            End If
                        Catch ex As Exception
                            Dim reporter As New ErrorReporter(ResourceStringResolver.GetString(358663974), ex, ResourceStringResolver.GetString(358668687))
                            reporter.SetDetails(ResourceStringResolver.GetString(358707657) & Barcode)
                            reporter.ShowErrorDialog(True)
                        End Try
                    End If

                    ' A fixed closing line ends every gift command, whether or not a barcode was
                    ' added.
                    keys.Add(ResourceStringResolver.GetString(358707448))

                    sw.WriteLine(keys.Count)
                    For Each ks In keys
                        sw.WriteLine(ks)
                    Next

                    sw.Flush()
                    sw.Close()
                Finally
                    sw.Dispose()
                End Try

                RunDriver()

            Next

        Else
            ' In whole-document mode, one pause, one file and one driver run cover all rows.
            System.Threading.Thread.Sleep(ctlEmissioneDocumento.LoadDefaultLimit())

            Dim sw As New StreamWriter(GetCommandFilePath(GetEventsFileName()), False)
            Try
                sw.WriteLine(GetPid())
                sw.WriteLine(GetPassKey())
                Dim keys As New List(Of String)

                keys.Add(ResourceStringResolver.GetString(358707767))
                keys.Add(ResourceStringResolver.GetString(358707561))

                For Each A In tes.docRigs
                    Try
                        If A.idArticolo Is Nothing Then
                            ' Unlike per-article mode, rows without an article are included here
                            ' as description-only lines.
                            keys.Add(String.Format(ResourceStringResolver.GetString(358707485), A.desCassa.Replace(ResourceStringResolver.GetString(358618306), ResourceStringResolver.GetString(358618167)).Replace("("c, " "c).Replace(")"c, " "c).Replace("/"c, "-"c)))
                        Else
                            keys.Add(String.Format(ResourceStringResolver.GetString(358707550), A.idArticolo.idArticolo, A.desCassa.Replace(ResourceStringResolver.GetString(358618306), ResourceStringResolver.GetString(358618167)).Replace("("c, " "c).Replace(")"c, " "c).Replace("/"c, "-"c)))
                        End If
                    Catch ex As Exception
                        Dim reporter As New ErrorReporter(ResourceStringResolver.GetString(358707531), ex, ResourceStringResolver.GetString(358646535))
                        reporter.ShowErrorDialog(True)
                        ' Only the failing row is left out; the rest of the document still prints
                        ' in this single command.
                        Continue For
                    End Try
                Next

                If ctlEmissioneDocumento.scontrinoRegalo_StampaBarcode Then
                    'stampaBarcode
                    Dim Barcode As String = String.Empty
                    Try
                        Barcode = DocumentBuilder.GenerateEan(tes)
                        If Not String.IsNullOrWhiteSpace(Barcode) Then
                            keys.Add(String.Format(ResourceStringResolver.GetString(358707675), Barcode))
                        End If
                    Catch ex As Exception
                        Dim reporter As New ErrorReporter(ResourceStringResolver.GetString(358663974), ex, ResourceStringResolver.GetString(358668687))
                        reporter.SetDetails(ResourceStringResolver.GetString(358707657) & Barcode)
                        reporter.ShowErrorDialog(True)
                    End Try
                End If

                keys.Add(ResourceStringResolver.GetString(358707448))

                sw.WriteLine(keys.Count)
                For Each A In keys
                    sw.WriteLine(A)
                Next

                sw.Flush()
                sw.Close()
            Finally
                sw.Dispose()
            End Try

            RunDriver()

        End If

    End Sub

    ''' <summary>
    ''' Writes a one-line command without a pause. Disposing the writer flushes and closes the file
    ''' before the driver starts.
    ''' </summary>
    Public Shared Sub SendCloseAction()
        Dim sw As New StreamWriter(GetCommandFilePath(GetEventsFileName()), False)
        Try
            sw.WriteLine(GetPid())
            sw.WriteLine(GetPassKey())
            Dim keys As New List(Of String)

            keys.Add(ResourceStringResolver.GetString(358707436))
            sw.WriteLine(keys.Count)
            For Each A In keys
                sw.WriteLine(A)
            Next
        Finally
            sw.Dispose()
        End Try

        RunDriver()
    End Sub

    ''' <summary>
    ''' Writes a two-line report command. The second line is shared with SendMonthlyReportCommand,
    ''' and only the first line tells the two apart.
    ''' </summary>
    Public Shared Sub SendReportCommand()
        Dim sw As New StreamWriter(GetCommandFilePath(GetEventsFileName()), False)
        Try
            sw.WriteLine(GetPid())
            sw.WriteLine(GetPassKey())
            Dim keys As New List(Of String)

            keys.Add(ResourceStringResolver.GetString(358707411))
            keys.Add(ResourceStringResolver.GetString(358707417))

            sw.WriteLine(keys.Count)
            For Each A In keys
                sw.WriteLine(A)
            Next
        Finally
            sw.Dispose()
        End Try

        RunDriver()
    End Sub

    Public Shared Sub SendMonthlyReportCommand()
        Dim sw As New StreamWriter(GetCommandFilePath(GetEventsFileName()), False)
        Try
            sw.WriteLine(GetPid())
            sw.WriteLine(GetPassKey())
            Dim keys As New List(Of String)

            keys.Add(ResourceStringResolver.GetString(358707404))
            keys.Add(ResourceStringResolver.GetString(358707417))

            sw.WriteLine(keys.Count)
            For Each A In keys
                sw.WriteLine(A)
            Next
        Finally
            sw.Dispose()
        End Try

        RunDriver()
    End Sub

    ''' <summary>
    ''' Multiplies by 100 and truncates toward zero to whole cents, so 12.345 gives 1234 and -0.019
    ''' gives -1. The number is then formatted, commas become dots, and a further resource string is
    ''' removed.
    ''' </summary>
    Friend Shared Function FormatAmount(ByVal val As Decimal) As String
        Return Math.Truncate(val * 100).ToString(ResourceStringResolver.GetString(358686706)).Replace(","c, "."c).Replace(ResourceStringResolver.GetString(358630430), String.Empty)
    End Function

    ''' <summary>
    ''' Starts the executable without waiting for it to finish. A start failure, such as an unset or
    ''' empty path, is shown in a dialog and not thrown to the caller.
    ''' </summary>
    Private Shared Sub RunDriver()
        Try
            Dim da As New Process
            da.StartInfo.WorkingDirectory = GetWorkingFolder()
            da.StartInfo.FileName = GetEmulatorExePath()
            da.Start()
        Catch ex As Exception
            Dim reporter As New ErrorReporter(ResourceStringResolver.GetString(358707250), ex, ResourceStringResolver.GetString(358707200))
            reporter.ShowErrorDialog(True)
        End Try

    End Sub

    Friend Shared Function GetCommandFilePath(ByVal name As String) As String
        ' The file goes in the same folder that RunDriver uses as the driver's working directory.
        Return Path.Combine(GetWorkingFolder(), name)
    End Function

    Friend Shared Function GetPid() As Integer
        Dim r = SettingsProvider.GetSettings()
        ' Settings are read again on each call with no caching, so values changed through the
        ' setters apply at the next print. The default pid is 1.
        Return r.getValue(ResourceStringResolver.GetString(358711179), 1, ResourceStringResolver.GetString(358711293))
    End Function

    Friend Shared Sub SetPid(ByVal val As Integer)
        Dim da = SettingsProvider.GetSettings()
        ' Setters store every value as a string; the getters convert it back to the declared type.
        da.setValue(ResourceStringResolver.GetString(358711179), CStr(val), ResourceStringResolver.GetString(358711293))
    End Sub

    Friend Shared Function GetPassKey() As String
        Dim r = SettingsProvider.GetSettings()
        ' The pass key falls back to a default from the resources when none is stored.
        Return r.getValue(ResourceStringResolver.GetString(358711275), ResourceStringResolver.GetString(358711256), ResourceStringResolver.GetString(358711293))
    End Function

    Friend Shared Sub SetPassKey(ByVal val As String)
        Dim temp = SettingsProvider.GetSettings()
        temp.setValue(ResourceStringResolver.GetString(358711275), val, ResourceStringResolver.GetString(358711293))
    End Sub

    Friend Shared Function GetEmulatorExePath() As String
        Dim r = SettingsProvider.GetSettings()
        ' The default is an empty path, which makes RunDriver fail and show its error dialog.
        Return r.getValue(ResourceStringResolver.GetString(358711241), String.Empty, ResourceStringResolver.GetString(358711293))
    End Function

    Friend Shared Sub SetEmulatorExePath(ByVal val As String)
        Dim temp = SettingsProvider.GetSettings()
        temp.setValue(ResourceStringResolver.GetString(358711241), val, ResourceStringResolver.GetString(358711293))
    End Sub

    Friend Shared Function GetWorkingFolder() As String
        Dim r = SettingsProvider.GetSettings()
        ' The working folder and GetEmulatorFolder fall back to the same resource default, so both
        ' point to one place until one of them is set.
        Return r.getValue(ResourceStringResolver.GetString(358711103), ResourceStringResolver.GetString(358711075), ResourceStringResolver.GetString(358711293))
    End Function

    Friend Shared Sub SetWorkingFolder(ByVal val As String)
        Dim da = SettingsProvider.GetSettings()
        da.setValue(ResourceStringResolver.GetString(358711103), val, ResourceStringResolver.GetString(358711293))
    End Sub

    Friend Shared Function GetEmulatorFolder() As String
        Dim settings = SettingsProvider.GetSettings()
        Return settings.getValue(ResourceStringResolver.GetString(358711081), ResourceStringResolver.GetString(358711075), ResourceStringResolver.GetString(358711293))
    End Function

    Friend Shared Sub SetEmulatorFolder(ByVal val As String)
        Dim da = SettingsProvider.GetSettings()
        da.setValue(ResourceStringResolver.GetString(358711081), val, ResourceStringResolver.GetString(358711293))
    End Sub

    Friend Shared Function GetEventsFileName() As String
        Dim r = SettingsProvider.GetSettings()
        ' All print routines write to this one file name inside the working folder.
        Return r.getValue(ResourceStringResolver.GetString(358698172), ResourceStringResolver.GetString(358711066), ResourceStringResolver.GetString(358711293))
    End Function

    Friend Shared Sub SetEventsFileName(ByVal val As String)
        Dim temp = SettingsProvider.GetSettings()
        temp.setValue(ResourceStringResolver.GetString(358698172), val, ResourceStringResolver.GetString(358711293))
    End Sub

    Friend Shared Function GetVatNumberOrPass() As String
        Dim r = SettingsProvider.GetSettings()
        Return r.getValue(ResourceStringResolver.GetString(358711158), ResourceStringResolver.GetString(358711160), ResourceStringResolver.GetString(358711293))
    End Function

    Friend Shared Sub SetVatNumberOrPass(ByVal val As String)
        Dim temp = SettingsProvider.GetSettings()
        temp.setValue(ResourceStringResolver.GetString(358711158), val, ResourceStringResolver.GetString(358711293))
    End Sub

    Friend Shared Function GetCardPaymentType() As Integer
        Dim settings = SettingsProvider.GetSettings()
        ' Card payments default to code 2; debit and cheque-like payments both default to 3.
        Return settings.getValue(ResourceStringResolver.GetString(358711124), 2, ResourceStringResolver.GetString(358711293))
    End Function

    Friend Shared Sub SetCardPaymentType(ByVal val As Integer)
        Dim da = SettingsProvider.GetSettings()
        da.setValue(ResourceStringResolver.GetString(358711124), CStr(val), ResourceStringResolver.GetString(358711293))
    End Sub

    Friend Shared Function GetDebitPaymentType() As Integer
        Dim temp = SettingsProvider.GetSettings()
        Return temp.getValue(ResourceStringResolver.GetString(358711128), 3, ResourceStringResolver.GetString(358711293))
    End Function

    Friend Shared Sub SetDebitPaymentType(ByVal val As Integer)
        Dim da = SettingsProvider.GetSettings()
        da.setValue(ResourceStringResolver.GetString(358711128), CStr(val), ResourceStringResolver.GetString(358711293))
    End Sub

    Public Shared Function GetChequePaymentType() As Integer
        Dim r = SettingsProvider.GetSettings()
        Return r.getValue(ResourceStringResolver.GetString(358711116), 3, ResourceStringResolver.GetString(358711293))
    End Function

    Public Shared Sub SetChequePaymentType(ByVal par As Integer)
        Dim da = SettingsProvider.GetSettings()
        da.setValue(ResourceStringResolver.GetString(358711116), CStr(par), ResourceStringResolver.GetString(358711293))
    End Sub

    Public Shared Function GetPrintTotals() As Boolean
        Dim da = SettingsProvider.GetSettings()
        ' Defaults to False, so totals are printed after the payment lines unless this is set.
        Return da.getValue(ResourceStringResolver.GetString(358710961), False, ResourceStringResolver.GetString(358711293))
    End Function

    Public Shared Sub SetPrintTotals(ByVal par As Boolean)
        Dim da = SettingsProvider.GetSettings()
        da.setValue(ResourceStringResolver.GetString(358710961), CStr(par), ResourceStringResolver.GetString(358711293))
    End Sub

    ''' <summary>
    ''' The receipt settings of the settings dialog, stored in the driver section under their own names.
    ''' </summary>
    Friend Shared Property Telefono As String
        Get
            ' These properties use literal key names but the same section argument as the driver
            ' settings. Strings default to empty and numbers to 0, and values are converted with
            ' CStr, CInt or CBool.
            Return CStr(SettingsProvider.GetSettings().getValue("Telefono", String.Empty, ResourceStringResolver.GetString(358711293)))
        End Get
        Set(value As String)
            SettingsProvider.GetSettings().setValue("Telefono", value, ResourceStringResolver.GetString(358711293))
        End Set
    End Property

    Friend Shared Property Fax As String
        Get
            Return CStr(SettingsProvider.GetSettings().getValue("Fax", String.Empty, ResourceStringResolver.GetString(358711293)))
        End Get
        Set(value As String)
            SettingsProvider.GetSettings().setValue("Fax", value, ResourceStringResolver.GetString(358711293))
        End Set
    End Property

    Friend Shared Property Info As String
        Get
            Return CStr(SettingsProvider.GetSettings().getValue("Info", String.Empty, ResourceStringResolver.GetString(358711293)))
        End Get
        Set(value As String)
            SettingsProvider.GetSettings().setValue("Info", value, ResourceStringResolver.GetString(358711293))
        End Set
    End Property

    Friend Shared Property Intestazione As String
        Get
            Return CStr(SettingsProvider.GetSettings().getValue("Intestazione", String.Empty, ResourceStringResolver.GetString(358711293)))
        End Get
        Set(value As String)
            SettingsProvider.GetSettings().setValue("Intestazione", value, ResourceStringResolver.GetString(358711293))
        End Set
    End Property

    Friend Shared Property Img As String
        Get
            Return CStr(SettingsProvider.GetSettings().getValue("Img", String.Empty, ResourceStringResolver.GetString(358711293)))
        End Get
        Set(value As String)
            SettingsProvider.GetSettings().setValue("Img", value, ResourceStringResolver.GetString(358711293))
        End Set
    End Property

    Friend Shared Property Margin As Integer
        Get
            Return CInt(SettingsProvider.GetSettings().getValue("Margin", 0, ResourceStringResolver.GetString(358711293)))
        End Get
        Set(value As Integer)
            SettingsProvider.GetSettings().setValue("Margin", CStr(value), ResourceStringResolver.GetString(358711293))
        End Set
    End Property

    Friend Shared Property DaysForPriceList As Integer
        Get
            Return CInt(SettingsProvider.GetSettings().getValue("DaysForPriceList", 0, ResourceStringResolver.GetString(358711293)))
        End Get
        Set(value As Integer)
            SettingsProvider.GetSettings().setValue("DaysForPriceList", CStr(value), ResourceStringResolver.GetString(358711293))
        End Set
    End Property

    Friend Shared Property ReceiptLines As Integer
        Get
            Return CInt(SettingsProvider.GetSettings().getValue("ReceiptLines", 0, ResourceStringResolver.GetString(358711293)))
        End Get
        Set(value As Integer)
            SettingsProvider.GetSettings().setValue("ReceiptLines", CStr(value), ResourceStringResolver.GetString(358711293))
        End Set
    End Property

    Friend Shared Property OptimezePrinterStatus As Boolean
        Get
            Return CBool(SettingsProvider.GetSettings().getValue("OptimezePrinterStatus", False, ResourceStringResolver.GetString(358711293)))
        End Get
        Set(value As Boolean)
            ' CStr of a Boolean stores True or False, which CBool converts back when read.
            SettingsProvider.GetSettings().setValue("OptimezePrinterStatus", CStr(value), ResourceStringResolver.GetString(358711293))
        End Set
    End Property

    ''' <summary>The driver program: the emulator's exe.</summary>
    Friend Shared Function GetDriverPath() As String
        Return GetEmulatorExePath()
    End Function

    ''' <summary>The folder the receipt commands are written to.</summary>
    Friend Shared Function GetOutputFolder() As String
        Return GetWorkingFolder()
    End Function

    Friend Shared Sub PrintDocument(ByVal tes As docTes)
        ' Forwards to PrintGiftReceipt, so it follows the same two modes and settings.
        PrintGiftReceipt(tes)
    End Sub

End Class
