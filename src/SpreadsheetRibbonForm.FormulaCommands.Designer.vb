Imports DevExpress.XtraBars.Commands
Imports DevExpress.XtraSpreadsheet.UI

Partial Public NotInheritable Class SpreadsheetRibbonForm
    Inherits MainForm

    Friend WithEvents CommandSubMenu22 As SpreadsheetCommandBarSubItem
    Friend WithEvents FinancialFunctionsItem As FunctionsFinancialItem
    Friend WithEvents LogicalFunctionsItem As FunctionsLogicalItem
    Friend WithEvents TextFunctionsItem As FunctionsTextItem
    Friend WithEvents DateAndTimeFunctionsItem As FunctionsDateAndTimeItem
    Friend WithEvents LookupAndReferenceFunctionsItem As FunctionsLookupAndReferenceItem
    Friend WithEvents MathAndTrigonometryFunctionsItem As FunctionsMathAndTrigonometryItem
    Friend WithEvents CommandSubMenu23 As SpreadsheetCommandBarSubItem
    Friend WithEvents StatisticalFunctionsItem As FunctionsStatisticalItem
    Friend WithEvents EngineeringFunctionsItem As FunctionsEngineeringItem
    Friend WithEvents InformationFunctionsItem As FunctionsInformationItem
    Friend WithEvents CompatibilityFunctionsItem As FunctionsCompatibilityItem
    Friend WithEvents WebFunctionsItem As FunctionsWebItem
    Friend WithEvents CommandButton113 As SpreadsheetCommandBarButtonItem
    Friend WithEvents CommandButton114 As SpreadsheetCommandBarButtonItem
    Friend WithEvents DefinedNameListItem As DevExpress.XtraSpreadsheet.UI.DefinedNameListItem
    Friend WithEvents CommandButton115 As SpreadsheetCommandBarButtonItem
    Friend WithEvents CommandCheck23 As SpreadsheetCommandBarCheckItem
    Friend WithEvents CommandSubMenu24 As SpreadsheetCommandBarSubItem
    Friend WithEvents CommandCheck24 As SpreadsheetCommandBarCheckItem
    Friend WithEvents CommandCheck25 As SpreadsheetCommandBarCheckItem
    Friend WithEvents CommandButton116 As SpreadsheetCommandBarButtonItem
    Friend WithEvents CommandButton117 As SpreadsheetCommandBarButtonItem
    Friend WithEvents CommandButton118 As SpreadsheetCommandBarButtonItem
    Friend WithEvents CommandButton119 As SpreadsheetCommandBarButtonItem
    Friend WithEvents CommandButton120 As SpreadsheetCommandBarButtonItem
    Friend WithEvents CommandButton121 As SpreadsheetCommandBarButtonItem
    Friend WithEvents CommandButton122 As SpreadsheetCommandBarButtonItem
    Friend WithEvents CommandButton123 As SpreadsheetCommandBarButtonItem
    Friend WithEvents CommandButton124 As SpreadsheetCommandBarButtonItem
    Friend WithEvents CommandSubMenu25 As SpreadsheetCommandBarSubItem
    Friend WithEvents CommandButton125 As SpreadsheetCommandBarButtonItem
    Friend WithEvents CommandButton126 As SpreadsheetCommandBarButtonItem
    Friend WithEvents CommandButton127 As SpreadsheetCommandBarButtonItem
    Friend WithEvents CommandButton128 As SpreadsheetCommandBarButtonItem
    Friend WithEvents CommandButton129 As SpreadsheetCommandBarButtonItem
    Friend WithEvents CommandButton130 As SpreadsheetCommandBarButtonItem
    Friend WithEvents CommandButton131 As SpreadsheetCommandBarButtonItem
    Friend WithEvents ChartLayoutGalleryItem As GalleryChartLayoutItem
    Friend WithEvents ChartStyleGalleryItem As GalleryChartStyleItem
    Friend WithEvents GalleryButtonItem11 As SpreadsheetCommandBarButtonGalleryDropDownItem
    Friend WithEvents GalleryDropDown13 As CommandBarGalleryDropDown
    Friend WithEvents CommandSubMenu26 As SpreadsheetCommandBarSubItem
    Friend WithEvents GalleryButtonItem12 As SpreadsheetCommandBarButtonGalleryDropDownItem
    Friend WithEvents GalleryDropDown14 As CommandBarGalleryDropDown
    Friend WithEvents GalleryButtonItem13 As SpreadsheetCommandBarButtonGalleryDropDownItem
    Friend WithEvents GalleryDropDown15 As CommandBarGalleryDropDown
    Friend WithEvents GalleryButtonItem14 As SpreadsheetCommandBarButtonGalleryDropDownItem
    Friend WithEvents GalleryDropDown16 As CommandBarGalleryDropDown
    Friend WithEvents GalleryButtonItem15 As SpreadsheetCommandBarButtonGalleryDropDownItem
    Friend WithEvents GalleryDropDown17 As CommandBarGalleryDropDown
    Friend WithEvents CommandSubMenu27 As SpreadsheetCommandBarSubItem
    Friend WithEvents GalleryButtonItem16 As SpreadsheetCommandBarButtonGalleryDropDownItem
    Friend WithEvents GalleryDropDown18 As CommandBarGalleryDropDown
    Friend WithEvents GalleryButtonItem17 As SpreadsheetCommandBarButtonGalleryDropDownItem
    Friend WithEvents GalleryDropDown19 As CommandBarGalleryDropDown
    Friend WithEvents CommandSubMenu28 As SpreadsheetCommandBarSubItem
    Friend WithEvents GalleryButtonItem18 As SpreadsheetCommandBarButtonGalleryDropDownItem
    Friend WithEvents GalleryDropDown20 As CommandBarGalleryDropDown
    Friend WithEvents GalleryButtonItem19 As SpreadsheetCommandBarButtonGalleryDropDownItem
    Friend WithEvents GalleryDropDown21 As CommandBarGalleryDropDown
    Friend WithEvents GalleryButtonItem20 As SpreadsheetCommandBarButtonGalleryDropDownItem
    Friend WithEvents GalleryDropDown22 As CommandBarGalleryDropDown
    Friend WithEvents GalleryButtonItem21 As SpreadsheetCommandBarButtonGalleryDropDownItem
    Friend WithEvents GalleryDropDown23 As CommandBarGalleryDropDown
    Friend WithEvents GalleryButtonItem22 As SpreadsheetCommandBarButtonGalleryDropDownItem
    Friend WithEvents GalleryDropDown24 As CommandBarGalleryDropDown

End Class
