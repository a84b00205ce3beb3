' Supplies the values of a quote report's calculated fields. Each value is read from the current
' row's columns (listinoIvato, listinoNetto, perSconto and qtaDichiarata) and rounded to two
' places, with midpoints away from zero. On rows whose savedDocRig has no idArticolo, every detail
' label except lblDescrizione is blanked: Detail_BeforePrint attaches bPrint to those labels, and
' bPrint clears the text and then detaches itself.
Imports DevExpress.XtraReports.UI
Imports System.Drawing.Printing
Imports CALTEVEX.COM.dati

Public Class rptPreventivo

    Private Sub totRigoNetto_GetValue(ByVal sender As Object, ByVal e As DevExpress.XtraReports.UI.GetValueEventArgs) Handles totRigoNetto.GetValue
        ' The row total is price times declared quantity, rounded once at the end; for example,
        ' 2.345 × 3 = 7.035 prints as 7.04.
        Dim imponibile As Decimal = CDec(GetCurrentColumnValue("listinoIvato"))
        Dim qta As Decimal = CDec(GetCurrentColumnValue("qtaDichiarata"))
        e.Value = Math.Round(imponibile * qta, 2, MidpointRounding.AwayFromZero)
    End Sub

    Private Sub Detail_BeforePrint(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles Detail.BeforePrint
        Try
            ' The cast expects the report's rows to be savedDocRig; any other row type lands in
            ' the Catch and shows the error dialog.
            Dim rigo As savedDocRig = CType(Me.GetCurrentRow, savedDocRig)
            If rigo.idArticolo Is Nothing Then
                Dim detail As DetailBand = CType(sender, DetailBand)
                If detail IsNot Nothing Then
                    Dim campo As Object
                    For Each campo In detail.Controls
                        ' The exact type comparison skips controls whose type only derives from
                        ' XRLabel.
                        If campo.GetType Is GetType(XRLabel) Then
                            Dim campoLbl As XRLabel = CType(campo, XRLabel)
                            If campoLbl.Name <> "lblDescrizione" Then
                                ' Handlers are added only on rows without an article, and bPrint
                                ' removes itself after one run, so they do not pile up across
                                ' rows.
                                AddHandler campoLbl.BeforePrint, AddressOf bPrint
                            End If
                        End If
                    Next
                End If
            End If
        Catch ex As Exception
            Dim reporter As New ErrorReporter("rePositionBefPrintColumn: ", ex, "Detail_BeforePrint")
            reporter.ShowErrorDialog(True)
        End Try
    End Sub

#Region "Funzione bPrint: elimina i valori nulli"
    Private Sub bPrint(sender As Object, e As Drawing.Printing.PrintEventArgs)
        Try
            Dim uno As XRLabel = CType(sender, XRLabel)
            Dim rigo As savedDocRig = CType(Me.GetCurrentRow, savedDocRig)
            ' The article is checked again because the label prints against whatever row is
            ' current when the event fires.
            If rigo.idArticolo Is Nothing Then
                uno.Text = String.Empty
            End If
            ' The handler is removed even when the text was left unchanged, so each attachment
            ' acts exactly once.
            RemoveHandler uno.BeforePrint, AddressOf bPrint
        Catch ex As Exception
            If AppPaths.IsDebugMode() Then
                MsgBox("rePositionBefPrintColumn: " & ex.Message)
            End If
        End Try
    End Sub
#End Region

    Private Sub totRigoIvato_GetValue(ByVal sender As Object, ByVal e As DevExpress.XtraReports.UI.GetValueEventArgs) Handles totRigoIvato.GetValue
        Dim imponibile As Decimal = CDec(GetCurrentColumnValue("listinoIvato"))
        Dim perSconto As Decimal = CDec(GetCurrentColumnValue("perSconto"))
        ' The unit price is rounded to two places before PriceMath.AddVat receives it with
        ' perSconto, and the product with quantity is rounded again, so both roundings shape the
        ' total.
        Dim listinoIvato As Decimal = PriceMath.AddVat(Math.Round(imponibile, 2, MidpointRounding.AwayFromZero), perSconto)
        Dim qta As Decimal = CDec(GetCurrentColumnValue("qtaDichiarata"))

        e.Value = Math.Round(listinoIvato * qta, 2, MidpointRounding.AwayFromZero)
    End Sub

    Private Sub totImposta_GetValue(ByVal sender As Object, ByVal e As DevExpress.XtraReports.UI.GetValueEventArgs) Handles totImposta.GetValue
        Dim rigoIvato As Decimal = CDec(GetCurrentColumnValue("totRigoIvato"))
        Dim rigoNetto As Decimal = CDec(GetCurrentColumnValue("totRigoNetto"))

        ' Taken as the difference of the values read under the two row-total names, with no
        ' rounding of its own; two values of two places give a difference of two places.
        e.Value = rigoIvato - rigoNetto
    End Sub

    Private Sub listinoIvatoF_GetValue(ByVal sender As Object, ByVal e As DevExpress.XtraReports.UI.GetValueEventArgs) Handles listinoIvatoF.GetValue
        Dim imponibile As Decimal = CDec(GetCurrentColumnValue("listinoIvato"))
        Dim perSconto As Decimal = CDec(GetCurrentColumnValue("perSconto"))
        Dim listinoIvato As Decimal = PriceMath.AddVat(Math.Round(imponibile, 2, MidpointRounding.AwayFromZero), perSconto)
        e.Value = Math.Round(listinoIvato, 2, MidpointRounding.AwayFromZero)

    End Sub

    Private Sub listinoNettoIvatoF_GetValue(ByVal sender As Object, ByVal e As DevExpress.XtraReports.UI.GetValueEventArgs) Handles listinoNettoIvatoF.GetValue
        ' Same steps as listinoIvatoF, but starting from listinoNetto instead of listinoIvato.
        Dim imponibileIvato As Decimal = CDec(GetCurrentColumnValue("listinoNetto"))
        Dim perSconto As Decimal = CDec(GetCurrentColumnValue("perSconto"))
        Dim listinoIvato As Decimal = PriceMath.AddVat(Math.Round(imponibileIvato, 2, MidpointRounding.AwayFromZero), perSconto)
        e.Value = Math.Round(listinoIvato, 2, MidpointRounding.AwayFromZero)

    End Sub

End Class
