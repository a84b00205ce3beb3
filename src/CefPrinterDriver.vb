' Drives a serial receipt printer through a native library. Each printing method calls AprirPorta
' to open the port with the serial settings read from FiscalPrinter, sends one or more text
' commands with VbCEFWrite, then calls VbCEFClose. The handle field is filled by the open and
' passed to every later write and to the close, so the open must come first in each method.
' Command text comes from ResourceStringResolver, and variable parts are preceded by their length
' as formatted text. Open failures and exceptions raised inside the Try blocks are shown through
' ErrorReporter dialogs instead of reaching the caller.
Imports System.Runtime.InteropServices

Public NotInheritable Class CefPrinterDriver
    Inherits ReceiptPrinterBase

    ''' <summary>
    ''' Filled by VbCEFOpen, which takes it ByRef, and then read by each write and by the close. It
    ''' is an instance field, so every method on one instance works with the same value.
    ''' </summary>
    Private handle As Integer = 0

    ''' <summary>
    ''' The callers treat any nonzero result as a failed open and stop before writing.
    ''' </summary>
    Declare Function VbCEFOpen Lib "CeFdll.dll" (ByVal nComPort As Integer, _
    ByVal nIndex As Integer, ByVal byBaud As Byte, ByVal byParity As Byte, _
    ByVal byData As Byte, ByVal byStop As Byte, ByRef nHandle As Integer) As Integer

    ''' <summary>
    ''' Sends one command string, marshalled as an ANSI BSTR. Callers keep the result in ris only so
    ''' that the per-row error details can show it.
    ''' </summary>
    Declare Function VbCEFWrite Lib "CeFdll.dll" (<MarshalAs(UnmanagedType.AnsiBStr)> ByRef bBuff As String, _
    ByRef nHandle As Integer) As Integer

    Declare Function VbCEFRead Lib "CeFdll.dll" (<MarshalAs(UnmanagedType.SafeArray)> ByRef bBuf() As Byte, ByRef nBufLen As Integer, _
    ByRef nHandle As Integer) As Integer

    Declare Function VbCEFGetVersion Lib "CeFdll.dll" (<MarshalAs(UnmanagedType.SafeArray)> ByRef abyVersion() As Byte, ByRef nHandle As Integer) As Integer

    ''' <summary>
    ''' Each printing method calls this as the last step of its normal path, after all of its
    ''' writes.
    ''' </summary>
    Declare Function VbCEFClose Lib "CeFdll.dll" (ByRef nHandle As Integer) As Integer

    ''' <summary>
    ''' Opens the port, sends one fixed resource command and closes the port again. This method also
    ''' catches DllNotFoundException on its own, so a missing native library gets a separate message
    ''' rather than the general one.
    ''' </summary>
    Public Sub WriteStatusLine()
        Try
            Dim hr As Integer
            hr = AprirPorta()
            ' A nonzero open result is reported together with the handle value, and the method
            ' returns without writing anything.
            If hr <> 0 Then
                Dim reporter As New ErrorReporter(ResourceStringResolver.GetString(358647374), Nothing, ResourceStringResolver.GetString(358647201))
                reporter.SetDetails(String.Format(ResourceStringResolver.GetString(358647236), hr, handle))
                reporter.ShowErrorDialog(True)
                Return
            End If
            Dim temp As String = ResourceStringResolver.GetString(358647078)
            hr = VbCEFWrite(temp, handle)

            hr = VbCEFClose(handle)
        Catch ex1 As DllNotFoundException
            Dim reporter As New ErrorReporter(ResourceStringResolver.GetString(358647082), ex1, ResourceStringResolver.GetString(358647137))
            reporter.ShowErrorDialog(True)
        Catch ex2 As Exception
            Dim reporter As New ErrorReporter(ResourceStringResolver.GetString(358647374), ex2, ResourceStringResolver.GetString(358646986))
            reporter.ShowErrorDialog(True)
        End Try

    End Sub

    ''' <summary>
    ''' Follows the same open, write and close sequence as WriteStatusLine with a different fixed
    ''' command. Here a missing native library falls into the general Exception handler, because
    ''' DllNotFoundException derives from Exception.
    ''' </summary>
    Public Sub WriteNewLine()
        Try
            Dim ris As Integer

            Dim hr As Integer
            hr = AprirPorta()
            If hr <> 0 Then
                Dim reporter As New ErrorReporter(ResourceStringResolver.GetString(358647374), Nothing, ResourceStringResolver.GetString(358647201))
                reporter.SetDetails(String.Format(ResourceStringResolver.GetString(358647236), hr, handle))
                reporter.ShowErrorDialog(True)
                Return
            End If

            Dim __CRLF As String = ResourceStringResolver.GetString(358646905)
            ris = VbCEFWrite(__CRLF, handle)

            hr = VbCEFClose(handle)
        Catch ex2 As Exception
            Dim reporter As New ErrorReporter(ResourceStringResolver.GetString(358647374), ex2, ResourceStringResolver.GetString(358646986))
            reporter.ShowErrorDialog(True)
        End Try
    End Sub

    ''' <summary>
    ''' Follows the same open, write and close sequence, sending the footer command taken from
    ''' resources.
    ''' </summary>
    Public Sub WriteFooterLine()
        Try
            Dim ris As Integer

            Dim hr As Integer
            hr = AprirPorta()
            If hr <> 0 Then
                Dim reporter As New ErrorReporter(ResourceStringResolver.GetString(358647374), Nothing, ResourceStringResolver.GetString(358647201))
                reporter.SetDetails(String.Format(ResourceStringResolver.GetString(358647236), hr, handle))
                reporter.ShowErrorDialog(True)
                Return
            End If

            Dim temp As String = ResourceStringResolver.GetString(358646892)
            ris = VbCEFWrite(temp, handle)

            hr = VbCEFClose(handle)
        Catch ex2 As Exception
            Dim reporter As New ErrorReporter(ResourceStringResolver.GetString(358647374), ex2, ResourceStringResolver.GetString(358646986))
            reporter.ShowErrorDialog(True)
        End Try
    End Sub

    ''' <summary>
    ''' Only shows a fixed error dialog. It does not open the port.
    ''' </summary>
    Public Sub ReportMissingDocument(ByVal doc As CALTEVEX.COM.dati.docTes)
        Dim reporter As New ErrorReporter(ResourceStringResolver.GetString(358646867), Nothing, ResourceStringResolver.GetString(358646707))
        reporter.ShowErrorDialog(True)
    End Sub

    ''' <summary>
    ''' Sends a whole receipt in one port session, in this order: one command per printable row, one
    ''' per payment, an optional code line, optional loyalty lines, and two closing commands. Row
    ''' failures are reported one at a time, and the remaining rows are still sent.
    ''' </summary>
    Friend Sub PrintReceipt(ByVal doc As CALTEVEX.COM.dati.docTes, ByVal codice As String,
     ByVal pagamento As DocumentBuilder.PaymentType, ByVal carta As clsDatiPagamento, ByVal pagamenti As List(Of CaltevexCom.clsPagamentoScontrino))

        ' The rows are sorted by a resource-named property before the loop, so commands go out in
        ' that order. This call sits outside the Try, so an exception here reaches the caller.
        doc.docRigs.Sorting.Add(New DevExpress.Xpo.SortProperty(ResourceStringResolver.GetString(358646766), DevExpress.Xpo.DB.SortingDirection.Ascending))

        Try
            Dim ris As Integer

            Dim hr As Integer
            hr = AprirPorta()
            If hr <> 0 Then
                Dim reporter As New ErrorReporter(ResourceStringResolver.GetString(358647374), Nothing, ResourceStringResolver.GetString(358647201))
                reporter.SetDetails(String.Format(ResourceStringResolver.GetString(358647236), hr, handle))
                reporter.ShowErrorDialog(True)
                Return
            End If

            Dim __TotaleScontrino As String = String.Empty

            For Each riga As CALTEVEX.COM.dati.docRig In doc.docRigs
                ' Rows flagged NOScontrino produce no command on the receipt.
                If riga.NOScontrino = True Then Continue For
                Try
                    Dim s As String = DateFormatter.ToPrintable(DateFormatter.ToPrintable(riga.desCassa))
                    ' The description length, formatted with a resource format, is sent just
                    ' before the description as its length prefix.
                    Dim sl As String = s.Length.ToString(ResourceStringResolver.GetString(358646738))

                    ' A row without an article becomes a text-only line made from its length and
                    ' text. The price, quantity and discount handling below does not apply to it.
                    If riga.idArticolo Is Nothing Then

                        __TotaleScontrino = String.Format(ResourceStringResolver.GetString(358646747), sl, s)
                        ris = VbCEFWrite(__TotaleScontrino, handle)

                        Continue For
                    End If

                    Dim __Reparto As String = riga.idDipartimento.idDipartimento.ToString(ResourceStringResolver.GetString(358646738))
                    ' Price is expressed in hundredths of the quantity times listinoIvato. For
                    ' example, Qta 3 with listinoIvato 1.5 gives 450 before formatting.
                    Dim Prezzo As String = (riga.Qta * riga.listinoIvato * 100).ToString(ResourceStringResolver.GetString(358646729))

                    ' From here on, __TotaleScontrino holds the command prefix for an item line,
                    ' not a total.
                    __TotaleScontrino = ResourceStringResolver.GetString(358646585)
                    Dim Articoli As String = ResourceStringResolver.GetString(358647773)

                    If riga.Qta < 0 Then
                        Articoli = ResourceStringResolver.GetString(358647765)
                    End If

                    ' For quantities above one, the quantity and a resource suffix are put in
                    ' front of the text, and the original text is cut by the same length. If that
                    ' prefix is 4 characters, a 20-character text keeps its first 16, so sl still
                    ' matches. If the prefix is longer than the text, Substring throws and the
                    ' row-level handler reports it.
                    If riga.Qta > 1 Then
                        Dim Articoli1 As String = CStr(riga.Qta) & ResourceStringResolver.GetString(358646572)
                        s = Articoli1 & s.Substring(0, s.Length - Articoli1.Length)
                    End If

                    ' A separate discount line is printed only when the setting is on, Qta is
                    ' positive and listinoNettoIvato is greater than listinoIvato. Otherwise the
                    ' single item line is sent at the listinoIvato price.
                    If CaltevexCom.ctlEmissioneDocumento.LoadPrintDiscountLine() AndAlso (riga.Qta > 0 And riga.listinoNettoIvato - riga.listinoIvato > 0) Then

                        ' The item line is priced at listinoNettoIvato, and the following command
                        ' carries the difference.
                        Prezzo = (riga.Qta * riga.listinoNettoIvato * 100).ToString(ResourceStringResolver.GetString(358646729))
                        ' Discount in hundredths: Qta 2, listinoNettoIvato 10 and listinoIvato 8
                        ' give 400.
                        Dim s_sc As String = (riga.Qta * (riga.listinoNettoIvato - riga.listinoIvato) * 100).ToString(ResourceStringResolver.GetString(358646729))

                        ris = VbCEFWrite(__TotaleScontrino + Articoli + __Reparto + sl + s + Prezzo, handle)

                        ' For the discount command, the text and its length prefix switch to a
                        ' resource label while the department code is kept.
                        s = ResourceStringResolver.GetString(358646546)
                        sl = s.Length.ToString(ResourceStringResolver.GetString(358646738))
                        ris = VbCEFWrite(__TotaleScontrino + ResourceStringResolver.GetString(358647749) + __Reparto + sl + s + s_sc, handle)
                    Else

                        ris = VbCEFWrite(__TotaleScontrino + Articoli + __Reparto + sl + s + Prezzo, handle)
                    End If

                Catch gir As Exception
                    ' Reports one failed row and lets the loop continue with the next row. The
                    ' inner Try guards the building of the details: if reading the row's fields
                    ' fails as well, only that second message is recorded.
                    Dim reporter As New ErrorReporter(ResourceStringResolver.GetString(358646535), gir, ResourceStringResolver.GetString(358634157))
                    Try
                        reporter.SetDetails(String.Format(ResourceStringResolver.GetString(358646596), CaltevexCom.ctlEmissioneDocumento.LoadPrintDiscountLine(), riga.Qta, riga.idDipartimento.idDipartimento, riga.desCassa, riga.listinoIvato))
                        ' Appends the result of the last write and the handle to the row details.
                        reporter.SetDetails(reporter.GetDetails() & String.Format(ResourceStringResolver.GetString(358646514), ResourceStringResolver.GetString(358635765), ris, handle))
                    Catch ex As Exception
                        reporter.SetDetails(ResourceStringResolver.GetString(358646483) & ex.Message)
                    End Try
                    reporter.ShowErrorDialog(True)
                End Try
            Next

            ' This is the starting prefix for payment lines. Every case below except eCASH sets
            ' it, so a cash entry keeps whatever prefix the previous payment left.
            __TotaleScontrino = ResourceStringResolver.GetString(358646311)
            For Each mio As CaltevexCom.clsPagamentoScontrino In pagamenti
                Dim __TP As String

                Select Case mio.eTipoPagamento
                    Case DocumentBuilder.PaymentType.eCASH
                        __TP = ResourceStringResolver.GetString(358646314)
                    Case DocumentBuilder.PaymentType.eBANCOMAT
                        __TotaleScontrino = ResourceStringResolver.GetString(358646301)
                        __TP = ResourceStringResolver.GetString(358646272)
                    Case DocumentBuilder.PaymentType.eCCREDITO
                        __TotaleScontrino = ResourceStringResolver.GetString(358646301)
                        __TP = ResourceStringResolver.GetString(358646390)
                    Case DocumentBuilder.PaymentType.eADEBITO
                        __TotaleScontrino = ResourceStringResolver.GetString(358646311)
                        __TP = ResourceStringResolver.GetString(358646375)
                    Case DocumentBuilder.PaymentType.eRESTO
                        ' Change entries send no command.
                        Continue For
                    Case Else
                        __TotaleScontrino = ResourceStringResolver.GetString(358646301)
                        ' Unlisted types take their label from this entry's own type.
                        __TP = ViewHelpers.PaymentTypeToText(mio.eTipoPagamento)
                End Select

                ' The amount uses the same numeric format as item prices, and the label is sent
                ' after its own length prefix.
                Dim sPa As String = mio.importo.ToString(ResourceStringResolver.GetString(358646729))
                Dim lPa As String = __TP.Length.ToString(ResourceStringResolver.GetString(358646738))
                ris = VbCEFWrite(__TotaleScontrino & lPa & __TP & sPa, handle)
            Next

            ' A non-blank codice adds one extra line holding its length and text.
            If String.IsNullOrWhiteSpace(codice) = False Then

                __TotaleScontrino = ResourceStringResolver.GetString(358646366)
                Dim msTN As String = ResourceStringResolver.GetString(358647773)
                Dim lTN As String = codice.Length.ToString(ResourceStringResolver.GetString(358646738))
                ris = VbCEFWrite(__TotaleScontrino & msTN & lTN & codice, handle)
            End If

            ' Loyalty lines are printed only when a card is given and its fidelity check passes.
            ' They share one prefix and one marker.
            If carta IsNot Nothing AndAlso carta.IsFidelityEnabled() Then

                __TotaleScontrino = ResourceStringResolver.GetString(358646366)
                Dim msTN As String = ResourceStringResolver.GetString(358647773)
                Dim lTN As String = LoyaltyPoints.GetPrimarySetting().Length.ToString(ResourceStringResolver.GetString(358646738))
                ris = VbCEFWrite(__TotaleScontrino & msTN & lTN & LoyaltyPoints.GetPrimarySetting(), handle)

                ' aiz is the width every loyalty label is padded to, so the values line up. For
                ' example, with aiz 12 a 7-character label gets 5 trailing spaces.
                Dim aiz As Integer = LoyaltyPoints.GetMaxSettingLength()
                ris = VbCEFWrite(__TotaleScontrino & msTN & lTN & LoyaltyPoints.GetPrimarySetting(), handle)

                Dim temp As String

                temp = String.Format(ResourceStringResolver.GetString(358646341), LoyaltyPoints.GetSecondarySetting().PadRight(aiz), carta.GetPreviousBalance())

                ' The length prefix is recomputed for each loyalty line, because the formatted
                ' values differ in length.
                lTN = temp.Length.ToString(ResourceStringResolver.GetString(358646738))
                ris = VbCEFWrite(__TotaleScontrino & msTN & lTN & temp, handle)

                temp = String.Format(ResourceStringResolver.GetString(358646341), LoyaltyPoints.GetTertiarySetting().PadRight(aiz), carta.GetEarnedPoints())

                lTN = temp.Length.ToString(ResourceStringResolver.GetString(358646738))
                ris = VbCEFWrite(__TotaleScontrino & msTN & lTN & temp, handle)

                ' Redeemed and coupon lines appear only for positive values. The previous, earned
                ' and current balance lines are printed every time the loyalty block runs.
                If carta.GetRedeemedPoints() > 0 Then
                    temp = String.Format(ResourceStringResolver.GetString(358646341), LoyaltyPoints.GetQuaternarySetting().PadRight(aiz), carta.GetRedeemedPoints())

                    lTN = temp.Length.ToString(ResourceStringResolver.GetString(358646738))
                    ris = VbCEFWrite(__TotaleScontrino & msTN & lTN & temp, handle)
                End If

                If carta.GetCouponPoints() > 0 Then
                    temp = String.Format(ResourceStringResolver.GetString(358646341), LoyaltyPoints.GetQuinarySetting().PadRight(aiz), carta.GetCouponPoints())

                    lTN = temp.Length.ToString(ResourceStringResolver.GetString(358646738))
                    ris = VbCEFWrite(__TotaleScontrino & msTN & lTN & temp, handle)
                End If

                temp = String.Format(ResourceStringResolver.GetString(358646341), LoyaltyPoints.GetSenarySetting().PadRight(aiz), carta.GetCurrentBalance())

                lTN = temp.Length.ToString(ResourceStringResolver.GetString(358646738))
                ris = VbCEFWrite(__TotaleScontrino & msTN & lTN & temp, handle)

            End If

            ' Two closing commands end the receipt, and then the port is closed.
            ris = VbCEFWrite(ResourceStringResolver.GetString(358646194), handle)
            ris = VbCEFWrite(ResourceStringResolver.GetString(358646201), handle)

            hr = VbCEFClose(handle)
        Catch ex2 As Exception
            Dim reporter As New ErrorReporter(ResourceStringResolver.GetString(358647374), ex2, ResourceStringResolver.GetString(358646986))
            reporter.ShowErrorDialog(True)
        End Try
    End Sub

    ''' <summary>
    ''' Prints the document rows as plain text lines between two opening and two closing commands,
    ''' with no prices or payments. Unlike PrintReceipt, it does not skip rows flagged NOScontrino.
    ''' </summary>
    Public Sub PrintDocumentRows(ByVal doc As CALTEVEX.COM.dati.docTes)

        doc.docRigs.Sorting.Add(New DevExpress.Xpo.SortProperty(ResourceStringResolver.GetString(358646766), DevExpress.Xpo.DB.SortingDirection.Ascending))

        Try
            Dim ris As Integer

            Dim hr As Integer
            hr = AprirPorta()
            If hr <> 0 Then
                Dim reporter As New ErrorReporter(ResourceStringResolver.GetString(358647374), Nothing, ResourceStringResolver.GetString(358647201))
                reporter.SetDetails(String.Format(ResourceStringResolver.GetString(358647236), hr, handle))
                reporter.ShowErrorDialog(True)
                Return
            End If

            Dim rigaStampa As String = String.Empty

            ris = VbCEFWrite(ResourceStringResolver.GetString(358646188), handle)
            ris = VbCEFWrite(ResourceStringResolver.GetString(358646150), handle)

            For Each riga As CALTEVEX.COM.dati.docRig In doc.docRigs

                Try

                    Dim s As String = DateFormatter.ToPrintable(DateFormatter.ToPrintable(riga.desCassa))

                    ' Rows with an article combine the article identifier and the cash description
                    ' through a resource format. The length prefix is then taken from that
                    ' combined text.
                    If riga.idArticolo IsNot Nothing Then
                        s = String.Format(ResourceStringResolver.GetString(358646157), DateFormatter.ToPrintable(DateFormatter.ToPrintable(riga.idArt)), DateFormatter.ToPrintable(DateFormatter.ToPrintable(riga.desCassa)))
                    End If

                    Dim sl As String = s.Length.ToString(ResourceStringResolver.GetString(358646738))
                    rigaStampa = String.Format(ResourceStringResolver.GetString(358646271), sl, s)
                    ris = VbCEFWrite(rigaStampa, handle)

                Catch gir As Exception
                    ' Uses the same per-row reporting as PrintReceipt: a failed row is shown, and
                    ' printing continues with the next row.
                    Dim reporter As New ErrorReporter(ResourceStringResolver.GetString(358646535), gir, ResourceStringResolver.GetString(358634157))
                    Try
                        reporter.SetDetails(String.Format(ResourceStringResolver.GetString(358646596), CaltevexCom.ctlEmissioneDocumento.LoadPrintDiscountLine(), riga.Qta, riga.idDipartimento.idDipartimento, riga.desCassa, riga.listinoIvato))
                        reporter.SetDetails(reporter.GetDetails() & String.Format(ResourceStringResolver.GetString(358646514), ResourceStringResolver.GetString(358635765), ris, handle))
                    Catch ex As Exception
                        reporter.SetDetails(ResourceStringResolver.GetString(358646483) & ex.Message)
                    End Try
                    reporter.ShowErrorDialog(True)

                End Try

            Next

            ris = VbCEFWrite(ResourceStringResolver.GetString(358646253), handle)
            ris = VbCEFWrite(ResourceStringResolver.GetString(358646201), handle)

            hr = VbCEFClose(handle)
        Catch ex2 As Exception
            Dim reporter As New ErrorReporter(ResourceStringResolver.GetString(358647374), ex2, ResourceStringResolver.GetString(358646986))
            reporter.ShowErrorDialog(True)
        End Try

    End Sub

    ''' <summary>
    ''' The port number is the port name with its first three characters dropped, so COM3 gives 3.
    ''' CInt throws on a non-numeric remainder, and the caller's outer handler reports that. The
    ''' handle is filled through the final ByRef argument.
    ''' </summary>
    Private Function AprirPorta() As Integer
        Return VbCEFOpen(CInt(FiscalPrinter.LoadPortName().Substring(3)), FiscalPrinter.LoadBaudRate(), CByte(FiscalPrinter.LoadParity()), CByte(FiscalPrinter.LoadDataBits()), CByte(FiscalPrinter.GetStopBits()), 1, handle)
    End Function

End Class
