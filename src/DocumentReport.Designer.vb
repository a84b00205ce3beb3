<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class DocumentReport
	Inherits DevExpress.XtraReports.UI.XtraReport

	'XtraReport overrides dispose to clean up the component list.
	<System.Diagnostics.DebuggerNonUserCode()> _
	Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
		If disposing AndAlso (components IsNot Nothing) Then
			components.Dispose()
		End If
		MyBase.Dispose(disposing)
	End Sub

	'Required by the Microsoft Report Designer
	Private components As System.ComponentModel.IContainer


	'NOTE: The following procedure is required by the Microsoft Report Designer
	'It can be modified using the Microsoft Report Designer.  
	'Do not modify it using the code editor.
	<System.Diagnostics.DebuggerStepThrough()> _
	Private Sub InitializeComponent()
		Me.components = New System.ComponentModel.Container()
		Me.Detail = New DevExpress.XtraReports.UI.DetailBand()
		Me.XrLabel10 = New DevExpress.XtraReports.UI.XRLabel()
		Me.xrLblMagliaSelected = New DevExpress.XtraReports.UI.XRLabel()
		Me.xrlblEsecuzioneSelected = New DevExpress.XtraReports.UI.XRLabel()
		Me.XrLabel3 = New DevExpress.XtraReports.UI.XRLabel()
		Me.TopMargin = New DevExpress.XtraReports.UI.TopMarginBand()
		Me.BottomMargin = New DevExpress.XtraReports.UI.BottomMarginBand()
		Me.ReportHeader = New DevExpress.XtraReports.UI.ReportHeaderBand()
		Me.xrTableCustom = New DevExpress.XtraReports.UI.XRTable()
		Me.xrTRowDetailCustom = New DevExpress.XtraReports.UI.XRTableRow()
		Me.xrTCellRow = New DevExpress.XtraReports.UI.XRTableCell()
		Me.xrTcellDescVariant = New DevExpress.XtraReports.UI.XRTableCell()
		Me.xrTcellCod = New DevExpress.XtraReports.UI.XRTableCell()
		Me.xrTCellQ5 = New DevExpress.XtraReports.UI.XRTableCell()
		Me.xlblHHT = New DevExpress.XtraReports.UI.XRLabel()
		Me.mdsFE_Document = New System.Windows.Forms.BindingSource(Me.components)
		CType(Me.xrTableCustom, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.mdsFE_Document, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me, System.ComponentModel.ISupportInitialize).BeginInit()
		'
		'Detail
		'
		Me.Detail.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.XrLabel10, Me.xrLblMagliaSelected, Me.xrlblEsecuzioneSelected, Me.XrLabel3})
		Me.Detail.Dpi = 254.0!
		Me.Detail.HeightF = 68.79168!
		Me.Detail.Name = "Detail"
		Me.Detail.Padding = New DevExpress.XtraPrinting.PaddingInfo(0, 0, 0, 0, 254.0!)
		Me.Detail.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
		'
		'XrLabel10
		'
		Me.XrLabel10.Dpi = 254.0!
		Me.XrLabel10.LocationFloat = New DevExpress.Utils.PointFloat(1010.708!, 0.0!)
		Me.XrLabel10.Name = "XrLabel10"
		Me.XrLabel10.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
		Me.XrLabel10.SizeF = New System.Drawing.SizeF(829.6577!, 58.42!)
		Me.XrLabel10.Text = "XrLabel10"
		'
		'xrLblMagliaSelected
		'
		Me.xrLblMagliaSelected.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "Document.vDocumentType")})
		Me.xrLblMagliaSelected.Dpi = 254.0!
		Me.xrLblMagliaSelected.LocationFloat = New DevExpress.Utils.PointFloat(552.9792!, 0.0!)
		Me.xrLblMagliaSelected.Name = "xrLblMagliaSelected"
		Me.xrLblMagliaSelected.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
		Me.xrLblMagliaSelected.SizeF = New System.Drawing.SizeF(457.7292!, 58.42!)
		Me.xrLblMagliaSelected.Text = "xrLblMagliaSelected"
		'
		'xrlblEsecuzioneSelected
		'
		Me.xrlblEsecuzioneSelected.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "Document.vCustomer", "{0}")})
		Me.xrlblEsecuzioneSelected.Dpi = 254.0!
		Me.xrlblEsecuzioneSelected.LocationFloat = New DevExpress.Utils.PointFloat(298.9792!, 0.0!)
		Me.xrlblEsecuzioneSelected.Name = "xrlblEsecuzioneSelected"
		Me.xrlblEsecuzioneSelected.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
		Me.xrlblEsecuzioneSelected.SizeF = New System.Drawing.SizeF(254.0!, 58.42!)
		Me.xrlblEsecuzioneSelected.Text = "xrlblEsecuzioneSelected"
		'
		'XrLabel3
		'
		Me.XrLabel3.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "Document.vCreationTime", "{0}")})
		Me.XrLabel3.Dpi = 254.0!
		Me.XrLabel3.LocationFloat = New DevExpress.Utils.PointFloat(8.074442E-05!, 0.0!)
		Me.XrLabel3.Name = "XrLabel3"
		Me.XrLabel3.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
		Me.XrLabel3.SizeF = New System.Drawing.SizeF(298.9792!, 58.42!)
		Me.XrLabel3.Text = "XrLabel3"
		'
		'TopMargin
		'
		Me.TopMargin.Dpi = 254.0!
		Me.TopMargin.HeightF = 0.0!
		Me.TopMargin.Name = "TopMargin"
		Me.TopMargin.Padding = New DevExpress.XtraPrinting.PaddingInfo(0, 0, 0, 0, 254.0!)
		Me.TopMargin.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
		'
		'BottomMargin
		'
		Me.BottomMargin.Dpi = 254.0!
		Me.BottomMargin.HeightF = 2.645833!
		Me.BottomMargin.Name = "BottomMargin"
		Me.BottomMargin.Padding = New DevExpress.XtraPrinting.PaddingInfo(0, 0, 0, 0, 254.0!)
		Me.BottomMargin.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
		'
		'ReportHeader
		'
		Me.ReportHeader.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.xrTableCustom, Me.xlblHHT})
		Me.ReportHeader.Dpi = 254.0!
		Me.ReportHeader.HeightF = 134.9375!
		Me.ReportHeader.Name = "ReportHeader"
		'
		'xrTableCustom
		'
		Me.xrTableCustom.Dpi = 254.0!
		Me.xrTableCustom.LocationFloat = New DevExpress.Utils.PointFloat(5.767458E-05!, 71.4375!)
		Me.xrTableCustom.Name = "xrTableCustom"
		Me.xrTableCustom.Rows.AddRange(New DevExpress.XtraReports.UI.XRTableRow() {Me.xrTRowDetailCustom})
		Me.xrTableCustom.SizeF = New System.Drawing.SizeF(1840.366!, 63.5!)
		'
		'xrTRowDetailCustom
		'
		Me.xrTRowDetailCustom.Cells.AddRange(New DevExpress.XtraReports.UI.XRTableCell() {Me.xrTCellRow, Me.xrTcellDescVariant, Me.xrTcellCod, Me.xrTCellQ5})
		Me.xrTRowDetailCustom.Dpi = 254.0!
		Me.xrTRowDetailCustom.Name = "xrTRowDetailCustom"
		Me.xrTRowDetailCustom.Weight = 1.0R
		'
		'xrTCellRow
		'
		Me.xrTCellRow.Dpi = 254.0!
		Me.xrTCellRow.Name = "xrTCellRow"
		Me.xrTCellRow.Text = "xrTCellRow"
		Me.xrTCellRow.Weight = 0.487369094931988R
		'
		'xrTcellDescVariant
		'
		Me.xrTcellDescVariant.Dpi = 254.0!
		Me.xrTcellDescVariant.Name = "xrTcellDescVariant"
		Me.xrTcellDescVariant.Text = "xrTcellDescVariant"
		Me.xrTcellDescVariant.Weight = 0.4140481093832825R
		'
		'xrTcellCod
		'
		Me.xrTcellCod.Dpi = 254.0!
		Me.xrTcellCod.Name = "xrTcellCod"
		Me.xrTcellCod.Text = "xrTcellCod"
		Me.xrTcellCod.Weight = 0.7461489828605248R
		'
		'xrTCellQ5
		'
		Me.xrTCellQ5.Dpi = 254.0!
		Me.xrTCellQ5.Name = "xrTCellQ5"
		Me.xrTCellQ5.Text = "xrTCellQ5"
		Me.xrTCellQ5.Weight = 1.3524338128242048R
		'
		'xlblHHT
		'
		Me.xlblHHT.Dpi = 254.0!
		Me.xlblHHT.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Bold)
		Me.xlblHHT.LocationFloat = New DevExpress.Utils.PointFloat(8.074442E-05!, 0.0!)
		Me.xlblHHT.Name = "xlblHHT"
		Me.xlblHHT.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
		Me.xlblHHT.SizeF = New System.Drawing.SizeF(1900.0!, 58.42!)
		Me.xlblHHT.StylePriority.UseFont = False
		Me.xlblHHT.StylePriority.UseTextAlignment = False
		Me.xlblHHT.Text = "xlblHHT"
		Me.xlblHHT.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
		'
		'mdsFE_Document
		'
		Me.mdsFE_Document.DataSource = GetType(CaltevexCom.clsFE_Document)
		'
		'DocumentReport
		'
		Me.Bands.AddRange(New DevExpress.XtraReports.UI.Band() {Me.Detail, Me.TopMargin, Me.BottomMargin, Me.ReportHeader})
		Me.DataMember = "Document"
		Me.DataSource = Me.mdsFE_Document
		Me.Dpi = 254.0!
		Me.Font = New System.Drawing.Font("Times New Roman", 9.75!)
		Me.Margins = New System.Drawing.Printing.Margins(0, 0, 0, 3)
		Me.PageHeight = 5588
		Me.PageWidth = 1900
		Me.PaperKind = System.Drawing.Printing.PaperKind.Custom
		Me.ReportPrintOptions.PrintOnEmptyDataSource = False
		Me.ReportUnit = DevExpress.XtraReports.UI.ReportUnit.TenthsOfAMillimeter
		Me.ScriptLanguage = DevExpress.XtraReports.ScriptLanguage.VisualBasic
		Me.Version = "14.1"
		CType(Me.xrTableCustom, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.mdsFE_Document, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me, System.ComponentModel.ISupportInitialize).EndInit()

	End Sub
	Friend WithEvents Detail As DevExpress.XtraReports.UI.DetailBand
	Friend WithEvents TopMargin As DevExpress.XtraReports.UI.TopMarginBand
	Friend WithEvents BottomMargin As DevExpress.XtraReports.UI.BottomMarginBand
	Friend WithEvents ReportHeader As DevExpress.XtraReports.UI.ReportHeaderBand
	Friend WithEvents xlblHHT As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents mdsFE_Document As System.Windows.Forms.BindingSource
    Friend WithEvents xrLblMagliaSelected As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents xrlblEsecuzioneSelected As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel3 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents xrTableCustom As DevExpress.XtraReports.UI.XRTable
    Friend WithEvents xrTRowDetailCustom As DevExpress.XtraReports.UI.XRTableRow
    Friend WithEvents xrTCellRow As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents xrTcellDescVariant As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents xrTcellCod As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents xrTCellQ5 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents XrLabel10 As DevExpress.XtraReports.UI.XRLabel
End Class
