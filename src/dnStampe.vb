' Produces receipt text files. ReceiptTexts assembles fixed multi-line texts from resource
' strings. ReceiptWriter writes document rows, loyalty points, a barcode and payments into a
' single current file in a configured storage folder. Every ReceiptWriter write opens that file
' without appending, so each call replaces its previous content, and then rewrites a companion
' status file with the stored status text. Both file names end in a suffix built from a stored
' index, and the folder is read from settings on every write, so changes to either take effect on
' the next call. DataFolder2 separately resolves a data subfolder and creates it when it is
' missing.
Imports System.Text
Imports CALTEVEX.COM.dati

''' <summary>
''' Shared builders for fixed texts; every line comes from ResourceStringResolver, so the wording is
''' changed through the resources and not in this code.
''' </summary>
Public NotInheritable Class ReceiptTexts

    ''' <summary>
    ''' Starts the builder with the first resource text and ends that line with AppendLine, then
    ''' appends one line per resource. Only one line is formatted, with the gift-card payment type
    ''' name inserted into its template.
    ''' </summary>
    Friend Shared Function BuildGiftReceiptDetailed() As String
        Dim sb As StringBuilder = New StringBuilder(ResourceStringResolver.GetString(358660195))
        sb.AppendLine()
        sb.AppendLine(ResourceStringResolver.GetString(358655918))
        sb.AppendLine(ResourceStringResolver.GetString(358655889))
        sb.AppendLine(String.Format(ResourceStringResolver.GetString(358655972), ViewHelpers.PaymentTypeToText(DocumentBuilder.PaymentType.eGIFT_CARD)))
        sb.AppendLine(ResourceStringResolver.GetString(358655842))
        sb.AppendLine(ResourceStringResolver.GetString(358655730))
        sb.AppendLine(ResourceStringResolver.GetString(358655718))
        sb.AppendLine(ResourceStringResolver.GetString(358655687))
        sb.AppendLine(ResourceStringResolver.GetString(358655504))
        sb.AppendLine(ResourceStringResolver.GetString(358655594))
        sb.AppendLine(ResourceStringResolver.GetString(358655414))
        sb.AppendLine(ResourceStringResolver.GetString(358655380))
        sb.AppendLine(ResourceStringResolver.GetString(358655366))
        Return sb.ToString()
    End Function

    ''' <summary>
    ''' Same sequence as BuildGiftReceiptDetailed except the sixth and eighth appended lines, which
    ''' use different resource texts; keep the two in step when editing the lines they share.
    ''' </summary>
    Friend Shared Function BuildGiftReceiptCompact() As String
        Dim sb As StringBuilder = New StringBuilder(ResourceStringResolver.GetString(358660195))
        sb.AppendLine()
        sb.AppendLine(ResourceStringResolver.GetString(358655918))
        sb.AppendLine(ResourceStringResolver.GetString(358655889))
        sb.AppendLine(String.Format(ResourceStringResolver.GetString(358655972), ViewHelpers.PaymentTypeToText(DocumentBuilder.PaymentType.eGIFT_CARD)))
        sb.AppendLine(ResourceStringResolver.GetString(358655842))
        sb.AppendLine(ResourceStringResolver.GetString(358655730))
        sb.AppendLine(ResourceStringResolver.GetString(358655458))
        sb.AppendLine(ResourceStringResolver.GetString(358655687))
        sb.AppendLine(ResourceStringResolver.GetString(358655424))
        sb.AppendLine(ResourceStringResolver.GetString(358655594))
        sb.AppendLine(ResourceStringResolver.GetString(358655414))
        sb.AppendLine(ResourceStringResolver.GetString(358655380))
        sb.AppendLine(ResourceStringResolver.GetString(358655366))
        Return sb.ToString()
    End Function


    ''' <summary>
    ''' Opening resource text followed by four more lines; it takes no input.
    ''' </summary>
    Friend Shared Function BuildSampleReceipt() As String
        Dim sb As StringBuilder = New StringBuilder(ResourceStringResolver.GetString(358655334))
        sb.AppendLine()
        sb.AppendLine(ResourceStringResolver.GetString(358655016))
        sb.AppendLine(ResourceStringResolver.GetString(358654778))
        sb.AppendLine(ResourceStringResolver.GetString(358654638))
        sb.AppendLine(ResourceStringResolver.GetString(358654717))
        Return sb.ToString()
    End Function

    ''' <summary>
    ''' The extra line is inserted before the closing line only when withExtraLine is True, so False
    ''' yields one line fewer with the rest unchanged.
    ''' </summary>
    Friend Shared Function BuildOptionalLineReceipt(withExtraLine As Boolean) As String
        Dim sb As StringBuilder = New StringBuilder(ResourceStringResolver.GetString(358654524))
        sb.AppendLine()
        sb.AppendLine(ResourceStringResolver.GetString(358654389))
        sb.AppendLine(ResourceStringResolver.GetString(358654452))
        sb.AppendLine(ResourceStringResolver.GetString(358654402))
        If withExtraLine Then sb.AppendLine(ResourceStringResolver.GetString(358654138))
        sb.AppendLine(ResourceStringResolver.GetString(358654087))
        Return sb.ToString()
    End Function

    ''' <summary>
    ''' Opening text plus eight appended lines, built the same way as the other templates.
    ''' </summary>
    Friend Shared Function BuildReceiptSummary() As String
        Dim sb As StringBuilder = New StringBuilder(ResourceStringResolver.GetString(358654187))
        sb.AppendLine()
        sb.AppendLine(ResourceStringResolver.GetString(358654031))
        sb.AppendLine(ResourceStringResolver.GetString(358658013))
        sb.AppendLine(ResourceStringResolver.GetString(358657896))
        sb.AppendLine(ResourceStringResolver.GetString(358657744))
        sb.AppendLine(ResourceStringResolver.GetString(358657609))
        sb.AppendLine(ResourceStringResolver.GetString(358657319))
        sb.AppendLine(ResourceStringResolver.GetString(358657214))
        sb.AppendLine(ResourceStringResolver.GetString(358657053))
        Return sb.ToString()
    End Function

    ''' <summary>
    ''' These three return a single resource text as is, without a line terminator, unlike the
    ''' builders above.
    ''' </summary>
    Friend Shared Function GetSeparatorLine() As String
        Return ResourceStringResolver.GetString(358657127)
    End Function

    Friend Shared Function GetTrailerLine() As String
        Return ResourceStringResolver.GetString(358656753)
    End Function

    Friend Shared Function GetNoticeText() As String
        Return ResourceStringResolver.GetString(358656034)
    End Function
End Class

''' <summary>
''' Shared-only writer with no fields; every write resolves its target path again through
''' GetFullFilePath.
''' </summary>
Public NotInheritable Class ReceiptWriter

#Region " Risposte server "


    ''' <summary>
    ''' Writes the given path under the same path, key and section that
    ''' LoadStorageFolder reads.
    ''' </summary>
    Friend Shared Sub SaveStoragePath(path As String)
        ' Saving an empty or whitespace path makes LoadStorageFolder fall back to the default
        ' folder.
        Dim val As New CaltevexCom.DNSettings(CaltevexCom.DNSettings.eTipoStorage.eRegistro)
        val.percorso = ResourceStringResolver.GetString(358714877)
        val.scrivi(ResourceStringResolver.GetString(358714841), path, ResourceStringResolver.GetString(358714673))
    End Sub

    Friend Shared Function LoadStorageFolder() As String
        Dim retVal = String.Empty
        Dim val As New CaltevexCom.DNSettings(CaltevexCom.DNSettings.eTipoStorage.eRegistro)
        val.percorso = ResourceStringResolver.GetString(358714877)
        ' String.Empty is passed as the default, so a missing value falls through to the default
        ' folder below.
        retVal = val.getValue(ResourceStringResolver.GetString(358714841), retVal, ResourceStringResolver.GetString(358714673))

        '--- Se il path è vuoto allora è il path di default
        If String.IsNullOrWhiteSpace(retVal) Then
            ' A blank or missing value gives a fixed subfolder of the common application data
            ' folder. The folder is not created here, and StreamWriter throws if it does not
            ' exist.
            Return IO.Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.CommonApplicationData), ResourceStringResolver.GetString(358714656))
        Else
            Return retVal
        End If

    End Function

    ''' <summary>
    ''' Writes one sale receipt in this order: article and comment rows, the optional comment, the
    ''' loyalty block, an optional barcode, then payment lines, and finally refreshes the status
    ''' file. pagamenti must not be Nothing, since its Count is read unconditionally.
    ''' </summary>
    Friend Shared Sub WriteReceipt(documento As docTes, commento As String, tipoPagamento As DocumentBuilder.PaymentType, pagamento As clsDatiPagamento, pagamenti As List(Of clsPagamentoScontrino))

        '----------------------------------------------------------------------------
        '--- Voci 
        Using writer As New IO.StreamWriter(GetFullFilePath(GetCurrentFilePath()), False)
            Dim riga As docRig

            ' Running gross total of article rows, Qta times listinoIvato; it is used only to
            ' decide whether the single-payment shortcut below applies.
            Dim totale As Decimal = 0D
            For Each riga In documento.docRigs

                ' Rows flagged NOScontrino are skipped entirely and add neither text nor total.
                If riga.NOScontrino Then

                Else
                    Try
                        '--- ID ARTICOLO = NULL LO POSSO USARE PER STAMPARE UNA RIGA COMMENTO
                        If riga.idArticolo Is Nothing Then
                            ' Comment rows replace semicolons and commas with spaces before
                            ' formatting; article rows below replace only apostrophes.
                            writer.WriteLine(String.Format(ResourceStringResolver.GetString(358714643), riga.desCassa.Replace(";"c, " "c).Replace(","c, " "c)))
                        Else
                            ' Added before any formatting, so a row that then throws inside this
                            ' Try is still counted in the total.
                            totale += riga.Qta * riga.listinoIvato
                            ' The discount form is used only when the setting is on, the quantity
                            ' is positive and the net list price exceeds listinoIvato. For
                            ' example, Qta 2, net 10.00 and listinoIvato 8.00 write the row at
                            ' 10.00 and a second line for (10.00 - 8.00) * 2 = 4.00.
                            If ctlEmissioneDocumento.LoadPrintDiscountLine() AndAlso (riga.Qta > 0 And riga.listinoNettoIvato - riga.listinoIvato > 0) Then
                                ' Numbers are formatted with a resource pattern, then commas
                                ' become dots and a further resource text is removed, so a culture
                                ' that uses a comma as decimal separator still writes a dot.
                                writer.WriteLine(String.Format(ResourceStringResolver.GetString(358714624),
                                                                        riga.idDipartimento.idDipartimento,
                                                                        riga.Qta.ToString(ResourceStringResolver.GetString(358714735)).Replace(","c, "."c),
                                                                        riga.listinoNettoIvato.ToString(ResourceStringResolver.GetString(358669822)).Replace(","c, "."c).Replace(ResourceStringResolver.GetString(358630430), String.Empty),
                                                                        riga.desCassa.Replace("'"c, " "c)))
                                writer.WriteLine(ResourceStringResolver.GetString(358714709) & ((riga.listinoNettoIvato - riga.listinoIvato) * riga.Qta).ToString(ResourceStringResolver.GetString(358669822)).Replace(","c, "."c).Replace(ResourceStringResolver.GetString(358630430), String.Empty))
                            Else
                                ' The quantity is written as its absolute value and its sign is
                                ' carried by the suffix chosen below; for example, Qta -1 writes 1
                                ' followed by the negative-quantity suffix.
                                Dim testoRiga = String.Format(ResourceStringResolver.GetString(358714694),
                                                                        riga.idDipartimento.idDipartimento,
                                                                        Math.Abs(riga.Qta).ToString(ResourceStringResolver.GetString(358714735)).Replace(","c, "."c),
                                                                        riga.listinoIvato.ToString(ResourceStringResolver.GetString(358669822)).Replace(","c, "."c).Replace(ResourceStringResolver.GetString(358630430), String.Empty),
                                                                        riga.desCassa.Replace("'"c, " "c))

                                ' A zero quantity takes the Else branch and gets the same suffix
                                ' as positive quantities.
                                If riga.Qta < 0 Then
                                    testoRiga += ResourceStringResolver.GetString(358714532)
                                Else
                                    testoRiga += ResourceStringResolver.GetString(358714538)
                                End If
                                writer.WriteLine(testoRiga)
                            End If
                        End If

                    Catch ex As Exception
                        ' A failing row is reported and the loop continues with the next row;
                        ' lines already written for it stay in the file.
                        Dim errore As New ErrorReporter(ResourceStringResolver.GetString(358646535), ex, ResourceStringResolver.GetString(358634157))
                        errore.ShowErrorDialog(False)
                    End Try
                End If
            Next

            '--- STAMPA UN COMMENTO SE PRESENTE!
            If Not String.IsNullOrWhiteSpace(commento) Then
                ' The comment reuses the comment-row template and is followed by one further
                ' resource line.
                writer.WriteLine(String.Format(ResourceStringResolver.GetString(358714643), commento))
                writer.WriteLine(ResourceStringResolver.GetString(358714514))
            End If

            ' Stampo le info del cliente se presenti
            If pagamento IsNot Nothing Then
                ' The loyalty block is written only when a payment object exists and reports
                ' loyalty as enabled.
                If pagamento.IsFidelityEnabled() Then
                    writer.WriteLine(String.Format(ResourceStringResolver.GetString(358714498), LoyaltyPoints.GetPrimarySetting))

                    ' Labels are padded to the longest setting length so the values line up in one
                    ' column.
                    Dim larghezza = LoyaltyPoints.GetMaxSettingLength

                    writer.WriteLine(String.Format(ResourceStringResolver.GetString(358714622), LoyaltyPoints.GetSecondarySetting.PadRight(larghezza), pagamento.GetPreviousBalance))
                    writer.WriteLine(String.Format(ResourceStringResolver.GetString(358714580), LoyaltyPoints.GetTertiarySetting.PadRight(larghezza), pagamento.GetEarnedPoints))

                    ' indice is the third argument of the last template. It starts at 4, becomes 5
                    ' when redeemed points are printed and rises by one when coupon points are
                    ' printed. Redeemed 0 with coupon 3 gives 4 for the coupon line and 5 for the
                    ' balance line, and both positive give 5 and 6.
                    Dim indice As Int32 = 4
                    If pagamento.GetRedeemedPoints > 0 Then
                        writer.WriteLine(String.Format(ResourceStringResolver.GetString(358714570), LoyaltyPoints.GetQuaternarySetting.PadRight(larghezza), pagamento.GetRedeemedPoints))
                        indice = 5
                    End If

                    If pagamento.GetCouponPoints > 0 Then
                        writer.WriteLine(String.Format(ResourceStringResolver.GetString(358714400), LoyaltyPoints.GetQuinarySetting.PadRight(larghezza), pagamento.GetCouponPoints, indice))
                        indice += 1
                    End If

                    writer.WriteLine(String.Format(ResourceStringResolver.GetString(358714400), LoyaltyPoints.GetSenarySetting.PadRight(larghezza), pagamento.GetCurrentBalance, indice))

                End If
            End If

            '--- barcode
            If ctlEmissioneDocumento.scontrino_StampaBarcode Then
                ' Written only when the receipt barcode setting is on; an empty or whitespace code
                ' writes no line.
                Dim barcode As String = String.Empty

                Try

                    ' If GenerateEan throws, the error shows the barcode still empty and the
                    ' receipt is finished without it.
                    barcode = DocumentBuilder.GenerateEan(documento)
                    If Not String.IsNullOrWhiteSpace(barcode) Then
                        writer.WriteLine(ResourceStringResolver.GetString(358714372) & barcode)
                    End If

                Catch ex As Exception
                    Dim errore As New ErrorReporter(ResourceStringResolver.GetString(358668710), ex, ResourceStringResolver.GetString(358668687))
                    errore.SetDetails(ResourceStringResolver.GetString(358714484) & barcode)
                    errore.ShowErrorDialog(True)
                End Try
            End If

            '--- PAGAMENTI
            If pagamenti.Count = 1 AndAlso pagamenti(0).importo = totale Then
                Select Case tipoPagamento
                    Case DocumentBuilder.PaymentType.eCASH
                        writer.WriteLine(ResourceStringResolver.GetString(358715905))

                    Case DocumentBuilder.PaymentType.eBANCOMAT, DocumentBuilder.PaymentType.eCCREDITO
                        writer.WriteLine(ResourceStringResolver.GetString(358716027))

                    ' Debit, cheque and transfer lines include the customer id, so
                    ' documento.idCliente must be set for those types.
                    Case DocumentBuilder.PaymentType.eADEBITO
                        writer.WriteLine(String.Format(ResourceStringResolver.GetString(358714450), documento.idCliente.idCliente))

                    Case DocumentBuilder.PaymentType.eASSEGNO, DocumentBuilder.PaymentType.eBONIFICO
                        writer.WriteLine(String.Format(ResourceStringResolver.GetString(358714434), documento.idCliente.idCliente))

                    ' These types print no payment line, and any type not listed in this Select
                    ' also prints nothing.
                    Case DocumentBuilder.PaymentType.eNONE
                        '--- nulla
                    Case DocumentBuilder.PaymentType.eFATTURATO
                        '--- nulla
                    Case DocumentBuilder.PaymentType.eNON_FISCALE
                        '--- nulla

                End Select
            Else
                ' Otherwise each payment gives one line: the label is written without a newline
                ' and completed by the amount line after the Select. An empty list writes no
                ' payment lines, while 5.00 cash plus 7.50 card gives two lines.
                For Each voce In pagamenti
                    Select Case voce.eTipoPagamento
                        Case DocumentBuilder.PaymentType.eCASH
                            writer.Write(ResourceStringResolver.GetString(358715905))

                        Case DocumentBuilder.PaymentType.eBANCOMAT, DocumentBuilder.PaymentType.eCCREDITO
                            writer.Write(ResourceStringResolver.GetString(358716027))

                        Case DocumentBuilder.PaymentType.eADEBITO
                            writer.Write(String.Format(ResourceStringResolver.GetString(358714450), documento.idCliente.idCliente))

                        Case DocumentBuilder.PaymentType.eASSEGNO, DocumentBuilder.PaymentType.eBONIFICO
                            writer.Write(String.Format(ResourceStringResolver.GetString(358714434), documento.idCliente.idCliente))

                        ' eRESTO entries are skipped before the amount is written, so they leave
                        ' no partial line.
                        Case DocumentBuilder.PaymentType.eRESTO
                            Continue For

                        ' Any other type gets the same label as cash.
                        Case Else
                            writer.Write(ResourceStringResolver.GetString(358715905))
                    End Select

                    writer.WriteLine(String.Format(ResourceStringResolver.GetString(358715988), voce.importo.ToString(ResourceStringResolver.GetString(358669822)).Replace(","c, "."c).Replace(ResourceStringResolver.GetString(358630430), String.Empty)))
                Next
            End If

            ' The content file is closed here, before WriteStatusFile runs below.
            writer.Flush()
            writer.Close()
        End Using
        ' The status file is refreshed only after the content file is closed; if writing throws
        ' first, the status file is not rewritten.
        WriteStatusFile()
    End Sub

    ''' <summary>
    ''' Writes gift receipts with article codes and descriptions but no prices.
    ''' UnoScontrinoRegaloPerOgniArticolo chooses between one file write per article row and a
    ''' single write for all rows.
    ''' </summary>
    Friend Shared Sub WriteGiftReceipts(documento As docTes)
        If ctlEmissioneDocumento.UnoScontrinoRegaloPerOgniArticolo Then

            For Each riga In documento.docRigs

                ' In per-article mode, rows without an article produce no gift receipt.
                If riga.idArticolo Is Nothing Then

                Else

                    ' Pauses for LoadDefaultLimit milliseconds before each overwrite of the
                    ' current file, spacing out consecutive gift receipts.
                    Threading.Thread.Sleep(ctlEmissioneDocumento.LoadDefaultLimit())

                    Using writer As New IO.StreamWriter(GetFullFilePath(GetCurrentFilePath()), False)
                        writer.WriteLine(ResourceStringResolver.GetString(358714290))

                        Try
                            '--- ID ARTICOLO = NULL LO POSSO USARE PER STAMPARE UNA RIGA COMMENTO
                            If riga.idArticolo Is Nothing Then
                                writer.WriteLine(String.Format(ResourceStringResolver.GetString(358714643), riga.desCassa.Replace(";"c, " "c).Replace(","c, " "c)))
                            Else
                                writer.WriteLine(String.Format(ResourceStringResolver.GetString(358714297), riga.idArt, riga.desCassa.Replace(";"c, " "c).Replace(","c, " "c)))
                            End If

                        Catch ex As Exception
                            Dim errore As New ErrorReporter(ResourceStringResolver.GetString(358714258), ex, ResourceStringResolver.GetString(358646535))
                            errore.ShowErrorDialog(False)
                            ' Continue For leaves the Using block, so the writer is disposed with
                            ' only the opening line written, and WriteStatusFile is not called for
                            ' this row.
                            Continue For
                        End Try

                        '--- barcode
                        If ctlEmissioneDocumento.scontrinoRegalo_StampaBarcode Then
                            Dim barcode As String = String.Empty

                            Try

                                ' The barcode is generated from the whole document, not from the
                                ' current row.
                                barcode = DocumentBuilder.GenerateEan(documento)
                                If Not String.IsNullOrWhiteSpace(barcode) Then
                                    writer.WriteLine(ResourceStringResolver.GetString(358714372) & barcode)
                                End If

                            Catch ex As Exception
                                Dim errore As New ErrorReporter(ResourceStringResolver.GetString(358663974), ex, ResourceStringResolver.GetString(358668687))
                                errore.SetDetails(ResourceStringResolver.GetString(358714484) & barcode)
                                errore.ShowErrorDialog(True)
                            End Try
                        End If

                        ' The closing resource line is written even when barcode generation
                        ' failed.
                        writer.WriteLine(ResourceStringResolver.GetString(358714241))
                        writer.Flush()
                        writer.Close()
                    End Using
                    WriteStatusFile()

                End If
            Next

        Else
            ' Single-receipt mode: one pause and one overwrite that contains every row, including
            ' comment rows.
            Threading.Thread.Sleep(ctlEmissioneDocumento.LoadDefaultLimit())

            Using writer As New IO.StreamWriter(GetFullFilePath(GetCurrentFilePath()), False)
                writer.WriteLine(ResourceStringResolver.GetString(358714290))

                '--- ARTICOLI
                For Each riga In documento.docRigs
                    Try
                        '--- ID ARTICOLO = NULL LO POSSO USARE PER STAMPARE UNA RIGA COMMENTO
                        If riga.idArticolo Is Nothing Then
                            writer.WriteLine(String.Format(ResourceStringResolver.GetString(358714643), riga.desCassa.Replace(";"c, " "c).Replace(","c, " "c)))
                        Else
                            writer.WriteLine(String.Format(ResourceStringResolver.GetString(358714297), riga.idArt, riga.desCassa.Replace(";"c, " "c).Replace(","c, " "c)))
                        End If

                    Catch ex As Exception
                        ' Here a failing row is reported and the remaining rows are still written
                        ' to the same file.
                        Dim errore As New ErrorReporter(ResourceStringResolver.GetString(358714258), ex, ResourceStringResolver.GetString(358646535))
                        errore.ShowErrorDialog(False)
                    End Try
                Next

                '--- BARCODE
                If ctlEmissioneDocumento.scontrinoRegalo_StampaBarcode Then
                    Dim barcode As String = String.Empty

                    Try

                        barcode = DocumentBuilder.GenerateEan(documento)
                        If Not String.IsNullOrWhiteSpace(barcode) Then
                            writer.WriteLine(ResourceStringResolver.GetString(358714372) & barcode)
                        End If

                    Catch ex As Exception
                        Dim errore As New ErrorReporter(ResourceStringResolver.GetString(358663974), ex, ResourceStringResolver.GetString(358668687))
                        errore.SetDetails(ResourceStringResolver.GetString(358714484) & barcode)
                        errore.ShowErrorDialog(True)
                    End Try
                End If

                writer.WriteLine(ResourceStringResolver.GetString(358714241))
                writer.Flush()
                writer.Close()
            End Using
            WriteStatusFile()
        End If

    End Sub

    ''' <summary>
    ''' Replaces the current file's content with one marker line and refreshes the status file.
    ''' </summary>
    Public Shared Sub WriteCutMarker()
        Using writer As New IO.StreamWriter(GetFullFilePath(GetCurrentFilePath()), False)
            writer.WriteLine(ResourceStringResolver.GetString(358714356))

            writer.Flush()
            writer.Close()
        End Using
        WriteStatusFile()
    End Sub

    ''' <summary>
    ''' The start and end markers differ only in their first line and share the same second line.
    ''' </summary>
    Friend Shared Sub WriteStartMarker()
        Using writer As New IO.StreamWriter(GetFullFilePath(GetCurrentFilePath()), False)
            writer.WriteLine(ResourceStringResolver.GetString(358714343))
            writer.WriteLine(ResourceStringResolver.GetString(358714347))

            writer.Flush()
            writer.Close()
        End Using
        WriteStatusFile()
    End Sub

    Friend Shared Sub WriteEndMarker()
        Using writer As New IO.StreamWriter(GetFullFilePath(GetCurrentFilePath()), False)
            writer.WriteLine(ResourceStringResolver.GetString(358714330))
            writer.WriteLine(ResourceStringResolver.GetString(358714347))

            writer.Flush()
            writer.Close()
        End Using
        WriteStatusFile()
    End Sub

    ''' <summary>
    ''' Rewrites the status file, named with the same index suffix as the current file, with the
    ''' stored status text; each content write above ends by calling it.
    ''' </summary>
    Friend Shared Sub WriteStatusFile()
        Using writer As New IO.StreamWriter(GetFullFilePath(GetStatusFilePath()), False)
            writer.WriteLine(GetStatusText())

            writer.Flush()
            writer.Close()
        End Using
    End Sub

    ''' <summary>
    ''' The storage folder is read again from settings on each call, so a path saved through
    ''' SaveStoragePath applies from the next write.
    ''' </summary>
    Friend Shared Function GetFullFilePath(fileName As String) As String
        Return IO.Path.Combine(LoadStorageFolder(), fileName)
    End Function

    ''' <summary>
    ''' Defaults to 1 when no index is stored; the value feeds GetDailySuffix and therefore both
    ''' file names.
    ''' </summary>
    Friend Shared Function GetStoredIndex() As Int32
        Dim val = SettingsProvider.GetSettings
        Dim value As Int32 = val.getValue(ResourceStringResolver.GetString(358711179), 1, ResourceStringResolver.GetString(358660329))
        val = Nothing
        Return value
    End Function

    ''' <summary>
    ''' Stored as text through CStr; changing it sends later writes to differently named content and
    ''' status files.
    ''' </summary>
    Friend Shared Sub SetStoredIndex(index As Int32)
        Dim val = SettingsProvider.GetSettings
        val.setValue(ResourceStringResolver.GetString(358711179), CStr(index), ResourceStringResolver.GetString(358660329))
        val = Nothing
    End Sub

    ''' <summary>
    ''' Falls back to a resource default when no status text is stored.
    ''' </summary>
    Friend Shared Function GetStatusText() As String
        Dim val = SettingsProvider.GetSettings
        Dim value = val.getValue(ResourceStringResolver.GetString(358714318), ResourceStringResolver.GetString(358714161), ResourceStringResolver.GetString(358660329))
        val = Nothing
        Return value
    End Function

    ''' <summary>
    ''' Sets the text that WriteStatusFile copies into the status file on the next content write.
    ''' </summary>
    Friend Shared Sub SetStatusText(text As String)
        Dim val = SettingsProvider.GetSettings
        val.setValue(ResourceStringResolver.GetString(358714318), text, ResourceStringResolver.GetString(358660329))
        val = Nothing
    End Sub

    ''' <summary>
    ''' The content file name is a resource prefix plus the index suffix; GetStatusFilePath uses
    ''' another prefix with the same suffix, so the two names stay paired.
    ''' </summary>
    Friend Shared Function GetCurrentFilePath() As String
        Return ResourceStringResolver.GetString(358714144) & GetDailySuffix()
    End Function

    Friend Shared Function GetStatusFilePath() As String
        Return ResourceStringResolver.GetString(358714130) & GetDailySuffix()
    End Function

    ''' <summary>
    ''' Reads the stored index on every call and formats it through a resource template, so both
    ''' names follow the latest stored index.
    ''' </summary>
    Friend Shared Function GetDailySuffix() As String
        Return String.Format(ResourceStringResolver.GetString(358714117), GetStoredIndex())
    End Function

#End Region

End Class

Public NotInheritable Class DataFolder2
    ''' <summary>
    ''' Builds a fixed subfolder under the default data path and creates it when absent, so a
    ''' returned path names an existing directory.
    ''' </summary>
    Public Shared Function GetDataFolder() As String
        Dim cartella = IO.Path.Combine(AppPaths.GetDefaultDataPath, ResourceStringResolver.GetString(358708970))
        If Not IO.Directory.Exists(cartella) Then
            IO.Directory.CreateDirectory(cartella)
        End If
        Return cartella
    End Function
End Class
