''' <summary>
''' Layout is in tenths of a millimetre at 254 dpi, so A4 is 2100 by 2970 units and the margins
''' leave 1860 by 2870 to print on.
''' </summary>
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Public Class rptBuono
    Inherits DevExpress.XtraReports.UI.XtraReport

    ''' <summary>
    ''' The controls, bands and data collections only exist after InitializeComponent has run, so
    ''' nothing may touch them before this call.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'XtraReport overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Managed cleanup happens only on an explicit Dispose; components owns Session1 and both
        ' XPCollections, since they were created with it as their container.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' The base report is always disposed, whether or not the container exists.
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Report Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Report Designer
    'It can be modified using the Report Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim PaddingInfo11 As DevExpress.XtraPrinting.PaddingInfo = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 96.0!)
        Dim PaddingInfo10 As DevExpress.XtraPrinting.PaddingInfo = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 96.0!)
        Dim PaddingInfo9 As DevExpress.XtraPrinting.PaddingInfo = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 96.0!)
        Dim code128Generator1 As DevExpress.XtraPrinting.BarCode.Code128Generator = New DevExpress.XtraPrinting.BarCode.Code128Generator()
        Dim shaperect1 As DevExpress.XtraPrinting.Shape.ShapeRectangle = New DevExpress.XtraPrinting.Shape.ShapeRectangle()
        Dim PaddingInfo13 As DevExpress.XtraPrinting.PaddingInfo = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Dim PaddingInfo12 As DevExpress.XtraPrinting.PaddingInfo = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Dim PaddingInfo8 As DevExpress.XtraPrinting.PaddingInfo = New DevExpress.XtraPrinting.PaddingInfo(10, 10, 0, 0, 100.0!)
        Dim shaperect2 As DevExpress.XtraPrinting.Shape.ShapeRectangle = New DevExpress.XtraPrinting.Shape.ShapeRectangle()
        Dim PaddingInfo15 As DevExpress.XtraPrinting.PaddingInfo = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Dim PaddingInfo14 As DevExpress.XtraPrinting.PaddingInfo = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Dim code128Generator3 As DevExpress.XtraPrinting.BarCode.Code128Generator = New DevExpress.XtraPrinting.BarCode.Code128Generator()
        Dim PaddingInfo16 As DevExpress.XtraPrinting.PaddingInfo = New DevExpress.XtraPrinting.PaddingInfo(25, 25, 0, 0, 254.0!)
        Me.Detail = New DevExpress.XtraReports.UI.DetailBand()
        Me.TopMargin = New DevExpress.XtraReports.UI.TopMarginBand()
        Me.BottomMargin = New DevExpress.XtraReports.UI.BottomMarginBand()
        Me.XrPanel1 = New DevExpress.XtraReports.UI.XRPanel()
        Me.XrPanel2 = New DevExpress.XtraReports.UI.XRPanel()
        Me.XrLine1 = New DevExpress.XtraReports.UI.XRLine()
        Me.Session1 = New DevExpress.Xpo.Session(Me.components)
        Me.XpCollection1 = New DevExpress.Xpo.XPCollection(Me.components)
        Me.xpcAzienda = New DevExpress.Xpo.XPCollection(Me.components)
        Me.XrPictureBox1 = New DevExpress.XtraReports.UI.XRPictureBox()
        Me.XrLabel1 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel2 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel3 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrShape1 = New DevExpress.XtraReports.UI.XRShape()
        Me.XrLabel4 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrBarCode1 = New DevExpress.XtraReports.UI.XRBarCode()
        Me.XrPictureBox2 = New DevExpress.XtraReports.UI.XRPictureBox()
        Me.XrLabel5 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel6 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel7 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrShape2 = New DevExpress.XtraReports.UI.XRShape()
        Me.XrLabel8 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrBarCode2 = New DevExpress.XtraReports.UI.XRBarCode()
        CType(Me.Session1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.XpCollection1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.xpcAzienda, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me, System.ComponentModel.ISupportInitialize).BeginInit()
        '
        'Detail
        '
        Me.Detail.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.XrLine1, Me.XrPanel2, Me.XrPanel1})
        Me.Detail.Dpi = 254.0!
        Me.Detail.HeightF = 2846.272!
        Me.Detail.Name = "Detail"
        Me.Detail.Padding = New DevExpress.XtraPrinting.PaddingInfo(0, 0, 0, 0, 254.0!)
        Me.Detail.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'TopMargin
        '
        Me.TopMargin.Dpi = 254.0!
        Me.TopMargin.HeightF = 50.0!
        Me.TopMargin.Name = "TopMargin"
        Me.TopMargin.Padding = New DevExpress.XtraPrinting.PaddingInfo(0, 0, 0, 0, 254.0!)
        Me.TopMargin.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'BottomMargin
        '
        Me.BottomMargin.Dpi = 254.0!
        Me.BottomMargin.HeightF = 50.0!
        Me.BottomMargin.Name = "BottomMargin"
        Me.BottomMargin.Padding = New DevExpress.XtraPrinting.PaddingInfo(0, 0, 0, 0, 254.0!)
        Me.BottomMargin.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'XrPanel1
        '
        Me.XrPanel1.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.XrBarCode1, Me.XrLabel4, Me.XrShape1, Me.XrLabel3, Me.XrLabel2, Me.XrLabel1, Me.XrPictureBox1})
        Me.XrPanel1.Dpi = 254.0!
        Me.XrPanel1.LocationFloat = New DevExpress.Utils.PointFloat(5.291696!, 5.291659!)
        Me.XrPanel1.Name = "XrPanel1"
        Me.XrPanel1.SizeF = New System.Drawing.SizeF(1854.708!, 1403.352!)
        '
        'XrPanel2
        '
        Me.XrPanel2.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.XrPictureBox2, Me.XrLabel5, Me.XrLabel6, Me.XrLabel7, Me.XrShape2, Me.XrLabel8, Me.XrBarCode2})
        Me.XrPanel2.Dpi = 254.0!
        Me.XrPanel2.LocationFloat = New DevExpress.Utils.PointFloat(3.990022!, 1454.946!)
        Me.XrPanel2.Name = "XrPanel2"
        Me.XrPanel2.SizeF = New System.Drawing.SizeF(1854.708!, 1364.867!)
        '
        'XrLine1
        '
        Me.XrLine1.BorderDashStyle = DevExpress.XtraPrinting.BorderDashStyle.Solid
        Me.XrLine1.Dpi = 254.0!
        Me.XrLine1.LineStyle = System.Drawing.Drawing2D.DashStyle.DashDot
        Me.XrLine1.LineWidth = 3
        Me.XrLine1.LocationFloat = New DevExpress.Utils.PointFloat(6.614583!, 1433.561!)
        Me.XrLine1.Name = "XrLine1"
        Me.XrLine1.SizeF = New System.Drawing.SizeF(1852.083!, 5.0!)
        Me.XrLine1.StylePriority.UseBorderDashStyle = False
        '
        'Session1
        '
        Me.Session1.AutoCreateOption = DevExpress.Xpo.DB.AutoCreateOption.None
        Me.Session1.IsObjectModifiedOnNonPersistentPropertyChange = Nothing
        Me.Session1.TrackPropertiesModifications = False
        '
        'XpCollection1
        '
        Me.XpCollection1.LoadingEnabled = False
        Me.XpCollection1.ObjectType = GetType(CALTEVEX.COM.dati.buoni)
        Me.XpCollection1.Session = Me.Session1
        '
        'xpcAzienda
        '
        Me.xpcAzienda.ObjectType = GetType(Company)
        Me.xpcAzienda.Session = Me.Session1
        '
        'XrPictureBox1
        '
        Me.XrPictureBox1.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding(ResourceStringResolver.GetString(358973414), Me.xpcAzienda, ResourceStringResolver.GetString(358839778))})
        Me.XrPictureBox1.Dpi = 254.0!
        Me.XrPictureBox1.LocationFloat = New DevExpress.Utils.PointFloat(486.4262!, 25.0!)
        Me.XrPictureBox1.Name = "XrPictureBox1"
        Me.XrPictureBox1.SizeF = New System.Drawing.SizeF(793.343!, 343.3559!)
        Me.XrPictureBox1.Sizing = DevExpress.XtraPrinting.ImageSizeMode.ZoomImage
        '
        'XrLabel1
        '
        Me.XrLabel1.Dpi = 254.0!
        Me.XrLabel1.Font = New System.Drawing.Font("Verdana", 18.0!, System.Drawing.FontStyle.Bold)
        Me.XrLabel1.LocationFloat = New DevExpress.Utils.PointFloat(1.322887!, 439.7131!)
        Me.XrLabel1.Name = "XrLabel1"
        Me.XrLabel1.Padding = PaddingInfo11
        Me.XrLabel1.SizeF = New System.Drawing.SizeF(1852.083!, 86.91351!)
        Me.XrLabel1.StylePriority.UseFont = False
        Me.XrLabel1.StylePriority.UseTextAlignment = False
        Me.XrLabel1.Text = "dati.expr1"
        Me.XrLabel1.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        '
        'XrLabel2
        '
        Me.XrLabel2.Dpi = 254.0!
        Me.XrLabel2.LocationFloat = New DevExpress.Utils.PointFloat(0.0!, 557.7581!)
        Me.XrLabel2.Name = "XrLabel2"
        Me.XrLabel2.Padding = PaddingInfo10
        Me.XrLabel2.SizeF = New System.Drawing.SizeF(1853.406!, 58.41998!)
        Me.XrLabel2.StylePriority.UseTextAlignment = False
        Me.XrLabel2.Text = "dati.expr2"
        Me.XrLabel2.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        '
        'XrLabel3
        '
        Me.XrLabel3.Dpi = 254.0!
        Me.XrLabel3.LocationFloat = New DevExpress.Utils.PointFloat(1.322887!, 633.7788!)
        Me.XrLabel3.Name = "XrLabel3"
        Me.XrLabel3.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 96.0!)
        Me.XrLabel3.SizeF = New System.Drawing.SizeF(1852.083!, 50.88141!)
        Me.XrLabel3.StylePriority.UseTextAlignment = False
        Me.XrLabel3.Text = "dati.expr3"
        Me.XrLabel3.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopCenter
        '
        'XrShape1
        '
        Me.XrShape1.Dpi = 254.0!
        Me.XrShape1.LocationFloat = New DevExpress.Utils.PointFloat(43.55442!, 1023.253!)
        Me.XrShape1.Name = "XrShape1"
        shaperect1.Fillet = 7
        Me.XrShape1.Shape = shaperect1
        Me.XrShape1.SizeF = New System.Drawing.SizeF(887.3719!, 354.1346!)
        '
        'XrLabel4
        '
        Me.XrLabel4.Dpi = 254.0!
        Me.XrLabel4.LocationFloat = New DevExpress.Utils.PointFloat(43.55449!, 974.4066!)
        Me.XrLabel4.Name = "XrLabel4"
        Me.XrLabel4.Padding = PaddingInfo9
        Me.XrLabel4.SizeF = New System.Drawing.SizeF(506.7789!, 48.84613!)
        Me.XrLabel4.Text = "dati.rag_desi"
        '
        'XrBarCode1
        '
        Me.XrBarCode1.AutoModule = True
        Me.XrBarCode1.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding(ResourceStringResolver.GetString(358912053), Nothing, ResourceStringResolver.GetString(358632740))})
        Me.XrBarCode1.Dpi = 254.0!
        Me.XrBarCode1.LocationFloat = New DevExpress.Utils.PointFloat(1162.131!, 1142.617!)
        Me.XrBarCode1.Module = 5.08!
        Me.XrBarCode1.Name = "XrBarCode1"
        Me.XrBarCode1.Padding = PaddingInfo8
        Me.XrBarCode1.SizeF = New System.Drawing.SizeF(496.1956!, 196.8175!)
        Me.XrBarCode1.StylePriority.UseTextAlignment = False
        code128Generator1.CharacterSet = DevExpress.XtraPrinting.BarCode.Code128Charset.CharsetAuto
        Me.XrBarCode1.Symbology = code128Generator1
        Me.XrBarCode1.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        '
        'XrPictureBox2
        '
        Me.XrPictureBox2.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding(ResourceStringResolver.GetString(358973414), Me.xpcAzienda, ResourceStringResolver.GetString(358839778))})
        Me.XrPictureBox2.Dpi = 254.0!
        Me.XrPictureBox2.LocationFloat = New DevExpress.Utils.PointFloat(487.0771!, 25.48236!)
        Me.XrPictureBox2.Name = "XrPictureBox2"
        Me.XrPictureBox2.SizeF = New System.Drawing.SizeF(793.343!, 343.3559!)
        Me.XrPictureBox2.Sizing = DevExpress.XtraPrinting.ImageSizeMode.ZoomImage
        '
        'XrLabel5
        '
        Me.XrLabel5.Dpi = 254.0!
        Me.XrLabel5.Font = New System.Drawing.Font("Verdana", 18.0!, System.Drawing.FontStyle.Bold)
        Me.XrLabel5.LocationFloat = New DevExpress.Utils.PointFloat(1.973766!, 440.1955!)
        Me.XrLabel5.Name = "XrLabel5"
        Me.XrLabel5.Padding = PaddingInfo13
        Me.XrLabel5.SizeF = New System.Drawing.SizeF(1852.083!, 86.91351!)
        Me.XrLabel5.StylePriority.UseFont = False
        Me.XrLabel5.StylePriority.UseTextAlignment = False
        Me.XrLabel5.Text = "dati.expr1"
        Me.XrLabel5.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        '
        'XrLabel6
        '
        Me.XrLabel6.Dpi = 254.0!
        Me.XrLabel6.LocationFloat = New DevExpress.Utils.PointFloat(0.6508789!, 558.2404!)
        Me.XrLabel6.Name = "XrLabel6"
        Me.XrLabel6.Padding = PaddingInfo12
        Me.XrLabel6.SizeF = New System.Drawing.SizeF(1853.406!, 58.41998!)
        Me.XrLabel6.StylePriority.UseTextAlignment = False
        Me.XrLabel6.Text = "dati.expr2"
        Me.XrLabel6.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        '
        'XrLabel7
        '
        Me.XrLabel7.Dpi = 254.0!
        Me.XrLabel7.LocationFloat = New DevExpress.Utils.PointFloat(1.973766!, 634.2612!)
        Me.XrLabel7.Name = "XrLabel7"
        Me.XrLabel7.Padding = PaddingInfo15
        Me.XrLabel7.SizeF = New System.Drawing.SizeF(1852.083!, 50.88141!)
        Me.XrLabel7.StylePriority.UseTextAlignment = False
        Me.XrLabel7.Text = "dati.expr3"
        Me.XrLabel7.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopCenter
        '
        'XrShape2
        '
        Me.XrShape2.Dpi = 254.0!
        Me.XrShape2.LocationFloat = New DevExpress.Utils.PointFloat(43.55442!, 994.8717!)
        Me.XrShape2.Name = "XrShape2"
        shaperect2.Fillet = 7
        Me.XrShape2.Shape = shaperect2
        Me.XrShape2.SizeF = New System.Drawing.SizeF(887.3719!, 354.1346!)
        '
        'XrLabel8
        '
        Me.XrLabel8.Dpi = 254.0!
        Me.XrLabel8.LocationFloat = New DevExpress.Utils.PointFloat(43.55442!, 946.0251!)
        Me.XrLabel8.Name = "XrLabel8"
        Me.XrLabel8.Padding = PaddingInfo14
        Me.XrLabel8.SizeF = New System.Drawing.SizeF(506.7789!, 48.84613!)
        Me.XrLabel8.Text = "dati.rag_desi"
        '
        'XrBarCode2
        '
        Me.XrBarCode2.AutoModule = True
        Me.XrBarCode2.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding(ResourceStringResolver.GetString(358912053), Nothing, ResourceStringResolver.GetString(358632740))})
        Me.XrBarCode2.Dpi = 254.0!
        Me.XrBarCode2.LocationFloat = New DevExpress.Utils.PointFloat(1162.131!, 1114.235!)
        Me.XrBarCode2.Module = 5.08!
        Me.XrBarCode2.Name = "XrBarCode2"
        Me.XrBarCode2.Padding = PaddingInfo16
        Me.XrBarCode2.SizeF = New System.Drawing.SizeF(496.1956!, 196.8175!)
        Me.XrBarCode2.StylePriority.UseTextAlignment = False
        Me.XrBarCode2.Symbology = code128Generator3
        Me.XrBarCode2.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        '
        'rptBuono
        '
        Me.Bands.AddRange(New DevExpress.XtraReports.UI.Band() {Me.Detail, Me.TopMargin, Me.BottomMargin})
        Me.DataSource = Me.XpCollection1
        Me.Dpi = 254.0!
        Me.Font = New System.Drawing.Font("Verdana", 9.75!)
        Me.Margins = New System.Drawing.Printing.Margins(120, 120, 50, 50)
        Me.PageHeight = 2970
        Me.PageWidth = 2100
        Me.PaperKind = System.Drawing.Printing.PaperKind.A4
        Me.ReportUnit = DevExpress.XtraReports.UI.ReportUnit.TenthsOfAMillimeter
        Me.ScriptLanguage = DevExpress.XtraReports.ScriptLanguage.VisualBasic
        Me.Version = "14.1"
        CType(Me.Session1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.XpCollection1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.xpcAzienda, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me, System.ComponentModel.ISupportInitialize).EndInit()

    End Sub
    ''' <summary>
    ''' At 2846 units the Detail band fits once in the 2870 printable height, so each voucher record
    ''' prints on its own page.
    ''' </summary>
    Friend WithEvents Detail As DevExpress.XtraReports.UI.DetailBand
    ''' <summary>
    ''' The top and bottom margins are 50 units each, which is 5 mm at this unit.
    ''' </summary>
    Friend WithEvents TopMargin As DevExpress.XtraReports.UI.TopMarginBand
    Friend WithEvents BottomMargin As DevExpress.XtraReports.UI.BottomMarginBand
    Friend WithEvents XrPanel1 As DevExpress.XtraReports.UI.XRPanel
    ''' <summary>
    ''' The cut line at y 1433.6 lies in the gap between panel 1, which ends at 1408.6, and panel 2,
    ''' which starts at 1455.
    ''' </summary>
    Friend WithEvents XrLine1 As DevExpress.XtraReports.UI.XRLine
    ''' <summary>
    ''' Panel 2 repeats panel 1's controls, so layout edits must be made in both.
    ''' </summary>
    Friend WithEvents XrPanel2 As DevExpress.XtraReports.UI.XRPanel
    ''' <summary>
    ''' Both collections share this session, and AutoCreateOption None means it creates no database
    ''' schema.
    ''' </summary>
    Friend WithEvents Session1 As DevExpress.Xpo.Session
    ''' <summary>
    ''' This collection only feeds the two picture boxes; it is not the report's DataSource.
    ''' </summary>
    Friend WithEvents xpcAzienda As DevExpress.Xpo.XPCollection
    ''' <summary>
    ''' This is the report's DataSource, so the Detail band repeats once for each object it holds.
    ''' </summary>
    Friend WithEvents XpCollection1 As DevExpress.Xpo.XPCollection
    Friend WithEvents XrBarCode1 As DevExpress.XtraReports.UI.XRBarCode
    Friend WithEvents XrLabel4 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrShape1 As DevExpress.XtraReports.UI.XRShape
    Friend WithEvents XrLabel3 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel2 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel1 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrPictureBox1 As DevExpress.XtraReports.UI.XRPictureBox
    Friend WithEvents XrPictureBox2 As DevExpress.XtraReports.UI.XRPictureBox
    Friend WithEvents XrLabel5 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel6 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel7 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrShape2 As DevExpress.XtraReports.UI.XRShape
    Friend WithEvents XrLabel8 As DevExpress.XtraReports.UI.XRLabel
    ''' <summary>
    ''' The padding of 25 at 254 dpi matches XrBarCode1's 10 at 100 dpi: 10/100 inch × 254 = 25.4
    ''' units.
    ''' </summary>
    Friend WithEvents XrBarCode2 As DevExpress.XtraReports.UI.XRBarCode
End Class
