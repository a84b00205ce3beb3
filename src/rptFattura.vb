' Formats the detail and summary rows of a document report through DevExpress print events.
' Summary cells and an amount label go blank when their value is zero. For each detail row,
' Detail_BeforePrint inspects the bound docRig and attaches a one-shot BeforePrint handler (bPrint
' or rigaAcconto) to the labels it wants emptied; each handler rechecks the current row, blanks
' the label and detaches itself. totRigoNetto_GetValue supplies a calculated line total from three
' columns of the current row.
Imports DevExpress.XtraReports.UI
Imports CALTEVEX.COM.dati
Imports CALTEVEX.COM.classi.form
Imports CALTEVEX.COM.classi

Partial Public Class rptFattura
    Inherits DevExpress.XtraReports.UI.XtraReport

    ''' <summary>
    ''' XrLabel5, XrLabel6 and lblDescrizione are matched by Name in Detail_BeforePrint, so renaming
    ''' them changes which labels keep their text on special-type rows.
    ''' </summary>
    Friend WithEvents XrLabel6 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel5 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblDescrizione As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents SummaryCell3 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents SummaryCell4 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents SummaryCell5 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents SummaryCell6 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents XrLabel14 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrTable7 As DevExpress.XtraReports.UI.XRTable
    Friend WithEvents XrTableRow19 As DevExpress.XtraReports.UI.XRTableRow
    Friend WithEvents XrTableCell41 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents XrTableCell42 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents XrTableCell43 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents XrTableRow20 As DevExpress.XtraReports.UI.XRTableRow
    Friend WithEvents XrTableCell47 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents XrTableCell48 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents XrTableCell49 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents XrTable8 As DevExpress.XtraReports.UI.XRTable
    Friend WithEvents XrTableRow21 As DevExpress.XtraReports.UI.XRTableRow
    Friend WithEvents XrTableCell44 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents XrTableCell53 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents XrTableCell45 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents XrTableCell55 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents XrTableCell46 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents XrTableRow22 As DevExpress.XtraReports.UI.XRTableRow
    Friend WithEvents XrTableCell50 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents XrTableCell54 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents XrTableCell51 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents XrTableCell56 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents XrTableCell52 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents XrTable9 As DevExpress.XtraReports.UI.XRTable
    Friend WithEvents XrTableRow23 As DevExpress.XtraReports.UI.XRTableRow
    Friend WithEvents XrTableCell57 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents XrTableCell58 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents XrTableCell59 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents XrTableRow24 As DevExpress.XtraReports.UI.XRTableRow
    Friend WithEvents XrTableCell60 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents XrTableCell61 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents XrTableCell62 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents lblSconto As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrTableCell33 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents XrLabel2 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel4 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents numeroFatturaSerie As DevExpress.XtraReports.UI.CalculatedField

    ''' <summary>
    ''' Parses the cell text with Currency style, so currency symbols and group separators are
    ''' accepted; "0.00" becomes empty while "12.50" stays as it is.
    ''' </summary>
    Private Sub tblS1_BeforePrint(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles SummaryCell6.BeforePrint, SummaryCell5.BeforePrint, SummaryCell4.BeforePrint, SummaryCell3.BeforePrint
        Try
            Dim dblValore As Decimal
            dblValore = Decimal.Parse(CType(sender, XRTableCell).Text, Globalization.NumberStyles.Currency)
            If CType(dblValore, Double) = 0 Then
                CType(sender, XRTableCell).Text = String.Empty
            End If
        Catch
        End Try
    End Sub
    ''' <summary>
    ''' Blanks the sending control when imponibileAcconto of the current row is zero; sender is
    ''' Object, so setting Text is late-bound.
    ''' </summary>
    Private Sub lblDesAcconto_BeforePrint(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintEventArgs)
        Try
            Dim dblValore As Decimal
            dblValore = GetCurrentColumnValue("imponibileAcconto")
            If (dblValore = 0.0) Then
                sender.Text = String.Empty
            End If
        Catch
        End Try
    End Sub
    ''' <summary>
    ''' Runs per detail row and decides which labels of the band get a blanking handler, based on
    ''' the article of the bound docRig.
    ''' </summary>
    Private Sub Detail_BeforePrint(sender As Object, e As System.Drawing.Printing.PrintEventArgs)
        Try
            Dim rigaCorrente As CALTEVEX.COM.dati.docRig = CType(Me.GetCurrentRow(), CALTEVEX.COM.dati.docRig)
            If rigaCorrente.idArticolo Is Nothing Then
                ' Rows with no article: every label except lblDescrizione is queued for blanking,
                ' so only the description prints.
                For Each item As Object In CType(sender, DetailBand).Controls
                    ' The exact type test skips controls of types derived from XRLabel.
                    If item.GetType Is GetType(XRLabel) Then
                        Dim csItemLabel As XRLabel = CType(item, XRLabel)
                        If csItemLabel.Name <> "lblDescrizione" Then
                            ' bPrint removes itself after running, so handlers do not accumulate
                            ' on a label from one row to the next.
                            AddHandler csItemLabel.BeforePrint, AddressOf bPrint
                        End If
                    End If
                Next
            Else
                ' Rows whose article matches ApliNero.TipoBollettaSpecialeAcconto keep only the
                ' three labels named in s; all others get rigaAcconto.
                If rigaCorrente.idArticolo.idArticolo = ApliNero.TipoBollettaSpecialeAcconto Then
                    Dim s() = New String() {lblDescrizione.Name, XrLabel5.Name, XrLabel6.Name}
                    For Each item As Object In CType(sender, DetailBand).Controls
                        If item.GetType Is GetType(XRLabel) Then
                            Dim csItemLabel As XRLabel = CType(item, XRLabel)
                            If Not s.Contains(csItemLabel.Name) Then
                                AddHandler csItemLabel.BeforePrint, AddressOf rigaAcconto
                            End If
                            Select Case csItemLabel.Name
                                Case lblDescrizione.Name
                                Case XrLabel5.Name
                                Case XrLabel6.Name
                            End Select
                        End If
                    Next
                End If
            End If
        Catch ex As Exception
            ' Errors here are reported through an ErrorReporter dialog, unlike the label handlers,
            ' which stay silent outside debug mode.
            Dim log As New ErrorReporter(ApliNero.appCode, ex, "")
            log.ShowErrorDialog(True)
        End Try
    End Sub
    ''' <summary>
    ''' Re-reads the current row when the label prints instead of relying on the state seen when the
    ''' handler was attached.
    ''' </summary>
    Private Sub bPrint(sender As Object, e As System.Drawing.Printing.PrintEventArgs)
        Try
            Dim csItemLabel As XRLabel = CType(sender, XRLabel)
            Dim rigaCorrente As CALTEVEX.COM.dati.docRig = CType(Me.GetCurrentRow(), CALTEVEX.COM.dati.docRig)
            If rigaCorrente.idArticolo Is Nothing Then
                csItemLabel.Text = String.Empty
            End If
            RemoveHandler (csItemLabel).BeforePrint, AddressOf bPrint
        Catch ex As Exception
            ' Outside debug mode any exception is dropped without notice.
            If AppPaths.IsDebugMode() Then MsgBox(ApliNero.appCode & ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Counterpart of bPrint for special-type rows: it blanks the label only while the current row
    ''' still has an article of that type, then detaches itself.
    ''' </summary>
    Private Sub rigaAcconto(sender As Object, e As System.Drawing.Printing.PrintEventArgs)
        Try
            Dim csItemLabel As XRLabel = CType(sender, XRLabel)
            Dim rigaCorrente As CALTEVEX.COM.dati.docRig = CType(Me.GetCurrentRow(), CALTEVEX.COM.dati.docRig)
            If Not rigaCorrente.idArticolo Is Nothing Then
                If rigaCorrente.idArticolo.idArticolo = ApliNero.TipoBollettaSpecialeAcconto Then
                    csItemLabel.Text = String.Empty
                End If
            End If
            RemoveHandler (csItemLabel).BeforePrint, AddressOf rigaAcconto
        Catch ex As Exception
            If AppPaths.IsDebugMode() Then MsgBox(ApliNero.appCode & ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Fills a calculated field with cfgArtPri times rigDoc_prezzoNetto, passed to
    ''' PriceMath.SubtractPercent with sconto, then rounded to two decimals.
    ''' </summary>
    Private Sub totRigoNetto_GetValue(sender As Object, e As DevExpress.XtraReports.UI.GetValueEventArgs)
        Dim valore As Decimal
        ' Reads go through implicit conversion to Decimal, and there is no Try here, so a value
        ' that cannot convert raises an exception out of the event.
        Dim quantita As Decimal = GetCurrentColumnValue("cfgArtPri")
        Dim prezzo As Decimal = GetCurrentColumnValue("rigDoc_prezzoNetto")
        Dim sconto As Decimal = GetCurrentColumnValue("sconto")
        ' AwayFromZero sends midpoints outward, so 2.345 becomes 2.35 rather than the
        ' banker's-rounding result 2.34.
        valore = Math.Round(PriceMath.SubtractPercent(quantita * prezzo, sconto), 2, MidpointRounding.AwayFromZero)
        e.Value = valore
    End Sub
End Class
