<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial NotInheritable Class SizeForm
    Inherits PageHostControl

    ''' <summary>
    '''Variabile di progettazione necessaria.
    ''' </summary>
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Pulire le risorse in uso.
    ''' </summary>
    ''' <param name="disposing">true se le risorse gestite devono essere eliminate; in caso contrario, false.</param>
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Overloads Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.GetLayoutControl = New DevExpress.XtraLayout.LayoutControl()
        Me.GetGridControl = New DevExpress.XtraGrid.GridControl()
        Me.GetSizes = New DevExpress.Xpo.XPCollection(Me.components)
        Me.GetGridView = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.GetCodeColumn = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GetNameColumn = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GetSortColumn = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GetDescriptionColumn = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GetLookupColumn = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GetLookupEdit = New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit()
        Me.GetSystemSettings = New DevExpress.Xpo.XPCollection(Me.components)
        Me.GetDateColumn = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GetReadOnlyColumn = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GetHiddenColumn = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GetLayoutRoot = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.GetGridItem = New DevExpress.XtraLayout.LayoutControlItem()
        CType(Me.GetDataSession, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GetLayoutControl, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GetLayoutControl.SuspendLayout()
        CType(Me.GetGridControl, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GetSizes, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GetGridView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GetLookupEdit, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GetSystemSettings, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GetLayoutRoot, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GetGridItem, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'GetLayoutControl
        '
        Me.GetLayoutControl.Controls.Add(Me.GetGridControl)
        Me.GetLayoutControl.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GetLayoutControl.Location = New System.Drawing.Point(0, 59)
        Me.GetLayoutControl.Name = ResourceStringResolver.GetString(358643298)
        Me.GetLayoutControl.Root = Me.GetLayoutRoot
        Me.GetLayoutControl.Size = New System.Drawing.Size(869, 365)
        Me.GetLayoutControl.TabIndex = 1
        Me.GetLayoutControl.Text = ResourceStringResolver.GetString(358643298)
        '
        'GetGridControl
        '
        Me.GetGridControl.Cursor = System.Windows.Forms.Cursors.Default
        Me.GetGridControl.DataSource = Me.GetSizes
        Me.GetGridControl.Location = New System.Drawing.Point(12, 12)
        Me.GetGridControl.MainView = Me.GetGridView
        Me.GetGridControl.Name = ResourceStringResolver.GetString(358725468)
        Me.GetGridControl.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.GetLookupEdit})
        Me.GetGridControl.Size = New System.Drawing.Size(845, 341)
        Me.GetGridControl.TabIndex = 4
        Me.GetGridControl.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GetGridView})
        '
        'GetSizes
        '
        Me.GetSizes.ObjectType = GetType(CALTEVEX.COM.dati.taglia)
        Me.GetSizes.Session = Me.GetDataSession
        '
        'GetGridView
        '
        Me.GetGridView.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.GetCodeColumn, Me.GetNameColumn, Me.GetSortColumn, Me.GetDescriptionColumn, Me.GetLookupColumn, Me.GetDateColumn, Me.GetReadOnlyColumn, Me.GetHiddenColumn})
        Me.GetGridView.GridControl = Me.GetGridControl
        Me.GetGridView.Name = ResourceStringResolver.GetString(358725451)
        Me.GetGridView.OptionsView.ShowGroupPanel = False
        '
        'GetCodeColumn
        '
        Me.GetCodeColumn.FieldName = ResourceStringResolver.GetString(358704922)
        Me.GetCodeColumn.Name = ResourceStringResolver.GetString(358725307)
        '
        'GetNameColumn
        '
        Me.GetNameColumn.FieldName = ResourceStringResolver.GetString(358711935)
        Me.GetNameColumn.Name = ResourceStringResolver.GetString(358725266)
        '
        'GetSortColumn
        '
        Me.GetSortColumn.FieldName = ResourceStringResolver.GetString(358619135)
        Me.GetSortColumn.Name = ResourceStringResolver.GetString(358725366)
        '
        'GetDescriptionColumn
        '
        Me.GetDescriptionColumn.FieldName = ResourceStringResolver.GetString(358618943)
        Me.GetDescriptionColumn.Name = ResourceStringResolver.GetString(358725335)
        Me.GetDescriptionColumn.Visible = True
        Me.GetDescriptionColumn.VisibleIndex = 0
        '
        'GetLookupColumn
        '
        Me.GetLookupColumn.ColumnEdit = Me.GetLookupEdit
        Me.GetLookupColumn.FieldName = ResourceStringResolver.GetString(358952452)
        Me.GetLookupColumn.Name = ResourceStringResolver.GetString(358760850)
        Me.GetLookupColumn.Visible = True
        Me.GetLookupColumn.VisibleIndex = 2
        '
        'GetLookupEdit
        '
        Me.GetLookupEdit.AutoHeight = False
        Me.GetLookupEdit.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.GetLookupEdit.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo(ResourceStringResolver.GetString(358684836), ResourceStringResolver.GetString(358684836), 31, DevExpress.Utils.FormatType.None, "", True, DevExpress.Utils.HorzAlignment.Near), New DevExpress.XtraEditors.Controls.LookUpColumnInfo(ResourceStringResolver.GetString(358618943), ResourceStringResolver.GetString(358618943), 63, DevExpress.Utils.FormatType.None, "", True, DevExpress.Utils.HorzAlignment.Near)})
        Me.GetLookupEdit.DataSource = Me.GetSystemSettings
        Me.GetLookupEdit.DisplayMember = ResourceStringResolver.GetString(358618943)
        Me.GetLookupEdit.Name = ResourceStringResolver.GetString(359035594)
        Me.GetLookupEdit.ValueMember = ResourceStringResolver.GetString(358619135)
        '
        'GetSystemSettings
        '
        Me.GetSystemSettings.ObjectType = GetType(CALTEVEX.COM.dati.tgSistema)
        Me.GetSystemSettings.Session = Me.GetDataSession
        '
        'GetDateColumn
        '
        Me.GetDateColumn.FieldName = ResourceStringResolver.GetString(358723692)
        Me.GetDateColumn.Name = ResourceStringResolver.GetString(359035429)
        Me.GetDateColumn.Visible = True
        Me.GetDateColumn.VisibleIndex = 3
        '
        'GetReadOnlyColumn
        '
        Me.GetReadOnlyColumn.Caption = ResourceStringResolver.GetString(358723658)
        Me.GetReadOnlyColumn.FieldName = ResourceStringResolver.GetString(358723674)
        Me.GetReadOnlyColumn.Name = ResourceStringResolver.GetString(359035422)
        Me.GetReadOnlyColumn.OptionsColumn.ReadOnly = True
        Me.GetReadOnlyColumn.Visible = True
        Me.GetReadOnlyColumn.VisibleIndex = 1
        '
        'GetHiddenColumn
        '
        Me.GetHiddenColumn.Caption = ResourceStringResolver.GetString(358990732)
        Me.GetHiddenColumn.FieldName = ResourceStringResolver.GetString(358641119)
        Me.GetHiddenColumn.Name = ResourceStringResolver.GetString(358726599)
        '
        'GetLayoutRoot
        '
        Me.GetLayoutRoot.CustomizationFormText = ResourceStringResolver.GetString(358645110)
        Me.GetLayoutRoot.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.GetLayoutRoot.GroupBordersVisible = False
        Me.GetLayoutRoot.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.GetGridItem})
        Me.GetLayoutRoot.Location = New System.Drawing.Point(0, 0)
        Me.GetLayoutRoot.Name = ResourceStringResolver.GetString(358645110)
        Me.GetLayoutRoot.Size = New System.Drawing.Size(869, 365)
        Me.GetLayoutRoot.Text = ResourceStringResolver.GetString(358645110)
        Me.GetLayoutRoot.TextVisible = False
        '
        'GetGridItem
        '
        Me.GetGridItem.Control = Me.GetGridControl
        Me.GetGridItem.CustomizationFormText = ResourceStringResolver.GetString(358645100)
        Me.GetGridItem.Location = New System.Drawing.Point(0, 0)
        Me.GetGridItem.Name = ResourceStringResolver.GetString(358645100)
        Me.GetGridItem.Size = New System.Drawing.Size(849, 345)
        Me.GetGridItem.Text = ResourceStringResolver.GetString(358645100)
        Me.GetGridItem.TextSize = New System.Drawing.Size(0, 0)
        Me.GetGridItem.TextToControlDistance = 0
        Me.GetGridItem.TextVisible = False
        '
        'SizeForm
        '
        Me.Appearance.Font = New System.Drawing.Font(ResourceStringResolver.GetString(358627232), 10.0!)
        Me.Appearance.Options.UseFont = True
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 17.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.GetLayoutControl)
        Me.Name = ResourceStringResolver.GetString(358626899)
        Me.Controls.SetChildIndex(Me.GetTopPanel, 0)
        Me.Controls.SetChildIndex(Me.GetLayoutControl, 0)
        CType(Me.GetDataSession, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GetLayoutControl, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GetLayoutControl.ResumeLayout(False)
        CType(Me.GetGridControl, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GetSizes, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GetGridView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GetLookupEdit, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GetSystemSettings, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GetLayoutRoot, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GetGridItem, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
    End Sub

    Friend WithEvents GetLayoutControl As DevExpress.XtraLayout.LayoutControl
    Friend WithEvents GetLayoutRoot As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents GetGridControl As DevExpress.XtraGrid.GridControl
    Friend WithEvents GetGridView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents GetGridItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents GetSizes As DevExpress.Xpo.XPCollection
    Friend WithEvents GetCodeColumn As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GetNameColumn As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GetSortColumn As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GetDescriptionColumn As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GetLookupColumn As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GetDateColumn As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GetReadOnlyColumn As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GetLookupEdit As DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
    Friend WithEvents GetSystemSettings As DevExpress.Xpo.XPCollection
    Friend WithEvents GetHiddenColumn As DevExpress.XtraGrid.Columns.GridColumn
End Class
