' Shows article data in a pivot grid that loads only when the user asks for it. It filters by
' family or by search text, and the article picker can fill that search text. Load sets the
' numeric cell format and the initial visibility of the totals field. Radio groups move the code,
' sort and totals fields between the row and column areas. Check boxes switch subtotals on and
' off. The sort field is ordered by a hidden integer column, and a print preview is available.
Imports DevExpress.Data.Filtering
Imports DevExpress.XtraEditors
Imports DevExpress.XtraPivotGrid

Partial Public Class frmTaglieColoriGriglia
    Inherits MainForm

    Public Sub New()
        InitializeComponent()
    End Sub

    Private Sub frmTaglieColoriGriglia_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        FieldVisibleCheck.Checked = True
        FieldVisibleCheck.Checked = False
        Dim cincLast As Short = ArticleStock.GetQuantityDecimalsSetting()
        ' A negative decimal setting skips formatting and keeps the designer formats; with 2, each
        ' format string ends in "2". UnboundField gets only the format string, not the numeric
        ' type.
        If cincLast >= 0 Then
            ItemField.CellFormat.FormatType = DevExpress.Utils.FormatType.Numeric
            ItemField.CellFormat.FormatString = ResourceStringResolver.GetString(358681569) + CStr(cincLast)
            ColorField.CellFormat.FormatType = DevExpress.Utils.FormatType.Numeric
            ColorField.CellFormat.FormatString = ResourceStringResolver.GetString(358681569) + CStr(cincLast)
            SizeField.CellFormat.FormatType = DevExpress.Utils.FormatType.Numeric
            SizeField.CellFormat.FormatString = ResourceStringResolver.GetString(358681569) + CStr(cincLast)
            UnboundField.CellFormat.FormatString = ResourceStringResolver.GetString(358681569) + CStr(cincLast)

        End If
        FieldVisibleCheck.Checked = TagliaService.GetShowHierarchy() 'mostra gerarchia


    End Sub

    Private Sub FilterButton_Click(sender As Object, e As EventArgs) Handles FilterButton.Click
        ' A selected family takes precedence and any search text is ignored. With neither a family
        ' nor search text, a message is shown and nothing loads.
        If FamilyLookUp.EditValue Is Nothing Then
            If String.IsNullOrWhiteSpace(SearchTextEdit.Text) Then
                XtraMessageBox.Show(ResourceStringResolver.GetString(358951807))
                Return
            Else
                ' The search text is passed as a criteria parameter, not concatenated into the
                ' expression.
                ArticleCollection.Criteria = CriteriaOperator.Parse(ResourceStringResolver.GetString(358951755), SearchTextEdit.Text)
            End If
        Else
            ArticleCollection.Criteria = CriteriaOperator.Parse(ResourceStringResolver.GetString(358951587), FamilyLookUp.EditValue)
        End If

        ' The collection loads only after its criteria are set here, so each click reloads with
        ' the current filter.
        ArticleCollection.LoadingEnabled = True
        ArticleCollection.Load()
    End Sub

    Private Sub FieldVisibleCheck_CheckedChanged(sender As Object, e As EventArgs) Handles FieldVisibleCheck.CheckedChanged
        TotalsField.Visible = FieldVisibleCheck.Checked
        TotalsAreaRadio.Enabled = FieldVisibleCheck.Checked
    End Sub

    Private Sub CodeAreaRadio_EditValueChanged(sender As Object, e As EventArgs) Handles CodeAreaRadio.EditValueChanged
        ' Any value other than the resource string, including Nothing, puts the field in the
        ' column area; the next two handlers follow the same rule.
        CodeField.Area = If(CodeAreaRadio.EditValue = ResourceStringResolver.GetString(358647469), PivotArea.RowArea, PivotArea.ColumnArea)
    End Sub

    Private Sub SortAreaRadio_EditValueChanged(sender As Object, e As EventArgs) Handles SortAreaRadio.EditValueChanged
        SortField.Area = If(SortAreaRadio.EditValue = ResourceStringResolver.GetString(358647469), PivotArea.RowArea, PivotArea.ColumnArea)
    End Sub

    Private Sub TotalsAreaRadio_EditValueChanged(sender As Object, e As EventArgs) Handles TotalsAreaRadio.EditValueChanged
        TotalsField.Area = If(TotalsAreaRadio.EditValue = ResourceStringResolver.GetString(358647469), PivotArea.RowArea, PivotArea.ColumnArea)
    End Sub

    ''' <summary>
    ''' One handler serves three check boxes and tells them apart by control name.
    ''' </summary>
    Private Sub TotalsCheck_CheckedChanged(sender As Object, e As EventArgs) Handles TotalsCheck.CheckedChanged, SortTotalsCheck.CheckedChanged, CodeTotalsCheck.CheckedChanged
        Dim ch As CheckEdit
        ch = TryCast(sender, DevExpress.XtraEditors.CheckEdit)
        If ch IsNot Nothing Then
            Select Case ch.Name
                Case TotalsCheck.Name
                    TotalsField.Options.ShowTotals = ch.Checked
                Case CodeTotalsCheck.Name
                    CodeField.Options.ShowTotals = ch.Checked
                Case SortTotalsCheck.Name
                    SortField.Options.ShowTotals = ch.Checked
            End Select
        End If
    End Sub

    Private Sub CloseButton_Click(sender As Object, e As EventArgs) Handles CloseButton.Click
        Me.Close()
    End Sub

    Private Sub PrintPreviewButton_Click(sender As Object, e As EventArgs) Handles PrintPreviewButton.Click

        If PivotGrid.IsPrintingAvailable Then
            PivotGrid.ShowRibbonPrintPreview()
        End If
    End Sub

    Private Sub PivotGrid_CustomFieldSort(sender As Object, e As PivotGridCustomFieldSortEventArgs) Handles PivotGrid.CustomFieldSort
        ' Only the sort field gets this comparison; other fields keep default sorting.
        If e.Field.FieldName = SortField.FieldName Then
            Dim val1 As Object = e.GetListSourceColumnValue(e.ListSourceRowIndex1, ResourceStringResolver.GetString(358951893))
            Dim val2 As Object = e.GetListSourceColumnValue(e.ListSourceRowIndex2, ResourceStringResolver.GetString(358951893))
            ' Rows are ordered by the hidden column's integer values, not by displayed text, so 3
            ' sorts before 10.
            e.Result = Comparer(Of Integer).Default.Compare(CType(val1, Integer), CType(val2, Integer))
            e.Handled = True
        End If
    End Sub

    Private Sub PickArticleButton_Click(sender As Object, e As EventArgs) Handles PickArticleButton.Click
        Using f4 As New ArticleSelectionForm2
            Dim result As DialogResult
            ' Single selection, so SelectedGuid yields one article key.
            f4.EnableMultiSelect(False)
            result = f4.ShowDialog(Me)
            If (result = DialogResult.OK) Then 'se mi ritorna il valore
                Dim ag As CALTEVEX.COM.dati.articolo = Session.GetObjectByKey(Of CALTEVEX.COM.dati.articolo)(f4.SelectedGuid())
                ' An unknown key does nothing. A blank supplier code shows a message and leaves
                ' the search text unchanged. The user still has to press Filter to load.
                If ag IsNot Nothing Then
                    If String.IsNullOrWhiteSpace(ag.codiceFornitore) Then
                        XtraMessageBox.Show(ResourceStringResolver.GetString(358951568))
                        Return
                    End If
                    SearchTextEdit.Text = ag.codiceFornitore
                End If
            End If
        End Using
    End Sub
End Class
