''' <summary>
''' Skips printing the line detail band for any row whose value in a column named by a resolved
''' resource string is blank.
''' </summary>
Public NotInheritable Class DocumentListReport

    Private Sub LineDetailBand_BeforePrint(sender As Object, e As System.Drawing.Printing.PrintEventArgs) Handles LineDetailBand.BeforePrint
        ' A missing value becomes Nothing through CStr, so it also cancels printing.
        If String.IsNullOrWhiteSpace(CStr(DocumentDetailReport.GetCurrentColumnValue(ResourceStringResolver.GetString(358744751)))) Then
            e.Cancel = True
        Else
            e.Cancel = False
        End If
    End Sub

End Class
