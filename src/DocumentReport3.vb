Imports System.ComponentModel
Imports DevExpress.XtraReports.UI
Imports CALTEVEX.COM
Imports DevExpress.Xpo
Imports DevExpress.XtraPrinting

''' <summary>
''' A4 report in tenths of a millimetre: 2100 wide minus margins 102 and 74 leaves 1924, and the
''' rightmost column ends at 1664.229 + 254 = 1918.229.
''' </summary>
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Public NotInheritable Class DocumentReport3
    Inherits DevExpress.XtraReports.UI.XtraReport

    ''' <summary>
    ''' Builds the whole layout through InitializeComponent; report rows come from
    ''' DocumentRowRecords and the header's company data from ItemRecords, both read through the one
    ''' Session.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'XtraReport overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The session and both collections were created in components, so they are released here.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' Runs even when disposing is False or components is Nothing, so the base report is always
        ' cleaned up.
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Microsoft Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Designer
    'It can be modified using the Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim XrSummary1 As DevExpress.XtraReports.UI.XRSummary = New DevExpress.XtraReports.UI.XRSummary()
        Dim XrSummary2 As DevExpress.XtraReports.UI.XRSummary = New DevExpress.XtraReports.UI.XRSummary()
        Dim XrSummary3 As DevExpress.XtraReports.UI.XRSummary = New DevExpress.XtraReports.UI.XRSummary()
        Dim XrSummary4 As DevExpress.XtraReports.UI.XRSummary = New DevExpress.XtraReports.UI.XRSummary()
        Dim XrSummary5 As DevExpress.XtraReports.UI.XRSummary = New DevExpress.XtraReports.UI.XRSummary()
        Dim XrSummary6 As DevExpress.XtraReports.UI.XRSummary = New DevExpress.XtraReports.UI.XRSummary()
        Dim XrSummary7 As DevExpress.XtraReports.UI.XRSummary = New DevExpress.XtraReports.UI.XRSummary()
        Me.DetailBand = New DevExpress.XtraReports.UI.DetailBand()
        Me.DetailLabelOne = New DevExpress.XtraReports.UI.XRLabel()
        Me.DetailLabelTwo = New DevExpress.XtraReports.UI.XRLabel()
        Me.DetailLabelThree = New DevExpress.XtraReports.UI.XRLabel()
        Me.DetailLabelFour = New DevExpress.XtraReports.UI.XRLabel()
        Me.PageHeaderLabelFour = New DevExpress.XtraReports.UI.XRLabel()
        Me.PageHeaderLabelFive = New DevExpress.XtraReports.UI.XRLabel()
        Me.TopMarginBand = New DevExpress.XtraReports.UI.TopMarginBand()
        Me.BottomMarginBand = New DevExpress.XtraReports.UI.BottomMarginBand()
        Me.Session = New DevExpress.Xpo.Session(Me.components)
        Me.PageHeaderBand = New DevExpress.XtraReports.UI.PageHeaderBand()
        Me.TitleLabel = New DevExpress.XtraReports.UI.XRLabel()
        Me.PrintedByParameter = New DevExpress.XtraReports.Parameters.Parameter()
        Me.PageHeaderLabelSix = New DevExpress.XtraReports.UI.XRLabel()
        Me.PageHeaderLabelSeven = New DevExpress.XtraReports.UI.XRLabel()
        Me.PageHeaderLabelEight = New DevExpress.XtraReports.UI.XRLabel()
        Me.PageHeaderLabelNine = New DevExpress.XtraReports.UI.XRLabel()
        Me.PageHeaderLabelTen = New DevExpress.XtraReports.UI.XRLabel()
        Me.PageHeaderLabelEleven = New DevExpress.XtraReports.UI.XRLabel()
        Me.PageHeaderLabelThree = New DevExpress.XtraReports.UI.XRLabel()
        Me.LogoPicture = New DevExpress.XtraReports.UI.XRPictureBox()
        Me.PageHeaderLabelOne = New DevExpress.XtraReports.UI.XRLabel()
        Me.PageHeaderLabelTwo = New DevExpress.XtraReports.UI.XRLabel()
        Me.CalculatedFieldOne = New DevExpress.XtraReports.UI.CalculatedField()
        Me.CalculatedFieldTwo = New DevExpress.XtraReports.UI.CalculatedField()
        Me.CalculatedFieldThree = New DevExpress.XtraReports.UI.CalculatedField()
        Me.GroupHeaderBand = New DevExpress.XtraReports.UI.GroupHeaderBand()
        Me.GroupFooterBand = New DevExpress.XtraReports.UI.GroupFooterBand()
        Me.GroupFooterLabelOne = New DevExpress.XtraReports.UI.XRLabel()
        Me.GroupFooterLabelTwo = New DevExpress.XtraReports.UI.XRLabel()
        Me.GroupFooterLabelThree = New DevExpress.XtraReports.UI.XRLabel()
        Me.GroupFooterLabelFour = New DevExpress.XtraReports.UI.XRLabel()
        Me.GroupFooterLabelFive = New DevExpress.XtraReports.UI.XRLabel()
        Me.GroupFooterLabelSix = New DevExpress.XtraReports.UI.XRLabel()
        Me.PageFooterBand = New DevExpress.XtraReports.UI.PageFooterBand()
        Me.PageFooterPageInfoOne = New DevExpress.XtraReports.UI.XRPageInfo()
        Me.PageFooterPageInfoTwo = New DevExpress.XtraReports.UI.XRPageInfo()
        Me.ReportFooterBand = New DevExpress.XtraReports.UI.ReportFooterBand()
        Me.ReportFooterLabelOne = New DevExpress.XtraReports.UI.XRLabel()
        Me.ReportFooterLabelTwo = New DevExpress.XtraReports.UI.XRLabel()
        Me.ReportFooterLabelThree = New DevExpress.XtraReports.UI.XRLabel()
        Me.ReportFooterLabelFour = New DevExpress.XtraReports.UI.XRLabel()
        Me.ItemRecords = New DevExpress.Xpo.XPCollection(Me.components)
        Me.DocumentRowRecords = New DevExpress.Xpo.XPCollection(Me.components)
        Me.CalculatedFieldFour = New DevExpress.XtraReports.UI.CalculatedField()
        Me.CalculatedFieldFive = New DevExpress.XtraReports.UI.CalculatedField()
        Me.CalculatedFieldSix = New DevExpress.XtraReports.UI.CalculatedField()
        CType(Me.Session, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ItemRecords, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DocumentRowRecords, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me, System.ComponentModel.ISupportInitialize).BeginInit()
        '
        'DetailBand
        '
        Me.DetailBand.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.DetailLabelOne, Me.DetailLabelTwo, Me.DetailLabelThree, Me.DetailLabelFour, Me.PageHeaderLabelFour, Me.PageHeaderLabelFive})
        Me.DetailBand.Dpi = 254.0!
        Me.DetailBand.HeightF = 66.0!
        Me.DetailBand.Name = ResourceStringResolver.GetString(358969715)
        Me.DetailBand.Padding = New DevExpress.XtraPrinting.PaddingInfo(0, 0, 0, 0, 254.0!)
        Me.DetailBand.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'DetailLabelOne
        '
        Me.DetailLabelOne.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding(ResourceStringResolver.GetString(358912053), Nothing, ResourceStringResolver.GetString(358977482))})
        Me.DetailLabelOne.Dpi = 254.0!
        Me.DetailLabelOne.LocationFloat = New DevExpress.Utils.PointFloat(1664.229!, 0!)
        Me.DetailLabelOne.Name = ResourceStringResolver.GetString(358969359)
        Me.DetailLabelOne.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.DetailLabelOne.SizeF = New System.Drawing.SizeF(254.0!, 58.42!)
        '
        'DetailLabelTwo
        '
        Me.DetailLabelTwo.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding(ResourceStringResolver.GetString(358912053), Nothing, ResourceStringResolver.GetString(358977315))})
        Me.DetailLabelTwo.Dpi = 254.0!
        Me.DetailLabelTwo.LocationFloat = New DevExpress.Utils.PointFloat(1410.229!, 0!)
        Me.DetailLabelTwo.Name = ResourceStringResolver.GetString(358969372)
        Me.DetailLabelTwo.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.DetailLabelTwo.SizeF = New System.Drawing.SizeF(254.0!, 58.42!)
        '
        'DetailLabelThree
        '
        Me.DetailLabelThree.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding(ResourceStringResolver.GetString(358912053), Nothing, ResourceStringResolver.GetString(358741827))})
        Me.DetailLabelThree.Dpi = 254.0!
        Me.DetailLabelThree.LocationFloat = New DevExpress.Utils.PointFloat(1018.646!, 0!)
        Me.DetailLabelThree.Name = ResourceStringResolver.GetString(358969389)
        Me.DetailLabelThree.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.DetailLabelThree.SizeF = New System.Drawing.SizeF(137.5834!, 58.42!)
        Me.DetailLabelThree.Text = ResourceStringResolver.GetString(358969389)
        '
        'DetailLabelFour
        '
        Me.DetailLabelFour.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding(ResourceStringResolver.GetString(358912053), Nothing, ResourceStringResolver.GetString(358730541))})
        Me.DetailLabelFour.Dpi = 254.0!
        Me.DetailLabelFour.LocationFloat = New DevExpress.Utils.PointFloat(1156.229!, 0!)
        Me.DetailLabelFour.Name = ResourceStringResolver.GetString(358969402)
        Me.DetailLabelFour.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.DetailLabelFour.SizeF = New System.Drawing.SizeF(254.0!, 58.42!)
        Me.DetailLabelFour.Text = ResourceStringResolver.GetString(358969402)
        '
        'PageHeaderLabelFour
        '
        Me.PageHeaderLabelFour.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding(ResourceStringResolver.GetString(358912053), Nothing, ResourceStringResolver.GetString(358618943))})
        Me.PageHeaderLabelFour.Dpi = 254.0!
        Me.PageHeaderLabelFour.LocationFloat = New DevExpress.Utils.PointFloat(254.0!, 0!)
        Me.PageHeaderLabelFour.Name = ResourceStringResolver.GetString(358969666)
        Me.PageHeaderLabelFour.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.PageHeaderLabelFour.SizeF = New System.Drawing.SizeF(764.6459!, 58.42!)
        Me.PageHeaderLabelFour.Text = ResourceStringResolver.GetString(358969666)
        '
        'PageHeaderLabelFive
        '
        Me.PageHeaderLabelFive.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding(ResourceStringResolver.GetString(358912053), Nothing, ResourceStringResolver.GetString(358744751))})
        Me.PageHeaderLabelFive.Dpi = 254.0!
        Me.PageHeaderLabelFive.LocationFloat = New DevExpress.Utils.PointFloat(0!, 0!)
        Me.PageHeaderLabelFive.Name = ResourceStringResolver.GetString(358969525)
        Me.PageHeaderLabelFive.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.PageHeaderLabelFive.SizeF = New System.Drawing.SizeF(254.0!, 58.42!)
        Me.PageHeaderLabelFive.Text = ResourceStringResolver.GetString(358969525)
        '
        'TopMarginBand
        '
        Me.TopMarginBand.Dpi = 254.0!
        Me.TopMarginBand.HeightF = 50.49578!
        Me.TopMarginBand.Name = ResourceStringResolver.GetString(358969508)
        Me.TopMarginBand.Padding = New DevExpress.XtraPrinting.PaddingInfo(0, 0, 0, 0, 254.0!)
        Me.TopMarginBand.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'BottomMarginBand
        '
        Me.BottomMarginBand.Dpi = 254.0!
        Me.BottomMarginBand.HeightF = 53.80083!
        Me.BottomMarginBand.Name = ResourceStringResolver.GetString(358969492)
        Me.BottomMarginBand.Padding = New DevExpress.XtraPrinting.PaddingInfo(0, 0, 0, 0, 254.0!)
        Me.BottomMarginBand.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'Session
        '
        Me.Session.IsObjectModifiedOnNonPersistentPropertyChange = CType(Nothing, System.Nullable(Of Boolean))
        Me.Session.TrackPropertiesModifications = False
        '
        'PageHeaderBand
        '
        Me.PageHeaderBand.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.TitleLabel, Me.PageHeaderLabelSix, Me.PageHeaderLabelSeven, Me.PageHeaderLabelEight, Me.PageHeaderLabelNine, Me.PageHeaderLabelTen, Me.PageHeaderLabelEleven, Me.PageHeaderLabelThree, Me.LogoPicture, Me.PageHeaderLabelOne, Me.PageHeaderLabelTwo})
        Me.PageHeaderBand.Dpi = 254.0!
        Me.PageHeaderBand.HeightF = 318.3602!
        Me.PageHeaderBand.Name = ResourceStringResolver.GetString(358972573)
        '
        'TitleLabel
        '
        Me.TitleLabel.Borders = DevExpress.XtraPrinting.BorderSide.Bottom
        Me.TitleLabel.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding(Me.PrintedByParameter, ResourceStringResolver.GetString(358912053), "")})
        Me.TitleLabel.Dpi = 254.0!
        Me.TitleLabel.Font = New System.Drawing.Font(ResourceStringResolver.GetString(358615222), 9.75!, System.Drawing.FontStyle.Bold)
        Me.TitleLabel.LocationFloat = New DevExpress.Utils.PointFloat(0!, 186.0443!)
        Me.TitleLabel.Name = ResourceStringResolver.GetString(358966677)
        Me.TitleLabel.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.TitleLabel.SizeF = New System.Drawing.SizeF(1905.0!, 58.42!)
        Me.TitleLabel.StylePriority.UseBorders = False
        Me.TitleLabel.StylePriority.UseFont = False
        Me.TitleLabel.StylePriority.UseTextAlignment = False
        Me.TitleLabel.Text = ResourceStringResolver.GetString(358966677)
        Me.TitleLabel.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopCenter
        '
        'PrintedByParameter
        '
        Me.PrintedByParameter.Description = ResourceStringResolver.GetString(358862100)
        Me.PrintedByParameter.Name = ResourceStringResolver.GetString(358635754)
        Me.PrintedByParameter.Visible = False
        '
        'PageHeaderLabelSix
        '
        Me.PageHeaderLabelSix.Dpi = 254.0!
        Me.PageHeaderLabelSix.LocationFloat = New DevExpress.Utils.PointFloat(0!, 259.9402!)
        Me.PageHeaderLabelSix.Name = ResourceStringResolver.GetString(358971508)
        Me.PageHeaderLabelSix.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.PageHeaderLabelSix.SizeF = New System.Drawing.SizeF(254.0!, 58.42!)
        Me.PageHeaderLabelSix.Text = ResourceStringResolver.GetString(358735668)
        '
        'PageHeaderLabelSeven
        '
        Me.PageHeaderLabelSeven.Dpi = 254.0!
        Me.PageHeaderLabelSeven.LocationFloat = New DevExpress.Utils.PointFloat(253.9999!, 259.9402!)
        Me.PageHeaderLabelSeven.Name = ResourceStringResolver.GetString(358971492)
        Me.PageHeaderLabelSeven.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.PageHeaderLabelSeven.SizeF = New System.Drawing.SizeF(764.6459!, 58.42!)
        Me.PageHeaderLabelSeven.Text = ResourceStringResolver.GetString(358682754)
        '
        'PageHeaderLabelEight
        '
        Me.PageHeaderLabelEight.Dpi = 254.0!
        Me.PageHeaderLabelEight.LocationFloat = New DevExpress.Utils.PointFloat(1018.646!, 259.9402!)
        Me.PageHeaderLabelEight.Name = ResourceStringResolver.GetString(358971476)
        Me.PageHeaderLabelEight.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.PageHeaderLabelEight.SizeF = New System.Drawing.SizeF(137.5831!, 58.42!)
        Me.PageHeaderLabelEight.Text = ResourceStringResolver.GetString(358741827)
        '
        'PageHeaderLabelNine
        '
        Me.PageHeaderLabelNine.Dpi = 254.0!
        Me.PageHeaderLabelNine.LocationFloat = New DevExpress.Utils.PointFloat(1156.229!, 259.9402!)
        Me.PageHeaderLabelNine.Name = ResourceStringResolver.GetString(358971460)
        Me.PageHeaderLabelNine.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.PageHeaderLabelNine.SizeF = New System.Drawing.SizeF(253.9999!, 58.42!)
        Me.PageHeaderLabelNine.Text = ResourceStringResolver.GetString(358922036)
        '
        'PageHeaderLabelTen
        '
        Me.PageHeaderLabelTen.Dpi = 254.0!
        Me.PageHeaderLabelTen.LocationFloat = New DevExpress.Utils.PointFloat(1410.229!, 259.9402!)
        Me.PageHeaderLabelTen.Name = ResourceStringResolver.GetString(358966593)
        Me.PageHeaderLabelTen.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.PageHeaderLabelTen.SizeF = New System.Drawing.SizeF(254.0!, 58.42!)
        Me.PageHeaderLabelTen.Text = ResourceStringResolver.GetString(358921994)
        '
        'PageHeaderLabelEleven
        '
        Me.PageHeaderLabelEleven.Dpi = 254.0!
        Me.PageHeaderLabelEleven.LocationFloat = New DevExpress.Utils.PointFloat(1664.229!, 259.9402!)
        Me.PageHeaderLabelEleven.Name = ResourceStringResolver.GetString(358966661)
        Me.PageHeaderLabelEleven.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.PageHeaderLabelEleven.SizeF = New System.Drawing.SizeF(254.0!, 58.42!)
        Me.PageHeaderLabelEleven.Text = ResourceStringResolver.GetString(358977286)
        '
        'PageHeaderLabelThree
        '
        Me.PageHeaderLabelThree.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding(ResourceStringResolver.GetString(358912053), Me.ItemRecords, ResourceStringResolver.GetString(358839816))})
        Me.PageHeaderLabelThree.Dpi = 254.0!
        Me.PageHeaderLabelThree.LocationFloat = New DevExpress.Utils.PointFloat(439.102!, 58.42004!)
        Me.PageHeaderLabelThree.Name = ResourceStringResolver.GetString(358980444)
        Me.PageHeaderLabelThree.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.PageHeaderLabelThree.SizeF = New System.Drawing.SizeF(1465.898!, 53.42054!)
        Me.PageHeaderLabelThree.Text = ResourceStringResolver.GetString(358980444)
        '
        'LogoPicture
        '
        Me.LogoPicture.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding(ResourceStringResolver.GetString(358973414), Me.ItemRecords, ResourceStringResolver.GetString(358839778))})
        Me.LogoPicture.Dpi = 254.0!
        Me.LogoPicture.LocationFloat = New DevExpress.Utils.PointFloat(0!, 0!)
        Me.LogoPicture.Name = ResourceStringResolver.GetString(358973418)
        Me.LogoPicture.SizeF = New System.Drawing.SizeF(424.3916!, 175.26!)
        Me.LogoPicture.Sizing = DevExpress.XtraPrinting.ImageSizeMode.ZoomImage
        '
        'PageHeaderLabelOne
        '
        Me.PageHeaderLabelOne.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding(ResourceStringResolver.GetString(358912053), Me.ItemRecords, ResourceStringResolver.GetString(358618943))})
        Me.PageHeaderLabelOne.Dpi = 254.0!
        Me.PageHeaderLabelOne.Font = New System.Drawing.Font(ResourceStringResolver.GetString(358615222), 9.75!, System.Drawing.FontStyle.Bold)
        Me.PageHeaderLabelOne.LocationFloat = New DevExpress.Utils.PointFloat(439.1015!, 0!)
        Me.PageHeaderLabelOne.Name = ResourceStringResolver.GetString(358966895)
        Me.PageHeaderLabelOne.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.PageHeaderLabelOne.SizeF = New System.Drawing.SizeF(1465.898!, 47.21984!)
        Me.PageHeaderLabelOne.StylePriority.UseFont = False
        Me.PageHeaderLabelOne.Text = ResourceStringResolver.GetString(358966895)
        '
        'PageHeaderLabelTwo
        '
        Me.PageHeaderLabelTwo.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding(ResourceStringResolver.GetString(358912053), Me.ItemRecords, ResourceStringResolver.GetString(358971591))})
        Me.PageHeaderLabelTwo.Dpi = 254.0!
        Me.PageHeaderLabelTwo.LocationFloat = New DevExpress.Utils.PointFloat(439.102!, 111.8406!)
        Me.PageHeaderLabelTwo.Name = ResourceStringResolver.GetString(358966705)
        Me.PageHeaderLabelTwo.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.PageHeaderLabelTwo.SizeF = New System.Drawing.SizeF(1465.898!, 47.83667!)
        Me.PageHeaderLabelTwo.Text = ResourceStringResolver.GetString(358966705)
        '
        'CalculatedFieldOne
        '
        Me.CalculatedFieldOne.Expression = ResourceStringResolver.GetString(358977394)
        Me.CalculatedFieldOne.Name = ResourceStringResolver.GetString(358730541)
        '
        'CalculatedFieldTwo
        '
        Me.CalculatedFieldTwo.Expression = ResourceStringResolver.GetString(358977364)
        Me.CalculatedFieldTwo.Name = ResourceStringResolver.GetString(358977353)
        '
        'CalculatedFieldThree
        '
        Me.CalculatedFieldThree.Expression = ResourceStringResolver.GetString(358977187)
        Me.CalculatedFieldThree.Name = ResourceStringResolver.GetString(358977167)
        '
        'GroupHeaderBand
        '
        Me.GroupHeaderBand.Dpi = 254.0!
        Me.GroupHeaderBand.GroupFields.AddRange(New DevExpress.XtraReports.UI.GroupField() {New DevExpress.XtraReports.UI.GroupField(ResourceStringResolver.GetString(358744751), DevExpress.XtraReports.UI.XRColumnSortOrder.Ascending)})
        Me.GroupHeaderBand.HeightF = 0!
        Me.GroupHeaderBand.Name = ResourceStringResolver.GetString(358969425)
        '
        'GroupFooterBand
        '
        Me.GroupFooterBand.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.GroupFooterLabelOne, Me.GroupFooterLabelTwo, Me.GroupFooterLabelThree, Me.GroupFooterLabelFour, Me.GroupFooterLabelFive, Me.GroupFooterLabelSix})
        Me.GroupFooterBand.Dpi = 254.0!
        Me.GroupFooterBand.HeightF = 58.0!
        Me.GroupFooterBand.Name = ResourceStringResolver.GetString(358971528)
        '
        'GroupFooterLabelOne
        '
        Me.GroupFooterLabelOne.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding(ResourceStringResolver.GetString(358912053), Nothing, ResourceStringResolver.GetString(358977315))})
        Me.GroupFooterLabelOne.Dpi = 254.0!
        Me.GroupFooterLabelOne.LocationFloat = New DevExpress.Utils.PointFloat(1410.229!, 0!)
        Me.GroupFooterLabelOne.Name = ResourceStringResolver.GetString(358973308)
        Me.GroupFooterLabelOne.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.GroupFooterLabelOne.SizeF = New System.Drawing.SizeF(254.0!, 58.42!)
        Me.GroupFooterLabelOne.StylePriority.UseTextAlignment = False
        XrSummary1.FormatString = ResourceStringResolver.GetString(358744324)
        XrSummary1.Running = DevExpress.XtraReports.UI.SummaryRunning.Group
        Me.GroupFooterLabelOne.Summary = XrSummary1
        Me.GroupFooterLabelOne.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        '
        'GroupFooterLabelTwo
        '
        Me.GroupFooterLabelTwo.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding(ResourceStringResolver.GetString(358912053), Nothing, ResourceStringResolver.GetString(358618943))})
        Me.GroupFooterLabelTwo.Dpi = 254.0!
        Me.GroupFooterLabelTwo.LocationFloat = New DevExpress.Utils.PointFloat(254.0003!, 0!)
        Me.GroupFooterLabelTwo.Name = ResourceStringResolver.GetString(358969700)
        Me.GroupFooterLabelTwo.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.GroupFooterLabelTwo.SizeF = New System.Drawing.SizeF(764.6459!, 58.42!)
        Me.GroupFooterLabelTwo.Text = ResourceStringResolver.GetString(358969666)
        '
        'GroupFooterLabelThree
        '
        Me.GroupFooterLabelThree.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding(ResourceStringResolver.GetString(358912053), Nothing, ResourceStringResolver.GetString(358730541))})
        Me.GroupFooterLabelThree.Dpi = 254.0!
        Me.GroupFooterLabelThree.LocationFloat = New DevExpress.Utils.PointFloat(1156.229!, 0!)
        Me.GroupFooterLabelThree.Name = ResourceStringResolver.GetString(358969470)
        Me.GroupFooterLabelThree.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.GroupFooterLabelThree.SizeF = New System.Drawing.SizeF(253.9999!, 58.42!)
        Me.GroupFooterLabelThree.StylePriority.UseTextAlignment = False
        XrSummary2.FormatString = ResourceStringResolver.GetString(358744324)
        XrSummary2.Running = DevExpress.XtraReports.UI.SummaryRunning.Group
        Me.GroupFooterLabelThree.Summary = XrSummary2
        Me.GroupFooterLabelThree.Text = ResourceStringResolver.GetString(358969402)
        Me.GroupFooterLabelThree.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        '
        'GroupFooterLabelFour
        '
        Me.GroupFooterLabelFour.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding(ResourceStringResolver.GetString(358912053), Nothing, ResourceStringResolver.GetString(358741827))})
        Me.GroupFooterLabelFour.Dpi = 254.0!
        Me.GroupFooterLabelFour.LocationFloat = New DevExpress.Utils.PointFloat(1018.646!, 0!)
        Me.GroupFooterLabelFour.Name = ResourceStringResolver.GetString(358969441)
        Me.GroupFooterLabelFour.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.GroupFooterLabelFour.SizeF = New System.Drawing.SizeF(137.5834!, 58.42!)
        XrSummary3.Running = DevExpress.XtraReports.UI.SummaryRunning.Group
        Me.GroupFooterLabelFour.Summary = XrSummary3
        '
        'GroupFooterLabelFive
        '
        Me.GroupFooterLabelFive.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding(ResourceStringResolver.GetString(358912053), Nothing, ResourceStringResolver.GetString(358744751))})
        Me.GroupFooterLabelFive.Dpi = 254.0!
        Me.GroupFooterLabelFive.LocationFloat = New DevExpress.Utils.PointFloat(0.0001614889!, 0!)
        Me.GroupFooterLabelFive.Name = ResourceStringResolver.GetString(358971607)
        Me.GroupFooterLabelFive.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.GroupFooterLabelFive.SizeF = New System.Drawing.SizeF(254.0!, 58.42!)
        Me.GroupFooterLabelFive.Text = ResourceStringResolver.GetString(358969525)
        '
        'GroupFooterLabelSix
        '
        Me.GroupFooterLabelSix.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding(ResourceStringResolver.GetString(358912053), Nothing, ResourceStringResolver.GetString(358977482))})
        Me.GroupFooterLabelSix.Dpi = 254.0!
        Me.GroupFooterLabelSix.LocationFloat = New DevExpress.Utils.PointFloat(1664.229!, 0!)
        Me.GroupFooterLabelSix.Name = ResourceStringResolver.GetString(358971623)
        Me.GroupFooterLabelSix.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.GroupFooterLabelSix.SizeF = New System.Drawing.SizeF(254.0!, 58.42!)
        Me.GroupFooterLabelSix.StylePriority.UseTextAlignment = False
        XrSummary4.FormatString = ResourceStringResolver.GetString(358744324)
        XrSummary4.Running = DevExpress.XtraReports.UI.SummaryRunning.Group
        Me.GroupFooterLabelSix.Summary = XrSummary4
        Me.GroupFooterLabelSix.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        '
        'PageFooterBand
        '
        Me.PageFooterBand.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.PageFooterPageInfoOne, Me.PageFooterPageInfoTwo})
        Me.PageFooterBand.Dpi = 254.0!
        Me.PageFooterBand.HeightF = 73.72456!
        Me.PageFooterBand.Name = ResourceStringResolver.GetString(358971399)
        '
        'PageFooterPageInfoOne
        '
        Me.PageFooterPageInfoOne.Dpi = 254.0!
        Me.PageFooterPageInfoOne.LocationFloat = New DevExpress.Utils.PointFloat(0!, 0!)
        Me.PageFooterPageInfoOne.Name = ResourceStringResolver.GetString(358969596)
        Me.PageFooterPageInfoOne.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.PageFooterPageInfoOne.PageInfo = DevExpress.XtraPrinting.PageInfo.DateTime
        Me.PageFooterPageInfoOne.SizeF = New System.Drawing.SizeF(681.8177!, 58.42!)
        Me.PageFooterPageInfoOne.StylePriority.UseTextAlignment = False
        Me.PageFooterPageInfoOne.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'PageFooterPageInfoTwo
        '
        Me.PageFooterPageInfoTwo.Dpi = 254.0!
        Me.PageFooterPageInfoTwo.LocationFloat = New DevExpress.Utils.PointFloat(1670.0!, 0!)
        Me.PageFooterPageInfoTwo.Name = ResourceStringResolver.GetString(358969578)
        Me.PageFooterPageInfoTwo.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.PageFooterPageInfoTwo.SizeF = New System.Drawing.SizeF(254.0!, 58.42!)
        Me.PageFooterPageInfoTwo.StylePriority.UseTextAlignment = False
        Me.PageFooterPageInfoTwo.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        '
        'ReportFooterBand
        '
        Me.ReportFooterBand.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.ReportFooterLabelOne, Me.ReportFooterLabelTwo, Me.ReportFooterLabelThree, Me.ReportFooterLabelFour})
        Me.ReportFooterBand.Dpi = 254.0!
        Me.ReportFooterBand.HeightF = 81.79659!
        Me.ReportFooterBand.Name = ResourceStringResolver.GetString(358972590)
        '
        'ReportFooterLabelOne
        '
        Me.ReportFooterLabelOne.Dpi = 254.0!
        Me.ReportFooterLabelOne.Font = New System.Drawing.Font(ResourceStringResolver.GetString(358615222), 9.75!, System.Drawing.FontStyle.Bold)
        Me.ReportFooterLabelOne.LocationFloat = New DevExpress.Utils.PointFloat(887.0715!, 0!)
        Me.ReportFooterLabelOne.Name = ResourceStringResolver.GetString(358974380)
        Me.ReportFooterLabelOne.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.ReportFooterLabelOne.SizeF = New System.Drawing.SizeF(254.0!, 58.42!)
        Me.ReportFooterLabelOne.StylePriority.UseFont = False
        Me.ReportFooterLabelOne.StylePriority.UseTextAlignment = False
        Me.ReportFooterLabelOne.Text = ResourceStringResolver.GetString(358967220)
        Me.ReportFooterLabelOne.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        '
        'ReportFooterLabelTwo
        '
        Me.ReportFooterLabelTwo.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding(ResourceStringResolver.GetString(358912053), Nothing, ResourceStringResolver.GetString(358977482))})
        Me.ReportFooterLabelTwo.Dpi = 254.0!
        Me.ReportFooterLabelTwo.Font = New System.Drawing.Font(ResourceStringResolver.GetString(358615222), 9.75!, System.Drawing.FontStyle.Bold)
        Me.ReportFooterLabelTwo.LocationFloat = New DevExpress.Utils.PointFloat(1664.229!, 0!)
        Me.ReportFooterLabelTwo.Name = ResourceStringResolver.GetString(358966879)
        Me.ReportFooterLabelTwo.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.ReportFooterLabelTwo.SizeF = New System.Drawing.SizeF(254.0!, 58.42!)
        Me.ReportFooterLabelTwo.StylePriority.UseFont = False
        Me.ReportFooterLabelTwo.StylePriority.UseTextAlignment = False
        XrSummary5.FormatString = ResourceStringResolver.GetString(358744324)
        XrSummary5.Running = DevExpress.XtraReports.UI.SummaryRunning.Report
        Me.ReportFooterLabelTwo.Summary = XrSummary5
        Me.ReportFooterLabelTwo.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        '
        'ReportFooterLabelThree
        '
        Me.ReportFooterLabelThree.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding(ResourceStringResolver.GetString(358912053), Nothing, ResourceStringResolver.GetString(358977315))})
        Me.ReportFooterLabelThree.Dpi = 254.0!
        Me.ReportFooterLabelThree.Font = New System.Drawing.Font(ResourceStringResolver.GetString(358615222), 9.75!, System.Drawing.FontStyle.Bold)
        Me.ReportFooterLabelThree.LocationFloat = New DevExpress.Utils.PointFloat(1410.229!, 0!)
        Me.ReportFooterLabelThree.Name = ResourceStringResolver.GetString(358974586)
        Me.ReportFooterLabelThree.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.ReportFooterLabelThree.SizeF = New System.Drawing.SizeF(254.0!, 58.42!)
        Me.ReportFooterLabelThree.StylePriority.UseFont = False
        Me.ReportFooterLabelThree.StylePriority.UseTextAlignment = False
        XrSummary6.FormatString = ResourceStringResolver.GetString(358744324)
        XrSummary6.Running = DevExpress.XtraReports.UI.SummaryRunning.Report
        Me.ReportFooterLabelThree.Summary = XrSummary6
        Me.ReportFooterLabelThree.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        '
        'ReportFooterLabelFour
        '
        Me.ReportFooterLabelFour.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding(ResourceStringResolver.GetString(358912053), Nothing, ResourceStringResolver.GetString(358730541))})
        Me.ReportFooterLabelFour.Dpi = 254.0!
        Me.ReportFooterLabelFour.Font = New System.Drawing.Font(ResourceStringResolver.GetString(358615222), 9.75!, System.Drawing.FontStyle.Bold)
        Me.ReportFooterLabelFour.LocationFloat = New DevExpress.Utils.PointFloat(1156.229!, 0!)
        Me.ReportFooterLabelFour.Name = ResourceStringResolver.GetString(358981256)
        Me.ReportFooterLabelFour.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.ReportFooterLabelFour.SizeF = New System.Drawing.SizeF(253.9999!, 58.42!)
        Me.ReportFooterLabelFour.StylePriority.UseFont = False
        Me.ReportFooterLabelFour.StylePriority.UseTextAlignment = False
        XrSummary7.FormatString = ResourceStringResolver.GetString(358744324)
        XrSummary7.Running = DevExpress.XtraReports.UI.SummaryRunning.Report
        Me.ReportFooterLabelFour.Summary = XrSummary7
        Me.ReportFooterLabelFour.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        '
        'ItemRecords
        '
        Me.ItemRecords.ObjectType = GetType(Company)
        Me.ItemRecords.Session = Me.Session
        '
        'DocumentRowRecords
        '
        Me.DocumentRowRecords.LoadingEnabled = False
        Me.DocumentRowRecords.ObjectType = GetType(CALTEVEX.COM.dati.docRig)
        Me.DocumentRowRecords.Session = Me.Session
        '
        'CalculatedFieldFour
        '
        Me.CalculatedFieldFour.Expression = ResourceStringResolver.GetString(358977275)
        Me.CalculatedFieldFour.Name = ResourceStringResolver.GetString(358977315)
        '
        'CalculatedFieldFive
        '
        Me.CalculatedFieldFive.Expression = ResourceStringResolver.GetString(358977223)
        Me.CalculatedFieldFive.Name = ResourceStringResolver.GetString(358977482)
        '
        'CalculatedFieldSix
        '
        Me.CalculatedFieldSix.Expression = ResourceStringResolver.GetString(358977065)
        Me.CalculatedFieldSix.Name = ResourceStringResolver.GetString(358730698)
        '
        'DocumentReport3
        '
        Me.Bands.AddRange(New DevExpress.XtraReports.UI.Band() {Me.DetailBand, Me.TopMarginBand, Me.BottomMarginBand, Me.PageHeaderBand, Me.GroupHeaderBand, Me.GroupFooterBand, Me.PageFooterBand, Me.ReportFooterBand})
        Me.CalculatedFields.AddRange(New DevExpress.XtraReports.UI.CalculatedField() {Me.CalculatedFieldOne, Me.CalculatedFieldTwo, Me.CalculatedFieldThree, Me.CalculatedFieldFour, Me.CalculatedFieldFive, Me.CalculatedFieldSix})
        Me.DataSource = Me.DocumentRowRecords
        Me.Dpi = 254.0!
        Me.Font = New System.Drawing.Font(ResourceStringResolver.GetString(358615222), 9.75!)
        Me.Margins = New System.Drawing.Printing.Margins(102, 74, 50, 54)
        Me.PageHeight = 2970
        Me.PageWidth = 2100
        Me.PaperKind = System.Drawing.Printing.PaperKind.A4
        Me.Parameters.AddRange(New DevExpress.XtraReports.Parameters.Parameter() {Me.PrintedByParameter})
        Me.ReportUnit = DevExpress.XtraReports.UI.ReportUnit.TenthsOfAMillimeter
        Me.ScriptLanguage = DevExpress.XtraReports.ScriptLanguage.VisualBasic
        Me.Version = ResourceStringResolver.GetString(358969420)
        CType(Me.Session, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ItemRecords, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DocumentRowRecords, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me, System.ComponentModel.ISupportInitialize).EndInit()

    End Sub

    ''' <summary>
    ''' Its labels reuse the column grid shared by the caption row and both footers: 0, 254,
    ''' 1018.646, 1156.229, 1410.229 and 1664.229, each edge being the previous one plus its width,
    ''' e.g. 254 + 764.6459 = 1018.6459.
    ''' </summary>
    Friend WithEvents DetailBand As DevExpress.XtraReports.UI.DetailBand
    Friend WithEvents TopMarginBand As DevExpress.XtraReports.UI.TopMarginBand
    Friend WithEvents BottomMarginBand As DevExpress.XtraReports.UI.BottomMarginBand
    ''' <summary>
    ''' Both XPCollections read through this session, and property-modification tracking is switched
    ''' off on it.
    ''' </summary>
    Friend WithEvents Session As DevExpress.Xpo.Session
    ''' <summary>
    ''' This is the report's data source. Loading is disabled, so it does not fetch rows from the
    ''' session on its own.
    ''' </summary>
    Friend WithEvents DocumentRowRecords As DevExpress.Xpo.XPCollection
    ''' <summary>
    ''' The logo and company lines in the page header bind to this Company collection, not to the
    ''' document rows.
    ''' </summary>
    Friend WithEvents ItemRecords As DevExpress.Xpo.XPCollection
    ''' <summary>
    ''' Height 318.3602 equals 259.9402 + 58.42, so the caption row sits flush on the band's bottom
    ''' edge.
    ''' </summary>
    Friend WithEvents PageHeaderBand As DevExpress.XtraReports.UI.PageHeaderBand
    ''' <summary>
    ''' ZoomImage fits the bound image inside a 424.3916 by 175.26 box; the company lines start at
    ''' about 439.1, just to its right.
    ''' </summary>
    Friend WithEvents LogoPicture As DevExpress.XtraReports.UI.XRPictureBox
    ''' <summary>
    ''' The three company lines stack top to bottom as One, Three, Two: Three starts at 58.42 and
    ''' ends at 58.42 + 53.42 = 111.84, where Two begins. Each ends at 439.102 + 1465.898 = 1905,
    ''' matching TitleLabel's width.
    ''' </summary>
    Friend WithEvents PageHeaderLabelOne As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents PageHeaderLabelTwo As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents PageHeaderLabelThree As DevExpress.XtraReports.UI.XRLabel
    ''' <summary>
    ''' Despite the name, this label and PageHeaderLabelFive sit in DetailBand and fill the first
    ''' two columns; Five binds the same field the group header groups on.
    ''' </summary>
    Friend WithEvents PageHeaderLabelFour As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents PageHeaderLabelFive As DevExpress.XtraReports.UI.XRLabel
    ''' <summary>
    ''' CalculatedFieldOne, Four and Five are named after the fields bound by the detail, group
    ''' footer and report footer labels of one column each, so those labels show calculated values.
    ''' </summary>
    Friend WithEvents CalculatedFieldOne As DevExpress.XtraReports.UI.CalculatedField
    Friend WithEvents DetailLabelOne As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents DetailLabelTwo As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents DetailLabelThree As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents DetailLabelFour As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents CalculatedFieldTwo As DevExpress.XtraReports.UI.CalculatedField
    Friend WithEvents CalculatedFieldThree As DevExpress.XtraReports.UI.CalculatedField
    ''' <summary>
    ''' This band is zero-height but holds the ascending group field; removing it would drop the
    ''' grouping that the group footer totals depend on.
    ''' </summary>
    Friend WithEvents GroupHeaderBand As DevExpress.XtraReports.UI.GroupHeaderBand
    ''' <summary>
    ''' Summaries here use Running Group, so each total resets when the grouped value changes;
    ''' GroupFooterLabelFour's summary has no format string, unlike those of One, Three and Six.
    ''' </summary>
    Friend WithEvents GroupFooterBand As DevExpress.XtraReports.UI.GroupFooterBand
    Friend WithEvents GroupFooterLabelOne As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents GroupFooterLabelTwo As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents GroupFooterLabelThree As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents GroupFooterLabelFour As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents GroupFooterLabelFive As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents GroupFooterLabelSix As DevExpress.XtraReports.UI.XRLabel
    ''' <summary>
    ''' These captions form the column header row at y 259.9402 with the same x positions and widths
    ''' as the detail labels, so moving a column means moving both.
    ''' </summary>
    Friend WithEvents PageHeaderLabelSix As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents PageHeaderLabelSeven As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents PageHeaderLabelEight As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents PageHeaderLabelNine As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents PageHeaderLabelTen As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents PageHeaderLabelEleven As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents PageFooterBand As DevExpress.XtraReports.UI.PageFooterBand
    ''' <summary>
    ''' Shows the print date and time on the left; PageFooterPageInfoTwo ends at 1670 + 254 = 1924,
    ''' the full printable width.
    ''' </summary>
    Friend WithEvents PageFooterPageInfoOne As DevExpress.XtraReports.UI.XRPageInfo
    Friend WithEvents PageFooterPageInfoTwo As DevExpress.XtraReports.UI.XRPageInfo
    ''' <summary>
    ''' Bound to PrintedByParameter and drawn with a bottom border; its 1905 width matches the
    ''' company lines' right edge.
    ''' </summary>
    Friend WithEvents TitleLabel As DevExpress.XtraReports.UI.XRLabel
    ''' <summary>
    ''' Hidden, so it is not prompted for; TitleLabel shows whatever value the caller sets.
    ''' </summary>
    Friend WithEvents PrintedByParameter As DevExpress.XtraReports.Parameters.Parameter
    ''' <summary>
    ''' Footer totals use Running Report, so they cover every row rather than a single group;
    ''' ReportFooterLabelOne ends at 887.0715 + 254 = 1141.07, left of the totals that start at
    ''' 1156.229.
    ''' </summary>
    Friend WithEvents ReportFooterBand As DevExpress.XtraReports.UI.ReportFooterBand
    Friend WithEvents ReportFooterLabelOne As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents ReportFooterLabelTwo As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents ReportFooterLabelThree As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents ReportFooterLabelFour As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents CalculatedFieldFour As DevExpress.XtraReports.UI.CalculatedField
    Friend WithEvents CalculatedFieldFive As DevExpress.XtraReports.UI.CalculatedField
    Friend WithEvents CalculatedFieldSix As DevExpress.XtraReports.UI.CalculatedField

    ''' <summary>
    ''' The Handles clause wires this to DetailBand, not to a group band, so the method name can
    ''' change freely.
    ''' </summary>
    Private Sub XRGroup_BeforePrint(ByVal sender As Object, _
    ByVal e As System.Drawing.Printing.PrintEventArgs) Handles DetailBand.BeforePrint
        ' Cancelling every detail band print hides the individual rows, so only the page header,
        ' group footers and report footer reach the page.
        e.Cancel = True
    End Sub

End Class
