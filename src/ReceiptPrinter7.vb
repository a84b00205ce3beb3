''' <summary>
''' Writes receipt-style text scripts to one file whose path is fixed when an instance is created,
''' from a stored folder plus a name kept in settings. Every write method opens that file with
''' append set to False, so each call replaces the whole file and content from an earlier call
''' survives only until the next one. WriteReceipt and WriteGiftReceipts walk a document's rows in a
''' sorted order and turn them into formatted lines, taking every literal and format from resource
''' strings. GetOutputFileName and SetOutputFileName read and write the shared settings entry that
''' names the file.
''' </summary>
Friend NotInheritable Class ReceiptPrinter7
    Inherits ReceiptPrinterBase

    ''' <summary>
    ''' Full path of the output file, set once by the constructor and used by every write method.
    ''' </summary>
    Private fileFIDA6 As String = String.Empty

    Public Sub New()
        ' The name is read from settings only here; if it is a rooted path, Path.Combine returns
        ' it unchanged and the stored folder is ignored.
        fileFIDA6 = IO.Path.Combine(AppPaths.GetStoredFolder(), GetOutputFileName())
    End Sub
    Public Sub WriteHeader()
        ' Opening with append False truncates any earlier content, as every writer in this class
        ' does.
        Using swFido As New IO.StreamWriter(fileFIDA6, False)
            swFido.WriteLine(ResourceStringResolver.GetString(358698101))
            swFido.Flush()
            swFido.Close()
        End Using
    End Sub
    Public Sub stampaRegalo_MODCICLICO()
        ' Writes two fixed lines as one script, replacing whatever the previous call left in the
        ' file.
        Using swFido As New IO.StreamWriter(fileFIDA6, False)
            swFido.WriteLine(ResourceStringResolver.GetString(358698086))
            swFido.WriteLine(ResourceStringResolver.GetString(358698088))
            swFido.Flush()
            swFido.Close()
        End Using
    End Sub
    Public Sub WriteSeparator()
        Using swFido As New IO.StreamWriter(fileFIDA6, False)
            swFido.WriteLine(ResourceStringResolver.GetString(358698079))
            swFido.Flush()
            swFido.Close()
        End Using
    End Sub
    Public Sub WriteInvoiceHeader(testa As CALTEVEX.COM.dati.docTes)

    End Sub
    Public Sub WriteReceipt(ByVal testa As CALTEVEX.COM.dati.docTes, ByVal strPayMode As String, ByVal eTIpoPagamento As DocumentBuilder.PaymentType, ByVal condPaga As clsDatiPagamento, ByVal clientiSCP As List(Of CaltevexCom.clsPagamentoScontrino))
        ' The ascending sort is added to the collection itself, so rows are enumerated in that
        ' order here and later readers of testa.docRigs see the same order.
        testa.docRigs.Sorting.Add(New DevExpress.Xpo.SortProperty(ResourceStringResolver.GetString(358646766), DevExpress.Xpo.DB.SortingDirection.Ascending))
        Using swFido As New IO.StreamWriter(fileFIDA6, False)
            swFido.WriteLine(ResourceStringResolver.GetString(358698048))
            ' Running total of quantity times listinoIvato over article rows only; rows 2 × 5.00
            ' and 1 × 3.50 give 13.50. It is later compared with a single payment amount to decide
            ' whether amounts are printed.
            Dim totDirettoSenzaServizio As Decimal = 0
            For Each r As CALTEVEX.COM.dati.docRig In testa.docRigs
                ' Rows flagged NOScontrino are left out of both the printed lines and the running
                ' total.
                If True = r.NOScontrino Then Continue For
                ' Each row has its own Try, so a failure on one row goes to ErrorReporter and the
                ' loop continues with the next row; lines already written stay, and an amount
                ' added to the total before the failure stays counted.
                Try
                    ' Rows without an article print only their desCassa text, passed through
                    ' DateFormatter.ToPrintable, and add nothing to the total.
                    If r.idArticolo Is Nothing Then
                        swFido.WriteLine(String.Format(ResourceStringResolver.GetString(358697909), DateFormatter.ToPrintable(r.desCassa)))
                    Else
                        totDirettoSenzaServizio = totDirettoSenzaServizio + (r.Qta * r.listinoIvato)
                        ' A discount shows as two lines only when the option is on, the quantity
                        ' is positive and listinoNettoIvato exceeds listinoIvato: the item at
                        ' listinoNettoIvato, then the difference times quantity. Example: Qta 3,
                        ' listinoNettoIvato 12.00, listinoIvato 10.00 prints the item at 12.00 and
                        ' a discount of 6.00, while the total gains 30.00.
                        If CaltevexCom.ctlEmissioneDocumento.LoadPrintDiscountLine() AndAlso (r.Qta > 0 And (r.listinoNettoIvato - r.listinoIvato) > 0) Then
                            swFido.WriteLine(String.Format(ResourceStringResolver.GetString(358697889), r.desCassa, r.Qta.ToString(ResourceStringResolver.GetString(358669706)), r.listinoNettoIvato.ToString(ResourceStringResolver.GetString(358669822)), r.idDipartimento.idDipartimento))
                            swFido.WriteLine(String.Format(ResourceStringResolver.GetString(358697857), ((r.listinoNettoIvato - r.listinoIvato) * r.Qta).ToString(ResourceStringResolver.GetString(358669822))))
                        Else
                            Dim MM As String = String.Empty
                            ' Negative quantities use a separate format and print the absolute
                            ' value, so Qta -2 at 5.00 prints 2 at 5.00 while the total drops by
                            ' 10.00; zero and positive quantities share the format of the discount
                            ' case's first line.
                            If r.Qta < 0 Then
                                MM = String.Format(ResourceStringResolver.GetString(358697959), r.desCassa, Math.Abs(r.Qta).ToString(ResourceStringResolver.GetString(358669706)), r.listinoIvato.ToString(ResourceStringResolver.GetString(358669822)), r.idDipartimento.idDipartimento)
                            Else
                                MM = String.Format(ResourceStringResolver.GetString(358697889), r.desCassa, r.Qta.ToString(ResourceStringResolver.GetString(358669706)), r.listinoIvato.ToString(ResourceStringResolver.GetString(358669822)), r.idDipartimento.idDipartimento)
                            End If
                            swFido.WriteLine(MM)
                        End If
                    End If
                Catch ex As Exception
                    Dim reporter As New ErrorReporter(ResourceStringResolver.GetString(358646535), ex, ResourceStringResolver.GetString(358634157))
                    reporter.ShowErrorDialog(False)
                End Try

            Next
            ' The payment-mode line is written only when strPayMode has non-blank text.
            If Not String.IsNullOrWhiteSpace(strPayMode) Then
                swFido.WriteLine(String.Format(ResourceStringResolver.GetString(358697927), strPayMode))
            End If
            ' The loyalty block needs condPaga to be set and fidelity-enabled; labels come from
            ' LoyaltyPoints and are padded to its longest setting length so the values line up in
            ' one column.
            If Not condPaga Is Nothing AndAlso condPaga.IsFidelityEnabled() Then
                swFido.WriteLine(ResourceStringResolver.GetString(358697782))
                swFido.WriteLine(String.Format(ResourceStringResolver.GetString(358697909), LoyaltyPoints.GetPrimarySetting()))
                Dim intLenPad As Integer = LoyaltyPoints.GetMaxSettingLength()
                swFido.WriteLine(String.Format(ResourceStringResolver.GetString(358697767), LoyaltyPoints.GetSecondarySetting().PadRight(intLenPad), condPaga.GetPreviousBalance()))
                swFido.WriteLine(String.Format(ResourceStringResolver.GetString(358697767), LoyaltyPoints.GetTertiarySetting().PadRight(intLenPad), condPaga.GetEarnedPoints()))

                ' Redeemed and coupon lines appear only when their counts are above zero, while
                ' the previous, earned and current balance lines are always written within this
                ' block.
                If condPaga.GetRedeemedPoints() > 0 Then swFido.WriteLine(String.Format(ResourceStringResolver.GetString(358697767), LoyaltyPoints.GetQuaternarySetting().PadRight(intLenPad), condPaga.GetRedeemedPoints()))
                If condPaga.GetCouponPoints() > 0 Then swFido.WriteLine(String.Format(ResourceStringResolver.GetString(358697767), LoyaltyPoints.GetQuinarySetting().PadRight(intLenPad), condPaga.GetCouponPoints()))

                swFido.WriteLine(String.Format(ResourceStringResolver.GetString(358697767), LoyaltyPoints.GetSenarySetting().PadRight(intLenPad), condPaga.GetCurrentBalance()))
            End If
            ' One payment exactly equal to the running total prints only a label chosen from the
            ' eTIpoPagamento argument, not from the entry, and no amount; eNONE, eFATTURATO and
            ' eNON_FISCALE print nothing. Any other case, such as an empty list or 20.00 cash plus
            ' 10.00 card against 30.00, lists every entry with its amount. clientiSCP must not be
            ' Nothing, since Count is read outside any Try.
            If clientiSCP.Count = 1 AndAlso clientiSCP(0).importo = totDirettoSenzaServizio Then
                Select Case eTIpoPagamento
                    Case DocumentBuilder.PaymentType.eCASH
                        swFido.WriteLine(ResourceStringResolver.GetString(358697754))
                    Case DocumentBuilder.PaymentType.eBANCOMAT, DocumentBuilder.PaymentType.eCCREDITO
                        swFido.WriteLine(ResourceStringResolver.GetString(358697739))
                    Case DocumentBuilder.PaymentType.eADEBITO
                        swFido.WriteLine(ResourceStringResolver.GetString(358697848))
                    Case DocumentBuilder.PaymentType.eASSEGNO
                        swFido.WriteLine(ResourceStringResolver.GetString(358697833))
                    Case DocumentBuilder.PaymentType.eBONIFICO
                        swFido.WriteLine(ResourceStringResolver.GetString(358697833))
                    Case DocumentBuilder.PaymentType.eNONE
                    Case DocumentBuilder.PaymentType.eFATTURATO
                    Case DocumentBuilder.PaymentType.eNON_FISCALE
                End Select
            Else
                ' Each label is written without a line break so the amount follows on the same
                ' line; eRESTO entries are skipped entirely, and types with no Case here get the
                ' amount with no label.
                For Each cliSCP As CaltevexCom.clsPagamentoScontrino In clientiSCP
                    Select Case cliSCP.eTipoPagamento
                        Case DocumentBuilder.PaymentType.eCASH
                            swFido.Write(ResourceStringResolver.GetString(358697754))
                        Case DocumentBuilder.PaymentType.eBANCOMAT, DocumentBuilder.PaymentType.eCCREDITO
                            swFido.Write(ResourceStringResolver.GetString(358697739))
                        Case DocumentBuilder.PaymentType.eADEBITO
                            swFido.Write(ResourceStringResolver.GetString(358697848))
                        Case DocumentBuilder.PaymentType.eASSEGNO, DocumentBuilder.PaymentType.eBONIFICO
                            swFido.Write(ResourceStringResolver.GetString(358697833))
                        Case DocumentBuilder.PaymentType.eRESTO
                            Continue For
                    End Select
                    swFido.WriteLine(cliSCP.importo.ToString(ResourceStringResolver.GetString(358669822)))
                Next
            End If
            swFido.Flush()
            swFido.Close()
        End Using
    End Sub
    Public Sub WriteGiftReceipts(testa As CALTEVEX.COM.dati.docTes)
        ' Same ascending sort as in WriteReceipt, so gift lines follow the receipt's row order.
        testa.docRigs.Sorting.Add(New DevExpress.Xpo.SortProperty(ResourceStringResolver.GetString(358646766), DevExpress.Xpo.DB.SortingDirection.Ascending))
        ' With the per-article option set, each article row becomes its own script and each one
        ' overwrites the previous file; otherwise a single script lists every row. Neither branch
        ' checks NOScontrino.
        If (CaltevexCom.ctlEmissioneDocumento.UnoScontrinoRegaloPerOgniArticolo = True) Then
            For Each r As CALTEVEX.COM.dati.docRig In testa.docRigs
                If r.idArticolo Is Nothing Then Continue For
                ' Thread.Sleep takes the configured value as milliseconds and waits before each
                ' overwrite; the other branch waits once before its single script.
                System.Threading.Thread.Sleep(CaltevexCom.ctlEmissioneDocumento.LoadDefaultLimit())
                Using swFido As New IO.StreamWriter(fileFIDA6, False)
                    swFido.WriteLine(ResourceStringResolver.GetString(358697798))
                    Try
                        If r.idArticolo Is Nothing Then
                            swFido.WriteLine(String.Format(ResourceStringResolver.GetString(358697909), DateFormatter.ToPrintable(r.desCassa)))
                        Else
                            swFido.WriteLine(String.Format(ResourceStringResolver.GetString(358697803), r.idArt, DateFormatter.ToPrintable(r.desCassa)))
                        End If
                    Catch ex As Exception
                        Dim reporter As New ErrorReporter(ResourceStringResolver.GetString(358697635), ex, ResourceStringResolver.GetString(358664181))
                        reporter.ShowErrorDialog(False)
                        ' The closing line is written before continuing, so the script is
                        ' still terminated.
                        swFido.WriteLine(ResourceStringResolver.GetString(358697629))
                        ' Continue For leaves the Using block, so the writer is still disposed
                        ' before the next row's file is opened.
                        Continue For
                    End Try
                    swFido.WriteLine(ResourceStringResolver.GetString(358697629))
                    swFido.Flush()
                    swFido.Close()
                End Using
            Next
        Else
            System.Threading.Thread.Sleep(CaltevexCom.ctlEmissioneDocumento.LoadDefaultLimit())
            Using swFido As New IO.StreamWriter(fileFIDA6, False)
                swFido.WriteLine(ResourceStringResolver.GetString(358697798))
                ' Every row is written here, including rows without an article as plain text; a
                ' failing row is reported and skipped while the closing line is still written
                ' after the loop.
                For Each r As CALTEVEX.COM.dati.docRig In testa.docRigs
                    Try
                        If r.idArticolo Is Nothing Then
                            swFido.WriteLine(String.Format(ResourceStringResolver.GetString(358697909), DateFormatter.ToPrintable(r.desCassa)))
                        Else
                            swFido.WriteLine(String.Format(ResourceStringResolver.GetString(358697803), r.idArt, DateFormatter.ToPrintable(r.desCassa)))
                        End If
                    Catch ex As Exception
                        Dim reporter As New ErrorReporter(ResourceStringResolver.GetString(358697635), ex, ResourceStringResolver.GetString(358664181))
                        reporter.ShowErrorDialog(False)
                    End Try
                Next
                swFido.WriteLine(ResourceStringResolver.GetString(358697629))
                swFido.Flush()
                swFido.Close()
            End Using
        End If
    End Sub

    Friend Shared Function GetOutputFileName() As String
        Dim dnss As CaltevexCom.DNSettings = SettingsProvider.GetSettings()
        ' Reads the same settings entry that SetOutputFileName writes, identified by the first and
        ' third arguments the two calls share.
        Dim S As String = dnss.getValue(ResourceStringResolver.GetString(358697600), ResourceStringResolver.GetString(358664024), ResourceStringResolver.GetString(358660329))
        dnss = Nothing
        Return S
    End Function
    Friend Shared Sub SetOutputFileName(ByVal value As String)
        Dim dnss As CaltevexCom.DNSettings = SettingsProvider.GetSettings()
        ' The new name affects only instances created afterwards, since the constructor reads it
        ' once.
        dnss.setValue(ResourceStringResolver.GetString(358697600), value, ResourceStringResolver.GetString(358660329))
        dnss = Nothing
    End Sub

End Class
