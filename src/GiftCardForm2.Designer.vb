<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public NotInheritable Class GiftCardForm2
    Inherits PageHostControl

    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    Private components As System.ComponentModel.IContainer

    'NOTA: la procedura che segue è richiesta da Progettazione Windows Form
    'Può essere modificata in Progettazione Windows Form.  
    'Non modificarla nell'editor del codice.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim GridLevelNode1 As DevExpress.XtraGrid.GridLevelNode = New DevExpress.XtraGrid.GridLevelNode()
        Me.DetailGridView = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.MovementDateColumn = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.MovementValueColumn = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridControl = New DevExpress.XtraGrid.GridControl()
        Me.GiftCards = New DevExpress.Xpo.XPCollection(Me.components)
        Me.MainView = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.GuidColumn = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.CodeColumn = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.CreatedDateColumn = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.OwnerColumn = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.BalanceColumn = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.HiddenKeyColumn = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.ValueColumn = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.NotesColumn = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.MovementsColumn = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.ModifiedColumn = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.ReadOnlyColumn = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.MainLayout = New DevExpress.XtraLayout.LayoutControl()
        Me.LayoutRoot = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.GridLayoutItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.RefreshTimer = New System.Windows.Forms.Timer(Me.components)
        CType(Me.DataSession, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DetailGridView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridControl, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GiftCards, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.MainView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.MainLayout, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.MainLayout.SuspendLayout()
        CType(Me.LayoutRoot, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridLayoutItem, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'DetailGridView
        '
        Me.DetailGridView.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.MovementDateColumn, Me.MovementValueColumn})
        Me.DetailGridView.GridControl = Me.GridControl
        Me.DetailGridView.Name = "giftCardsMovimentiGridView1_mstv"
        Me.DetailGridView.OptionsBehavior.Editable = False
        Me.DetailGridView.OptionsBehavior.ReadOnly = True
        Me.DetailGridView.OptionsView.ShowGroupPanel = False
        '
        'MovementDateColumn
        '
        Me.MovementDateColumn.Caption = "Data"
        Me.MovementDateColumn.DisplayFormat.FormatString = "G"
        Me.MovementDateColumn.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.MovementDateColumn.FieldName = "dataUltimaModifica"
        Me.MovementDateColumn.Name = "GridColumn10"
        Me.MovementDateColumn.Visible = True
        Me.MovementDateColumn.VisibleIndex = 0
        '
        'MovementValueColumn
        '
        Me.MovementValueColumn.Caption = "Carico | Scarico"
        Me.MovementValueColumn.DisplayFormat.FormatString = "c2"
        Me.MovementValueColumn.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.MovementValueColumn.FieldName = "valore"
        Me.MovementValueColumn.Name = "GridColumn11"
        Me.MovementValueColumn.Visible = True
        Me.MovementValueColumn.VisibleIndex = 1
        '
        'GridControl
        '
        Me.GridControl.Cursor = System.Windows.Forms.Cursors.Default
        Me.GridControl.DataSource = Me.GiftCards
        GridLevelNode1.LevelTemplate = Me.DetailGridView
        GridLevelNode1.RelationName = "giftCardsMovimenti"
        Me.GridControl.LevelTree.Nodes.AddRange(New DevExpress.XtraGrid.GridLevelNode() {GridLevelNode1})
        Me.GridControl.Location = New System.Drawing.Point(12, 12)
        Me.GridControl.MainView = Me.MainView
        Me.GridControl.Name = "giftCardsMovimentiGrid_mstv"
        Me.GridControl.Size = New System.Drawing.Size(845, 341)
        Me.GridControl.TabIndex = 4
        Me.GridControl.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.MainView, Me.DetailGridView})
        '
        'GiftCards
        '
        Me.GiftCards.ObjectType = GetType(CALTEVEX.COM.dati.giftCard)
        Me.GiftCards.Session = Me.DataSession
        Me.GiftCards.Sorting.AddRange(New DevExpress.Xpo.SortProperty() {New DevExpress.Xpo.SortProperty("dataUltimaModifica", DevExpress.Xpo.DB.SortingDirection.Ascending)})
        '
        'MainView
        '
        Me.MainView.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.GuidColumn, Me.CodeColumn, Me.CreatedDateColumn, Me.OwnerColumn, Me.BalanceColumn, Me.HiddenKeyColumn, Me.ValueColumn, Me.NotesColumn, Me.MovementsColumn, Me.ModifiedColumn, Me.ReadOnlyColumn})
        Me.MainView.GridControl = Me.GridControl
        Me.MainView.Name = "GV"
        Me.MainView.OptionsView.ShowGroupPanel = False
        '
        'GuidColumn
        '
        Me.GuidColumn.FieldName = "dataUltimaModifica"
        Me.GuidColumn.Name = "GridColumn1"
        '
        'CodeColumn
        '
        Me.CodeColumn.FieldName = "dataCreazione"
        Me.CodeColumn.Name = "GridColumn2"
        '
        'CreatedDateColumn
        '
        Me.CreatedDateColumn.FieldName = "gid"
        Me.CreatedDateColumn.Name = "GridColumn3"
        '
        'OwnerColumn
        '
        Me.OwnerColumn.Caption = "Tipo"
        Me.OwnerColumn.FieldName = "cardType"
        Me.OwnerColumn.Name = "giftCardTipo"
        Me.OwnerColumn.Visible = True
        Me.OwnerColumn.VisibleIndex = 0
        '
        'BalanceColumn
        '
        Me.BalanceColumn.FieldName = "giftCardsMovimenti"
        Me.BalanceColumn.Name = "saldo"
        Me.BalanceColumn.Visible = True
        Me.BalanceColumn.VisibleIndex = 3
        '
        'HiddenKeyColumn
        '
        Me.HiddenKeyColumn.FieldName = "_activeText"
        Me.HiddenKeyColumn.Name = "GridColumn5"
        Me.HiddenKeyColumn.OptionsColumn.ShowInCustomizationForm = False
        '
        'ValueColumn
        '
        Me.ValueColumn.DisplayFormat.FormatString = "c2"
        Me.ValueColumn.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.ValueColumn.FieldName = "importoIniziale"
        Me.ValueColumn.Name = "GridColumn4"
        Me.ValueColumn.OptionsColumn.ReadOnly = True
        Me.ValueColumn.Visible = True
        Me.ValueColumn.VisibleIndex = 1
        '
        'NotesColumn
        '
        Me.NotesColumn.FieldName = "attiva"
        Me.NotesColumn.Name = "GridColumn6"
        '
        'MovementsColumn
        '
        Me.MovementsColumn.Caption = "Cod."
        Me.MovementsColumn.FieldName = "bCode"
        Me.MovementsColumn.Name = "codice"
        Me.MovementsColumn.Visible = True
        Me.MovementsColumn.VisibleIndex = 2
        '
        'ModifiedColumn
        '
        Me.ModifiedColumn.FieldName = "tipoDiTask"
        Me.ModifiedColumn.Name = "tipoDiTask"
        '
        'ReadOnlyColumn
        '
        Me.ReadOnlyColumn.FieldName = "_tipoDiTask"
        Me.ReadOnlyColumn.Name = "GridColumn7"
        Me.ReadOnlyColumn.OptionsColumn.ReadOnly = True
        '
        'MainLayout
        '
        Me.MainLayout.Controls.Add(Me.GridControl)
        Me.MainLayout.Dock = System.Windows.Forms.DockStyle.Fill
        Me.MainLayout.Location = New System.Drawing.Point(0, 59)
        Me.MainLayout.Name = "LayoutControl1"
        Me.MainLayout.Root = Me.LayoutRoot
        Me.MainLayout.Size = New System.Drawing.Size(869, 365)
        Me.MainLayout.TabIndex = 1
        Me.MainLayout.Text = "LayoutControl1"
        '
        'LayoutRoot
        '
        Me.LayoutRoot.CustomizationFormText = "Root"
        Me.LayoutRoot.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutRoot.GroupBordersVisible = False
        Me.LayoutRoot.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.GridLayoutItem})
        Me.LayoutRoot.Location = New System.Drawing.Point(0, 0)
        Me.LayoutRoot.Name = "Root"
        Me.LayoutRoot.Size = New System.Drawing.Size(869, 365)
        Me.LayoutRoot.Text = "Root"
        Me.LayoutRoot.TextVisible = False
        '
        'GridLayoutItem
        '
        Me.GridLayoutItem.Control = Me.GridControl
        Me.GridLayoutItem.CustomizationFormText = "gcTreeList_ContainerControlItem1"
        Me.GridLayoutItem.Location = New System.Drawing.Point(0, 0)
        Me.GridLayoutItem.Name = "gcTreeList_ContainerControlItem1"
        Me.GridLayoutItem.Size = New System.Drawing.Size(849, 345)
        Me.GridLayoutItem.Text = "gcTreeList_ContainerControlItem1"
        Me.GridLayoutItem.TextSize = New System.Drawing.Size(0, 0)
        Me.GridLayoutItem.TextToControlDistance = 0
        Me.GridLayoutItem.TextVisible = False
        '
        'RefreshTimer
        '
        '
        'GiftCardForm2
        '
        Me.Appearance.Font = New System.Drawing.Font("Segoe UI", 10.0!)
        Me.Appearance.Options.UseFont = True
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 17.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.MainLayout)
        Me.Name = "GiftCardForm2"
        Me.Controls.SetChildIndex(Me.TopPanel, 0)
        Me.Controls.SetChildIndex(Me.MainLayout, 0)
        CType(Me.DataSession, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DetailGridView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridControl, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GiftCards, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.MainView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.MainLayout, System.ComponentModel.ISupportInitialize).EndInit()
        Me.MainLayout.ResumeLayout(False)
        CType(Me.LayoutRoot, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridLayoutItem, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents MainLayout As DevExpress.XtraLayout.LayoutControl
    Friend WithEvents LayoutRoot As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents GridControl As DevExpress.XtraGrid.GridControl
    Friend WithEvents MainView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents GridLayoutItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents GiftCards As DevExpress.Xpo.XPCollection
    Friend WithEvents GuidColumn As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents CodeColumn As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents CreatedDateColumn As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents OwnerColumn As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents BalanceColumn As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents HiddenKeyColumn As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ValueColumn As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents NotesColumn As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents MovementsColumn As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ModifiedColumn As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ReadOnlyColumn As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents RefreshTimer As System.Windows.Forms.Timer
    Friend WithEvents DetailGridView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents MovementDateColumn As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents MovementValueColumn As DevExpress.XtraGrid.Columns.GridColumn
End Class
