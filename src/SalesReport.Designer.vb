<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Public NotInheritable Class SalesReport
    Inherits SalesReportBase

    Public Sub New()
        InitializeComponent()
    End Sub

    'XtraReport overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso Not (components Is Nothing) Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Report Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Report Designer
    'It can be modified using the Report Designer.  
    'Do not modify it using the code editor.
    Friend WithEvents DetailBand As DevExpress.XtraReports.UI.DetailBand
    Friend WithEvents TopMarginBand As DevExpress.XtraReports.UI.TopMarginBand
    Friend WithEvents BottomMarginBand As DevExpress.XtraReports.UI.BottomMarginBand
    Friend WithEvents CalculatedField As DevExpress.XtraReports.UI.CalculatedField
    Friend WithEvents AmountLabel As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents CountLabel As DevExpress.XtraReports.UI.XRLabel
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim XrSummary1 As DevExpress.XtraReports.UI.XRSummary = New DevExpress.XtraReports.UI.XRSummary
        Dim XrSummary2 As DevExpress.XtraReports.UI.XRSummary = New DevExpress.XtraReports.UI.XRSummary
        Me.DetailBand = New DevExpress.XtraReports.UI.DetailBand
        Me.TopMarginBand = New DevExpress.XtraReports.UI.TopMarginBand
        Me.BottomMarginBand = New DevExpress.XtraReports.UI.BottomMarginBand
        Me.CalculatedField = New DevExpress.XtraReports.UI.CalculatedField
        Me.AmountLabel = New DevExpress.XtraReports.UI.XRLabel
        Me.CountLabel = New DevExpress.XtraReports.UI.XRLabel
        CType(Me, System.ComponentModel.ISupportInitialize).BeginInit()
        '
        'XrLabel4
        '
        Me.XrLabel4.LocationFloat = New DevExpress.Utils.PointFloat(766.6667!, 0.0!)
        Me.XrLabel4.SizeF = New System.Drawing.SizeF(5.500061!, 23.0!)
        Me.XrLabel4.StylePriority.UseTextAlignment = False
        Me.XrLabel4.Visible = False
        '
        'XrLabel18
        '
        Me.XrLabel18.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.AmountLabel})
        Me.XrLabel18.Controls.SetChildIndex(Me.XrLabel30, 0)
        Me.XrLabel18.Controls.SetChildIndex(Me.XrLabel17, 0)
        Me.XrLabel18.Controls.SetChildIndex(Me.AmountLabel, 0)
        '
        'XrLabel30
        '
        Me.XrLabel30.StylePriority.UseTextAlignment = False
        '
        'XrLabel17
        '
        Me.XrLabel17.LocationFloat = New DevExpress.Utils.PointFloat(768.75!, 0.0!)
        Me.XrLabel17.SizeF = New System.Drawing.SizeF(3.416687!, 23.0!)
        Me.XrLabel17.StylePriority.UseTextAlignment = False
        Me.XrLabel17.Visible = False
        '
        'XrLabel3
        '
        Me.XrLabel3.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.CountLabel})
        Me.XrLabel3.Controls.SetChildIndex(Me.XrLabel13, 0)
        Me.XrLabel3.Controls.SetChildIndex(Me.XrLabel7, 0)
        Me.XrLabel3.Controls.SetChildIndex(Me.XrLabel4, 0)
        Me.XrLabel3.Controls.SetChildIndex(Me.XrLabel16, 0)
        Me.XrLabel3.Controls.SetChildIndex(Me.CountLabel, 0)
        '
        'XrLabel16
        '
        Me.XrLabel16.StylePriority.UseFont = False
        Me.XrLabel16.StylePriority.UseTextAlignment = False
        Me.XrLabel16.Text = "TestoPercRipartoAnt"
        '
        'XrLabel7
        '
        Me.XrLabel7.StylePriority.UseFont = False
        Me.XrLabel7.StylePriority.UseTextAlignment = False
        '
        'XrLabel13
        '
        Me.XrLabel13.StylePriority.UseTextAlignment = False
        '
        'DetailBand
        '
        Me.DetailBand.HeightF = 100.0!
        Me.DetailBand.Name = "Detail"
        '
        'TopMarginBand
        '
        Me.TopMarginBand.HeightF = 100.0!
        Me.TopMarginBand.Name = "TopMargin"
        '
        'BottomMarginBand
        '
        Me.BottomMarginBand.HeightF = 100.0!
        Me.BottomMarginBand.Name = "BottomMargin"
        '
        'CalculatedField
        '
        Me.CalculatedField.Expression = "Concat([Denominazione],' ',[Valore])"
        Me.CalculatedField.Name = "CalculatedField1"
        '
        'AmountLabel
        '
        Me.AmountLabel.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "Valore")})
        Me.AmountLabel.LocationFloat = New DevExpress.Utils.PointFloat(610.4167!, 0.0!)
        Me.AmountLabel.Name = "XrLabel5"
        Me.AmountLabel.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.AmountLabel.SizeF = New System.Drawing.SizeF(129.1666!, 23.0!)
        XrSummary1.FormatString = "{0:f2}"
        XrSummary1.Running = DevExpress.XtraReports.UI.SummaryRunning.Group
        Me.AmountLabel.Summary = XrSummary1
        '
        'CountLabel
        '
        Me.CountLabel.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "CalculatedField1")})
        Me.CountLabel.LocationFloat = New DevExpress.Utils.PointFloat(610.4167!, 0.0!)
        Me.CountLabel.Name = "XrLabel6"
        Me.CountLabel.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.CountLabel.SizeF = New System.Drawing.SizeF(129.1666!, 23.0!)
        XrSummary2.FormatString = "{0:f2}"
        XrSummary2.Running = DevExpress.XtraReports.UI.SummaryRunning.Page
        Me.CountLabel.Summary = XrSummary2
        '
        'infoPartitarioIvaVendite
        '
        Me.Bands.AddRange(New DevExpress.XtraReports.UI.Band() {Me.XrLabel18, Me.XrLabel3})
        Me.CalculatedFields.AddRange(New DevExpress.XtraReports.UI.CalculatedField() {Me.CalculatedField})
        Me.Version = "17.1"
        CType(Me, System.ComponentModel.ISupportInitialize).EndInit()

    End Sub

End Class
