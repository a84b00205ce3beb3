''' <summary>
''' Resizes a report to one custom page whose height fits its content. It renders the document,
''' enlarges the page to the combined height of all generated pages, then walks the bricks of the
''' first page for the lowest bottom edge. That edge plus the top and bottom margins becomes the
''' final page height.
''' </summary>
Public NotInheritable Class ReportPageSizer

    ''' <summary>
    ''' Private so the class is used only through its shared method.
    ''' </summary>
    Private Sub New()
    End Sub

    Public Shared Sub FitPageToContent(ByVal report As DevExpress.XtraReports.UI.XtraReport)
        ' Starting at zero means a first page with no visual bricks gives a height of the margins
        ' alone.
        Dim maxBottom As Single = 0.0F
        ' Pages and bricks exist only after the document is created.
        report.CreateDocument()
        Dim pageSettings As DevExpress.XtraPrinting.XtraPageSettingsBase = report.PrintingSystem.PageSettings
        DevExpress.XtraPrinting.XtraPageSettingsBase.ApplyPageSettings(pageSettings, System.Drawing.Printing.PaperKind.Custom, New System.Drawing.Size(pageSettings.Bounds.Width, pageSettings.Bounds.Height * report.Pages.Count), pageSettings.Margins, pageSettings.MinMargins, pageSettings.Landscape)
        ' Only page 0 is scanned; the nested iterator also reaches bricks held inside container
        ' bricks.
        Dim iterator As DevExpress.XtraPrinting.Native.NestedBrickIterator = New DevExpress.XtraPrinting.Native.NestedBrickIterator(report.Pages(0).InnerBricks)

        While iterator.MoveNext()
            If TypeOf iterator.CurrentBrick Is DevExpress.XtraPrinting.VisualBrick Then
                Dim brick As DevExpress.XtraPrinting.VisualBrick = CType(iterator.CurrentBrick, DevExpress.XtraPrinting.VisualBrick)
                Dim bottom As Single = brick.Rect.Bottom

                If bottom > maxBottom Then
                    maxBottom = bottom
                End If

            End If

        End While

        Dim pageHeight As Integer
        ' Brick rectangles are in document units (1/300 inch); this gives hundredths of an inch,
        ' the unit of Margins. Example: a bottom of 1500 is 5 inches, giving 500; with 100 top and
        ' 100 bottom margins the page is 700 high.
        maxBottom = DevExpress.XtraPrinting.GraphicsUnitConverter.Convert(maxBottom, System.Drawing.GraphicsUnit.Document, System.Drawing.GraphicsUnit.Inch) * 100.0F
        pageHeight = pageSettings.Margins.Top + pageSettings.Margins.Bottom + Convert.ToInt32(maxBottom)
        DevExpress.XtraPrinting.XtraPageSettingsBase.ApplyPageSettings(pageSettings, System.Drawing.Printing.PaperKind.Custom, New System.Drawing.Size(pageSettings.Bounds.Width, pageHeight), pageSettings.Margins, pageSettings.MinMargins, pageSettings.Landscape)
    End Sub

End Class
