<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class LogForm
    Inherits DevExpress.XtraEditors.XtraForm

    'Form esegue l'override del metodo Dispose per pulire l'elenco dei componenti.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Richiesto da Progettazione Windows Form
    Private components As System.ComponentModel.IContainer

    'NOTA: la procedura che segue è richiesta da Progettazione Windows Form
    'Può essere modificata in Progettazione Windows Form.  
    'Non modificarla mediante l'editor del codice.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim SerializableAppearanceObject1 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(LogForm))
        Me.LayoutControl = New DevExpress.XtraLayout.LayoutControl()
        Me.CloseButton = New DevExpress.XtraEditors.SimpleButton()
        Me.PrintButton = New DevExpress.XtraEditors.SimpleButton()
        Me.LogGrid = New DevExpress.XtraGrid.GridControl()
        Me.LogView = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.MessageColumn = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.ResultColumn = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.ResultEditor = New DevExpress.XtraEditors.Repository.RepositoryItemImageComboBox()
        Me.Images = New DevExpress.Utils.ImageCollection(Me.components)
        Me.TimeColumn = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.IdColumn = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RootGroup = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.GridItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.PrintButtonItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.CloseButtonItem = New DevExpress.XtraLayout.LayoutControlItem()
        CType(Me.LayoutControl, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.LayoutControl.SuspendLayout()
        CType(Me.LogGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LogView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ResultEditor, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Images, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RootGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PrintButtonItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CloseButtonItem, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'LayoutControl
        '
        Me.LayoutControl.Controls.Add(Me.CloseButton)
        Me.LayoutControl.Controls.Add(Me.PrintButton)
        Me.LayoutControl.Controls.Add(Me.LogGrid)
        Me.LayoutControl.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LayoutControl.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControl.Name = "LayoutControl1"
        Me.LayoutControl.Root = Me.RootGroup
        Me.LayoutControl.Size = New System.Drawing.Size(838, 445)
        Me.LayoutControl.TabIndex = 1
        Me.LayoutControl.Text = "LayoutControl1"
        '
        'CloseButton
        '
        Me.CloseButton.Image = ImageResources.OkIcon
        Me.CloseButton.Location = New System.Drawing.Point(421, 395)
        Me.CloseButton.Name = "SimpleButton1"
        Me.CloseButton.Size = New System.Drawing.Size(405, 38)
        Me.CloseButton.StyleController = Me.LayoutControl
        Me.CloseButton.TabIndex = 6
        Me.CloseButton.Text = "Stampa"
        '
        'PrintButton
        '
        Me.PrintButton.Image = ImageResources.aaeg
        Me.PrintButton.Location = New System.Drawing.Point(12, 395)
        Me.PrintButton.Name = "SimpleButton2"
        Me.PrintButton.Size = New System.Drawing.Size(405, 38)
        Me.PrintButton.StyleController = Me.LayoutControl
        Me.PrintButton.TabIndex = 5
        Me.PrintButton.Text = "Chiudi"
        '
        'LogGrid
        '
        Me.LogGrid.Cursor = System.Windows.Forms.Cursors.Default
        Me.LogGrid.Location = New System.Drawing.Point(12, 12)
        Me.LogGrid.MainView = Me.LogView
        Me.LogGrid.Name = "gcLog"
        Me.LogGrid.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.ResultEditor})
        Me.LogGrid.Size = New System.Drawing.Size(814, 379)
        Me.LogGrid.TabIndex = 4
        Me.LogGrid.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.LogView})
        '
        'LogView
        '
        Me.LogView.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.MessageColumn, Me.ResultColumn, Me.TimeColumn, Me.IdColumn})
        Me.LogView.GridControl = Me.LogGrid
        Me.LogView.Name = "gvLog"
        Me.LogView.OptionsBehavior.ReadOnly = True
        Me.LogView.OptionsCustomization.AllowSort = False
        Me.LogView.OptionsView.RowAutoHeight = True
        Me.LogView.OptionsView.ShowGroupPanel = False
        Me.LogView.SortInfo.AddRange(New DevExpress.XtraGrid.Columns.GridColumnSortInfo() {New DevExpress.XtraGrid.Columns.GridColumnSortInfo(Me.IdColumn, DevExpress.Data.ColumnSortOrder.Descending)})
        '
        'MessageColumn
        '
        Me.MessageColumn.Caption = "Descrizione"
        Me.MessageColumn.FieldName = "logEntry"
        Me.MessageColumn.Name = "colTipo"
        Me.MessageColumn.Visible = True
        Me.MessageColumn.VisibleIndex = 2
        Me.MessageColumn.Width = 623
        '
        'ResultColumn
        '
        Me.ResultColumn.Caption = "Stato"
        Me.ResultColumn.ColumnEdit = Me.ResultEditor
        Me.ResultColumn.FieldName = "result"
        Me.ResultColumn.Name = "colZiox"
        Me.ResultColumn.Visible = True
        Me.ResultColumn.VisibleIndex = 0
        Me.ResultColumn.Width = 64
        '
        'ResultEditor
        '
        Me.ResultEditor.AutoHeight = False
        Me.ResultEditor.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo, "", -1, True, False, False, DevExpress.XtraEditors.ImageLocation.MiddleCenter, Nothing, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject1, "", Nothing, Nothing, True)})
        Me.ResultEditor.GlyphAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.ResultEditor.Items.AddRange(New DevExpress.XtraEditors.Controls.ImageComboBoxItem() {New DevExpress.XtraEditors.Controls.ImageComboBoxItem("Errore", CType(0, Short), 0), New DevExpress.XtraEditors.Controls.ImageComboBoxItem("Avviso", CType(1, Short), 1), New DevExpress.XtraEditors.Controls.ImageComboBoxItem("Info", CType(2, Short), 2), New DevExpress.XtraEditors.Controls.ImageComboBoxItem("Debug", CType(3, Short), 3)})
        Me.ResultEditor.Name = "RepositoryItemImageComboBox1"
        Me.ResultEditor.SmallImages = Me.Images
        '
        'Images
        '
        Me.Images.ImageSize = New System.Drawing.Size(24, 24)
        Me.Images.ImageStream = CType(resources.GetObject("ImageCollection1.ImageStream"), DevExpress.Utils.ImageCollectionStreamer)
        Me.Images.Images.SetKeyName(0, "bullet-red.png")
        Me.Images.Images.SetKeyName(1, "bullet-orange.png")
        Me.Images.Images.SetKeyName(2, "bullet-blue.png")
        Me.Images.Images.SetKeyName(3, "bullet-green.png")
        '
        'TimeColumn
        '
        Me.TimeColumn.Caption = "Ora invio"
        Me.TimeColumn.DisplayFormat.FormatString = "HH:mm:ss"
        Me.TimeColumn.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.TimeColumn.FieldName = "logTime"
        Me.TimeColumn.Name = "colHeV"
        Me.TimeColumn.Visible = True
        Me.TimeColumn.VisibleIndex = 1
        Me.TimeColumn.Width = 109
        '
        'IdColumn
        '
        Me.IdColumn.Caption = "id"
        Me.IdColumn.FieldName = "id"
        Me.IdColumn.Name = "colHeT"
        '
        'RootGroup
        '
        Me.RootGroup.CustomizationFormText = "Elenco invii"
        Me.RootGroup.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.RootGroup.GroupBordersVisible = False
        Me.RootGroup.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.GridItem, Me.PrintButtonItem, Me.CloseButtonItem})
        Me.RootGroup.Location = New System.Drawing.Point(0, 0)
        Me.RootGroup.Name = "Elenco invii"
        Me.RootGroup.Size = New System.Drawing.Size(838, 445)
        Me.RootGroup.Text = "Elenco invii"
        Me.RootGroup.TextVisible = False
        '
        'GridItem
        '
        Me.GridItem.Control = Me.LogGrid
        Me.GridItem.CustomizationFormText = "Elenco chiamate"
        Me.GridItem.Location = New System.Drawing.Point(0, 0)
        Me.GridItem.Name = "Elenco chiamate"
        Me.GridItem.Size = New System.Drawing.Size(818, 383)
        Me.GridItem.Text = "Elenco chiamate"
        Me.GridItem.TextSize = New System.Drawing.Size(0, 0)
        Me.GridItem.TextToControlDistance = 0
        Me.GridItem.TextVisible = False
        '
        'PrintButtonItem
        '
        Me.PrintButtonItem.Control = Me.PrintButton
        Me.PrintButtonItem.CustomizationFormText = "Bot Sx"
        Me.PrintButtonItem.Location = New System.Drawing.Point(0, 383)
        Me.PrintButtonItem.Name = "Bot Sx"
        Me.PrintButtonItem.Size = New System.Drawing.Size(409, 42)
        Me.PrintButtonItem.Text = "Bot Sx"
        Me.PrintButtonItem.TextSize = New System.Drawing.Size(0, 0)
        Me.PrintButtonItem.TextToControlDistance = 0
        Me.PrintButtonItem.TextVisible = False
        '
        'CloseButtonItem
        '
        Me.CloseButtonItem.Control = Me.CloseButton
        Me.CloseButtonItem.CustomizationFormText = "Bot Dx"
        Me.CloseButtonItem.Location = New System.Drawing.Point(409, 383)
        Me.CloseButtonItem.Name = "Bot Dx"
        Me.CloseButtonItem.Size = New System.Drawing.Size(409, 42)
        Me.CloseButtonItem.Text = "Bot Dx"
        Me.CloseButtonItem.TextSize = New System.Drawing.Size(0, 0)
        Me.CloseButtonItem.TextToControlDistance = 0
        Me.CloseButtonItem.TextVisible = False
        '
        'LogForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(838, 445)
        Me.Controls.Add(Me.LayoutControl)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "LogForm"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "" & Global.CaltevexCom.My.Resources.Resources.tl361
        CType(Me.LayoutControl, System.ComponentModel.ISupportInitialize).EndInit()
        Me.LayoutControl.ResumeLayout(False)
        CType(Me.LogGrid, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LogView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ResultEditor, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Images, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RootGroup, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PrintButtonItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CloseButtonItem, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents LayoutControl As DevExpress.XtraLayout.LayoutControl
    Friend WithEvents CloseButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents PrintButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents LogGrid As DevExpress.XtraGrid.GridControl
    Friend WithEvents LogView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents ResultColumn As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents RootGroup As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents GridItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents PrintButtonItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents CloseButtonItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents ResultEditor As DevExpress.XtraEditors.Repository.RepositoryItemImageComboBox
    Friend WithEvents MessageColumn As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents TimeColumn As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents IdColumn As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents Images As DevExpress.Utils.ImageCollection
End Class
