''' <summary>
''' Units are tenths of a millimetre at 254 dpi on A4 (2100 x 2970). Margins of 90 and 103 leave
''' 2100 - 90 - 103 = 1907 usable, so the last column, ending at 1648.46 + 254 = 1902.46, still
''' fits.
''' </summary>
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Public NotInheritable Class LottoReport
    Inherits DevExpress.XtraReports.UI.XtraReport

    ''' <summary>
    ''' InitializeComponent builds every band and label and sets LottoCollection as the report's
    ''' DataSource, so the report has no layout or data until it has run.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'XtraReport overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Only on explicit disposal. The container holds the Session and both XPCollections, so
        ' they are released with the report.
        If disposing AndAlso (components IsNot Nothing) Then
            components.Dispose()
        End If
        ' Called whether or not disposing is True, so the base report always runs its own cleanup,
        ' even when the container is Nothing.
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Report Designer
    Private components As System.ComponentModel.IContainer

    ' NOTE: The following procedure is required by the Report Designer
    ' It can be modified using the Report Designer.  
    ' Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.DetailBand = New DevExpress.XtraReports.UI.DetailBand()
        Me.DetailIdLabel = New DevExpress.XtraReports.UI.XRLabel()
        Me.NegativeFormattingRule = New DevExpress.XtraReports.UI.FormattingRule()
        Me.DetailQuantityLabel = New DevExpress.XtraReports.UI.XRLabel()
        Me.DetailDateLabel = New DevExpress.XtraReports.UI.XRLabel()
        Me.DetailAmountLabel = New DevExpress.XtraReports.UI.XRLabel()
        Me.DetailCaptionLabel = New DevExpress.XtraReports.UI.XRLabel()
        Me.TopMarginBand = New DevExpress.XtraReports.UI.TopMarginBand()
        Me.BottomMarginBand = New DevExpress.XtraReports.UI.BottomMarginBand()
        Me.Session = New DevExpress.Xpo.Session(Me.components)
        Me.LottoCollection = New DevExpress.Xpo.XPCollection(Me.components)
        Me.ReportHeaderBand = New DevExpress.XtraReports.UI.ReportHeaderBand()
        Me.HeaderLabel = New DevExpress.XtraReports.UI.XRLabel()
        Me.AziCollection = New DevExpress.Xpo.XPCollection(Me.components)
        Me.LogoPictureBox = New DevExpress.XtraReports.UI.XRPictureBox()
        Me.TitleLabel = New DevExpress.XtraReports.UI.XRLabel()
        Me.PageHeaderBand = New DevExpress.XtraReports.UI.PageHeaderBand()
        Me.HeaderAmountLabel = New DevExpress.XtraReports.UI.XRLabel()
        Me.HeaderQuantityLabel = New DevExpress.XtraReports.UI.XRLabel()
        Me.HeaderCodeLabel = New DevExpress.XtraReports.UI.XRLabel()
        Me.HeaderNoteLabel = New DevExpress.XtraReports.UI.XRLabel()
        Me.PageFooterBand = New DevExpress.XtraReports.UI.PageFooterBand()
        Me.PageDateInfo = New DevExpress.XtraReports.UI.XRPageInfo()
        Me.PageNumberInfo = New DevExpress.XtraReports.UI.XRPageInfo()
        Me.LottoCalculatedField = New DevExpress.XtraReports.UI.CalculatedField()
        Me.DetailLabelRow2 = New DevExpress.XtraReports.UI.XRLabel()
        Me.DetailLabelRow3 = New DevExpress.XtraReports.UI.XRLabel()
        CType(Me.Session, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LottoCollection, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.AziCollection, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me, System.ComponentModel.ISupportInitialize).BeginInit()
        '
        'DetailBand
        '
        Me.DetailBand.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.DetailIdLabel, Me.DetailQuantityLabel, Me.DetailDateLabel, Me.DetailAmountLabel, Me.DetailCaptionLabel})
        Me.DetailBand.Dpi = 254.0!
        Me.DetailBand.HeightF = 66.29166!
        Me.DetailBand.Name = "DetailBand"
        Me.DetailBand.Padding = New DevExpress.XtraPrinting.PaddingInfo(0, 0, 0, 0, 254.0!)
        Me.DetailBand.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'DetailIdLabel
        '
        Me.DetailIdLabel.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "DOCUMENTI.NUM_DOC")})
        Me.DetailIdLabel.Dpi = 254.0!
        Me.DetailIdLabel.FormattingRules.Add(Me.NegativeFormattingRule)
        Me.DetailIdLabel.LocationFloat = New DevExpress.Utils.PointFloat(777.875!, 0.0!)
        Me.DetailIdLabel.Name = "XRLabel1"
        Me.DetailIdLabel.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.DetailIdLabel.SizeF = New System.Drawing.SizeF(870.5852!, 58.42!)
        Me.DetailIdLabel.Text = "XRLabel1"
        '
        'NegativeFormattingRule
        '
        Me.NegativeFormattingRule.Condition = "[Num_Doc] <> '0' and [Cod_doc_mag] = 'NC' "
        Me.NegativeFormattingRule.Formatting.ForeColor = System.Drawing.Color.IndianRed
        Me.NegativeFormattingRule.Name = "FormattingRule1"
        '
        'DetailQuantityLabel
        '
        Me.DetailQuantityLabel.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "DOCUMENTI.COD_PROT")})
        Me.DetailQuantityLabel.Dpi = 254.0!
        Me.DetailQuantityLabel.FormattingRules.Add(Me.NegativeFormattingRule)
        Me.DetailQuantityLabel.LocationFloat = New DevExpress.Utils.PointFloat(523.875!, 0.0!)
        Me.DetailQuantityLabel.Name = "XRLabel2"
        Me.DetailQuantityLabel.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.DetailQuantityLabel.SizeF = New System.Drawing.SizeF(254.0!, 58.42!)
        Me.DetailQuantityLabel.Text = "XRLabel2"
        '
        'DetailDateLabel
        '
        Me.DetailDateLabel.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "DOCUMENTI.DATA_DOC", "{0:dd/MM/yy}")})
        Me.DetailDateLabel.Dpi = 254.0!
        Me.DetailDateLabel.FormattingRules.Add(Me.NegativeFormattingRule)
        Me.DetailDateLabel.LocationFloat = New DevExpress.Utils.PointFloat(254.0!, 0.0!)
        Me.DetailDateLabel.Name = "XRLabel3"
        Me.DetailDateLabel.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.DetailDateLabel.SizeF = New System.Drawing.SizeF(269.875!, 58.42!)
        Me.DetailDateLabel.Text = "XRLabel3"
        '
        'DetailAmountLabel
        '
        Me.DetailAmountLabel.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "DOCUMENTI.TIPO_DOCUMENTO")})
        Me.DetailAmountLabel.Dpi = 254.0!
        Me.DetailAmountLabel.FormattingRules.Add(Me.NegativeFormattingRule)
        Me.DetailAmountLabel.LocationFloat = New DevExpress.Utils.PointFloat(1648.46!, 0.0!)
        Me.DetailAmountLabel.Name = "XRLabel4"
        Me.DetailAmountLabel.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.DetailAmountLabel.SizeF = New System.Drawing.SizeF(254.0!, 58.42!)
        Me.DetailAmountLabel.Text = "XRLabel4"
        '
        'DetailCaptionLabel
        '
        Me.DetailCaptionLabel.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "DOCUMENTI.Id_Documento")})
        Me.DetailCaptionLabel.Dpi = 254.0!
        Me.DetailCaptionLabel.FormattingRules.Add(Me.NegativeFormattingRule)
        Me.DetailCaptionLabel.LocationFloat = New DevExpress.Utils.PointFloat(0.0!, 0.0!)
        Me.DetailCaptionLabel.Name = "XRLabel7"
        Me.DetailCaptionLabel.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.DetailCaptionLabel.SizeF = New System.Drawing.SizeF(254.0!, 58.42!)
        Me.DetailCaptionLabel.Text = "XRLabel7"
        '
        'TopMarginBand
        '
        Me.TopMarginBand.Dpi = 254.0!
        Me.TopMarginBand.HeightF = 63.10419!
        Me.TopMarginBand.Name = "TopMarginBand"
        Me.TopMarginBand.Padding = New DevExpress.XtraPrinting.PaddingInfo(0, 0, 0, 0, 254.0!)
        Me.TopMarginBand.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'BottomMarginBand
        '
        Me.BottomMarginBand.Dpi = 254.0!
        Me.BottomMarginBand.HeightF = 85.0!
        Me.BottomMarginBand.Name = "BottomMarginBand"
        Me.BottomMarginBand.Padding = New DevExpress.XtraPrinting.PaddingInfo(0, 0, 0, 0, 254.0!)
        Me.BottomMarginBand.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'Session
        '
        Me.Session.AutoCreateOption = DevExpress.Xpo.DB.AutoCreateOption.None
        Me.Session.IsObjectModifiedOnNonPersistentPropertyChange = Nothing
        Me.Session.TrackPropertiesModifications = False
        '
        'LottoCollection
        '
        Me.LottoCollection.ObjectType = GetType(CALTEVEX.COM.dati.lotto)
        Me.LottoCollection.Session = Me.Session
        '
        'ReportHeaderBand
        '
        Me.ReportHeaderBand.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.DetailLabelRow3, Me.DetailLabelRow2, Me.HeaderLabel, Me.LogoPictureBox, Me.TitleLabel})
        Me.ReportHeaderBand.Dpi = 254.0!
        Me.ReportHeaderBand.HeightF = 277.8125!
        Me.ReportHeaderBand.Name = "ReportHeader"
        '
        'HeaderLabel
        '
        Me.HeaderLabel.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Me.AziCollection, "azi.DESCRIZIONE")})
        Me.HeaderLabel.Dpi = 254.0!
        Me.HeaderLabel.LocationFloat = New DevExpress.Utils.PointFloat(590.0208!, 0.0!)
        Me.HeaderLabel.Name = "XRLabel8"
        Me.HeaderLabel.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.HeaderLabel.SizeF = New System.Drawing.SizeF(1312.439!, 58.42!)
        Me.HeaderLabel.Text = "XRLabel8"
        '
        'AziCollection
        '
        Me.AziCollection.ObjectType = GetType(Company)
        Me.AziCollection.Session = Me.Session
        '
        'LogoPictureBox
        '
        Me.LogoPictureBox.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("ImageUrl", Me.AziCollection, "azi.LogoAziendale")})
        Me.LogoPictureBox.Dpi = 254.0!
        Me.LogoPictureBox.LocationFloat = New DevExpress.Utils.PointFloat(0.0!, 0.0!)
        Me.LogoPictureBox.Name = "XRPictureBox1"
        Me.LogoPictureBox.SizeF = New System.Drawing.SizeF(550.3333!, 161.3958!)
        Me.LogoPictureBox.Sizing = DevExpress.XtraPrinting.ImageSizeMode.ZoomImage
        '
        'TitleLabel
        '
        Me.TitleLabel.Dpi = 254.0!
        Me.TitleLabel.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TitleLabel.LocationFloat = New DevExpress.Utils.PointFloat(2.645833!, 203.7292!)
        Me.TitleLabel.Name = "XRLabel9"
        Me.TitleLabel.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.TitleLabel.SizeF = New System.Drawing.SizeF(1897.168!, 74.08333!)
        Me.TitleLabel.StylePriority.UseFont = False
        Me.TitleLabel.Text = "XRLabel9"
        '
        'PageHeaderBand
        '
        Me.PageHeaderBand.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.HeaderAmountLabel, Me.HeaderQuantityLabel, Me.HeaderCodeLabel, Me.HeaderNoteLabel})
        Me.PageHeaderBand.Dpi = 254.0!
        Me.PageHeaderBand.HeightF = 63.5!
        Me.PageHeaderBand.Name = "PageHeader"
        '
        'HeaderAmountLabel
        '
        Me.HeaderAmountLabel.Dpi = 254.0!
        Me.HeaderAmountLabel.LocationFloat = New DevExpress.Utils.PointFloat(1653.0!, 0.0!)
        Me.HeaderAmountLabel.Name = "XRLabel10"
        Me.HeaderAmountLabel.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.HeaderAmountLabel.SizeF = New System.Drawing.SizeF(254.0!, 58.42!)
        Me.HeaderAmountLabel.Text = "Prezzo Un."
        '
        'HeaderQuantityLabel
        '
        Me.HeaderQuantityLabel.Dpi = 254.0!
        Me.HeaderQuantityLabel.LocationFloat = New DevExpress.Utils.PointFloat(523.875!, 0.0!)
        Me.HeaderQuantityLabel.Name = "XRLabel11"
        Me.HeaderQuantityLabel.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.HeaderQuantityLabel.SizeF = New System.Drawing.SizeF(1124.585!, 58.42001!)
        Me.HeaderQuantityLabel.Text = "Articolo / Descrizione"
        '
        'HeaderCodeLabel
        '
        Me.HeaderCodeLabel.Dpi = 254.0!
        Me.HeaderCodeLabel.LocationFloat = New DevExpress.Utils.PointFloat(254.0!, 0.0!)
        Me.HeaderCodeLabel.Name = "XRLabel12"
        Me.HeaderCodeLabel.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.HeaderCodeLabel.SizeF = New System.Drawing.SizeF(254.0!, 58.42!)
        Me.HeaderCodeLabel.Text = "Cod. LOTTO"
        '
        'HeaderNoteLabel
        '
        Me.HeaderNoteLabel.Dpi = 254.0!
        Me.HeaderNoteLabel.LocationFloat = New DevExpress.Utils.PointFloat(2.645833!, 0.2116311!)
        Me.HeaderNoteLabel.Name = "XRLabel13"
        Me.HeaderNoteLabel.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.HeaderNoteLabel.SizeF = New System.Drawing.SizeF(246.0625!, 58.20833!)
        Me.HeaderNoteLabel.Text = "Codice"
        '
        'PageFooterBand
        '
        Me.PageFooterBand.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.PageDateInfo, Me.PageNumberInfo})
        Me.PageFooterBand.Dpi = 254.0!
        Me.PageFooterBand.HeightF = 74.08334!
        Me.PageFooterBand.Name = "PageFooter"
        '
        'PageDateInfo
        '
        Me.PageDateInfo.Dpi = 254.0!
        Me.PageDateInfo.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PageDateInfo.Format = "{0:dd/MM/yy}"
        Me.PageDateInfo.LocationFloat = New DevExpress.Utils.PointFloat(2.645833!, 0.0!)
        Me.PageDateInfo.Name = "XRPageInfo1"
        Me.PageDateInfo.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.PageDateInfo.PageInfo = DevExpress.XtraPrinting.PageInfo.DateTime
        Me.PageDateInfo.SizeF = New System.Drawing.SizeF(254.0!, 45.19083!)
        Me.PageDateInfo.StylePriority.UseFont = False
        Me.PageDateInfo.StylePriority.UseTextAlignment = False
        Me.PageDateInfo.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'PageNumberInfo
        '
        Me.PageNumberInfo.Dpi = 254.0!
        Me.PageNumberInfo.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PageNumberInfo.LocationFloat = New DevExpress.Utils.PointFloat(1653.0!, 0.0!)
        Me.PageNumberInfo.Name = "XRPageInfo2"
        Me.PageNumberInfo.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.PageNumberInfo.SizeF = New System.Drawing.SizeF(254.0!, 45.19083!)
        Me.PageNumberInfo.StylePriority.UseFont = False
        Me.PageNumberInfo.StylePriority.UseTextAlignment = False
        Me.PageNumberInfo.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        '
        'LottoCalculatedField
        '
        Me.LottoCalculatedField.DataSource = Me.AziCollection
        Me.LottoCalculatedField.Expression = "concat([DESCRIZIONE] + ' INTEFRS')"
        Me.LottoCalculatedField.Name = "CalculatedField1"
        '
        'DetailLabelRow2
        '
        Me.DetailLabelRow2.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Me.AziCollection, "azi.CODICE_FISCALE")})
        Me.DetailLabelRow2.Dpi = 254.0!
        Me.DetailLabelRow2.LocationFloat = New DevExpress.Utils.PointFloat(590.0208!, 58.42001!)
        Me.DetailLabelRow2.Name = "XRLabel5"
        Me.DetailLabelRow2.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 96.0!)
        Me.DetailLabelRow2.SizeF = New System.Drawing.SizeF(1309.793!, 58.41999!)
        Me.DetailLabelRow2.Text = "XRLabel5"
        '
        'DetailLabelRow3
        '
        Me.DetailLabelRow3.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Me.AziCollection, "CalculatedField1")})
        Me.DetailLabelRow3.Dpi = 254.0!
        Me.DetailLabelRow3.LocationFloat = New DevExpress.Utils.PointFloat(590.0208!, 116.84!)
        Me.DetailLabelRow3.Name = "XRLabel6"
        Me.DetailLabelRow3.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 96.0!)
        Me.DetailLabelRow3.SizeF = New System.Drawing.SizeF(1309.793!, 58.42!)
        Me.DetailLabelRow3.Text = "XRLabel6"
        '
        'LottoReport
        '
        Me.Bands.AddRange(New DevExpress.XtraReports.UI.Band() {Me.DetailBand, Me.TopMarginBand, Me.BottomMarginBand, Me.ReportHeaderBand, Me.PageHeaderBand, Me.PageFooterBand})
        Me.CalculatedFields.AddRange(New DevExpress.XtraReports.UI.CalculatedField() {Me.LottoCalculatedField})
        Me.DataSource = Me.LottoCollection
        Me.Dpi = 254.0!
        Me.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormattingRuleSheet.AddRange(New DevExpress.XtraReports.UI.FormattingRule() {Me.NegativeFormattingRule})
        Me.Margins = New System.Drawing.Printing.Margins(90, 103, 63, 85)
        Me.PageHeight = 2970
        Me.PageWidth = 2100
        Me.PaperKind = System.Drawing.Printing.PaperKind.A4
        Me.ReportUnit = DevExpress.XtraReports.UI.ReportUnit.TenthsOfAMillimeter
        Me.ScriptLanguage = DevExpress.XtraReports.ScriptLanguage.VisualBasic
        Me.Version = "19.1"
        CType(Me.Session, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LottoCollection, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.AziCollection, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me, System.ComponentModel.ISupportInitialize).EndInit()

    End Sub

    ''' <summary>
    ''' The five detail labels bind with a Nothing data source, so their "DOCUMENTI." paths resolve
    ''' against LottoCollection. Their names do not match their fields: DetailAmountLabel shows
    ''' TIPO_DOCUMENTO and DetailCaptionLabel shows Id_Documento.
    ''' </summary>
    Friend WithEvents DetailBand As DevExpress.XtraReports.UI.DetailBand
    Friend WithEvents TopMarginBand As DevExpress.XtraReports.UI.TopMarginBand
    Friend WithEvents BottomMarginBand As DevExpress.XtraReports.UI.BottomMarginBand
    ''' <summary>
    ''' Both collections share this Session. AutoCreateOption.None means it never creates missing
    ''' schema.
    ''' </summary>
    Friend WithEvents Session As DevExpress.Xpo.Session
    ''' <summary>
    ''' Each object in this collection produces one detail row.
    ''' </summary>
    Friend WithEvents LottoCollection As DevExpress.Xpo.XPCollection
    Friend WithEvents DetailIdLabel As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents DetailQuantityLabel As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents DetailDateLabel As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents DetailAmountLabel As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents DetailCaptionLabel As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents ReportHeaderBand As DevExpress.XtraReports.UI.ReportHeaderBand
    Friend WithEvents HeaderLabel As DevExpress.XtraReports.UI.XRLabel
    ''' <summary>
    ''' Feeds only the report header, bound explicitly with "azi." paths; the logo comes from its
    ''' ImageUrl binding.
    ''' </summary>
    Friend WithEvents AziCollection As DevExpress.Xpo.XPCollection
    Friend WithEvents LogoPictureBox As DevExpress.XtraReports.UI.XRPictureBox
    Friend WithEvents TitleLabel As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents PageHeaderBand As DevExpress.XtraReports.UI.PageHeaderBand
    Friend WithEvents HeaderAmountLabel As DevExpress.XtraReports.UI.XRLabel
    ''' <summary>
    ''' This header spans 523.875 + 1124.585 = 1648.46, which covers both the COD_PROT and NUM_DOC
    ''' detail columns.
    ''' </summary>
    Friend WithEvents HeaderQuantityLabel As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents HeaderCodeLabel As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents HeaderNoteLabel As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents PageFooterBand As DevExpress.XtraReports.UI.PageFooterBand
    Friend WithEvents PageDateInfo As DevExpress.XtraReports.UI.XRPageInfo
    ''' <summary>
    ''' Right-aligned, and it ends at 1653 + 254 = 1907, the full usable width.
    ''' </summary>
    Friend WithEvents PageNumberInfo As DevExpress.XtraReports.UI.XRPageInfo
    ''' <summary>
    ''' All five detail labels turn IndianRed when Num_Doc is not '0' and Cod_doc_mag is 'NC', both
    ''' compared as strings.
    ''' </summary>
    Friend WithEvents NegativeFormattingRule As DevExpress.XtraReports.UI.FormattingRule
    ''' <summary>
    ''' Despite the name, it sits in the report header at y 116.84, two rows of 58.42 below
    ''' HeaderLabel. DetailLabelRow2 sits one row below.
    ''' </summary>
    Friend WithEvents DetailLabelRow3 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents DetailLabelRow2 As DevExpress.XtraReports.UI.XRLabel
    ''' <summary>
    ''' DetailLabelRow3 binds to this field by its Name, "CalculatedField1", so renaming it breaks
    ''' that binding.
    ''' </summary>
    Friend WithEvents LottoCalculatedField As DevExpress.XtraReports.UI.CalculatedField
End Class
