' Writes receipt and document rows as text to a file whose path comes from the settings store,
' then launches an external program from the same store with that file path as its argument. Each
' export opens a StreamWriter that overwrites the file, writes lines built from resource format
' strings, disposes the writer in a Finally, and only then calls StartViewer, so the program opens
' a closed file. Both paths are fetched from the settings store again on each call, and the
' setters write under the same keys. An error on one row is shown in a dialog, and the loop then
' moves on to the next row.
Imports System.IO
Imports System.Globalization

Public NotInheritable Class ExportPaths
    Inherits ReceiptPrinterBase

    Private m_strExeFullPath As String = String.Empty
    Private m_strIniFilePath As String = String.Empty
    Public Sub New()
        MyBase.New()
        ' Paths are read once here. The exports read the settings again when they run and do not
        ' use these fields.
        Me.m_strExeFullPath = GetViewerPath()
        Me.m_strIniFilePath = GetOutputPath()
    End Sub
    ''' <summary>
    ''' Passing False to the StreamWriter replaces any earlier file content, so the file holds only
    ''' this one line. The writer is disposed before StartViewer so the line is on disk when the
    ''' viewer opens it.
    ''' </summary>
    Public Sub WriteStartMarkerAndOpen()
        Dim objSw As StreamWriter = New StreamWriter(GetOutputPath(), False)
        Try
            objSw.WriteLine(ResourceStringResolver.GetString(358716398))
        Finally
            CType(objSw, IDisposable).Dispose()
        End Try
        ExportPaths.StartViewer()
    End Sub
    ''' <summary>
    ''' Same body and same resource line as WriteStartMarkerAndOpen, so both calls leave identical
    ''' file content.
    ''' </summary>
    Public Sub write_NoFiscale_EndStatus()
        Dim objSw As StreamWriter = New StreamWriter(GetOutputPath(), False)
        Try
            objSw.WriteLine(ResourceStringResolver.GetString(358716398))
        Finally
            CType(objSw, IDisposable).Dispose()
        End Try
        ExportPaths.StartViewer()
    End Sub
    ''' <summary>
    ''' Shows a modal information box with only an OK button. It writes no file and does not start
    ''' the viewer.
    ''' </summary>
    Public Sub ShowInformationMessage()
        MessageBox.Show(ResourceStringResolver.GetString(358716372), ResourceStringResolver.GetString(358716190), MessageBoxButtons.OK, MessageBoxIcon.Information)
    End Sub
    Public Sub ExportDocumentRows(ByVal objPrintedReceipt As CALTEVEX.COM.dati.docTes)
        Dim objRig As CALTEVEX.COM.dati.docRig
        ' Thread.Sleep takes milliseconds, so the calling thread blocks for the returned limit
        ' before the file is opened. On a UI thread the window stops responding for that time.
        Threading.Thread.Sleep(CaltevexCom.ctlEmissioneDocumento.LoadDefaultLimit())

        ' These two exports read the output path setting when they run, as StartViewer does, so
        ' the viewer opens the file just written.
        Dim objSw As StreamWriter = New StreamWriter(GetOutputPath(), False)
        Try
            ' The same resource line is written before and after the rows, so it brackets them.
            objSw.WriteLine(ResourceStringResolver.GetString(358716273))
            For Each objRig In objPrintedReceipt.docRigs
                Try
                    ' A row without idArticolo is written with only its desCassa text, using the
                    ' same format as in the other exports.
                    If objRig.idArticolo Is Nothing Then
                        objSw.WriteLine(String.Format(ResourceStringResolver.GetString(358716260), DateFormatter.ToPrintable(objRig.desCassa)))
                        Continue For
                    End If
                    ' This line reads objRig.idArt, while ExportArticleRows reads
                    ' objRig.idArticolo.idArticolo.
                    objSw.WriteLine(String.Format(ResourceStringResolver.GetString(358716247), DateFormatter.ToPrintable(objRig.idArt), DateFormatter.ToPrintable(objRig.desCassa)))
                Catch ex As Exception
                    ' The Try is inside the loop, so a failing row leaves out its own line and the
                    ' rows after it are still written. This export passes False to
                    ' ShowErrorDialog, and the other two exports pass True.
                    Dim objErr As New ErrorReporter(ResourceStringResolver.GetString(358716226), ex, ResourceStringResolver.GetString(358664181))
                    objErr.ShowErrorDialog(False)
                End Try
            Next
            objSw.WriteLine(ResourceStringResolver.GetString(358716273))
            ' Close already flushes and releases the file. The Dispose in Finally still runs, and
            ' calling Dispose after Close does nothing more.
            objSw.Flush()
            objSw.Close()
        Finally
            CType(objSw, IDisposable).Dispose()
        End Try
        ExportPaths.StartViewer()
    End Sub
    ''' <summary>
    ''' Writes a header, then the item lines, then optional fidelity totals, and finally payment
    ''' lines. decTotScontrinoUseFul is the running sum that decides which payment layout is used.
    ''' </summary>
    Friend Sub ExportReceipt(ByVal objPrintedReceipt As CALTEVEX.COM.dati.docTes, ByVal strCustomerDescription As String, ByVal ePayMode As DocumentBuilder.PaymentType, ByVal objDatiPagamento As clsDatiPagamento, ByVal ePagamentoScontrino As List(Of CaltevexCom.clsPagamentoScontrino))
        Dim objRig As CALTEVEX.COM.dati.docRig
        Dim objSw As StreamWriter = New StreamWriter(GetOutputPath(), False)

        Try
            ' If the description is Nothing, empty or only whitespace, the fixed default header is
            ' written instead.
            If Not String.IsNullOrWhiteSpace(strCustomerDescription) Then
                objSw.WriteLine(String.Format(ResourceStringResolver.GetString(358716093), strCustomerDescription))
            Else
                objSw.WriteLine(ResourceStringResolver.GetString(358716076))
            End If
            Dim iSpaces As Integer
            Dim decTotScontrinoUseFul As Decimal
            decTotScontrinoUseFul = 0
            For Each objRig In objPrintedReceipt.docRigs
                ' NOScontrino rows are neither written nor added to the total.
                If objRig.NOScontrino Then
                    Continue For
                End If
                Try
                    ' Description-only rows are written, but the Continue For jumps past the sum,
                    ' so they add nothing to the total.
                    If objRig.idArticolo Is Nothing Then
                        objSw.WriteLine(String.Format(ResourceStringResolver.GetString(358716260), DateFormatter.ToPrintable(objRig.desCassa)))
                        Continue For
                    End If
                    ' Each row adds Qta × listinoIvato, and returns with negative Qta subtract.
                    ' Example: 2 × 5.00 plus −1 × 3.00 gives 7.00.
                    decTotScontrinoUseFul = decTotScontrinoUseFul + (CDec(objRig.Qta) * CDec(objRig.listinoIvato))
                    ' The discount layout is used only when the setting is on, Qta is positive and
                    ' listinoNettoIvato is above listinoIvato. Example: listinoNettoIvato 12.00,
                    ' listinoIvato 10.00, Qta 3 gives an item line at 12.00 and a discount line of
                    ' (12.00 − 10.00) × 3 = 6.00. The total still grows by 30.00.
                    If (CaltevexCom.ctlEmissioneDocumento.LoadPrintDiscountLine() AndAlso (CDec(objRig.Qta) > 0 And (CDec(objRig.listinoNettoIvato) - CDec(objRig.listinoIvato) > 0))) Then
                        'scrivo lo sconto sulla riga successiva 
                        objSw.WriteLine(String.Format(ResourceStringResolver.GetString(358716049), DateFormatter.ToPrintable(objRig.desCassa), CDec(objRig.listinoNettoIvato).ToString(ResourceStringResolver.GetString(358669822), CultureInfo.InvariantCulture), CDec(objRig.Qta).ToString(ResourceStringResolver.GetString(358669706), CultureInfo.InvariantCulture), objRig.idDipartimento.idDipartimento))
                        objSw.WriteLine(String.Format(ResourceStringResolver.GetString(358716151), ((CDec(objRig.listinoNettoIvato) - CDec(objRig.listinoIvato)) * CDec(objRig.Qta)).ToString(ResourceStringResolver.GetString(358669822), CultureInfo.InvariantCulture)))
                    Else
                        Dim strRowVoce = String.Empty
                        ' Math.Abs prints a return's quantity as positive. For example, Qta −2 is
                        ' printed as 2 in the return format, and the price stays listinoIvato.
                        If CDec(objRig.Qta) < 0 Then
                            'scrivo il reso
                            strRowVoce = String.Format(ResourceStringResolver.GetString(358716153), DateFormatter.ToPrintable(objRig.desCassa), System.Math.Abs(objRig.Qta).ToString(ResourceStringResolver.GetString(358669706), CultureInfo.InvariantCulture), CDec(objRig.listinoIvato).ToString(ResourceStringResolver.GetString(358669822), CultureInfo.InvariantCulture), objRig.idDipartimento.idDipartimento)
                        Else
                            'scrivo un articolo 
                            strRowVoce = String.Format(ResourceStringResolver.GetString(358716127), DateFormatter.ToPrintable(objRig.desCassa), objRig.Qta.ToString(ResourceStringResolver.GetString(358669706), CultureInfo.InvariantCulture), CDec(objRig.listinoIvato).ToString(ResourceStringResolver.GetString(358669822), CultureInfo.InvariantCulture), objRig.idDipartimento.idDipartimento)
                        End If
                        objSw.WriteLine(strRowVoce)
                    End If

                Catch ex As Exception
                    ' Same error dialog and arguments as in ExportArticleRows. The failing row
                    ' gets no line, or only part of a line if the failure comes between WriteLine
                    ' calls.
                    Dim objErr As New ErrorReporter(ResourceStringResolver.GetString(358715957), ex, ResourceStringResolver.GetString(358646535))
                    objErr.ShowErrorDialog(True)
                End Try
            Next
            ' Fidelity totals are written only when fidelity data is given and IsFidelityEnabled is
            ' true. The redeemed and coupon points lines are written only for positive values.
            If (objDatiPagamento IsNot Nothing AndAlso objDatiPagamento.IsFidelityEnabled()) Then
                objSw.WriteLine(String.Format(ResourceStringResolver.GetString(358716260), DateFormatter.ToPrintable(LoyaltyPoints.GetPrimarySetting())))
                ' Each fidelity label gets the same suffix, padded to this length, so the values
                ' line up after the labels.
                iSpaces = LoyaltyPoints.GetMaxSettingLength()
                objSw.WriteLine(String.Format(ResourceStringResolver.GetString(358715948), DateFormatter.ToPrintable(LoyaltyPoints.GetSecondarySetting()) & ResourceStringResolver.GetString(358715929).PadRight(iSpaces), objDatiPagamento.GetPreviousBalance()))
                objSw.WriteLine(String.Format(ResourceStringResolver.GetString(358715948), DateFormatter.ToPrintable(LoyaltyPoints.GetTertiarySetting()) & ResourceStringResolver.GetString(358715929).PadRight(iSpaces), objDatiPagamento.GetEarnedPoints()))
                If objDatiPagamento.GetRedeemedPoints() > 0 Then
                    objSw.WriteLine(String.Format(ResourceStringResolver.GetString(358715948), DateFormatter.ToPrintable(LoyaltyPoints.GetQuaternarySetting()) & ResourceStringResolver.GetString(358715929).PadRight(iSpaces), objDatiPagamento.GetRedeemedPoints()))
                End If
                If objDatiPagamento.GetCouponPoints() > 0 Then
                    objSw.WriteLine(String.Format(ResourceStringResolver.GetString(358715948), DateFormatter.ToPrintable(LoyaltyPoints.GetQuinarySetting()) & ResourceStringResolver.GetString(358715929).PadRight(iSpaces), objDatiPagamento.GetCouponPoints()))
                End If
                objSw.WriteLine(String.Format(ResourceStringResolver.GetString(358715948), DateFormatter.ToPrintable(LoyaltyPoints.GetSenarySetting()) & ResourceStringResolver.GetString(358715929).PadRight(iSpaces), objDatiPagamento.GetCurrentBalance()))
            End If
            ' If there is exactly one payment and its importo equals the computed total exactly,
            ' only a payment-type line is written, with no amount. Decimal equality is exact, so a
            ' difference of one cent uses the itemised branch instead. With zero payments, AndAlso
            ' skips the indexer, and the loop below writes nothing. If the list is Nothing, Count
            ' throws inside the Try, so the writer is still disposed but the viewer is not
            ' started.
            If ePagamentoScontrino.Count = 1 AndAlso ePagamentoScontrino(0).importo = decTotScontrinoUseFul Then
                Select Case ePayMode
                    Case DocumentBuilder.PaymentType.eCASH
                        objSw.WriteLine(ResourceStringResolver.GetString(358715905))
                    Case DocumentBuilder.PaymentType.eBANCOMAT
                        objSw.WriteLine(ResourceStringResolver.GetString(358716020))
                    Case DocumentBuilder.PaymentType.eCCREDITO
                        objSw.WriteLine(ResourceStringResolver.GetString(358716027))
                    Case DocumentBuilder.PaymentType.eADEBITO
                        objSw.WriteLine(ResourceStringResolver.GetString(358716014))
                    ' Cheque, none and any other type write no line in this layout.
                    Case DocumentBuilder.PaymentType.eASSEGNO, DocumentBuilder.PaymentType.eNONE
                    Case Else
                End Select
            Else
                Dim objPgScontrino As CaltevexCom.clsPagamentoScontrino
                ' Each payment writes its label with Write and its amount with WriteLine, which
                ' puts both on one line. eRESTO entries are skipped. For types not listed, only
                ' the amount line is written.
                For Each objPgScontrino In ePagamentoScontrino
                    Select Case objPgScontrino.eTipoPagamento
                        Case DocumentBuilder.PaymentType.eCASH
                            objSw.Write(ResourceStringResolver.GetString(358715905))
                        Case DocumentBuilder.PaymentType.eBANCOMAT
                            objSw.Write(ResourceStringResolver.GetString(358716020))
                        Case DocumentBuilder.PaymentType.eCCREDITO
                            objSw.Write(ResourceStringResolver.GetString(358716027))
                        Case DocumentBuilder.PaymentType.eADEBITO
                            objSw.Write(ResourceStringResolver.GetString(358716014))
                        Case DocumentBuilder.PaymentType.eRESTO
                            Continue For
                    End Select

                    objSw.WriteLine(String.Format(ResourceStringResolver.GetString(358715988), objPgScontrino.importo.ToString(ResourceStringResolver.GetString(358669822), CultureInfo.InvariantCulture)))
                Next
            End If
        Finally
            ' Disposing here closes the file even if an exception escapes. StartViewer below runs
            ' only when none did.
            CType(objSw, IDisposable).Dispose()
        End Try
        ExportPaths.StartViewer()
    End Sub
    ''' <summary>
    ''' Same bracketing, description-only handling and per-row error recovery as ExportDocumentRows.
    ''' The article line here takes its code from idArticolo.idArticolo.
    ''' </summary>
    Public Sub ExportArticleRows(ByVal objPrintedReceipt As CALTEVEX.COM.dati.docTes)
        Dim objRig As CALTEVEX.COM.dati.docRig
        Dim objSw As StreamWriter = New StreamWriter(GetOutputPath(), False)
        Try
            objSw.WriteLine(ResourceStringResolver.GetString(358716273))
            For Each objRig In objPrintedReceipt.docRigs
                Try
                    If objRig.idArticolo Is Nothing Then
                        objSw.WriteLine(String.Format(ResourceStringResolver.GetString(358716260), DateFormatter.ToPrintable(objRig.desCassa)))
                        Continue For
                    End If
                    objSw.WriteLine(String.Format(ResourceStringResolver.GetString(358715995), DateFormatter.ToPrintable(objRig.idArticolo.idArticolo), DateFormatter.ToPrintable(objRig.desCassa)))
                Catch ex As Exception
                    Dim objErr As New ErrorReporter(ResourceStringResolver.GetString(358715957), ex, ResourceStringResolver.GetString(358646535))
                    objErr.ShowErrorDialog(True)
                End Try
            Next
            objSw.WriteLine(ResourceStringResolver.GetString(358716273))
            objSw.Flush()
            objSw.Close()
        Finally
            CType(objSw, IDisposable).Dispose()
        End Try
        ExportPaths.StartViewer()
    End Sub


    ''' <summary>
    ''' Both paths are read from settings at call time, so a change made through SetViewerPath or
    ''' SetOutputPath affects the next launch. The Process returned by Process.Start is discarded
    ''' and never waited on, so the export returns while the viewer runs.
    ''' </summary>
    Private Shared Sub StartViewer()
        Dim objPrcStartInfo As New System.Diagnostics.ProcessStartInfo()
        objPrcStartInfo.FileName = ExportPaths.GetViewerPath()
        objPrcStartInfo.Arguments = ExportPaths.GetOutputPath()
        System.Diagnostics.Process.Start(objPrcStartInfo)
    End Sub
    ''' <summary>
    ''' Uses the same key and third argument that SetViewerPath writes with, so it returns what was
    ''' last stored there. When the stored value is missing, the second argument is String.Empty. A
    ''' settings object is fetched on every call, and nothing is cached in this class.
    ''' </summary>
    Friend Shared Function GetViewerPath() As String
        Dim objSettings As CaltevexCom.DNSettings = SettingsProvider.GetSettings()
        Dim strRis As String = objSettings.getValue(ResourceStringResolver.GetString(358711241), String.Empty, ResourceStringResolver.GetString(358715829))
        ' This only clears the local reference. Nothing is disposed or saved here.
        objSettings = Nothing
        Return strRis
    End Function
    Friend Shared Sub SetViewerPath(strExePath As String)
        Dim objSettings As CaltevexCom.DNSettings = SettingsProvider.GetSettings()
        objSettings.setValue(ResourceStringResolver.GetString(358711241), strExePath, ResourceStringResolver.GetString(358715829))
        objSettings = Nothing
    End Sub
    ''' <summary>
    ''' Same pattern as GetViewerPath, but with a different key and a resource string instead of
    ''' String.Empty as the second argument.
    ''' </summary>
    Friend Shared Function GetOutputPath() As String
        Dim objSettings As CaltevexCom.DNSettings = SettingsProvider.GetSettings()
        Dim strRis As String = objSettings.getValue(ResourceStringResolver.GetString(358698172), ResourceStringResolver.GetString(358664024), ResourceStringResolver.GetString(358715829))
        objSettings = Nothing
        Return strRis
    End Function
    ''' <summary>
    ''' Exports and StartViewer read this setting on each run, so they use the new path from the
    ''' next call on. The field set in the constructor keeps the old value.
    ''' </summary>
    Friend Shared Sub SetOutputPath(strIniFilePath As String)
        Dim objSettings As CaltevexCom.DNSettings = SettingsProvider.GetSettings()
        objSettings.setValue(ResourceStringResolver.GetString(358698172), strIniFilePath, ResourceStringResolver.GetString(358715829))
        objSettings = Nothing
    End Sub
End Class
