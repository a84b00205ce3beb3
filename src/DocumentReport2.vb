''' <summary>
''' Prints one row per record of the T0900 member of a clsFE_Document binding source, on a custom
''' 1900 by 4580 tenths-of-millimetre page with no margins. The report header shows a bold title
''' above a one-row table of six column captions. The detail band shows six labels per record, each
''' bound to one T0900 field. InitializeComponent builds the controls, puts them in their bands and
''' links the report to the source between BeginInit and EndInit.
''' </summary>
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Public NotInheritable Class DocumentReport2
    Inherits DevExpress.XtraReports.UI.XtraReport

    'XtraReport overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The container is released only on explicit disposal, and only if it was created.
        If disposing AndAlso Not (components Is Nothing) Then
            ' DocumentSource was created with Me.components, so disposing the container also
            ' releases the binding source.
            components.Dispose()
        End If
        ' This runs whether or not disposing is set.
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Designer
    'It can be modified using the Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.DetailBand = New DevExpress.XtraReports.UI.DetailBand()
        Me.NameLabel = New DevExpress.XtraReports.UI.XRLabel()
        Me.PostalLabel = New DevExpress.XtraReports.UI.XRLabel()
        Me.PhoneLabel = New DevExpress.XtraReports.UI.XRLabel()
        Me.EmailLabel = New DevExpress.XtraReports.UI.XRLabel()
        Me.CodeLabel = New DevExpress.XtraReports.UI.XRLabel()
        Me.IndexLabel = New DevExpress.XtraReports.UI.XRLabel()
        Me.TopMarginBand = New DevExpress.XtraReports.UI.TopMarginBand()
        Me.BottomMarginBand = New DevExpress.XtraReports.UI.BottomMarginBand()
        Me.ReportHeaderBand = New DevExpress.XtraReports.UI.ReportHeaderBand()
        Me.HeaderTable = New DevExpress.XtraReports.UI.XRTable()
        Me.HeaderRow = New DevExpress.XtraReports.UI.XRTableRow()
        Me.FirstCell = New DevExpress.XtraReports.UI.XRTableCell()
        Me.SecondCell = New DevExpress.XtraReports.UI.XRTableCell()
        Me.ThirdCell = New DevExpress.XtraReports.UI.XRTableCell()
        Me.FourthCell = New DevExpress.XtraReports.UI.XRTableCell()
        Me.FifthCell = New DevExpress.XtraReports.UI.XRTableCell()
        Me.SixthCell = New DevExpress.XtraReports.UI.XRTableCell()
        Me.TitleLabel = New DevExpress.XtraReports.UI.XRLabel()
        Me.DocumentSource = New System.Windows.Forms.BindingSource(Me.components)
        CType(Me.HeaderTable, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DocumentSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me, System.ComponentModel.ISupportInitialize).BeginInit()
        '
        'DetailBand
        '
        Me.DetailBand.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.NameLabel, Me.PostalLabel, Me.PhoneLabel, Me.EmailLabel, Me.CodeLabel, Me.IndexLabel})
        Me.DetailBand.Dpi = 254.0!
        Me.DetailBand.HeightF = 55.70832!
        Me.DetailBand.Name = "Detail"
        Me.DetailBand.Padding = New DevExpress.XtraPrinting.PaddingInfo(0, 0, 0, 0, 254.0!)
        Me.DetailBand.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'NameLabel
        '
        Me.NameLabel.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "T0900.Des")})
        Me.NameLabel.Dpi = 254.0!
        Me.NameLabel.LocationFloat = New DevExpress.Utils.PointFloat(1103.312!, 0.0!)
        Me.NameLabel.Name = "Descrizione"
        Me.NameLabel.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 0, 0, 0, 254.0!)
        Me.NameLabel.SizeF = New System.Drawing.SizeF(796.6876!, 46.07278!)
        Me.NameLabel.StylePriority.UsePadding = False
        Me.NameLabel.StylePriority.UseTextAlignment = False
        Me.NameLabel.Text = "Descrizione"
        Me.NameLabel.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'PostalLabel
        '
        Me.PostalLabel.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "T0900.PrezzoScontatoPerc")})
        Me.PostalLabel.Dpi = 254.0!
        Me.PostalLabel.LocationFloat = New DevExpress.Utils.PointFloat(872.0763!, 0.0!)
        Me.PostalLabel.Name = "PrezzoScontatoPerc"
        Me.PostalLabel.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 0, 0, 0, 254.0!)
        Me.PostalLabel.SizeF = New System.Drawing.SizeF(231.2357!, 46.07278!)
        Me.PostalLabel.StylePriority.UsePadding = False
        Me.PostalLabel.StylePriority.UseTextAlignment = False
        Me.PostalLabel.Text = "PrezzoScontatoPerc"
        Me.PostalLabel.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'PhoneLabel
        '
        Me.PhoneLabel.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "T0900.NumRate", "")})
        Me.PhoneLabel.Dpi = 254.0!
        Me.PhoneLabel.LocationFloat = New DevExpress.Utils.PointFloat(654.0626!, 0.0!)
        Me.PhoneLabel.Name = "NumRate"
        Me.PhoneLabel.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 0, 0, 0, 254.0!)
        Me.PhoneLabel.SizeF = New System.Drawing.SizeF(218.0138!, 46.07278!)
        Me.PhoneLabel.StylePriority.UsePadding = False
        Me.PhoneLabel.StylePriority.UseTextAlignment = False
        Me.PhoneLabel.Text = "NumRate"
        Me.PhoneLabel.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'EmailLabel
        '
        Me.EmailLabel.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "T0900.Importo", "")})
        Me.EmailLabel.Dpi = 254.0!
        Me.EmailLabel.LocationFloat = New DevExpress.Utils.PointFloat(410.6904!, 0.0!)
        Me.EmailLabel.Name = "Importo"
        Me.EmailLabel.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.EmailLabel.SizeF = New System.Drawing.SizeF(243.3723!, 46.07278!)
        Me.EmailLabel.StylePriority.UseTextAlignment = False
        Me.EmailLabel.Text = "Importo"
        Me.EmailLabel.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'CodeLabel
        '
        Me.CodeLabel.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "T0900.ImportoScontato")})
        Me.CodeLabel.Dpi = 254.0!
        Me.CodeLabel.LocationFloat = New DevExpress.Utils.PointFloat(167.3183!, 0.0!)
        Me.CodeLabel.Name = "ImportoScontato"
        Me.CodeLabel.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.CodeLabel.SizeF = New System.Drawing.SizeF(243.372!, 46.07278!)
        Me.CodeLabel.StylePriority.UseTextAlignment = False
        Me.CodeLabel.Text = "ImportoScontato"
        Me.CodeLabel.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'IndexLabel
        '
        Me.IndexLabel.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "T0900.ALiquota")})
        Me.IndexLabel.Dpi = 254.0!
        Me.IndexLabel.LocationFloat = New DevExpress.Utils.PointFloat(0.0!, 0.0!)
        Me.IndexLabel.Name = "ALiquota"
        Me.IndexLabel.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.IndexLabel.SizeF = New System.Drawing.SizeF(167.3183!, 46.07278!)
        Me.IndexLabel.StylePriority.UseTextAlignment = False
        Me.IndexLabel.Text = "ALiquota"
        Me.IndexLabel.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'TopMarginBand
        '
        Me.TopMarginBand.Dpi = 254.0!
        Me.TopMarginBand.HeightF = 0.0!
        Me.TopMarginBand.Name = "TopMargin"
        Me.TopMarginBand.Padding = New DevExpress.XtraPrinting.PaddingInfo(0, 0, 0, 0, 254.0!)
        Me.TopMarginBand.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'BottomMarginBand
        '
        Me.BottomMarginBand.Dpi = 254.0!
        Me.BottomMarginBand.HeightF = 0.0!
        Me.BottomMarginBand.Name = "BottomMargin"
        Me.BottomMarginBand.Padding = New DevExpress.XtraPrinting.PaddingInfo(0, 0, 0, 0, 254.0!)
        Me.BottomMarginBand.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'ReportHeaderBand
        '
        Me.ReportHeaderBand.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.HeaderTable, Me.TitleLabel})
        Me.ReportHeaderBand.Dpi = 254.0!
        Me.ReportHeaderBand.HeightF = 127.0!
        Me.ReportHeaderBand.Name = "ReportHeader"
        '
        'HeaderTable
        '
        Me.HeaderTable.Dpi = 254.0!
        Me.HeaderTable.LocationFloat = New DevExpress.Utils.PointFloat(0.0!, 69.75927!)
        Me.HeaderTable.Name = "XrTable3"
        Me.HeaderTable.Rows.AddRange(New DevExpress.XtraReports.UI.XRTableRow() {Me.HeaderRow})
        Me.HeaderTable.SizeF = New System.Drawing.SizeF(1900.0!, 52.16071!)
        '
        'HeaderRow
        '
        Me.HeaderRow.Cells.AddRange(New DevExpress.XtraReports.UI.XRTableCell() {Me.FirstCell, Me.SecondCell, Me.ThirdCell, Me.FourthCell, Me.FifthCell, Me.SixthCell})
        Me.HeaderRow.Dpi = 254.0!
        Me.HeaderRow.Name = "XrTableRow9"
        Me.HeaderRow.Weight = 1.0R
        '
        'FirstCell
        '
        Me.FirstCell.Dpi = 254.0!
        Me.FirstCell.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold)
        Me.FirstCell.Name = "XrTableCell1"
        Me.FirstCell.StylePriority.UseFont = False
        Me.FirstCell.StylePriority.UseTextAlignment = False
        Me.FirstCell.Text = "Num.Elem."
        Me.FirstCell.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        Me.FirstCell.Weight = 0.24939538667244687R
        '
        'SecondCell
        '
        Me.SecondCell.Dpi = 254.0!
        Me.SecondCell.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold)
        Me.SecondCell.Name = "XrTableCell3"
        Me.SecondCell.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 0, 0, 0, 254.0!)
        Me.SecondCell.StylePriority.UseFont = False
        Me.SecondCell.StylePriority.UsePadding = False
        Me.SecondCell.StylePriority.UseTextAlignment = False
        Me.SecondCell.Text = "Aliquota"
        Me.SecondCell.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        Me.SecondCell.Weight = 0.36275681536438564R
        '
        'ThirdCell
        '
        Me.ThirdCell.Dpi = 254.0!
        Me.ThirdCell.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold)
        Me.ThirdCell.Multiline = True
        Me.ThirdCell.Name = "XrTableCell4"
        Me.ThirdCell.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 0, 0, 0, 254.0!)
        Me.ThirdCell.StylePriority.UseFont = False
        Me.ThirdCell.StylePriority.UsePadding = False
        Me.ThirdCell.StylePriority.UseTextAlignment = False
        Me.ThirdCell.Text = "Imp.Scont."
        Me.ThirdCell.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        Me.ThirdCell.Weight = 0.3627570921259561R
        '
        'FourthCell
        '
        Me.FourthCell.Dpi = 254.0!
        Me.FourthCell.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold)
        Me.FourthCell.Name = "XrTableCell2"
        Me.FourthCell.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 0, 0, 0, 254.0!)
        Me.FourthCell.StylePriority.UseFont = False
        Me.FourthCell.StylePriority.UsePadding = False
        Me.FourthCell.StylePriority.UseTextAlignment = False
        Me.FourthCell.Text = "Imponibile"
        Me.FourthCell.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        Me.FourthCell.Weight = 0.32495919941824725R
        '
        'FifthCell
        '
        Me.FifthCell.Dpi = 254.0!
        Me.FifthCell.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold)
        Me.FifthCell.Name = "XrTableCell5"
        Me.FifthCell.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 0, 0, 0, 254.0!)
        Me.FifthCell.StylePriority.UseFont = False
        Me.FifthCell.StylePriority.UsePadding = False
        Me.FifthCell.StylePriority.UseTextAlignment = False
        Me.FifthCell.Text = "Numero Rata"
        Me.FifthCell.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        Me.FifthCell.Weight = 0.34466683009751536R
        '
        'SixthCell
        '
        Me.SixthCell.Dpi = 254.0!
        Me.SixthCell.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold)
        Me.SixthCell.Name = "XrTableCell6"
        Me.SixthCell.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 0, 0, 0, 254.0!)
        Me.SixthCell.StylePriority.UseFont = False
        Me.SixthCell.StylePriority.UsePadding = False
        Me.SixthCell.StylePriority.UseTextAlignment = False
        Me.SixthCell.Text = "Descrizione"
        Me.SixthCell.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        Me.SixthCell.Weight = 1.1874987768904954R
        '
        'TitleLabel
        '
        Me.TitleLabel.Dpi = 254.0!
        Me.TitleLabel.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold)
        Me.TitleLabel.LocationFloat = New DevExpress.Utils.PointFloat(0.0!, 0.0!)
        Me.TitleLabel.Name = "XrLabel22"
        Me.TitleLabel.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.TitleLabel.SizeF = New System.Drawing.SizeF(1900.0!, 58.42!)
        Me.TitleLabel.StylePriority.UseFont = False
        Me.TitleLabel.StylePriority.UseTextAlignment = False
        Me.TitleLabel.Text = "Description"
        Me.TitleLabel.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'DocumentSource
        '
        Me.DocumentSource.DataSource = GetType(CaltevexCom.clsFE_Document)
        '
        'DocumentReport2
        '
        Me.Bands.AddRange(New DevExpress.XtraReports.UI.Band() {Me.DetailBand, Me.TopMarginBand, Me.BottomMarginBand, Me.ReportHeaderBand})
        Me.DataMember = "T0900"
        Me.DataSource = Me.DocumentSource
        Me.Dpi = 254.0!
        Me.Font = New System.Drawing.Font("Arial", 9.75!)
        Me.Margins = New System.Drawing.Printing.Margins(0, 0, 0, 0)
        Me.PageHeight = 4580
        Me.PageWidth = 1900
        Me.PaperKind = System.Drawing.Printing.PaperKind.Custom
        Me.ReportUnit = DevExpress.XtraReports.UI.ReportUnit.TenthsOfAMillimeter
        Me.ScriptLanguage = DevExpress.XtraReports.ScriptLanguage.VisualBasic
        Me.Version = "16.2"
        CType(Me.HeaderTable, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DocumentSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me, System.ComponentModel.ISupportInitialize).EndInit()

    End Sub
    ''' <summary>
    ''' Detail labels tile the 1900-wide page end to end, in tenths of a millimetre: 167.3 + 243.4 +
    ''' 243.4 + 218.0 + 231.2 + 796.7 = 1900. Resizing one label means shifting the rest.
    ''' </summary>
    Friend WithEvents DetailBand As DevExpress.XtraReports.UI.DetailBand
    Friend WithEvents TopMarginBand As DevExpress.XtraReports.UI.TopMarginBand
    Friend WithEvents BottomMarginBand As DevExpress.XtraReports.UI.BottomMarginBand
    ''' <summary>
    ''' The height of 127 fits the title (0 to 58.42) and the table below it (69.76 to 121.92).
    ''' </summary>
    Friend WithEvents ReportHeaderBand As DevExpress.XtraReports.UI.ReportHeaderBand
    Friend WithEvents TitleLabel As DevExpress.XtraReports.UI.XRLabel
    ''' <summary>
    ''' Because it is bound to a type, it supplies the field schema but no rows of its own.
    ''' </summary>
    Friend WithEvents DocumentSource As System.Windows.Forms.BindingSource
    ''' <summary>
    ''' Field names do not match what they show: NameLabel binds T0900.Des, PostalLabel
    ''' PrezzoScontatoPerc, PhoneLabel NumRate, EmailLabel Importo, CodeLabel ImportoScontato,
    ''' IndexLabel ALiquota.
    ''' </summary>
    Friend WithEvents NameLabel As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents PostalLabel As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents PhoneLabel As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents CodeLabel As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents IndexLabel As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents HeaderTable As DevExpress.XtraReports.UI.XRTable
    Friend WithEvents HeaderRow As DevExpress.XtraReports.UI.XRTableRow
    ''' <summary>
    ''' Each cell's width is its weight's share of the 1900 table width, so 1900 × 0.2494 / 2.8320 ≈
    ''' 167.3, which matches the detail label beneath it. Changing one weight resizes every column.
    ''' </summary>
    Friend WithEvents FirstCell As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents SecondCell As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents ThirdCell As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents FourthCell As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents FifthCell As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents SixthCell As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents EmailLabel As DevExpress.XtraReports.UI.XRLabel
End Class
