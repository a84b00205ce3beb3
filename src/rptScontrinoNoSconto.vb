' Prepares each receipt line as it prints. On rows with no article, every bound label except the
' description is blanked. A return caption appears for negative quantities, the loyalty-points
' label is always emptied, and a calculated field multiplies unit price by the rounded VAT value.
' Detail_BeforePrint attaches bPrint to the labels, and bPrint clears one label and then detaches
' itself. setImage lets a caller put a picture into XrPictureBox1.
Imports DevExpress.XtraReports.UI

Partial Public Class rptScontrinoNoSconto
    Implements IImageHost

    Private Sub Detail_BeforePrint(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles Detail.BeforePrint
        Try
            ' A current row that is not a docRig makes CType throw, which ends in the error dialog
            ' below.
            Dim row As dati.docRig = CType(Me.GetCurrentRow, dati.docRig)
            If row.idArticolo Is Nothing Then
                Dim element As DevExpress.XtraReports.UI.DetailBand = CType(sender, DevExpress.XtraReports.UI.DetailBand)
                If Not element Is Nothing Then
                    For Each el As Object In element.Controls
                        ' This is an exact type comparison, so controls derived from XRLabel are
                        ' not touched.
                        If el.GetType Is GetType(DevExpress.XtraReports.UI.XRLabel) Then
                            Dim lb As DevExpress.XtraReports.UI.XRLabel = CType(el, DevExpress.XtraReports.UI.XRLabel)
                            If Not lb.DataBindings Is Nothing Then
                                If lb.DataBindings.Count > 0 Then
                                    ' The test ignores case, so a label bound to desArticolo in
                                    ' any casing keeps its text on rows without an article.
                                    If lb.DataBindings(0).DataMember.ToUpper <> "desArticolo".ToUpper Then
                                        AddHandler lb.BeforePrint, AddressOf bPrint
                                    End If
                                Else
                                    ' Unbound labels are blanked as well.
                                    AddHandler lb.BeforePrint, AddressOf bPrint
                                End If
                            End If
                        End If
                    Next
                End If
            End If
        Catch ex As Exception
            Dim reporter As New ErrorReporter("Stampa scontrino no Sconto:", ex, "Detail_BeforePrint")
            reporter.ShowErrorDialog(True)
        End Try
    End Sub
    Private Sub bPrint(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintEventArgs)
        Try
            Dim label As XRLabel = CType(sender, XRLabel)
            label.Text = String.Empty
            ' Once it has run, the handler is removed, so each attachment clears the label only
            ' once.
            RemoveHandler label.BeforePrint, AddressOf bPrint
        Catch ex As Exception
            If AppPaths.IsDebugMode Then
                MsgBox("Stampa scontrino no Sconto:" & ex.Message)
            End If
        End Try
    End Sub
    Private Sub lblReso_BeforePrint(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles lblReso.BeforePrint
        Dim row As dati.docRig = CType(Me.GetCurrentRow, dati.docRig)
        ' The return caption needs both an article id and a negative quantity. For example, Qta -1
        ' shows pReso and Qta 2 shows nothing.
        If String.IsNullOrWhiteSpace(row.idArt) Then
            sender.Text = ""
        Else
            If row.Qta < 0 Then
                sender.Text = Me.Parameters("pReso").Value
            Else
                sender.Text = ""
            End If
        End If
    End Sub

    Private Sub XrLabel3_BeforePrint(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles lblDesArticolo.BeforePrint
    End Sub
    Private Sub xrPuntiFedeltà_BeforePrint(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles xrPuntiFedeltà.BeforePrint
        ' The label is emptied on every row.
        sender.Text = ""
    End Sub
    Public Sub setImage(ByVal img As Image) Implements IImageHost.setImage
        Try
            XrPictureBox1.Image = img
        Catch ex As Exception
            Dim reporter As New ErrorReporter("rptScontrinoNoSconto", ex, "setImage")
            reporter.ShowErrorDialog(True)
        End Try
    End Sub
    Private Sub totRigoIvato_GetValue(sender As Object, e As DevExpress.XtraReports.UI.GetValueEventArgs) Handles totRigoIvato.GetValue
        Dim valoreRiga As Decimal = CDec(Me.GetCurrentColumnValue("prezzoSingolo"))
        ' The rounding goes away from zero. For example, prezzoSingolo 10 and valoreIva 1.225 give
        ' 1.23, so the value is 12.30.
        Dim valoreIva As Decimal = Math.Round(Me.GetCurrentColumnValue("valoreIva"), 2, MidpointRounding.AwayFromZero)
        e.Value = Decimal.Multiply(valoreRiga, valoreIva)
    End Sub
End Class
