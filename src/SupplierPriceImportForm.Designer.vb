<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class SupplierPriceImportForm
    Inherits MainForm

    ''' <summary>
    ''' 29/11/2014
    ''' </summary>
    ''' <param name="disposing"></param>
    ''' <remarks></remarks>
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    ''' <summary>
    ''' Required by the Windows Form Designer
    ''' </summary>
    ''' <remarks></remarks>
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' NOTE: The following procedure is required by the Windows Form Designer
    ''' It can be modified using the Windows Form Designer.  
    ''' Do not modify it using the code editor.
    ''' </summary>
    ''' <remarks></remarks>
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Me.LayoutControl = New DevExpress.XtraLayout.LayoutControl
        Me.OptionsComboBox = New DevExpress.XtraEditors.ComboBoxEdit
        Me.MultiplierEdit = New DevExpress.XtraEditors.TextEdit
        Me.CancelSimpleButton = New DevExpress.XtraEditors.SimpleButton
        Me.ProcessButton = New DevExpress.XtraEditors.SimpleButton
        Me.ItemGrid = New DevExpress.XtraGrid.GridControl
        Me.MapCollection = New DevExpress.Xpo.XPCollection(Me.components)
        Me.Session = New DevExpress.Xpo.Session(Me.components)
        Me.GridView = New DevExpress.XtraGrid.Views.Grid.GridView
        Me.FirstColumn = New DevExpress.XtraGrid.Columns.GridColumn
        Me.SecondColumn = New DevExpress.XtraGrid.Columns.GridColumn
        Me.LookUpEdit = New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
        Me.FieldCollection = New DevExpress.Xpo.XPCollection(Me.components)
        Me.ThirdColumn = New DevExpress.XtraGrid.Columns.GridColumn
        Me.FourthColumn = New DevExpress.XtraGrid.Columns.GridColumn
        Me.Spreadsheet = New DevExpress.XtraSpreadsheet.SpreadsheetControl
        Me.RootGroup = New DevExpress.XtraLayout.LayoutControlGroup
        Me.SpreadsheetItem = New DevExpress.XtraLayout.LayoutControlItem
        Me.GridItem = New DevExpress.XtraLayout.LayoutControlItem
        Me.SplitterItem = New DevExpress.XtraLayout.SplitterItem
        Me.ProcessItem = New DevExpress.XtraLayout.LayoutControlItem
        Me.CancelItem = New DevExpress.XtraLayout.LayoutControlItem
        Me.MultiplierItem = New DevExpress.XtraLayout.LayoutControlItem
        Me.OptionsItem = New DevExpress.XtraLayout.LayoutControlItem
        Me.SaveDialog = New System.Windows.Forms.SaveFileDialog
        CType(Me.LayoutControl, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.LayoutControl.SuspendLayout()
        CType(Me.OptionsComboBox.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.MultiplierEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ItemGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.MapCollection, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Session, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LookUpEdit, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.FieldCollection, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RootGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SpreadsheetItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SplitterItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ProcessItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CancelItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.MultiplierItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.OptionsItem, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'LayoutControl
        '
        Me.LayoutControl.Controls.Add(Me.OptionsComboBox)
        Me.LayoutControl.Controls.Add(Me.MultiplierEdit)
        Me.LayoutControl.Controls.Add(Me.CancelSimpleButton)
        Me.LayoutControl.Controls.Add(Me.ProcessButton)
        Me.LayoutControl.Controls.Add(Me.ItemGrid)
        Me.LayoutControl.Controls.Add(Me.Spreadsheet)
        Me.LayoutControl.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LayoutControl.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControl.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.LayoutControl.Name = "LayoutControl1"
        Me.LayoutControl.Root = Me.RootGroup
        Me.LayoutControl.Size = New System.Drawing.Size(996, 501)
        Me.LayoutControl.TabIndex = 0
        Me.LayoutControl.Text = "LayoutControl1"
        '
        'OptionsComboBox
        '
        Me.OptionsComboBox.Location = New System.Drawing.Point(740, 425)
        Me.OptionsComboBox.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.OptionsComboBox.Name = "OptionsComboBox"
        Me.OptionsComboBox.Properties.Appearance.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!)
        Me.OptionsComboBox.Properties.Appearance.Options.UseFont = True
        Me.OptionsComboBox.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.OptionsComboBox.Properties.Items.AddRange(New Object() {"Nessuna", "100 / Ricarico %", "100 - Ricarico %", "Aumenta / Diminuisci %"})
        Me.OptionsComboBox.Size = New System.Drawing.Size(244, 22)
        Me.OptionsComboBox.StyleController = Me.LayoutControl
        Me.OptionsComboBox.TabIndex = 12
        '
        'MultiplierEdit
        '
        Me.MultiplierEdit.EditValue = "100"
        Me.MultiplierEdit.Location = New System.Drawing.Point(641, 425)
        Me.MultiplierEdit.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.MultiplierEdit.Name = "MultiplierEdit"
        Me.MultiplierEdit.Size = New System.Drawing.Size(95, 20)
        Me.MultiplierEdit.StyleController = Me.LayoutControl
        Me.MultiplierEdit.TabIndex = 11
        '
        'CancelSimpleButton
        '
        Me.CancelSimpleButton.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.CancelSimpleButton.Image = ImageResources.CancelIcon
        Me.CancelSimpleButton.Location = New System.Drawing.Point(641, 451)
        Me.CancelSimpleButton.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.CancelSimpleButton.Name = "CancelSimpleButton"
        Me.CancelSimpleButton.Size = New System.Drawing.Size(173, 38)
        Me.CancelSimpleButton.StyleController = Me.LayoutControl
        Me.CancelSimpleButton.TabIndex = 7
        Me.CancelSimpleButton.Text = "Annulla"
        '
        'ProcessButton
        '
        Me.ProcessButton.Image = ImageResources.ImportIcon
        Me.ProcessButton.Location = New System.Drawing.Point(818, 451)
        Me.ProcessButton.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.ProcessButton.Name = "ProcessButton"
        Me.ProcessButton.Size = New System.Drawing.Size(166, 38)
        Me.ProcessButton.StyleController = Me.LayoutControl
        Me.ProcessButton.TabIndex = 6
        Me.ProcessButton.Text = "Approva / Ok"
        '
        'ItemGrid
        '
        Me.ItemGrid.Cursor = System.Windows.Forms.Cursors.Default
        Me.ItemGrid.DataSource = Me.MapCollection
        Me.ItemGrid.EmbeddedNavigator.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.ItemGrid.Location = New System.Drawing.Point(641, 36)
        Me.ItemGrid.MainView = Me.GridView
        Me.ItemGrid.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.ItemGrid.Name = "ItemGrid"
        Me.ItemGrid.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.LookUpEdit})
        Me.ItemGrid.Size = New System.Drawing.Size(343, 369)
        Me.ItemGrid.TabIndex = 5
        Me.ItemGrid.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridView})
        '
        'MapCollection
        '
        Me.MapCollection.ObjectType = GetType(CaltevexCom.memMaps.ClientFieldMap)
        Me.MapCollection.Session = Me.Session
        '
        'Session
        '
        Me.Session.IsObjectModifiedOnNonPersistentPropertyChange = Nothing
        Me.Session.TrackPropertiesModifications = False
        '
        'GridView
        '
        Me.GridView.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.FirstColumn, Me.SecondColumn, Me.ThirdColumn, Me.FourthColumn})
        Me.GridView.GridControl = Me.ItemGrid
        Me.GridView.Name = "GridView"
        Me.GridView.OptionsDetail.EnableMasterViewMode = False
        Me.GridView.OptionsView.ShowGroupPanel = False
        '
        'FirstColumn
        '
        Me.FirstColumn.FieldName = "importaIn"
        Me.FirstColumn.Name = "FirstColumn"
        Me.FirstColumn.Visible = True
        Me.FirstColumn.VisibleIndex = 0
        '
        'SecondColumn
        '
        Me.SecondColumn.ColumnEdit = Me.LookUpEdit
        Me.SecondColumn.FieldName = "Source"
        Me.SecondColumn.Name = "SecondColumn"
        Me.SecondColumn.Visible = True
        Me.SecondColumn.VisibleIndex = 1
        '
        'LookUpEdit
        '
        Me.LookUpEdit.AutoHeight = False
        Me.LookUpEdit.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.LookUpEdit.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("descrizione", "descrizione", 63, DevExpress.Utils.FormatType.None, "", True, DevExpress.Utils.HorzAlignment.Near)})
        Me.LookUpEdit.DataSource = Me.FieldCollection
        Me.LookUpEdit.DisplayMember = "descrizione"
        Me.LookUpEdit.Name = "LookUpEdit"
        Me.LookUpEdit.ValueMember = "indice"
        '
        'FieldCollection
        '
        Me.FieldCollection.ObjectType = GetType(CaltevexCom.memMaps.campiDaImportare)
        Me.FieldCollection.Session = Me.Session
        '
        'ThirdColumn
        '
        Me.ThirdColumn.FieldName = "valoreFisso"
        Me.ThirdColumn.Name = "ThirdColumn"
        Me.ThirdColumn.Visible = True
        Me.ThirdColumn.VisibleIndex = 2
        '
        'FourthColumn
        '
        Me.FourthColumn.FieldName = "trasforma"
        Me.FourthColumn.Name = "FourthColumn"
        '
        'Spreadsheet
        '
        Me.Spreadsheet.Location = New System.Drawing.Point(12, 12)
        Me.Spreadsheet.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.Spreadsheet.Name = "SpreadsheetControl1"
        Me.Spreadsheet.Size = New System.Drawing.Size(620, 477)
        Me.Spreadsheet.TabIndex = 4
        Me.Spreadsheet.Text = "SpreadsheetControl1"
        '
        'RootGroup
        '
        Me.RootGroup.CustomizationFormText = "Bilanciamento prezzi"
        Me.RootGroup.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.RootGroup.GroupBordersVisible = False
        Me.RootGroup.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.SpreadsheetItem, Me.GridItem, Me.SplitterItem, Me.ProcessItem, Me.CancelItem, Me.MultiplierItem, Me.OptionsItem})
        Me.RootGroup.Location = New System.Drawing.Point(0, 0)
        Me.RootGroup.Name = "RootGroup"
        Me.RootGroup.Size = New System.Drawing.Size(996, 501)
        Me.RootGroup.Text = "RootGroup"
        Me.RootGroup.TextVisible = False
        '
        'SpreadsheetItem
        '
        Me.SpreadsheetItem.Control = Me.Spreadsheet
        Me.SpreadsheetItem.CustomizationFormText = "SpreadsheetItem"
        Me.SpreadsheetItem.Location = New System.Drawing.Point(0, 0)
        Me.SpreadsheetItem.Name = "SpreadsheetItem"
        Me.SpreadsheetItem.Size = New System.Drawing.Size(624, 481)
        Me.SpreadsheetItem.Text = "SpreadsheetItem"
        Me.SpreadsheetItem.TextSize = New System.Drawing.Size(0, 0)
        Me.SpreadsheetItem.TextToControlDistance = 0
        Me.SpreadsheetItem.TextVisible = False
        '
        'GridItem
        '
        Me.GridItem.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold)
        Me.GridItem.AppearanceItemCaption.Options.UseFont = True
        Me.GridItem.Control = Me.ItemGrid
        Me.GridItem.CustomizationFormText = "Campi da importare"
        Me.GridItem.Location = New System.Drawing.Point(629, 0)
        Me.GridItem.Name = "GridItem"
        Me.GridItem.Size = New System.Drawing.Size(347, 397)
        Me.GridItem.Text = "Campi da importare"
        Me.GridItem.TextLocation = DevExpress.Utils.Locations.Top
        Me.GridItem.TextSize = New System.Drawing.Size(152, 21)
        '
        'SplitterItem
        '
        Me.SplitterItem.AllowHotTrack = True
        Me.SplitterItem.CustomizationFormText = "SplitterItem"
        Me.SplitterItem.Location = New System.Drawing.Point(624, 0)
        Me.SplitterItem.Name = "SplitterItem"
        Me.SplitterItem.Size = New System.Drawing.Size(5, 481)
        '
        'ProcessItem
        '
        Me.ProcessItem.Control = Me.ProcessButton
        Me.ProcessItem.CustomizationFormText = "Bottone di Ok"
        Me.ProcessItem.Location = New System.Drawing.Point(806, 439)
        Me.ProcessItem.Name = "Bottone di Ok"
        Me.ProcessItem.Size = New System.Drawing.Size(170, 42)
        Me.ProcessItem.Text = "Bottone di Ok"
        Me.ProcessItem.TextSize = New System.Drawing.Size(0, 0)
        Me.ProcessItem.TextToControlDistance = 0
        Me.ProcessItem.TextVisible = False
        '
        'CancelItem
        '
        Me.CancelItem.Control = Me.CancelSimpleButton
        Me.CancelItem.CustomizationFormText = "Bottone Annulla"
        Me.CancelItem.Location = New System.Drawing.Point(629, 439)
        Me.CancelItem.Name = "Bottone Annulla"
        Me.CancelItem.Size = New System.Drawing.Size(177, 42)
        Me.CancelItem.Text = "Bottone Annulla"
        Me.CancelItem.TextSize = New System.Drawing.Size(0, 0)
        Me.CancelItem.TextToControlDistance = 0
        Me.CancelItem.TextVisible = False
        '
        'MultiplierItem
        '
        Me.MultiplierItem.Control = Me.MultiplierEdit
        Me.MultiplierItem.CustomizationFormText = "Approva Input edit"
        Me.MultiplierItem.Location = New System.Drawing.Point(629, 397)
        Me.MultiplierItem.MinSize = New System.Drawing.Size(50, 40)
        Me.MultiplierItem.Name = "MultiplierItem"
        Me.MultiplierItem.Size = New System.Drawing.Size(99, 42)
        Me.MultiplierItem.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.MultiplierItem.Text = "Approva Input edit"
        Me.MultiplierItem.TextLocation = DevExpress.Utils.Locations.Top
        Me.MultiplierItem.TextSize = New System.Drawing.Size(152, 13)
        '
        'OptionsItem
        '
        Me.OptionsItem.Control = Me.OptionsComboBox
        Me.OptionsItem.CustomizationFormText = "Approva combo"
        Me.OptionsItem.Location = New System.Drawing.Point(728, 397)
        Me.OptionsItem.MinSize = New System.Drawing.Size(204, 42)
        Me.OptionsItem.Name = "OptionsItem"
        Me.OptionsItem.Size = New System.Drawing.Size(248, 42)
        Me.OptionsItem.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.OptionsItem.Text = "Approva combo"
        Me.OptionsItem.TextLocation = DevExpress.Utils.Locations.Top
        Me.OptionsItem.TextSize = New System.Drawing.Size(152, 13)
        '
        'SaveDialog
        '
        Me.SaveDialog.DefaultExt = "xlsx"
        Me.SaveDialog.Filter = "File Excel 2007-2013 (*.xlsx)|*.xlsx"
        '
        'SupplierPriceImportForm
        '
        Me.Appearance.Options.UseFont = True
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 17.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(996, 501)
        Me.Controls.Add(Me.LayoutControl)
        Me.Margin = New System.Windows.Forms.Padding(3, 5, 3, 5)
        Me.Name = "SupplierPriceImportForm"
        Me.Text = "Importa file prezzi"
        CType(Me.LayoutControl, System.ComponentModel.ISupportInitialize).EndInit()
        Me.LayoutControl.ResumeLayout(False)
        CType(Me.OptionsComboBox.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.MultiplierEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ItemGrid, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.MapCollection, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Session, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LookUpEdit, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.FieldCollection, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RootGroup, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SpreadsheetItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SplitterItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ProcessItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CancelItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.MultiplierItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.OptionsItem, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents LayoutControl As DevExpress.XtraLayout.LayoutControl
    Friend WithEvents RootGroup As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents ItemGrid As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents Spreadsheet As DevExpress.XtraSpreadsheet.SpreadsheetControl
    Friend WithEvents SpreadsheetItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents GridItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents Session As DevExpress.Xpo.Session
    Friend WithEvents MapCollection As DevExpress.Xpo.XPCollection
    Friend WithEvents FieldCollection As DevExpress.Xpo.XPCollection
    Friend WithEvents FirstColumn As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents SecondColumn As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents LookUpEdit As DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
    Friend WithEvents ThirdColumn As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents FourthColumn As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents SplitterItem As DevExpress.XtraLayout.SplitterItem
    Friend WithEvents CancelSimpleButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents ProcessButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents ProcessItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents CancelItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents SaveDialog As System.Windows.Forms.SaveFileDialog
    Friend WithEvents MultiplierEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents MultiplierItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents OptionsComboBox As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents OptionsItem As DevExpress.XtraLayout.LayoutControlItem

End Class
