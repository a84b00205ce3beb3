' Stand-in helper of the report and printing stand-ins: shows, prints and writes a document's plain text (PDF through PDFsharp).

Namespace DevExpress.XtraPrinting

    Friend Module TextOutput

        Function Show(title As String, ps As PrintingSystem, modal As Boolean, Optional form As PrintPreviewRibbonFormEx = Nothing) As DialogResult
            If form Is Nothing Then form = New PrintPreviewRibbonFormEx()
            form.Text = title
            form.PrintingSystem = ps
            If modal Then Return form.ShowDialog()
            form.Show()
            Return DialogResult.None
        End Function

        Sub Print(doc As PrintDocument, lines As List(Of String))
            Dim index = 0
            Dim font As New Font(FontFamily.GenericMonospace, 9)
            ' index is captured outside the handler, so each PrintPage call continues where the
            ' previous page stopped. Each call draws 9-point monospace lines until the next one
            ' would pass the bottom margin.
            AddHandler doc.PrintPage,
                Sub(s, e)
                    Dim y As Single = e.MarginBounds.Top
                    Dim h = font.GetHeight(e.Graphics)
                    While index < lines.Count AndAlso y + h <= e.MarginBounds.Bottom
                        e.Graphics.DrawString(lines(index), font, Brushes.Black, e.MarginBounds.Left, y)
                        y += h
                        index += 1
                    End While
                    e.HasMorePages = index < lines.Count
                End Sub
            doc.Print()
        End Sub

        Sub WritePdf(path As String, lines As List(Of String), options As PdfExportOptions)
            If GlobalFontSettings.FontResolver Is Nothing AndAlso Environment.OSVersion.Platform = PlatformID.Unix Then GlobalFontSettings.FontResolver = New FileFontResolver()
            Using pdf As New PdfDocument()
                If options IsNot Nothing Then
                    pdf.Info.Author = If(options.DocumentOptions.Author, "")
                    pdf.Info.Title = If(options.DocumentOptions.Title, "")
                    pdf.Info.Subject = If(options.DocumentOptions.Subject, "")
                End If
                Dim font As New XFont("Courier New", 9)
                Dim index = 0
                Do
                    Dim page = pdf.AddPage()
                    Using gfx = XGraphics.FromPdfPage(page)
                        Dim y = 40.0
                        While index < lines.Count AndAlso y < page.Height.Point - 40
                            gfx.DrawString(lines(index), font, XBrushes.Black, 40, y)
                            y += 11
                            index += 1
                        End While
                    End Using
                Loop While index < lines.Count
                pdf.Save(path)
            End Using
        End Sub

        ''' Where the system has no Windows fonts: every face is read from one TrueType file.
        Private Class FileFontResolver
            Implements IFontResolver
            Private Shared ReadOnly FontFile As String = {"/usr/share/fonts/truetype/dejavu/DejaVuSansMono.ttf", "/usr/share/fonts/truetype/dejavu/DejaVuSans.ttf"}.FirstOrDefault(AddressOf File.Exists)
            ''' <summary>
            ''' Every family, weight and style resolves to one face, read from the first of the two
            ''' listed files that exists.
            ''' </summary>
            Public Function ResolveTypeface(familyName As String, bold As Boolean, italic As Boolean) As FontResolverInfo Implements IFontResolver.ResolveTypeface
                Return New FontResolverInfo("Text")
            End Function
            Public Function GetFont(faceName As String) As Byte() Implements IFontResolver.GetFont
                Return File.ReadAllBytes(FontFile)
            End Function
        End Class

    End Module

End Namespace
