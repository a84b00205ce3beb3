''' <summary>The utilities page: the fiscal printer's reading (X), daily closing (Z) and monthly report.</summary>
Public Class UtilityControl
    Inherits DevExpress.XtraEditors.XtraUserControl

    ''' <summary>
    ''' Lays the three commands out as one top-to-bottom column of fixed-size buttons filling the
    ''' control, each wired through MakeButton so a failing printer call is reported rather than
    ''' thrown out of the click.
    ''' </summary>
    Public Sub New()
        Dim buttons As New FlowLayoutPanel With {.Dock = DockStyle.Fill, .FlowDirection = FlowDirection.TopDown, .Padding = New Padding(12)}
        ' The X reading builds a new ReceiptPrinter6 on each click, while the Z closing and the
        ' monthly report call shared members of ReceiptPrinter3.
        buttons.Controls.Add(MakeButton("Lettura giornaliera (X)", Sub() Call New ReceiptPrinter6().PrintXReport()))
        buttons.Controls.Add(MakeButton("Chiusura giornaliera (Z)", Sub() ReceiptPrinter3.SendReportCommand()))
        buttons.Controls.Add(MakeButton("Report mensile", Sub() ReceiptPrinter3.SendMonthlyReportCommand()))
        Controls.Add(buttons)
    End Sub

    Private Shared Function MakeButton(ByVal caption As String, ByVal action As Action) As DevExpress.XtraEditors.SimpleButton
        Dim button As New DevExpress.XtraEditors.SimpleButton With {.Text = caption, .Size = New Size(260, 40)}
        AddHandler button.Click, Sub()
                                     ' Any exception from the command is caught here and handed to
                                     ' ErrorReporter with the button's caption, so the page stays
                                     ' usable after a printer error.
                                     Try
                                         action()
                                     Catch ex As Exception
                                         Dim reporter As New ErrorReporter(ex.Message, ex, caption)
                                         reporter.ShowErrorDialog(False)
                                     End Try
                                 End Sub
        Return button
    End Function
End Class
