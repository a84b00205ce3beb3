' Prints a store's receipts (a regular one and a courtesy one) as DevExpress reports. Each print
' method reloads one document by its gid in a fresh XPO session. It then fills report parameters
' with company data, header and footer text, an optional loyalty summary and a logo. The report is
' either shown in a ribbon preview or sent straight to the configured printer. The shared getters
' and setters keep printer name, copy count, serial port and flags in ValueStore or the settings
' provider, and the print methods read them afresh on every call. The only instance state is the
' print mode fixed at construction.
Imports DevExpress.XtraReports.UI
Imports DevExpress.XtraPrinting
Imports DevExpress.data.filtering
Imports DevExpress.Xpo
Imports CALTEVEX.COM.dati

Friend NotInheritable Class ReceiptPrinter
    Inherits ReceiptPrinterBase

    ''' <summary>
    ''' Set once by a constructor. PREVIEW opens the ribbon preview dialog, and every other value
    ''' prints directly to the configured printer.
    ''' </summary>
    Private _modalitaStampa As AppPaths.PrintMode

    ''' <summary>
    ''' The parameterless form always prints directly, with no preview.
    ''' </summary>
    Public Sub New()
        _modalitaStampa = AppPaths.PrintMode.PRINT
    End Sub

    Public Sub New(ByVal modalitaStampa As AppPaths.PrintMode)
        _modalitaStampa = modalitaStampa
    End Sub

    ''' <summary>
    ''' Runs on the printing system's StartPrint event and reads the copy count at the moment
    ''' printing begins. It is Shared so that the same delegate can later be detached with
    ''' RemoveHandler.
    ''' </summary>
    Private Shared Sub setCopiesScontrino(ByVal sender As Object, ByVal e As DevExpress.XtraPrinting.PrintDocumentEventArgs)
        e.PrintDocument.PrinterSettings.Copies = GetCopies()
    End Sub

    ''' <summary>
    ''' Does nothing unless serial printing is enabled. The port is opened for one line and closed
    ''' by the Using block. Any failure is shown in an error dialog rather than thrown, so a receipt
    ''' that has already printed is not followed by an exception.
    ''' </summary>
    Public Sub SendLineToSerialPort()
        If IsSerialPrintEnabled() Then
            Try
                Using port As System.IO.Ports.SerialPort = AppStartupHelpers.GetMainForm().Ports.OpenSerialPort(GetSerialPortName())
                    port.WriteLine(ResourceStringResolver.GetString(358660815))
                End Using
            Catch ex As Exception
                Dim reporter As New ErrorReporter(ResourceStringResolver.GetString(358660658), ex, ResourceStringResolver.GetString(358660629))
                reporter.ShowErrorDialog(True)
            End Try
        End If
    End Sub

    ''' <summary>
    ''' Passing today as both start and end limits the report to the current day.
    ''' </summary>
    Public Sub PrintDailyReport()
        CaltevexCom.frmReportGiornaliero.PrintReport(Today, Today)
    End Sub

    ''' <summary>
    ''' Runs the same single-day report for today as PrintDailyReport.
    ''' </summary>
    Public Sub PrintDailyReportAlternate()
        'mostra dati ...
        CaltevexCom.frmReportGiornaliero.PrintReport(Today, Today)
    End Sub

    Public Sub HandleReceiptSelected(ByVal vo As docTes)
    End Sub

    ''' <summary>
    ''' Only vo.gid is read from vo; the document and its rows are re-read in a new session. When
    ''' soglieStrategiche is Nothing or fidelity is off, the loyalty parameter is set to an empty
    ''' string.
    ''' </summary>
    Public Sub PrintReceipt(ByVal vo As docTes, ByVal codiceC2 As String, ByVal tipoPagamento As DocumentBuilder.PaymentType, ByVal soglieStrategiche As clsDatiPagamento, ByVal listaPagamenti As List(Of CaltevexCom.clsPagamentoScontrino))
        Dim report As XtraReport = Nothing
        Dim fn As String = String.Empty

        ' Picks the report class with or without a discount line, and fn names the layout file
        ' that belongs to that variant.
        If (CaltevexCom.ctlEmissioneDocumento.LoadPrintDiscountLine()) Then
            report = New CaltevexCom.rptScontrino
            fn = ResourceStringResolver.GetString(358660502)
        Else
            report = New CaltevexCom.rptScontrinoNoSconto
            fn = ResourceStringResolver.GetString(358660486)
        End If

        ' A saved layout file replaces the built-in design only when the license is valid and the
        ' resolved file exists; otherwise the compiled layout of the chosen class is used.
        If LicenseManager.GetLicenseStatus() = LicenseManager.LicenseStatus.LICENSE_OK Then
            If System.IO.File.Exists(ReportDataBuilder.ResolveText(fn, AppPaths.DocumentKind.SCONTRINO)) Then
                report.LoadLayout(ReportDataBuilder.ResolveText(fn, AppPaths.DocumentKind.SCONTRINO))
            End If
        End If

        ' The collection is read through this session, so printing has to finish before the Using
        ' block disposes it.
        Using uow As New DevExpress.Xpo.Session
            Dim docs As New DevExpress.Xpo.XPCollection(Of docTes)(uow, DevExpress.Data.Filtering.CriteriaOperator.Parse(ResourceStringResolver.GetString(358661595), vo.gid))


            ' The row filter is applied only when exactly one document matches; with zero or
            ' several matches, the rows stay unfiltered.
            If docs.Count = 1 Then
                docs(0).docRigs.Filter = DevExpress.Data.Filtering.CriteriaOperator.Parse(ResourceStringResolver.GetString(358660603))
            End If

            report.DataSource = docs
            report.ShowPrintMarginsWarning = False
            report.ShowPrintStatusDialog = False

            ' Joins the company fields with separator strings into one parameter. If there is no
            ' current company, a fixed fallback text is used instead.
            If Not (Startup.GetCurrentCompany() Is Nothing) Then
                report.Parameters(ResourceStringResolver.GetString(358660563)).Value = Startup.GetCurrentCompany().descrizione + ResourceStringResolver.GetString(358635765) + Startup.GetCurrentCompany().via + ResourceStringResolver.GetString(358635765) + Startup.GetCurrentCompany().cap + ResourceStringResolver.GetString(358650708) + Startup.GetCurrentCompany().city + ResourceStringResolver.GetString(358650708) + Startup.GetCurrentCompany().prov + ResourceStringResolver.GetString(358635765) + Startup.GetCurrentCompany().piva
            Else
                report.Parameters(ResourceStringResolver.GetString(358660563)).Value = ResourceStringResolver.GetString(358660558)
            End If
            report.Parameters(ResourceStringResolver.GetString(358660398)).Value = GetHeaderText()
            report.Parameters(ResourceStringResolver.GetString(358660370)).Value = GetFooterText()
            ' Each line pads its label to m, the longest label length, so the values start at the
            ' same character position. For example, with m = 12 a 5-character label gets 7
            ' trailing spaces. Previous balance, earned points and current balance are always
            ' printed, while redeemed and coupon points appear only when they are above zero.
            If Not (soglieStrategiche Is Nothing) AndAlso soglieStrategiche.IsFidelityEnabled() Then
                Dim msg As New Text.StringBuilder
                msg.AppendLine(LoyaltyPoints.GetPrimarySetting())
                Dim m As Integer = LoyaltyPoints.GetMaxSettingLength()
                msg.AppendLine(String.Format(ResourceStringResolver.GetString(358646341), LoyaltyPoints.GetSecondarySetting().PadRight(m), soglieStrategiche.GetPreviousBalance()))
                msg.AppendLine(String.Format(ResourceStringResolver.GetString(358646341), LoyaltyPoints.GetTertiarySetting().PadRight(m), soglieStrategiche.GetEarnedPoints()))
                If soglieStrategiche.GetRedeemedPoints() > 0 Then
                    msg.AppendLine(String.Format(ResourceStringResolver.GetString(358646341), LoyaltyPoints.GetQuaternarySetting().PadRight(m), soglieStrategiche.GetRedeemedPoints()))
                End If
                If soglieStrategiche.GetCouponPoints() > 0 Then
                    msg.AppendLine(String.Format(ResourceStringResolver.GetString(358646341), LoyaltyPoints.GetQuinarySetting().PadRight(m), soglieStrategiche.GetCouponPoints()))
                End If
                msg.AppendLine(String.Format(ResourceStringResolver.GetString(358646341), LoyaltyPoints.GetSenarySetting().PadRight(m), soglieStrategiche.GetCurrentBalance()))
                report.Parameters(ResourceStringResolver.GetString(358660356)).Value = msg.ToString
            Else
                report.Parameters(ResourceStringResolver.GetString(358660356)).Value = String.Empty
            End If

            ' img is kept outside the Try so it can be disposed after printing. A logo failure is
            ' sent as a report and printing carries on without a logo.
            Dim img As Image = Nothing
            Try
                img = ReportCompanyData.GetLogo()
                If Not (img Is Nothing) Then
                    DirectCast(report, IImageHost).setImage(img)
                End If
            Catch ex As Exception
                Dim c As New ErrorReporter(ResourceStringResolver.GetString(358660468), ex, ResourceStringResolver.GetString(358660458))
                c.SendReport()
            End Try
            ' ReportPageSizer resizes the page to the content only when the preview-suppressed
            ' setting is False.
            If Not (IsPreviewSuppressed()) Then
                ReportPageSizer.FitPageToContent(report)
            End If

            Using printTool As New DevExpress.XtraReports.UI.ReportPrintTool(report)
                With printTool
                    ' Disable the Margins Warning.
                    .PrintingSystem.ShowMarginsWarning = False
                    report.PrintingSystem.ShowMarginsWarning = False
                    report.ShowPrintMarginsWarning = False

                    ' The preview dialog lets the user decide whether to print. Direct printing
                    ' goes to the printer named in the settings.
                    If _modalitaStampa = AppPaths.PrintMode.PREVIEW Then
                        .ShowRibbonPreviewDialog()
                    Else
                        ' The copies handler is attached only for counts above one; with one copy,
                        ' the printer's own copy setting is used.
                        If (GetCopies() > 1) Then
                            AddHandler report.PrintingSystem.StartPrint, AddressOf setCopiesScontrino
                        End If
                        .Print(GetPrinterName())
                    End If
                End With
            End Using

            If Not (img Is Nothing) Then
                img.Dispose()
            End If

            ' Runs on every path. RemoveHandler on a delegate that was never attached has no
            ' effect, so this line is harmless after a preview or a single-copy print.
            RemoveHandler report.PrintingSystem.StartPrint, AddressOf setCopiesScontrino

            report.Dispose()
        End Using
        ' Runs after the session and report are disposed, and only after a regular receipt, not a
        ' courtesy one.
        Me.SendLineToSerialPort()


    End Sub

    ''' <summary>
    ''' Follows the same steps as PrintReceipt, with four differences: a single fixed report class,
    ''' no row filter, an always-empty loyalty parameter, and company text built only from
    ''' descrizione, via and piva.
    ''' </summary>
    Public Sub PrintCourtesyReceipt(ByVal vo As docTes)

        Dim report As CaltevexCom.rptScontrinoCortesia = New CaltevexCom.rptScontrinoCortesia

        Dim fn As String = ResourceStringResolver.GetString(358660272)
        If LicenseManager.GetLicenseStatus() = LicenseManager.LicenseStatus.LICENSE_OK Then
            If System.IO.File.Exists(ReportDataBuilder.ResolveText(fn, AppPaths.DocumentKind.SCONTRINO)) Then
                report.LoadLayout(ReportDataBuilder.ResolveText(fn, AppPaths.DocumentKind.SCONTRINO))
            End If
        End If


        ' Loaded before the session opens and disposed after printing when present.
        Dim img As Image = ReportCompanyData.GetLogo()

        Using uow As New DevExpress.Xpo.Session
            ' Uses the same gid criterion as PrintReceipt, and the report reads the collection
            ' while this session is open.
            Dim docs As New DevExpress.Xpo.XPCollection(Of docTes)(uow, DevExpress.Data.Filtering.CriteriaOperator.Parse(ResourceStringResolver.GetString(358661595), vo.gid))
            report.DataSource = docs
            report.ShowPrintMarginsWarning = False
            report.ShowPrintStatusDialog = False

            If Not (Startup.GetCurrentCompany() Is Nothing) Then
                report.Parameters(ResourceStringResolver.GetString(358660563)).Value = Startup.GetCurrentCompany().descrizione + _
                    ResourceStringResolver.GetString(358635765) + Startup.GetCurrentCompany().via + _
                    ResourceStringResolver.GetString(358635765) + Startup.GetCurrentCompany().piva
            Else
                report.Parameters(ResourceStringResolver.GetString(358660563)).Value = ResourceStringResolver.GetString(358660558)
            End If
            report.Parameters(ResourceStringResolver.GetString(358660398)).Value = GetHeaderText()
            report.Parameters(ResourceStringResolver.GetString(358660370)).Value = GetFooterText()
            report.Parameters(ResourceStringResolver.GetString(358660356)).Value = String.Empty

            Try
                If Not (img Is Nothing) Then
                    DirectCast(report, IImageHost).setImage(img)
                End If
            Catch ex As Exception
                Dim c As New ErrorReporter(ResourceStringResolver.GetString(358660468), ex, ResourceStringResolver.GetString(358660458))
                c.SendReport()
            End Try
            If Not (IsPreviewSuppressed()) Then
                ReportPageSizer.FitPageToContent(report)
            End If

            Using printTool As New DevExpress.XtraReports.UI.ReportPrintTool(report)

                With printTool
                    ' Disable the Margins Warning.
                    .PrintingSystem.ShowMarginsWarning = False
                    report.PrintingSystem.ShowMarginsWarning = False
                    report.ShowPrintMarginsWarning = False

                    If _modalitaStampa = AppPaths.PrintMode.PREVIEW Then
                        .ShowRibbonPreviewDialog()
                    Else
                        If (GetCopies() > 1) Then
                            AddHandler report.PrintingSystem.StartPrint, AddressOf setCopiesScontrino
                        End If
                        .Print(GetPrinterName())
                    End If

                End With
            End Using

            If Not (img Is Nothing) Then
                img.Dispose()
            End If

            RemoveHandler report.PrintingSystem.StartPrint, AddressOf setCopiesScontrino

            report.Dispose()
        End Using
    End Sub

    ''' <summary>
    ''' Returns the stored footer, or a resource default when none is saved; SetFooterText writes
    ''' under the same key, so the next read returns the new value.
    ''' </summary>
    Public Shared Function GetFooterText() As String
        Return ValueStore.LoadString(ResourceStringResolver.GetString(358660244), ResourceStringResolver.GetString(358646546))
    End Function
    Public Shared Sub SetFooterText(ByVal value As String)
        ValueStore.SaveString(ResourceStringResolver.GetString(358660244), value)
    End Sub
    ''' <summary>
    ''' Works like the footer pair, with its own key and default.
    ''' </summary>
    Public Shared Function GetHeaderText() As String
        Return ValueStore.LoadString(ResourceStringResolver.GetString(358660226), ResourceStringResolver.GetString(358660341))
    End Function
    Public Shared Sub SetHeaderText(ByVal value As String)
        ValueStore.SaveString(ResourceStringResolver.GetString(358660226), value)
    End Sub

    ''' <summary>
    ''' Reads the printer name from a settings section, with an empty string as the default;
    ''' SetPrinterName writes the same key and section.
    ''' </summary>
    Public Shared Function GetPrinterName() As String
        Dim s As CaltevexCom.DNSettings = SettingsProvider.GetSettings()
        Dim retVal As String = s.getValue(ResourceStringResolver.GetString(358660344), String.Empty, ResourceStringResolver.GetString(358660329))
        s = Nothing
        Return retVal
    End Function
    Public Shared Sub SetPrinterName(ByVal value As String)
        Dim s As CaltevexCom.DNSettings = SettingsProvider.GetSettings()
        s.setValue(ResourceStringResolver.GetString(358660344), value, ResourceStringResolver.GetString(358660329))
        s = Nothing
    End Sub

    ''' <summary>
    ''' Defaults to 1 when nothing is stored. PrintReceipt and PrintCourtesyReceipt compare it to 1
    ''' to decide whether to attach the copies handler.
    ''' </summary>
    Public Shared Function GetCopies() As Short
        Return ValueStore.LoadShort(ResourceStringResolver.GetString(358660303), 1)
    End Function
    Public Shared Sub SetCopies(ByVal value As Short)
        ValueStore.SaveShort(ResourceStringResolver.GetString(358660303), value)
    End Sub

    ''' <summary>
    ''' Reads the serial port name that SendLineToSerialPort opens, with a resource default when
    ''' none is saved.
    ''' </summary>
    Public Shared Function GetSerialPortName() As String
        Dim s As CaltevexCom.DNSettings = SettingsProvider.GetSettings()
        Dim retVal As String = s.getValue(ResourceStringResolver.GetString(358660133), ResourceStringResolver.GetString(358660114), ResourceStringResolver.GetString(358660329))
        s = Nothing
        Return retVal
    End Function
    Public Shared Sub SetSerialPortName(ByVal value As String)
        Dim s As CaltevexCom.DNSettings = SettingsProvider.GetSettings()
        s.setValue(ResourceStringResolver.GetString(358660133), value, ResourceStringResolver.GetString(358660329))
        s = Nothing
    End Sub
    ''' <summary>
    ''' The flag is saved with CStr, so it is stored as "True" or "False" text and read back with
    ''' False as the default.
    ''' </summary>
    Public Shared Function IsSerialPrintEnabled() As Boolean
        Dim s As CaltevexCom.DNSettings = SettingsProvider.GetSettings()
        Dim retVal As Boolean = s.getValue(ResourceStringResolver.GetString(358660121), False, ResourceStringResolver.GetString(358660329))
        s = Nothing
        Return retVal
    End Function
    Public Shared Sub SetSerialPrintEnabled(ByVal value As Boolean)
        Dim s As CaltevexCom.DNSettings = SettingsProvider.GetSettings()
        s.setValue(ResourceStringResolver.GetString(358660121), CStr(value), ResourceStringResolver.GetString(358660329))
        s = Nothing
    End Sub
    ''' <summary>
    ''' When True, the print methods skip ReportPageSizer.FitPageToContent. It is stored with CStr
    ''' like the serial flag.
    ''' </summary>
    Public Shared Function IsPreviewSuppressed() As Boolean
        Dim s As CaltevexCom.DNSettings = SettingsProvider.GetSettings()
        Dim retVal As Boolean = s.getValue(ResourceStringResolver.GetString(358660210), False, ResourceStringResolver.GetString(358660329))
        s = Nothing
        Return retVal
    End Function
    Public Shared Sub SetPreviewSuppressed(ByVal value As Boolean)
        Dim s As CaltevexCom.DNSettings = SettingsProvider.GetSettings()
        s.setValue(ResourceStringResolver.GetString(358660210), CStr(value), ResourceStringResolver.GetString(358660329))
        s = Nothing
    End Sub
End Class
