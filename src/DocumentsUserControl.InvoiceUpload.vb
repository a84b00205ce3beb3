' Uploads the electronic invoice of the focused grid document to a portal in response to a menu
' command. It checks a license feature and the electronic-invoicing settings, then reads the
' focused docTes from the record view. If the XML file is missing it is created through
' ElectronicInvoiceExporter, then sent with PortalClient.UploadFile, and the JSON reply is
' interpreted. Results reach the user as message boxes, a main-form alert or an ErrorReporter
' dialog.
Imports System.Drawing
Imports Chilkat
Imports DevExpress.Utils.Drawing
Imports DevExpress.Utils.Menu
Imports DevExpress.XtraBars
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.Grid
Imports CALTEVEX.COM.dati

Partial Public NotInheritable Class DocumentsUserControl
    Inherits DevExpress.XtraEditors.XtraUserControl
    Implements IActivatable

#Region "Eventi Menu"

    Private Sub OnViewInvoiceClick(sender As Object, e As EventArgs)
        If Not LicenseManager.HasFeature4096() Then
            XtraMessageBox.Show(ResourceStringResolver.GetString(358752779), ResourceStringResolver.GetString(358752643), MessageBoxButtons.OK, MessageBoxIcon.Asterisk)
            Return
        End If

        ' The popup menu is closed before any of the dialogs below can appear.
        Me.GetPopupMenu().HidePopup()

        'Ottengo il mio oggetto documento selezionato
        Dim gridView As GridView = Me.GetRecordView()
        Dim vDoc As docTes = ViewHelpers.GetFocusedRow(Of docTes)(gridView)
        ' The focused row has already been read, so writing the view back does not affect vDoc.
        Me.SetRecordView(gridView)

        If vDoc Is Nothing Then
            XtraMessageBox.Show(ResourceStringResolver.GetString(358753174), ResourceStringResolver.GetString(358758677), MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Return
        End If
        ' When LoadElectronicInvoicing returns False, the document's series decides what happens.
        ' A missing series asks for confirmation, and answering No stops. A series with
        ' fatturaElettronica False stops with an error, and any other series continues.
        If Not InvoiceController.LoadElectronicInvoicing() Then
            If vDoc.serie Is Nothing Then
                If XtraMessageBox.Show(ResourceStringResolver.GetString(358753147), ResourceStringResolver.GetString(358752901), MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.No Then
                    Return
                End If
            ElseIf vDoc.serie.fatturaElettronica = False Then
                XtraMessageBox.Show(ResourceStringResolver.GetString(358753004), ResourceStringResolver.GetString(358752901), MessageBoxButtons.OK, MessageBoxIcon.Error)
                Return
            End If
        End If
        ' A mismatched document type only shows a notice, and execution still goes on to the
        ' upload.
        If vDoc.tipoDoc <> ResourceStringResolver.GetString(358647565) Then
            XtraMessageBox.Show(ResourceStringResolver.GetString(358756005), ResourceStringResolver.GetString(358756037))
        End If

        ' The expected path joins the output folder with FE_FName. If no file exists there,
        ' ExportInvoiceXml creates one and its returned path replaces fullFileName.
        Dim fullFileName As String = IO.Path.Combine(ElectronicInvoiceExporter.GetInvoiceOutputFolder(), vDoc.FE_FName)
        Dim errorMsg As String = String.Empty
        Dim jsonStr As String = String.Empty

        'se la fattura non esiste la creo
        If Not IO.File.Exists(fullFileName) Then fullFileName = ElectronicInvoiceExporter.ExportInvoiceXml(vDoc)

        Try
            ' errorMsg is given to UploadFile and read again only when the reply carries a nonzero
            ' code.
            jsonStr = PortalClient.UploadFile(fullFileName, errorMsg)
            ' In debug mode the raw reply is reported whatever its content.
            If ConfigClient.GetDebugMode() Then

                Dim LNew As New ErrorReporter(ResourceStringResolver.GetString(358755897), Nothing, ResourceStringResolver.GetString(358634157))
                LNew.SetDetails(jsonStr)
                LNew.SendReport()

            End If

            ' Any exception raised while parsing or reporting the reply is swallowed here, so it
            ' never reaches the outer upload-error dialog.
            Try

                Using clnJSON As New JsonObject() 'Crea oggetto Json

                    ' If the text does not load as JSON, nothing at all is shown to the user.
                    Dim success As Boolean = clnJSON.Load(jsonStr)

                    If success = True Then
                        ' Zero in the named integer field counts as success and shows an alert.
                        ' Any other value opens an error dialog with the raw JSON, plus errorMsg
                        ' after a separator when errorMsg is not blank.
                        If clnJSON.IntOf(ResourceStringResolver.GetString(358749290)) = 0 Then
                            Startup.GetMainForm().ShowAlert(ResourceStringResolver.GetString(358749275), ResourceStringResolver.GetString(358749109), False, ImageResources.dicomShow)
                        Else
                            Dim lError As New ErrorReporter(ResourceStringResolver.GetString(358749135), Nothing, ResourceStringResolver.GetString(358749064))
                            lError.SetDetails(jsonStr)
                            If Not String.IsNullOrWhiteSpace(errorMsg) Then lError.SetDetails(lError.GetDetails() & ResourceStringResolver.GetString(358635765) & errorMsg)
                            lError.ShowErrorDialog(True)
                        End If
                    End If

                End Using

            Catch ex As Exception
            End Try

        Catch ex As Exception

            Dim messaggio As String = ResourceStringResolver.GetString(358749475)
            Dim titolo As String = ResourceStringResolver.GetString(358749446)
            ' The type comparison is exact, so only a FaultException itself, not a derived type,
            ' gets the alternate message and title.
            If ex.[GetType]() Is GetType(FaultException) Then
                messaggio = ResourceStringResolver.GetString(358755956)
                titolo = ResourceStringResolver.GetString(358749351)
            End If

            Dim Lerr As New ErrorReporter(messaggio, ex, titolo)
            Lerr.ShowErrorDialog(True)

        End Try

    End Sub

#End Region

End Class
