' Imports a spreadsheet of article prices and turns each data row into a price-list update. A
' chosen file is loaded into the Spreadsheet control, and its header row fills the column lookups.
' The run button then reads rows one to the end, finds each article by the chosen key column (by
' criteria or through a barcode), and builds net and gross prices from the article's VAT rate. The
' review dialog reports what it updated. Unmatched rows are exported to a temporary workbook for
' viewing, and errors and a summary are shown. onActivate resets the view and disables the editors
' until a new document loads.
Imports DevExpress.Data.Filtering
Imports DevExpress.Spreadsheet
Imports DevExpress.Utils
Imports DevExpress.Xpo
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraEditors.DXErrorProvider
Imports DevExpress.XtraLayout
Imports DevExpress.XtraSpreadsheet
Imports CALTEVEX.COM.dati
Imports System.IO
Imports System.Text
Imports System.Windows.Forms

''' <summary>
''' The fields below are the state shared between the document-loaded handler, which fills the
''' column list, and the run handler, which rebuilds the three result lists on every run.
''' </summary>
Public NotInheritable Class PriceUpdateView : Implements IActivatable
#Region "Variabili"
    ''' <summary>
    ''' Holds one entry per used header cell, pairing the column index with its header text. The
    ''' three lookups share it as their DataSource, so their values are sheet column indices.
    ''' </summary>
    Private sheetColumns As List(Of CaltevexCom.colonna)
    Private columnNames As List(Of String)
    ''' <summary>
    ''' Each entry keeps the sheet row index, which the not-found export uses to copy the original
    ''' row back out.
    ''' </summary>
    Private notFound As List(Of CaltevexCom.nonTrovato)
    Private errors As List(Of CaltevexCom.clsErrore)
    Private updates As List(Of CaltevexCom.clsAggiornamentoListino)
