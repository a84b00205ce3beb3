''' <summary>
''' Lets the user pick a report file of one type from a grid, or, when built without a type, shows a
''' spacer instead of the grid. The typed constructor chains to the plain one, swaps the grid and
''' spacer visibility, then loads report files into a data set whose filtered default view feeds the
''' grid. GetSelectedName reads the first selected row, and GetSpinValue and SetSpinValue pass an
''' integer through the spin editor.
''' </summary>
Friend NotInheritable Class ReportSelectDialog
    Friend Sub New()
        InitializeComponent()

        GridItem.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        SpacerItem.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
    End Sub

    Friend Sub New(ByVal D As ReportTypeResolver.eTIPI_REPORT)
        ' Me.New runs InitializeComponent first, so the layout items exist before their visibility
        ' is swapped.
        Me.New()

        Me.eTipo = D
        GridItem.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
        SpacerItem.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never

        Call CaricaDati()
    End Sub

    Public Function GetSpinValue() As Integer
        ' An empty editor value (Nothing) converts to 0.
        GetSpinValue = ValueEdit.EditValue
    End Function

    Public Sub SetSpinValue(ByVal N As Integer)
        ValueEdit.EditValue = N
    End Sub

    Private eDataSource As DataSet
    Private eTipo As ReportTypeResolver.eTIPI_REPORT

    ''' <summary>
    ''' Must run after eTipo is set, because the row filter reads it.
    ''' </summary>
    Private Sub CaricaDati()
        eDataSource = ReportDataBuilder.CreateDataSet()
        Call ReportDataBuilder.LoadReportFiles(eDataSource)

        ' VB concatenation turns the enum into its number, so the filter compares the report type
        ' column with that number.
        eDataSource.Tables(0).DefaultView.RowFilter = "[" & ResourceStringResolver.GetString(358710675) & "] = " & eTipo

        ReportGrid.DataSource = eDataSource.Tables(0).DefaultView
        ' ForceInitialize builds the grid columns now, so the lookups below can find them.
        ReportGrid.ForceInitialize()

        ' Hidden columns are also kept out of the customization form, so users cannot show them
        ' again.
        ReportView.Columns("idTipoEtichetta").Visible = False
        ReportView.Columns("idTipoEtichetta").OptionsColumn.ShowInCustomizationForm = False

        ReportView.Columns(ResourceStringResolver.GetString(358710718)).Visible = False
        ReportView.Columns(ResourceStringResolver.GetString(358710718)).OptionsColumn.ShowInCustomizationForm = False

        ReportView.Columns(ResourceStringResolver.GetString(358710675)).Visible = False
        ReportView.Columns(ResourceStringResolver.GetString(358710675)).OptionsColumn.ShowInCustomizationForm = False
    End Sub

    Friend Function GetSelectedName() As String
        Dim selectedRows As Integer() = ReportView.GetSelectedRows()
        If selectedRows Is Nothing OrElse selectedRows.Length = 0 Then
            Return String.Empty
        End If

        ' Only the first selected row is used.
        Dim dr As DataRow = ReportView.GetDataRow(selectedRows(0))

        If dr Is Nothing Then
            Return String.Empty
        End If

        ' The layout file column stays hidden in the grid but is the returned name; concatenating
        ' with an empty string turns a DBNull (built-in layout) into an empty string.
        Return dr(ResourceStringResolver.GetString(358710718)) & String.Empty
    End Function

End Class
