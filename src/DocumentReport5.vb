' Blanks every detail label except the total label on lines whose unit price and discount are both
' zero. The detail band attaches a handler to each label, and that handler clears the label's text
' and then detaches itself.
Imports DevExpress.XtraReports.UI

Public NotInheritable Class DocumentReport5

    Friend Function GetFooterLinesSubreport() As DevExpress.XtraReports.UI.XRSubreport
        Return FooterLinesSubreport
    End Function

    Friend Function GetFooterTotalsSubreport() As DevExpress.XtraReports.UI.XRSubreport
        Return FooterTotalsSubreport
    End Function

    ''' <summary>
    ''' Runs once for each detail row, and attaches handlers only when the current row has a zero
    ''' unit price and a zero discount.
    ''' </summary>
    Private Sub Detail_BeforePrint(sender As Object, e As System.Drawing.Printing.PrintEventArgs) Handles DetailBand.BeforePrint
        With CType(GetCurrentRow, CaltevexCom.clsFE_Riga)
            If .PrezzoUnitario = 0 AndAlso .sconto = 0 Then
                Dim band As DevExpress.XtraReports.UI.DetailBand = sender
                If band IsNot Nothing Then
                    For Each _obj In band.Controls
                        ' This compares the exact type, so controls derived from XRLabel are not
                        ' matched.
                        If _obj.GetType Is GetType(DevExpress.XtraReports.UI.XRLabel) Then
                            With CType(_obj, DevExpress.XtraReports.UI.XRLabel)
                                ' The total label is skipped so that its value still prints on
                                ' these rows.
                                If Not .Name = DetailTotalLabel.Name Then AddHandler .BeforePrint, AddressOf XrLabel_BeforePrint
                            End With
                        End If
                    Next _obj
                End If
            End If
        End With
    End Sub

    Private Sub XrLabel_BeforePrint(sender As Object, e As System.Drawing.Printing.PrintEventArgs)
        Try
            Dim lbl As XRLabel = sender
            With CType(GetCurrentRow, CaltevexCom.clsFE_Riga)
                ' The row is checked again when the label prints.
                If .PrezzoUnitario = 0 AndAlso .sconto = 0 Then lbl.Text = String.Empty
            End With
            ' Removing the handler means later rows are blanked only if the band attaches it
            ' again.
            RemoveHandler lbl.BeforePrint, AddressOf XrLabel_BeforePrint
        Catch ex As Exception
            If AppPaths.IsDebugMode Then MsgBox("RE107 - " & ex.Message)
        End Try
    End Sub

    Private Sub XrLabel_BeforePrint26(sender As Object, e As System.Drawing.Printing.PrintEventArgs) Handles DetailDiscountLabel.BeforePrint

    End Sub

End Class