#End Region
#Region "Routines"
    ''' <summary>
    ''' If the dialog is cancelled, the editor and the loaded document stay unchanged; only a
    ''' confirmed file is loaded.
    ''' </summary>
    Private Sub FilePathEdit_ButtonClick(ByVal sender As Object, ByVal e As ButtonPressedEventArgs) Handles FilePathEdit.ButtonClick
        Dim dialog = New OpenFileDialog
        Try
            dialog.Title = ResourceStringResolver.GetString(358989384)
            dialog.Filter = ResourceStringResolver.GetString(358824271)
            dialog.FileName = String.Empty
            dialog.CheckFileExists = True
            If dialog.ShowDialog(Me) = Windows.Forms.DialogResult.OK Then
                DirectCast(sender, ButtonEdit).EditValue = dialog.FileName
                LoadSpreadsheet()
            End If
        Finally
            ' Runs even if loading fails, since LoadSpreadsheet catches and reports its own
            ' exceptions instead of passing them up.
            dialog.Dispose()
        End Try
    End Sub
    ''' <summary>
    ''' Loads the path held in FilePathEdit and auto-fits columns 0 to 20. Any load error is shown
    ''' in an error dialog here rather than thrown to the caller.
    ''' </summary>
    Private Sub LoadSpreadsheet()
        Try
            Spreadsheet.LoadDocument(CStr(FilePathEdit.EditValue))
            Spreadsheet.ActiveWorksheet.Columns.AutoFit(0, 20)
        Catch ex As Exception
            Dim reporter As New ErrorReporter(ResourceStringResolver.GetString(358693639), ex, ResourceStringResolver.GetString(358760478))
            reporter.ShowErrorDialog(True)
        End Try
    End Sub
    Private Sub Spreadsheet_DocumentLoaded(ByVal sender As Object, ByVal e As EventArgs) Handles Spreadsheet.DocumentLoaded
        EnableEditors()
        Dim headerRow As Row
        Dim usedRange As Range
        ' The column count comes from the used range, so a sheet whose used range is three columns
        ' wide gives entries with indices 0, 1 and 2, labelled with the row 0 texts.
        usedRange = Spreadsheet.ActiveWorksheet.GetUsedRange
        Dim columnCount = usedRange.ColumnCount
        headerRow = Spreadsheet.ActiveWorksheet.Rows(0)
        columnNames = New List(Of String)
        sheetColumns = New List(Of CaltevexCom.colonna)
        For i = 0 To columnCount - 1
            columnNames.Add(headerRow(i).Value.ToString)
            AddColumn(headerRow(i).Value.ToString, i)
        Next
        PrimaryLookup.Properties.DataSource = sheetColumns
        PrimaryLookup.Properties.ValueMember = ResourceStringResolver.GetString(358868501)
        PrimaryLookup.Properties.DisplayMember = ResourceStringResolver.GetString(358618943)
        SellingPriceLookup.Properties.DataSource = sheetColumns
        SellingPriceLookup.Properties.ValueMember = ResourceStringResolver.GetString(358868501)
        SellingPriceLookup.Properties.DisplayMember = ResourceStringResolver.GetString(358618943)
        AcquisitionPriceLookup.Properties.DataSource = sheetColumns
        AcquisitionPriceLookup.Properties.ValueMember = ResourceStringResolver.GetString(358868501)
        AcquisitionPriceLookup.Properties.DisplayMember = ResourceStringResolver.GetString(358618943)
        ' Clearing the selections matters because the lookups hold bare column indices, which
        ' would be meaningless against a newly loaded file.
        PrimaryLookup.EditValue = Nothing
        SellingPriceLookup.EditValue = Nothing
        AcquisitionPriceLookup.EditValue = Nothing
    End Sub
    Private Sub AddColumn(ByVal name As String, ByVal index As Integer)
        Dim column As New CaltevexCom.colonna(index, name)
        sheetColumns.Add(column)
    End Sub
    Private Sub EnableEditors()
        SetEditorsEnabled(True)
    End Sub
    Private Sub SetEditorsEnabled(ByVal enabled As Boolean)
        PrimaryLookup.Enabled = enabled
        AcquisitionPriceLookup.Enabled = enabled
        SellingPriceLookup.Enabled = enabled
        RunButton.Enabled = enabled
    End Sub
    ''' <summary>
    ''' Checks the validation provider's rules first, then requires at least one of the two price
    ''' columns. Each failure shows its own warning and returns False.
    ''' </summary>
    Private Function ValidateInput() As Boolean
        If Not ValidationProvider.Validate() Then
            XtraMessageBox.Show(ResourceStringResolver.GetString(358989203), ResourceStringResolver.GetString(358989252), MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Return False
        End If
        If AcquisitionPriceLookup.EditValue Is Nothing AndAlso SellingPriceLookup.EditValue Is Nothing Then
            XtraMessageBox.Show(ResourceStringResolver.GetString(358989094), ResourceStringResolver.GetString(358989171), MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Return False
        End If
        Return True
    End Function
#End Region
    Private Sub RunButton_Click(ByVal sender As Object, ByVal e As EventArgs) Handles RunButton.Click
        If Not ValidateInput() Then
            Exit Sub
        End If
        ' The lists are recreated on each run, so the final summary counts only this run.
        updates = New List(Of CaltevexCom.clsAggiornamentoListino)
        notFound = New List(Of CaltevexCom.nonTrovato)
        errors = New List(Of CaltevexCom.clsErrore)
        Dim updatedCount As Integer
        Dim article As articolo
        Dim code As String
        Dim summary As System.Text.StringBuilder
        Dim workSession As Session
        Dim criteria As CriteriaOperator

        Dim usedRange As Range
        Dim sheetRow As Row
        Dim rowCount As Integer
        Dim update As CaltevexCom.clsAggiornamentoListino
        updatedCount = 0
        ' Every lookup below goes through this one session, which the Finally block disposes on
        ' every exit, including a cancelled review.
        workSession = New Session
        Try
            usedRange = Spreadsheet.ActiveWorksheet.GetUsedRange
            rowCount = usedRange.RowCount()
            Dim ambiguousCount As Integer
            ambiguousCount = 0
            Startup.GetMainForm().ShowWaitForm()
            Startup.GetMainForm().SetWaitCaption(ResourceStringResolver.GetString(358625656))
            ' Row 0 is the header, so data starts at 1; with a used range of five rows, x runs
            ' from 1 to 4. Row numbers in errors and not-found entries use this same x.
            For x = 1 To rowCount - 1
                Startup.GetMainForm().SetWaitDescription(String.Format(ResourceStringResolver.GetString(358692827), x, rowCount))
                sheetRow = Spreadsheet.ActiveWorksheet.Rows(x)
                Dim keyColumn As Integer = CInt(PrimaryLookup.EditValue)
                code = sheetRow(keyColumn).Value.ToString().Trim
                criteria = Nothing
                ' The first mode parses criteria directly. The second mode counts matches before
                ' searching. Any other mode leaves criteria as Nothing, which selects the barcode
                ' lookup below.
                Select Case CStr(ModeRadioGroup.EditValue)
                    Case ResourceStringResolver.GetString(358647573)
                        criteria = CriteriaOperator.Parse(ResourceStringResolver.GetString(358650635), code)
                    Case ResourceStringResolver.GetString(358647565)
                        criteria = CriteriaOperator.Parse(ResourceStringResolver.GetString(358951755), code)
                        Dim matchCount As Integer = ArticleStock.CountArticles(criteria, workSession)
                        ' With more than one match the row is skipped, not applied to whichever
                        ' article FindObject would return; the error records x.
                        If matchCount > 1 Then
                            errors.Add(New CaltevexCom.clsErrore(x, code, String.Format(ResourceStringResolver.GetString(358989126), matchCount)))
                            ambiguousCount = ambiguousCount + 1
                            Continue For
                        End If
                End Select
                article = Nothing
                If Not criteria Is Nothing Then
                    article = workSession.FindObject(Of articolo)(criteria)
                Else
                    ' The barcode is matched on the trimmed code, and the article is then fetched
                    ' by the key stored on the barcode record.
                    Dim barcode As CodiciABarre = workSession.FindObject(Of CodiciABarre)(CriteriaOperator.Parse(ResourceStringResolver.GetString(358640843), code))
                    If Not barcode Is Nothing Then
                        article = workSession.GetObjectByKey(Of articolo)(barcode.idArticolo.gid)
                    End If
                End If
                ' A row with no matching article goes to the not-found list, not to the errors
                ' list, so it is counted apart in the summary and exported for review.
                If article Is Nothing Then
                    notFound.Add(New CaltevexCom.nonTrovato(x, code))
                    Continue For
                End If
                ' Without a VAT code neither gross nor net can be derived, so the row is recorded
                ' as an error before any price is read.
                If article.idCodiceIVA Is Nothing Then
                    errors.Add(New CaltevexCom.clsErrore(x, code, ResourceStringResolver.GetString(358988943)))
                    Continue For
                End If
                ' Any exception while reading a cell's numeric value or converting VAT records one
                ' generic error for the row. The update is added only after both price blocks
                ' finish.
                Try
                    update = New CaltevexCom.clsAggiornamentoListino(article, x)
                    'Il listino
                    Dim grossPrice As Decimal = Decimal.MinValue
                    Dim netPrice As Decimal = Decimal.MinValue
                    Dim grossCost As Decimal = Decimal.MinValue
                    Dim netCost As Decimal = Decimal.MinValue

                    If Not SellingPriceLookup.EditValue Is Nothing Then
                        Dim sellingColumn = CInt(SellingPriceLookup.EditValue)
                        ' When the sheet holds VAT-inclusive prices the gross value is read and
                        ' the net one is derived with RemoveVat, otherwise the reverse with AddVat.
                        If SellingVatCheck.Checked Then
                            ' NumericValue is a Double; converting it to Decimal keeps the VAT
                            ' arithmetic in decimal.
                            grossPrice = New Decimal(sheetRow(sellingColumn).Value.NumericValue)
                            netPrice = PriceMath.RemoveVat(grossPrice, article.idCodiceIVA.Percentuale)
                        Else
                            netPrice = New Decimal(sheetRow(sellingColumn).Value.NumericValue)
                            grossPrice = PriceMath.AddVat(netPrice, article.idCodiceIVA.Percentuale)
                        End If
                        update.listinoIvatoNew = grossPrice
                        update.listinoNettoNew = netPrice
                    End If

                    ' Acquisition prices follow the same gross or net rule as selling prices,
                    ' driven by their own VAT checkbox.
                    If Not AcquisitionPriceLookup.EditValue Is Nothing Then
                        Dim acquisitionColumn = CInt(AcquisitionPriceLookup.EditValue)
                        If AcquisitionVatCheck.Checked Then
                            grossCost = New Decimal(sheetRow(acquisitionColumn).Value.NumericValue)
                            netCost = PriceMath.RemoveVat(grossCost, article.idCodiceIVA.Percentuale)
                        Else
                            netCost = New Decimal(sheetRow(acquisitionColumn).Value.NumericValue)
                            grossCost = PriceMath.AddVat(netCost, article.idCodiceIVA.Percentuale)
                        End If
                        update.listinoAcquistoIvatoNew = grossCost
                        update.listinoAcquistoNew = netCost
                    End If
                    updates.Add(update)
                Catch
                    errors.Add(New CaltevexCom.clsErrore(x, code, ResourceStringResolver.GetString(358989036)))
                End Try
            Next
            ' The wait form is closed before any modal dialog opens.
            Startup.GetMainForm().CloseWaitForm()
            ' Ambiguous rows are shown before the review so the user knows which rows were
            ' skipped. They stay in the errors list and appear again in the final error list.
            If ambiguousCount > 0 Then
                Using errorList As New ErrorListForm(errors)
                    errorList.ShowDialog(Me)
                End Using
            End If
            Using review As New UpdateReviewForm(updates)
                ' Cancelling the review exits at once: the Finally block still disposes the
                ' session, but there is no not-found export, error list or summary.
                If review.ShowDialog(ParentForm) = DialogResult.OK Then
                    errors.AddRange(review.GetErrors())
                    updatedCount = review.GetUpdatedCount()
                Else
                    Exit Sub
                End If
            End Using
            'Vedo se ci sono righe non trovate
            If notFound.Count > 0 Then
                ' The export goes to a random file name with the template extension inside a new
                ' temporary directory.
                Dim exportPath = Path.Combine(FileUtilities.CreateTempDirectory(), Path.ChangeExtension(Path.GetRandomFileName(), ABConstants.MODELLO_XLS_EXT))
                Using workbook = New Workbook
                    Dim sheet = workbook.Worksheets(0)
                    sheet.Name = ResourceStringResolver.GetString(358763586)
                    Dim header = sheet.Rows(0)
                    header.CopyFrom(Spreadsheet.ActiveWorksheet.Rows(0))
                    Dim targetRow = 1
                    For Each item In notFound
                        Dim copiedRow As Row
                        ' Each not-found row is copied whole from its original row index. If that
                        ' copy throws, cell values for columns 0 to 30 are copied one by one, and
                        ' any cell that fails is skipped.
                        Try
                            copiedRow = sheet.Rows(targetRow)
                            copiedRow.CopyFrom(Spreadsheet.ActiveWorksheet.Rows(item.riga))
                        Catch
                            For col = 0 To 30
                                Try
                                    Dim value = Spreadsheet.ActiveWorksheet.Rows(item.riga)(col).Value
                                    sheet(targetRow, col).Value = value
                                Catch

                                End Try
                            Next
                        End Try
                        targetRow = targetRow + 1
                    Next
                    workbook.SaveDocument(exportPath)
                End Using
                ' The viewer is modal, so the file is deleted only after it closes. A failed
                ' delete is ignored so the run still reaches the summary.
                Using viewer As New SpreadsheetDialog(exportPath)
                    viewer.ShowDialog(ParentForm)
                End Using
                Try
                    File.Delete(exportPath)
                Catch

                End Try
            End If
            If errors.Count > 0 Then
                Using errorList As New ErrorListForm(errors)
                    errorList.ShowDialog(Me)
                End Using
            End If
        Finally
            workSession.Dispose()
        End Try
        ' Built after the Finally block, so the counts shown are the review's updated count, the
        ' not-found rows and all errors gathered, including those from the review.
        summary = New System.Text.StringBuilder(ResourceStringResolver.GetString(358988998))
        summary.AppendLine()
        summary.AppendLine(ResourceStringResolver.GetString(358988836))
        summary.AppendLine(ResourceStringResolver.GetString(358988843) & CStr(updatedCount))
        summary.AppendLine(ResourceStringResolver.GetString(358988914) & CStr(notFound.Count))
        summary.AppendLine(ResourceStringResolver.GetString(358988887) & CStr(errors.Count))
        XtraMessageBox.Show(summary.ToString(), ResourceStringResolver.GetString(358953897), MessageBoxButtons.OK, MessageBoxIcon.Information, DefaultBoolean.True)
    End Sub
    ''' <summary>
    ''' Called when the view is activated. It clears the path, replaces the document with a blank
    ''' one and disables the lookups and run button until a file loads.
    ''' </summary>
    Public Sub onActivate() Implements IActivatable.onActivate
        FilePathEdit.EditValue = Nothing
        Spreadsheet.CreateNewDocument()
        SetEditorsEnabled(False)
    End Sub

    Private Sub ModeRadioGroup_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles ModeRadioGroup.SelectedIndexChanged
        If ModeRadioGroup.EditValue.ToString = ResourceStringResolver.GetString(358647565) Then
        End If
    End Sub
End Class
