' Maps a report layout file to an enumerated report kind, and maps that kind to a report file
' name. GetReportTypeFromFile chains the three steps. LoadReportClassName loads the layout and
' returns the loaded report's type name. ParseReportType strips a resource substring from that
' name and matches the rest against one resource string per kind. GetReportFileName turns the kind
' into a resource-defined file name. Lookup failures are shown through ErrorReporter dialogs and
' replaced by fallback values instead of being thrown.
Imports DevExpress.Data.Filtering

Public NotInheritable Class ReportTypeResolver
    ''' <summary>
    ''' Each kind has an explicit value from 0 to 17. If GetReportFileName receives an integer cast
    ''' to this type that matches no member, its error details show that number.
    ''' </summary>
    Friend Enum eTIPI_REPORT
        BARCODE = 0
        FRONTALINI = 1
        FATTURA = 2
        DDT = 3
        TESSERACLIENTE = 4
        BUONO = 5
        INFORMATIVA_PRIVACY = 6
        STATIS_VEND_PER_PROD = 7
        SCONTRINO = 8
        SCONTRINO_NO_SCONTI = 9
        PREVENTIVO = 10
        CONTRATTO = 11
        SCONTRINO_DI_CORTESIA = 12
        GIFT_CARD = 13
        BUONO_RITIRO = 14
        SCHEDA_RIPARAZIONE = 15
        RIPARAZIONE_ETICHETTE = 16
        PRE_CONTO = 17
    End Enum
    ''' <summary>
    ''' Removes every occurrence of one resource-defined substring from the input, then returns the
    ''' kind whose resource string equals the remainder exactly. The input must not be Nothing,
    ''' because String.Replace is called on it directly.
    ''' </summary>
    Friend Shared Function ParseReportType(ByVal stringTypeReport As String) As eTIPI_REPORT
        stringTypeReport = stringTypeReport.Replace(ResourceStringResolver.GetString(358634343), String.Empty)
        Select Case stringTypeReport
            Case ResourceStringResolver.GetString(358710272)
                Return eTIPI_REPORT.BARCODE
            Case ResourceStringResolver.GetString(358710385)
                Return eTIPI_REPORT.FRONTALINI
            Case ResourceStringResolver.GetString(358710381)
                Return eTIPI_REPORT.FATTURA
            Case ResourceStringResolver.GetString(358710362)
                Return eTIPI_REPORT.DDT
            Case ResourceStringResolver.GetString(358710351)
                Return eTIPI_REPORT.TESSERACLIENTE
            Case ResourceStringResolver.GetString(358710183)
                Return eTIPI_REPORT.INFORMATIVA_PRIVACY
            Case ResourceStringResolver.GetString(358710171)
                Return eTIPI_REPORT.STATIS_VEND_PER_PROD
            Case ResourceStringResolver.GetString(358710247)
                Return eTIPI_REPORT.PREVENTIVO
            Case ResourceStringResolver.GetString(358710227)
                Return eTIPI_REPORT.SCONTRINO
            Case ResourceStringResolver.GetString(358710222)
                Return eTIPI_REPORT.CONTRATTO
            Case ResourceStringResolver.GetString(358710077)
                Return eTIPI_REPORT.SCONTRINO_DI_CORTESIA
            Case ResourceStringResolver.GetString(358710032)
                Return eTIPI_REPORT.GIFT_CARD
            Case ResourceStringResolver.GetString(358710030)
                Return eTIPI_REPORT.BUONO_RITIRO
            Case ResourceStringResolver.GetString(358710139)
                Return eTIPI_REPORT.BUONO
            Case ResourceStringResolver.GetString(358710122)
                Return eTIPI_REPORT.SCHEDA_RIPARAZIONE
            Case ResourceStringResolver.GetString(358710081)
                Return eTIPI_REPORT.RIPARAZIONE_ETICHETTE
            Case ResourceStringResolver.GetString(358709923)
                Return eTIPI_REPORT.PRE_CONTO
            ' Unmatched text is shown in a dialog whose details end with that text, and then
            ' BARCODE is returned. A caller cannot tell this fallback from a real barcode report
            ' by the result alone.
            Case Else
                Dim appExc As New ErrorReporter(ResourceStringResolver.GetString(358709905), Nothing, ResourceStringResolver.GetString(358710007))
                appExc.SetDetails(ResourceStringResolver.GetString(358709971) + stringTypeReport)
                appExc.ShowErrorDialog(True)
                Return eTIPI_REPORT.BARCODE
        End Select
    End Function


    ''' <summary>
    ''' Each member of eTIPI_REPORT has its own case, and each case returns a resource string naming
    ''' that kind's report file.
    ''' </summary>
    Friend Shared Function GetReportFileName(ByVal tipiReportYpe As eTIPI_REPORT) As String
        Select Case tipiReportYpe
            Case eTIPI_REPORT.BARCODE
                Return ResourceStringResolver.GetString(358632740)
            Case eTIPI_REPORT.FRONTALINI
                Return ResourceStringResolver.GetString(358709967)
            Case eTIPI_REPORT.FATTURA
                Return ResourceStringResolver.GetString(358671877)
            Case eTIPI_REPORT.DDT
                Return ResourceStringResolver.GetString(358661245)
            Case eTIPI_REPORT.TESSERACLIENTE
                Return ResourceStringResolver.GetString(358709820)
            Case eTIPI_REPORT.BUONO
                Return ResourceStringResolver.GetString(358710582)
            Case eTIPI_REPORT.INFORMATIVA_PRIVACY
                Return ResourceStringResolver.GetString(358649354)
            Case eTIPI_REPORT.STATIS_VEND_PER_PROD
                Return ResourceStringResolver.GetString(358710557)
            Case eTIPI_REPORT.SCONTRINO
                Return ResourceStringResolver.GetString(358660502)
            Case eTIPI_REPORT.SCONTRINO_NO_SCONTI
                Return ResourceStringResolver.GetString(358660486)
            Case eTIPI_REPORT.PREVENTIVO
                Return ResourceStringResolver.GetString(358708944)
            Case eTIPI_REPORT.CONTRATTO
                Return ResourceStringResolver.GetString(358660069)
            Case eTIPI_REPORT.SCONTRINO_DI_CORTESIA
                Return ResourceStringResolver.GetString(358660272)
            Case eTIPI_REPORT.GIFT_CARD
                Return ResourceStringResolver.GetString(358628211)
            Case eTIPI_REPORT.BUONO_RITIRO
                Return ResourceStringResolver.GetString(358710442)
            Case eTIPI_REPORT.SCHEDA_RIPARAZIONE
                Return ResourceStringResolver.GetString(358710526)
            Case eTIPI_REPORT.RIPARAZIONE_ETICHETTE
                Return ResourceStringResolver.GetString(358710475)
            Case eTIPI_REPORT.PRE_CONTO
                Return ResourceStringResolver.GetString(358710319)
            ' Only reached by an integer cast to eTIPI_REPORT that matches no member, for example
            ' CType(25, eTIPI_REPORT). The dialog shows 25 in its details, and a resource-defined
            ' fallback name is returned.
            Case Else

                Dim appExc As New ErrorReporter(ResourceStringResolver.GetString(358640676), Nothing, ResourceStringResolver.GetString(358709782))
                ' If building the detail text throws, the exception text is used as the details
                ' instead, so the dialog still appears.
                Try
                    appExc.SetDetails(ResourceStringResolver.GetString(358709874) + CStr(CInt(tipiReportYpe)))
                Catch ex As Exception
                    appExc.SetDetails(ResourceStringResolver.GetString(358709856) + ex.ToString())
                End Try
                appExc.ShowErrorDialog(True)
                Return ResourceStringResolver.GetString(358709824)
        End Select
    End Function

    ''' <summary>
    ''' Takes a layout path, not a report kind: it parses the loaded class name into a kind and
    ''' returns that kind's file name. When loading fails, the empty name goes on into
    ''' ParseReportType and is matched like any other text.
    ''' </summary>
    Friend Shared Function GetReportTypeFromFile(ByVal filename As String) As String
        Return GetReportFileName(ParseReportType(LoadReportClassName(filename)))
    End Function

    Friend Shared Function LoadReportClassName(ByVal pathFileReport As String) As String
        Try
            ' Disposes the loaded report as soon as its type is read; only the type's
            ' namespace-qualified name leaves the method.
            Using reportTry As DevExpress.XtraReports.UI.XtraReport = DevExpress.XtraReports.UI.XtraReport.FromFile(pathFileReport, False)
                Return reportTry.GetType().ToString()
            End Using
        Catch ex As Exception
            Dim appExc As New ErrorReporter(ResourceStringResolver.GetString(358709695), ex, ResourceStringResolver.GetString(358709661))
            appExc.ShowErrorDialog(True)
            Return String.Empty
        End Try
    End Function
End Class
