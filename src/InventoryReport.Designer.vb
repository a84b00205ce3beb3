<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class InventoryReport
    Inherits DevExpress.XtraReports.UI.XtraReport

    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Requerido por el Diseñador de informes
    Private components As System.ComponentModel.IContainer

    'NOTA: el Diseñador de informes necesita el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Informes.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.DetailBand = New DevExpress.XtraReports.UI.DetailBand()
        Me.TopMarginBand = New DevExpress.XtraReports.UI.TopMarginBand()
        Me.BottomMarginBand = New DevExpress.XtraReports.UI.BottomMarginBand()
        Me.Session = New DevExpress.Xpo.Session(Me.components)
        Me.InventoryCollection = New DevExpress.Xpo.XPCollection(Me.components)
        Me.PageHeaderBand = New DevExpress.XtraReports.UI.PageHeaderBand()
        Me.HeaderTable = New DevExpress.XtraReports.UI.XRTable()
        Me.HeaderRow = New DevExpress.XtraReports.UI.XRTableRow()
        Me.HeaderCell1 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.HeaderCell2 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.HeaderCell3 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.HeaderCell4 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.HeaderCell5 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.DetailTable = New DevExpress.XtraReports.UI.XRTable()
        Me.DetailRow = New DevExpress.XtraReports.UI.XRTableRow()
        Me.DetailCell1 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.DetailCell2 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.DetailCell3 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.DetailCell4 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.DetailCell5 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.PersonCollection = New DevExpress.Xpo.XPCollection(Me.components)
        Me.PhotoBox = New DevExpress.XtraReports.UI.XRPictureBox()
        Me.TitleLabel = New DevExpress.XtraReports.UI.XRLabel()
        Me.PageFooterBand = New DevExpress.XtraReports.UI.PageFooterBand()
        Me.PageDateInfo = New DevExpress.XtraReports.UI.XRPageInfo()
        Me.PageNumberInfo = New DevExpress.XtraReports.UI.XRPageInfo()
        CType(Me.Session, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.InventoryCollection, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.HeaderTable, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DetailTable, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PersonCollection, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me, System.ComponentModel.ISupportInitialize).BeginInit()
        '
        'DetailBand
        '
        Me.DetailBand.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.DetailTable})
        Me.DetailBand.Dpi = 254.0!
        Me.DetailBand.HeightF = 57.02084!
        Me.DetailBand.Name = ResourceStringResolver.GetString(358969715)
        Me.DetailBand.Padding = New DevExpress.XtraPrinting.PaddingInfo(0, 0, 0, 0, 254.0!)
        Me.DetailBand.SortFields.AddRange(New DevExpress.XtraReports.UI.GroupField() {New DevExpress.XtraReports.UI.GroupField(ResourceStringResolver.GetString(358619109), DevExpress.XtraReports.UI.XRColumnSortOrder.Ascending)})
        Me.DetailBand.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'TopMarginBand
        '
        Me.TopMarginBand.Dpi = 254.0!
        Me.TopMarginBand.HeightF = 73.53738!
        Me.TopMarginBand.Name = ResourceStringResolver.GetString(358969508)
        Me.TopMarginBand.Padding = New DevExpress.XtraPrinting.PaddingInfo(0, 0, 0, 0, 254.0!)
        Me.TopMarginBand.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'BottomMarginBand
        '
        Me.BottomMarginBand.Dpi = 254.0!
        Me.BottomMarginBand.HeightF = 74.0!
        Me.BottomMarginBand.Name = ResourceStringResolver.GetString(358969492)
        Me.BottomMarginBand.Padding = New DevExpress.XtraPrinting.PaddingInfo(0, 0, 0, 0, 254.0!)
        Me.BottomMarginBand.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'Session
        '
        Me.Session.IsObjectModifiedOnNonPersistentPropertyChange = Nothing
        Me.Session.TrackPropertiesModifications = False
        '
        'InventoryCollection
        '
        Me.InventoryCollection.ObjectType = GetType(CALTEVEX.COM.dati.inventario)
        Me.InventoryCollection.Session = Me.Session
        '
        'PageHeaderBand
        '
        Me.PageHeaderBand.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.TitleLabel, Me.PhotoBox, Me.HeaderTable})
        Me.PageHeaderBand.Dpi = 254.0!
        Me.PageHeaderBand.HeightF = 253.4126!
        Me.PageHeaderBand.Name = ResourceStringResolver.GetString(358972573)
        '
        'HeaderTable
        '
        Me.HeaderTable.Borders = CType(((DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Right) _
                    Or DevExpress.XtraPrinting.BorderSide.Bottom), DevExpress.XtraPrinting.BorderSide)
        Me.HeaderTable.Dpi = 254.0!
        Me.HeaderTable.LocationFloat = New DevExpress.Utils.PointFloat(0.0!, 196.3918!)
        Me.HeaderTable.Name = ResourceStringResolver.GetString(358972993)
        Me.HeaderTable.Rows.AddRange(New DevExpress.XtraReports.UI.XRTableRow() {Me.HeaderRow})
        Me.HeaderTable.SizeF = New System.Drawing.SizeF(1897.063!, 57.02084!)
        Me.HeaderTable.StylePriority.UseBorders = False
        '
        'HeaderRow
        '
        Me.HeaderRow.Cells.AddRange(New DevExpress.XtraReports.UI.XRTableCell() {Me.HeaderCell1, Me.HeaderCell2, Me.HeaderCell3, Me.HeaderCell4, Me.HeaderCell5})
        Me.HeaderRow.Dpi = 254.0!
        Me.HeaderRow.Name = ResourceStringResolver.GetString(358972848)
        Me.HeaderRow.Weight = 1.0R
        '
        'HeaderCell1
        '
        Me.HeaderCell1.Dpi = 254.0!
        Me.HeaderCell1.Name = ResourceStringResolver.GetString(358972846)
        Me.HeaderCell1.Padding = New DevExpress.XtraPrinting.PaddingInfo(15, 0, 0, 0, 254.0!)
        Me.HeaderCell1.StylePriority.UsePadding = False
        Me.HeaderCell1.Text = ResourceStringResolver.GetString(358619109)
        Me.HeaderCell1.Weight = 0.35146440297293513R
        '
        'HeaderCell2
        '
        Me.HeaderCell2.Dpi = 254.0!
        Me.HeaderCell2.Name = ResourceStringResolver.GetString(358972829)
        Me.HeaderCell2.Padding = New DevExpress.XtraPrinting.PaddingInfo(15, 0, 0, 0, 254.0!)
        Me.HeaderCell2.StylePriority.UsePadding = False
        Me.HeaderCell2.Text = ResourceStringResolver.GetString(358682754)
        Me.HeaderCell2.Weight = 1.0920505148533506R
        '
        'HeaderCell3
        '
        Me.HeaderCell3.Dpi = 254.0!
        Me.HeaderCell3.Name = ResourceStringResolver.GetString(358972902)
        Me.HeaderCell3.Padding = New DevExpress.XtraPrinting.PaddingInfo(15, 0, 0, 0, 254.0!)
        Me.HeaderCell3.StylePriority.UsePadding = False
        Me.HeaderCell3.Text = ResourceStringResolver.GetString(358980336)
        Me.HeaderCell3.Weight = 0.49790757979544864R
        '
        'HeaderCell4
        '
        Me.HeaderCell4.Dpi = 254.0!
        Me.HeaderCell4.Name = ResourceStringResolver.GetString(358972721)
        Me.HeaderCell4.Padding = New DevExpress.XtraPrinting.PaddingInfo(15, 0, 0, 0, 254.0!)
        Me.HeaderCell4.StylePriority.UsePadding = False
        Me.HeaderCell4.Text = ResourceStringResolver.GetString(358691673)
        Me.HeaderCell4.Weight = 0.52928875118913288R
        '
        'HeaderCell5
        '
        Me.HeaderCell5.Dpi = 254.0!
        Me.HeaderCell5.Name = ResourceStringResolver.GetString(358972650)
        Me.HeaderCell5.Padding = New DevExpress.XtraPrinting.PaddingInfo(15, 0, 0, 0, 254.0!)
        Me.HeaderCell5.StylePriority.UsePadding = False
        Me.HeaderCell5.Text = ResourceStringResolver.GetString(358980323)
        Me.HeaderCell5.Weight = 0.52928875118913288R
        '
        'DetailTable
        '
        Me.DetailTable.Borders = CType(((DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Right) _
                    Or DevExpress.XtraPrinting.BorderSide.Bottom), DevExpress.XtraPrinting.BorderSide)
        Me.DetailTable.Dpi = 254.0!
        Me.DetailTable.LocationFloat = New DevExpress.Utils.PointFloat(0.0!, 0.0!)
        Me.DetailTable.Name = ResourceStringResolver.GetString(358965560)
        Me.DetailTable.Rows.AddRange(New DevExpress.XtraReports.UI.XRTableRow() {Me.DetailRow})
        Me.DetailTable.SizeF = New System.Drawing.SizeF(1897.063!, 57.02084!)
        Me.DetailTable.StylePriority.UseBorders = False
        '
        'DetailRow
        '
        Me.DetailRow.Cells.AddRange(New DevExpress.XtraReports.UI.XRTableCell() {Me.DetailCell1, Me.DetailCell2, Me.DetailCell3, Me.DetailCell4, Me.DetailCell5})
        Me.DetailRow.Dpi = 254.0!
        Me.DetailRow.Name = ResourceStringResolver.GetString(358972808)
        Me.DetailRow.Weight = 1.0R
        '
        'DetailCell1
        '
        Me.DetailCell1.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding(ResourceStringResolver.GetString(358912053), Nothing, ResourceStringResolver.GetString(358619109))})
        Me.DetailCell1.Dpi = 254.0!
        Me.DetailCell1.Name = ResourceStringResolver.GetString(358972617)
        Me.DetailCell1.Padding = New DevExpress.XtraPrinting.PaddingInfo(15, 0, 0, 0, 254.0!)
        Me.DetailCell1.StylePriority.UsePadding = False
        Me.DetailCell1.Text = ResourceStringResolver.GetString(358619109)
        Me.DetailCell1.Weight = 0.35146440297293513R
        '
        'DetailCell2
        '
        Me.DetailCell2.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding(ResourceStringResolver.GetString(358912053), Nothing, ResourceStringResolver.GetString(358618943))})
        Me.DetailCell2.Dpi = 254.0!
        Me.DetailCell2.Name = ResourceStringResolver.GetString(358972537)
        Me.DetailCell2.Padding = New DevExpress.XtraPrinting.PaddingInfo(15, 0, 0, 0, 254.0!)
        Me.DetailCell2.StylePriority.UsePadding = False
        Me.DetailCell2.Text = ResourceStringResolver.GetString(358682754)
        Me.DetailCell2.Weight = 1.0920505148533506R
        '
        'DetailCell3
        '
        Me.DetailCell3.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding(ResourceStringResolver.GetString(358912053), Nothing, ResourceStringResolver.GetString(358806391), ResourceStringResolver.GetString(358969475))})
        Me.DetailCell3.Dpi = 254.0!
        Me.DetailCell3.Name = ResourceStringResolver.GetString(358972343)
        Me.DetailCell3.Padding = New DevExpress.XtraPrinting.PaddingInfo(15, 0, 0, 0, 254.0!)
        Me.DetailCell3.StylePriority.UsePadding = False
        Me.DetailCell3.Text = ResourceStringResolver.GetString(358980336)
        Me.DetailCell3.Weight = 0.49790757979544864R
        '
        'DetailCell4
        '
        Me.DetailCell4.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding(ResourceStringResolver.GetString(358912053), Nothing, ResourceStringResolver.GetString(358661380))})
        Me.DetailCell4.Dpi = 254.0!
        Me.DetailCell4.Name = ResourceStringResolver.GetString(358972109)
        Me.DetailCell4.Padding = New DevExpress.XtraPrinting.PaddingInfo(15, 0, 0, 0, 254.0!)
        Me.DetailCell4.StylePriority.UsePadding = False
        Me.DetailCell4.Text = ResourceStringResolver.GetString(358691673)
        Me.DetailCell4.Weight = 0.52928875118913288R
        '
        'DetailCell5
        '
        Me.DetailCell5.Borders = CType((DevExpress.XtraPrinting.BorderSide.Right Or DevExpress.XtraPrinting.BorderSide.Bottom), DevExpress.XtraPrinting.BorderSide)
        Me.DetailCell5.Dpi = 254.0!
        Me.DetailCell5.Name = ResourceStringResolver.GetString(358971924)
        Me.DetailCell5.StylePriority.UseBorders = False
        Me.DetailCell5.Weight = 0.52928875118913288R
        '
        'PersonCollection
        '
        Me.PersonCollection.ObjectType = GetType(Company)
        Me.PersonCollection.Session = Me.Session
        '
        'PhotoBox
        '
        Me.PhotoBox.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding(ResourceStringResolver.GetString(358973414), Me.PersonCollection, ResourceStringResolver.GetString(358839778))})
        Me.PhotoBox.Dpi = 254.0!
        Me.PhotoBox.LocationFloat = New DevExpress.Utils.PointFloat(0.0!, 0.0!)
        Me.PhotoBox.Name = ResourceStringResolver.GetString(358973418)
        Me.PhotoBox.SizeF = New System.Drawing.SizeF(433.2075!, 144.3414!)
        Me.PhotoBox.Sizing = DevExpress.XtraPrinting.ImageSizeMode.ZoomImage
        '
        'TitleLabel
        '
        Me.TitleLabel.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding(ResourceStringResolver.GetString(358912053), Me.PersonCollection, ResourceStringResolver.GetString(358618943))})
        Me.TitleLabel.Dpi = 254.0!
        Me.TitleLabel.LocationFloat = New DevExpress.Utils.PointFloat(433.2075!, 0.0!)
        Me.TitleLabel.Name = ResourceStringResolver.GetString(358969525)
        Me.TitleLabel.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 96.0!)
        Me.TitleLabel.SizeF = New System.Drawing.SizeF(953.6458!, 58.42!)
        Me.TitleLabel.Text = ResourceStringResolver.GetString(358969525)
        '
        'PageFooterBand
        '
        Me.PageFooterBand.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.PageNumberInfo, Me.PageDateInfo})
        Me.PageFooterBand.Dpi = 254.0!
        Me.PageFooterBand.HeightF = 62.51807!
        Me.PageFooterBand.Name = ResourceStringResolver.GetString(358971399)
        '
        'PageDateInfo
        '
        Me.PageDateInfo.Dpi = 254.0!
        Me.PageDateInfo.LocationFloat = New DevExpress.Utils.PointFloat(1647.0!, 0.0!)
        Me.PageDateInfo.Name = ResourceStringResolver.GetString(358969578)
        Me.PageDateInfo.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 96.0!)
        Me.PageDateInfo.SizeF = New System.Drawing.SizeF(254.0!, 58.42!)
        Me.PageDateInfo.StylePriority.UseTextAlignment = False
        Me.PageDateInfo.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        '
        'PageNumberInfo
        '
        Me.PageNumberInfo.Dpi = 254.0!
        Me.PageNumberInfo.LocationFloat = New DevExpress.Utils.PointFloat(0.0!, 0.0!)
        Me.PageNumberInfo.Name = ResourceStringResolver.GetString(358969596)
        Me.PageNumberInfo.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 96.0!)
        Me.PageNumberInfo.PageInfo = DevExpress.XtraPrinting.PageInfo.DateTime
        Me.PageNumberInfo.SizeF = New System.Drawing.SizeF(492.125!, 58.42!)
        Me.PageNumberInfo.StylePriority.UseTextAlignment = False
        Me.PageNumberInfo.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'InventoryReport
        '
        Me.Bands.AddRange(New DevExpress.XtraReports.UI.Band() {Me.DetailBand, Me.TopMarginBand, Me.BottomMarginBand, Me.PageHeaderBand, Me.PageFooterBand})
        Me.DataSource = Me.InventoryCollection
        Me.Dpi = 254.0!
        Me.Font = New System.Drawing.Font(ResourceStringResolver.GetString(358615222), 9.75!)
        Me.Margins = New System.Drawing.Printing.Margins(101, 98, 74, 74)
        Me.PageHeight = 2970
        Me.PageWidth = 2100
        Me.PaperKind = System.Drawing.Printing.PaperKind.A4
        Me.ReportUnit = DevExpress.XtraReports.UI.ReportUnit.TenthsOfAMillimeter
        Me.ScriptLanguage = DevExpress.XtraReports.ScriptLanguage.VisualBasic
        Me.Version = ResourceStringResolver.GetString(358969420)
        CType(Me.Session, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.InventoryCollection, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.HeaderTable, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DetailTable, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PersonCollection, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me, System.ComponentModel.ISupportInitialize).EndInit()

    End Sub
    Friend WithEvents DetailBand As DevExpress.XtraReports.UI.DetailBand
    Friend WithEvents TopMarginBand As DevExpress.XtraReports.UI.TopMarginBand
    Friend WithEvents BottomMarginBand As DevExpress.XtraReports.UI.BottomMarginBand
    Friend WithEvents DetailTable As DevExpress.XtraReports.UI.XRTable
    Friend WithEvents DetailRow As DevExpress.XtraReports.UI.XRTableRow
    Friend WithEvents DetailCell1 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents DetailCell2 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents DetailCell3 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents DetailCell4 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents DetailCell5 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents Session As DevExpress.Xpo.Session
    Friend WithEvents InventoryCollection As DevExpress.Xpo.XPCollection
    Friend WithEvents PageHeaderBand As DevExpress.XtraReports.UI.PageHeaderBand
    Friend WithEvents HeaderTable As DevExpress.XtraReports.UI.XRTable
    Friend WithEvents HeaderRow As DevExpress.XtraReports.UI.XRTableRow
    Friend WithEvents HeaderCell1 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents HeaderCell2 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents HeaderCell3 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents HeaderCell4 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents HeaderCell5 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents TitleLabel As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents PersonCollection As DevExpress.Xpo.XPCollection
    Friend WithEvents PhotoBox As DevExpress.XtraReports.UI.XRPictureBox
    Friend WithEvents PageFooterBand As DevExpress.XtraReports.UI.PageFooterBand
    Friend WithEvents PageNumberInfo As DevExpress.XtraReports.UI.XRPageInfo
    Friend WithEvents PageDateInfo As DevExpress.XtraReports.UI.XRPageInfo
End Class
