''' <summary>
''' Shows a collection of document headers in a grid bound at construction, formats the discount
''' column numerically, and offers print preview and an OK result.
''' </summary>
Public NotInheritable Class DocumentListForm
    Inherits MainForm

    Public Sub New(ByVal documentList As DevExpress.Xpo.XPCollection(Of CALTEVEX.COM.dati.docTes))
        ' La chiamata è richiesta da Progettazione Windows Form
        InitializeComponent()
        ' Aggiungere il codice di inizializzazione dopo la chiamata a InitializeComponent
        GridControl.DataSource = documentList
        DiscountColumn.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Dim precision As Short = ArticleStock.GetQuantityDecimalsSetting()
        ' A negative setting leaves the format string unset; otherwise the setting's digits are
        ' appended to the resolved resource prefix, so 2 appends "2".
        If precision >= 0 Then DiscountColumn.DisplayFormat.FormatString = ResourceStringResolver.GetString(358681569) & precision
    End Sub

    Private Sub PrintButton_Click(sender As Object, e As EventArgs) _
Handles PrintButton.Click
        ' When the grid reports that printing is unavailable, the click does nothing.
        If GridControl.IsPrintingAvailable Then
            GridControl.ShowRibbonPrintPreview()
        End If
    End Sub

    Private Sub MasterView_MasterRowGetRelationDisplayCaption(sender As Object, e As DevExpress.XtraGrid.Views.Grid.MasterRowGetRelationNameEventArgs) _
Handles MasterView.MasterRowGetRelationDisplayCaption
        ' Every detail relation gets the same resolved caption.
        e.RelationName = ResourceStringResolver.GetString(358758850)
    End Sub

    Private Sub OkButton_Click(sender As Object, e As EventArgs) _
Handles OkButton.Click
        ' When the form was opened with ShowDialog, setting DialogResult closes it.
        DialogResult = DialogResult.OK
    End Sub

End Class
