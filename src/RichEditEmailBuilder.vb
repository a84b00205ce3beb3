' Builds an HTML email with a plain-text alternative from the document in a rich edit control,
' using a Chilkat email object. BuildMessage exports the document to HTML, derives the plain text
' from that same HTML, and sets both bodies. During the export this class acts as the URI
' provider. Each embedded image is saved to a temporary file, attached to the email as a related
' file, and referenced through the returned string. CSS is exported inline, so no stylesheet is
' linked.
Imports DevExpress.XtraRichEdit.API.Native
Imports DevExpress.Office.Services
Imports Chilkat

Public NotInheritable Class RichEditEmailBuilder
    Implements IUriProvider

    Private ReadOnly _richEditControl As DevExpress.XtraRichEdit.RichEditControl
    Private ReadOnly _email As Chilkat.Email
    Private _parts As List(Of EmailPart)

    Public Sub New(ByVal richEditControl As DevExpress.XtraRichEdit.RichEditControl, ByVal email As Chilkat.Email)
        ' Guard throws on Nothing before either field is assigned, so the builder never holds a
        ' missing control or email.
        DevExpress.Utils.Guard.ArgumentNotNull(richEditControl, ResourceStringResolver.GetString(358709726))
        DevExpress.Utils.Guard.ArgumentNotNull(email, ResourceStringResolver.GetString(358709696))

        _richEditControl = richEditControl
        _email = email
    End Sub

    Public Sub BuildMessage()
        _parts = New List(Of EmailPart)
        ' HTML is exported before either body is set, because the image callbacks attach related
        ' files to the email during this export.
        Dim oHTML As String = GetHtmlBody()
        _email.AddPlainTextAlternativeBody(ConvertHtmlToText(oHTML))
        _email.SetHtmlBody(oHTML)
    End Sub

    Protected Friend Function GetHtmlBody() As String
        ' The handler is attached only for this one export, so other exports of the control keep
        ' their own options; Finally detaches it even if the export throws.
        AddHandler _richEditControl.BeforeExport, AddressOf OnBeforeExport

        Dim result As String
        Try
            ' Passing Me as the URI provider makes the exporter call CreateImageUri for each image
            ' and CreateCssUri for CSS.
            result = (DirectCast(_richEditControl.Document, SubDocument)).GetHtmlText((DirectCast(_richEditControl.Document, SubDocument)).Range, Me)
        Finally
            RemoveHandler _richEditControl.BeforeExport, AddressOf OnBeforeExport
        End Try
        Return result
    End Function

    Private Function ConvertHtmlToText(ByVal html As String) As String
        Dim result As String
        Using converter As Chilkat.HtmlToText = New HtmlToText
            result = converter.ToText(html)
        End Using
        Return result
    End Function

    Private Sub OnBeforeExport(ByVal sender As Object, ByVal e As DevExpress.XtraRichEdit.BeforeExportEventArgs)
        Dim options As DevExpress.XtraRichEdit.Export.HtmlDocumentExporterOptions = TryCast(e.Options, DevExpress.XtraRichEdit.Export.HtmlDocumentExporterOptions)
        ' Options of any other export type are left unchanged.
        If options IsNot Nothing Then
            options.Encoding = System.Text.Encoding.UTF8
            options.CssPropertiesExportType = DevExpress.XtraRichEdit.Export.Html.CssPropertiesExportType.Inline
        End If
    End Sub

    ''' <summary>
    ''' An empty result means no external stylesheet is referenced.
    ''' </summary>
    Public Function CreateCssUri(ByVal offset As String, ByVal cssText As String, ByVal mimeType As String) As String Implements IUriProvider.CreateCssUri
        Return String.Empty
    End Function

    Private Function GetExportImageFormat(ByVal image_format As DevExpress.Office.Utils.OfficeImageFormat) As DevExpress.Office.Utils.OfficeImageFormat
        ' For example, Exif or MemoryBmp becomes Png, while Jpeg is returned unchanged.
        If image_format = DevExpress.Office.Utils.OfficeImageFormat.Exif OrElse image_format = DevExpress.Office.Utils.OfficeImageFormat.MemoryBmp Then
            Return DevExpress.Office.Utils.OfficeImageFormat.Png
        End If
        Return image_format
    End Function

    Public Function CreateImageUri(ByVal imageSrc As String, ByVal image As DevExpress.Office.Utils.OfficeImage, ByVal mimeType As String) As String Implements IUriProvider.CreateImageUri
        Dim format As DevExpress.Office.Utils.OfficeImageFormat = GetExportImageFormat(image.RawFormat)
        Dim native_image As System.Drawing.Image = image.NativeImage
        ' A fresh GUID per image keeps the temporary file names of images in the same export
        ' distinct.
        Dim guid As System.Guid = System.Guid.NewGuid()
        Dim fileName As String = String.Format(ResourceStringResolver.GetString(358709554), guid, format)
        Dim file As String = System.IO.Path.Combine(System.IO.Path.GetTempPath(), fileName)
        native_image.Save(file)
        Dim guidcid As String = String.Empty
        Try
            guidcid = _email.AddRelatedFile(file)
        Catch
        Finally
            ' The temporary file is deleted whether or not the attachment succeeded.
            System.IO.File.Delete(file)
        End Try
        ' If attaching fails, the error is shown and only the prefix is returned; the message is
        ' still built and sent without the picture.
        If String.IsNullOrEmpty(guidcid) Then
            DevExpress.XtraEditors.XtraMessageBox.Show(_email.LastErrorText)
        End If
        ' The exporter writes the returned string as the image source, which ties the picture to
        ' the related part added above.
        Return ResourceStringResolver.GetString(358709540) & guidcid
    End Function
End Class
