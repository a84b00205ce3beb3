' Builds a VAT summary by computing each row's net amount, accumulating tax per group in a custom
' summary and adding the rounded group taxes into a grand total. The running tax in _totImposta is
' reset, filled row by row and then read when the group result is requested. Each rounded group
' result is appended to _groupTotal, which the grand-total label sums and clears on its own reset.
Imports CALTEVEX.COM.dati

Public Class rptFatturaSubRiepilogoIva

    Private _totImposta As Decimal = 0D
    ''' <summary>
    ''' Grand total adds these already-rounded group taxes, so it matches the printed group figures.
    ''' </summary>
    Private _groupTotal As New List(Of Decimal)

    Private Sub lblTotImponibile_SummaryCalculated(ByVal sender As Object, ByVal e As DevExpress.XtraReports.UI.TextFormatEventArgs) Handles lblTotImponibile.SummaryCalculated
        If Not e.Value Is Nothing Then
            Me.prmTotImponibile.Value = e.Value
        End If
    End Sub

    Private Sub GroupFooter1_BeforePrint(sender As Object, e As System.Drawing.Printing.PrintEventArgs) Handles GroupFooter1.BeforePrint
        Dim rig As docRig = GetCurrentRow()
        ' Rows without a VAT id print no group footer.
        If rig.idIVA Is Nothing Then
            e.Cancel = True
        Else
            e.Cancel = False
        End If
    End Sub

    Private Sub totRigoNetto_GetValue(ByVal sender As Object, ByVal e As DevExpress.XtraReports.UI.GetValueEventArgs) Handles totRigoNetto.GetValue
        Dim p As Decimal = GetCurrentColumnValue("prezzoUnitario")
        Dim q As Decimal = GetCurrentColumnValue("qta")
        Dim s As Decimal = GetCurrentColumnValue("quotaSconto")
        ' Gross amount price times quantity goes in with the discount share.
        Dim tot As Decimal = PriceMath.SubtractPercent(p * q, s)
        e.Value = tot
    End Sub

    Private Sub XrLabel4_SummaryReset(ByVal sender As Object, ByVal e As System.EventArgs) Handles XrLabel4.SummaryReset
        'Reset accumulator
        _totImposta = 0
    End Sub

    Private Sub XrLabel4_SummaryRowChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles XrLabel4.SummaryRowChanged
        Dim a As Decimal = GetCurrentColumnValue("aliquotaIVA")
        Dim m As Decimal = GetCurrentColumnValue("totRigoNetto")

        'Accumulation of sum
        _totImposta += ((m * a) / 100)
    End Sub

    Private Sub XrLabel4_SummaryGetResult(ByVal sender As Object, ByVal e As DevExpress.XtraReports.UI.SummaryGetResultEventArgs) Handles XrLabel4.SummaryGetResult
        'Rounded result
        Dim round As Decimal = Math.Round(_totImposta, 2, MidpointRounding.AwayFromZero)
        'Add group total/result
        _groupTotal.Add(round)
        'Set result for GroupFooter
        e.Result = round
        ' Marks the summary as supplied here, so this custom result is the one shown.
        e.Handled = True
    End Sub

    Private Sub XrLabel8_SummaryGetResult(ByVal sender As Object, ByVal e As DevExpress.XtraReports.UI.SummaryGetResultEventArgs) Handles XrLabel8.SummaryGetResult
        Dim total As Decimal = 0

        ' With no groups collected the total stays 0.
        For Each group As Decimal In _groupTotal
            total += group
        Next

        e.Result = total
        e.Handled = True
    End Sub

    Private Sub XrLabel8_SummaryReset(ByVal sender As Object, ByVal e As System.EventArgs) Handles XrLabel8.SummaryReset
        'Clear/empty group totals collection
        _groupTotal.Clear()
    End Sub
End Class
