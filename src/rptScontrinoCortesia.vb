' Defines a DevExpress report whose detail band prints document rows from docRig records. For a
' row with no article ID, Detail_BeforePrint attaches bPrint to the band's labels, and bPrint
' blanks each label once and then detaches itself. setImage fills the picture box through
' IImageHost, and totRigoIvato computes each row's total.
Imports DevExpress.XtraReports.UI
Imports DevExpress.Xpo
Imports CALTEVEX.COM.dati

Public Class rptScontrinoCortesia
    Inherits DevExpress.XtraReports.UI.XtraReport
    Implements IImageHost
#Region "Event Handlers for a LocalizeMe action"

    ''' <summary>
    ''' Runs once per detail row, before its labels print, so that bPrint's handlers are attached in
    ''' time to affect that same row.
    ''' </summary>
    Private Sub Detail_BeforePrint(ByVal sender As System.Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles Detail.BeforePrint
        Try
            Dim r As docRig = Me.GetCurrentRow
            If r.idArticolo Is Nothing Then
                Dim current As DetailBand = CType(sender, DetailBand)
                If current IsNot Nothing Then
                    For Each obj In current.Controls
                        If obj.GetType Is GetType(XRLabel) Then
                            Dim lbl As XRLabel = CType(obj, XRLabel)

                            ' A label whose DataBindings is Nothing gets no handler, so its text
                            ' still prints.
                            If lbl.DataBindings IsNot Nothing Then
                                If lbl.DataBindings.Count > 0 Then
                                    ' The comparison ignores case. A label whose first binding is
                                    ' tblMovMag.descrizione keeps its text.
                                    If lbl.DataBindings(0).DataMember.ToUpper <> "tblMovMag.descrizione".ToUpper Then
                                        AddHandler lbl.BeforePrint, New System.Drawing.Printing.PrintEventHandler(AddressOf bPrint)
                                    End If
                                Else
                                    ' A label with an empty bindings collection is always blanked
                                    ' on such a row.
                                    AddHandler lbl.BeforePrint, New System.Drawing.Printing.PrintEventHandler(AddressOf bPrint)
                                End If
                            End If
                        End If
                    Next
                End If
            End If
        Catch ex As Exception

            Dim reporter As New ErrorReporter("bPrint: ", ex, "Detail_BeforePrint")
            reporter.ShowErrorDialog(True)
        End Try
    End Sub

    Private Sub bPrint(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintEventArgs)
        Try
            Dim lbl As XRLabel = CType(sender, XRLabel)
            lbl.Text = String.Empty
            ' A new delegate to the same method and target equals the attached one, so this
            ' detaches the handler. The next row then prints the label normally unless
            ' Detail_BeforePrint attaches it again.
            RemoveHandler lbl.BeforePrint, New System.Drawing.Printing.PrintEventHandler(AddressOf bPrint)
        Catch ex As Exception
            If AppPaths.IsDebugMode() Then
                MsgBox("bPrint: " & ex.Message)
            End If
        End Try
    End Sub

    Public Sub setImage(img As Image) Implements IImageHost.setImage
        Try
            Me.XrPictureBox1.Image = img
        Catch ex As Exception
            Dim reporter As New ErrorReporter("Errore setImage", ex, "SetImage")
            reporter.ShowErrorDialog(True)
        End Try
    End Sub

#End Region


    Private Sub totRigoIvato_GetValue(sender As Object, e As GetValueEventArgs) Handles totRigoIvato.GetValue

        ' A row with no dataEanCollo value gets an empty total instead of a number.
        If Me.GetCurrentColumnValue("docRig.dataEanCollo") IsNot Nothing Then
            'se non è un prodotto scarto il valore omaggio, lo visualizzo normalmente

            Dim qta As Decimal = Me.GetCurrentColumnValue("docRig.qta")
            Dim prezzoSingolo As Decimal = 0
            ' When qta is zero or negative, the price comes from valoreIva. For example, qta -2
            ' and valoreIva 4.005 round to 4.01, giving -8.02.
            If qta > 0 Then
                prezzoSingolo = Math.Round(Me.GetCurrentColumnValue("docrig.valore"), 2, MidpointRounding.AwayFromZero)
            Else
                prezzoSingolo = Math.Round(Me.GetCurrentColumnValue("docRig.valoreIva"), 2, MidpointRounding.AwayFromZero)
            End If
            ' With qta 3 and valore 1.235, the price rounds away from zero to 1.24, giving 3.72.
            e.Value = qta * prezzoSingolo
        Else
            'se il prodotto è uno scarto, azzero il totale della riga
            e.Value = String.Empty
        End If

    End Sub

End Class
