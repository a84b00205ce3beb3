<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class GridExportForm
    Inherits MainForm

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.LayoutControl = New DevExpress.XtraLayout.LayoutControl()
        Me.SpreadsheetControl = New DevExpress.XtraSpreadsheet.SpreadsheetControl()
        Me.GridControl = New DevExpress.XtraGrid.GridControl()
        Me.GridView = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.FirstColumn = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.SecondColumn = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.ThirdColumn = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.FourthColumn = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.FifthColumn = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.SixthColumn = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.SeventhColumn = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.ExportButton = New DevExpress.XtraEditors.SimpleButton()
        Me.CancelButton = New DevExpress.XtraEditors.SimpleButton()
        Me.RootGroup = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.CancelItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.ExportItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.GridItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.SpreadsheetItem = New DevExpress.XtraLayout.LayoutControlItem()
        CType(Me.LayoutControl, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.LayoutControl.SuspendLayout()
        CType(Me.GridControl, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RootGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CancelItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ExportItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SpreadsheetItem, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'LayoutControl
        '
        Me.LayoutControl.Controls.Add(Me.SpreadsheetControl)
        Me.LayoutControl.Controls.Add(Me.GridControl)
        Me.LayoutControl.Controls.Add(Me.ExportButton)
        Me.LayoutControl.Controls.Add(Me.CancelButton)
        Me.LayoutControl.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LayoutControl.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControl.Name = "LayoutControl1"
        Me.LayoutControl.Root = Me.RootGroup
        Me.LayoutControl.Size = New System.Drawing.Size(893, 454)
        Me.LayoutControl.TabIndex = 0
        Me.LayoutControl.Text = "LayoutControl1"
        '
        'SpreadsheetControl
        '
        Me.SpreadsheetControl.Location = New System.Drawing.Point(111, 380)
        Me.SpreadsheetControl.Name = "SpreadsheetControl1"
        Me.SpreadsheetControl.Size = New System.Drawing.Size(770, 20)
        Me.SpreadsheetControl.TabIndex = 7
        Me.SpreadsheetControl.Text = "SpreadsheetControl1"
        '
        'GridControl
        '
        Me.GridControl.Cursor = System.Windows.Forms.Cursors.Default
        Me.GridControl.Location = New System.Drawing.Point(12, 12)
        Me.GridControl.MainView = Me.GridView
        Me.GridControl.Name = "GridControl1"
        Me.GridControl.Size = New System.Drawing.Size(869, 364)
        Me.GridControl.TabIndex = 6
        Me.GridControl.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridView})
        '
        'GridView
        '
        Me.GridView.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.FirstColumn, Me.SecondColumn, Me.ThirdColumn, Me.FourthColumn, Me.FifthColumn, Me.SixthColumn, Me.SeventhColumn})
        Me.GridView.GridControl = Me.GridControl
        Me.GridView.Name = "GridView1"
        Me.GridView.OptionsPrint.PrintSelectedRowsOnly = True
        Me.GridView.OptionsSelection.MultiSelect = True
        Me.GridView.OptionsSelection.MultiSelectMode = DevExpress.XtraGrid.Views.Grid.GridMultiSelectMode.CheckBoxRowSelect
        Me.GridView.OptionsSelection.ShowCheckBoxSelectorInPrintExport = DevExpress.Utils.DefaultBoolean.[False]
        Me.GridView.OptionsView.ShowGroupPanel = False
        '
        'FirstColumn
        '
        Me.FirstColumn.Caption = "N°"
        Me.FirstColumn.FieldName = "Riga"
        Me.FirstColumn.Name = "riga"
        Me.FirstColumn.Visible = True
        Me.FirstColumn.VisibleIndex = 1
        '
        'SecondColumn
        '
        Me.SecondColumn.Caption = "CODICE"
        Me.SecondColumn.FieldName = "CODICE"
        Me.SecondColumn.Name = "codart"
        '
        'ThirdColumn
        '
        Me.ThirdColumn.Caption = "DESCRIZIONE"
        Me.ThirdColumn.FieldName = "DESCRIZIONE"
        Me.ThirdColumn.Name = "desc"
        Me.ThirdColumn.Visible = True
        Me.ThirdColumn.VisibleIndex = 2
        '
        'FourthColumn
        '
        Me.FourthColumn.Caption = "Q.tà"
        Me.FourthColumn.FieldName = "Quantita"
        Me.FourthColumn.Name = "qta"
        Me.FourthColumn.Visible = True
        Me.FourthColumn.VisibleIndex = 3
        '
        'FifthColumn
        '
        Me.FifthColumn.Caption = "U.Misura"
        Me.FifthColumn.FieldName = "U.Misura"
        Me.FifthColumn.Name = "um"
        Me.FifthColumn.Visible = True
        Me.FifthColumn.VisibleIndex = 4
        '
        'SixthColumn
        '
        Me.SixthColumn.Caption = "Tot.prodotto"
        Me.SixthColumn.DisplayFormat.FormatString = "c"
        Me.SixthColumn.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.SixthColumn.FieldName = "Tot_Imponibile"
        Me.SixthColumn.Name = "tot"
        Me.SixthColumn.Visible = True
        Me.SixthColumn.VisibleIndex = 5
        '
        'SeventhColumn
        '
        Me.SeventhColumn.Caption = "Listino"
        Me.SeventhColumn.DisplayFormat.FormatString = "c"
        Me.SeventhColumn.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.SeventhColumn.FieldName = "Prezzo_Singolo"
        Me.SeventhColumn.Name = "listino"
        Me.SeventhColumn.Visible = True
        Me.SeventhColumn.VisibleIndex = 6
        '
        'ExportButton
        '
        Me.ExportButton.Image = ImageResources.copy_48
        Me.ExportButton.Location = New System.Drawing.Point(448, 404)
        Me.ExportButton.Name = "CE"
        Me.ExportButton.Size = New System.Drawing.Size(433, 38)
        Me.ExportButton.StyleController = Me.LayoutControl
        Me.ExportButton.TabIndex = 5
        Me.ExportButton.Text = "Copia & incolla"
        '
        'CancelButton
        '
        Me.CancelButton.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.CancelButton.Image = ImageResources.CancelIcon
        Me.CancelButton.Location = New System.Drawing.Point(12, 404)
        Me.CancelButton.Name = "ok"
        Me.CancelButton.Size = New System.Drawing.Size(432, 38)
        Me.CancelButton.StyleController = Me.LayoutControl
        Me.CancelButton.TabIndex = 4
        Me.CancelButton.Text = "Salva in excel"
        '
        'RootGroup
        '
        Me.RootGroup.CustomizationFormText = "Root"
        Me.RootGroup.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.RootGroup.GroupBordersVisible = False
        Me.RootGroup.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.CancelItem, Me.ExportItem, Me.GridItem, Me.SpreadsheetItem})
        Me.RootGroup.Location = New System.Drawing.Point(0, 0)
        Me.RootGroup.Name = "Root"
        Me.RootGroup.Size = New System.Drawing.Size(893, 454)
        Me.RootGroup.Text = "Root"
        Me.RootGroup.TextVisible = False
        '
        'CancelItem
        '
        Me.CancelItem.Control = Me.CancelButton
        Me.CancelItem.CustomizationFormText = "__OK_ANNULLA"
        Me.CancelItem.Location = New System.Drawing.Point(0, 392)
        Me.CancelItem.Name = "__OK_ANNULLA"
        Me.CancelItem.Size = New System.Drawing.Size(436, 42)
        Me.CancelItem.Text = "__OK_ANNULLA"
        Me.CancelItem.TextSize = New System.Drawing.Size(0, 0)
        Me.CancelItem.TextToControlDistance = 0
        Me.CancelItem.TextVisible = False
        '
        'ExportItem
        '
        Me.ExportItem.Control = Me.ExportButton
        Me.ExportItem.CustomizationFormText = "__OK"
        Me.ExportItem.Location = New System.Drawing.Point(436, 392)
        Me.ExportItem.Name = "__OK"
        Me.ExportItem.Size = New System.Drawing.Size(437, 42)
        Me.ExportItem.Text = "__OK"
        Me.ExportItem.TextSize = New System.Drawing.Size(0, 0)
        Me.ExportItem.TextToControlDistance = 0
        Me.ExportItem.TextVisible = False
        '
        'GridItem
        '
        Me.GridItem.Control = Me.GridControl
        Me.GridItem.CustomizationFormText = "TABELLA"
        Me.GridItem.Location = New System.Drawing.Point(0, 0)
        Me.GridItem.Name = "TABELLA"
        Me.GridItem.Size = New System.Drawing.Size(873, 368)
        Me.GridItem.Text = "TABELLA"
        Me.GridItem.TextSize = New System.Drawing.Size(0, 0)
        Me.GridItem.TextToControlDistance = 0
        Me.GridItem.TextVisible = False
        '
        'SpreadsheetItem
        '
        Me.SpreadsheetItem.Control = Me.SpreadsheetControl
        Me.SpreadsheetItem.CustomizationFormText = "SpreadSheet"
        Me.SpreadsheetItem.Location = New System.Drawing.Point(0, 368)
        Me.SpreadsheetItem.Name = "SpreadSheet"
        Me.SpreadsheetItem.Size = New System.Drawing.Size(873, 24)
        Me.SpreadsheetItem.Text = "SpreadSheet"
        Me.SpreadsheetItem.TextSize = New System.Drawing.Size(96, 13)
        Me.SpreadsheetItem.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        '
        'GridExportForm
        '
        Me.Appearance.Options.UseFont = True
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 17.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(893, 454)
        Me.Controls.Add(Me.LayoutControl)
        Me.Name = "GridExportForm"
        Me.Text = "FattureElettroniche formato XML"
        CType(Me.LayoutControl, System.ComponentModel.ISupportInitialize).EndInit()
        Me.LayoutControl.ResumeLayout(False)
        CType(Me.GridControl, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RootGroup, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CancelItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ExportItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SpreadsheetItem, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents LayoutControl As DevExpress.XtraLayout.LayoutControl
    Friend WithEvents RootGroup As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents GridControl As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents ExportButton As DevExpress.XtraEditors.SimpleButton
    Friend Shadows WithEvents CancelButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents CancelItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents ExportItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents GridItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents FirstColumn As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents SecondColumn As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ThirdColumn As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents FourthColumn As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents FifthColumn As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents SixthColumn As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents SeventhColumn As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents SpreadsheetControl As DevExpress.XtraSpreadsheet.SpreadsheetControl
    Friend WithEvents SpreadsheetItem As DevExpress.XtraLayout.LayoutControlItem
End Class
