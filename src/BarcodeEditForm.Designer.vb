<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class BarcodeEditForm
    Inherits ToolbarForm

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
        Me.components = New System.ComponentModel.Container()
        Dim ConditionValidationRule1 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ConditionValidationRule2 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(BarcodeEditForm))
        Me.DataLayout = New DevExpress.XtraDataLayout.DataLayoutControl()
        Me.CodeEdit = New DevExpress.XtraEditors.TextEdit()
        Me.Barcodes = New DevExpress.Xpo.XPCollection(Me.components)
        Me.ArticleLookUp = New DevExpress.XtraEditors.GridLookUpEdit()
        Me.Articles = New DevExpress.Xpo.XPCollection(Me.components)
        Me.ArticleGridView = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.CodeColumn = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn2 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RootGroup = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.FieldsGroup = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.ArticleItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.CodeItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.ValidationProvider = New DevExpress.XtraEditors.DXErrorProvider.DXValidationProvider(Me.components)
        CType(Me.GetSession(), System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataLayout, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.DataLayout.SuspendLayout()
        CType(Me.CodeEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Barcodes, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ArticleLookUp.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Articles, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ArticleGridView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RootGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.FieldsGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ArticleItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CodeItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ValidationProvider, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'DataLayout
        '
        Me.DataLayout.Controls.Add(Me.CodeEdit)
        Me.DataLayout.Controls.Add(Me.ArticleLookUp)
        Me.DataLayout.DataSource = Me.Barcodes
        Me.DataLayout.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DataLayout.Location = New System.Drawing.Point(0, 55)
        Me.DataLayout.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.DataLayout.Name = "DataLayoutControl1"
        Me.DataLayout.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(1125, 273, 250, 350)
        Me.DataLayout.Root = Me.RootGroup
        Me.DataLayout.Size = New System.Drawing.Size(668, 223)
        Me.DataLayout.TabIndex = 0
        Me.DataLayout.Text = "DataLayoutControl1"
        '
        'CodeEdit
        '
        Me.CodeEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.Barcodes, "codiceABarre", True))
        Me.CodeEdit.EnterMoveNextControl = True
        Me.CodeEdit.Location = New System.Drawing.Point(117, 58)
        Me.CodeEdit.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.CodeEdit.Name = "gridGL"
        Me.CodeEdit.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 12.0!)
        Me.CodeEdit.Properties.Appearance.Options.UseFont = True
        Me.CodeEdit.Size = New System.Drawing.Size(539, 26)
        Me.CodeEdit.StyleController = Me.DataLayout
        Me.CodeEdit.TabIndex = 5
        ConditionValidationRule1.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule1.ErrorText = "All area values must be specified"
        ConditionValidationRule1.ErrorType = DevExpress.XtraEditors.DXErrorProvider.ErrorType.Critical
        Me.ValidationProvider.SetValidationRule(Me.CodeEdit, ConditionValidationRule1)
        '
        'Barcodes
        '
        Me.Barcodes.LoadingEnabled = False
        Me.Barcodes.ObjectType = GetType(CALTEVEX.COM.dati.CodiciABarre)
        Me.Barcodes.Session = Me.GetSession()
        '
        'ArticleLookUp
        '
        Me.ArticleLookUp.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.Barcodes, "idArticolo", True))
        Me.ArticleLookUp.Location = New System.Drawing.Point(117, 12)
        Me.ArticleLookUp.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.ArticleLookUp.Name = "riGL"
        Me.ArticleLookUp.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 12.0!)
        Me.ArticleLookUp.Properties.Appearance.Options.UseFont = True
        Me.ArticleLookUp.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.ArticleLookUp.Properties.DataSource = Me.Articles
        Me.ArticleLookUp.Properties.DisplayMember = "descrizione"
        Me.ArticleLookUp.Properties.ImmediatePopup = True
        Me.ArticleLookUp.Properties.NullText = ""
        Me.ArticleLookUp.Properties.PopupFilterMode = DevExpress.XtraEditors.PopupFilterMode.StartsWith
        Me.ArticleLookUp.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.ArticleLookUp.Properties.ValueMember = "gid"
        Me.ArticleLookUp.Properties.View = Me.ArticleGridView
        Me.ArticleLookUp.Size = New System.Drawing.Size(539, 26)
        Me.ArticleLookUp.StyleController = Me.DataLayout
        Me.ArticleLookUp.TabIndex = 4
        ConditionValidationRule2.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule2.ErrorText = "All area values must be specified"
        ConditionValidationRule2.ErrorType = DevExpress.XtraEditors.DXErrorProvider.ErrorType.Critical
        Me.ValidationProvider.SetValidationRule(Me.ArticleLookUp, ConditionValidationRule2)
        '
        'Articles
        '
        Me.Articles.ObjectType = GetType(CALTEVEX.COM.dati.articolo)
        Me.Articles.Session = Me.GetSession()
        '
        'ArticleGridView
        '
        Me.ArticleGridView.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.CodeColumn, Me.GridColumn2})
        Me.ArticleGridView.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.ArticleGridView.Name = "GridView1"
        Me.ArticleGridView.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.ArticleGridView.OptionsView.ShowGroupPanel = False
        '
        'CodeColumn
        '
        Me.CodeColumn.FieldName = "idArticolo"
        Me.CodeColumn.Name = "GridColumn1"
        Me.CodeColumn.Visible = True
        Me.CodeColumn.VisibleIndex = 0
        Me.CodeColumn.Width = 177
        '
        'GridColumn2
        '
        Me.GridColumn2.FieldName = "descrizione"
        Me.GridColumn2.Name = "GridColumn2"
        Me.GridColumn2.Visible = True
        Me.GridColumn2.VisibleIndex = 1
        Me.GridColumn2.Width = 840
        '
        'RootGroup
        '
        Me.RootGroup.CustomizationFormText = "Root"
        Me.RootGroup.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.RootGroup.GroupBordersVisible = False
        Me.RootGroup.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.FieldsGroup})
        Me.RootGroup.Location = New System.Drawing.Point(0, 0)
        Me.RootGroup.Name = "Root"
        Me.RootGroup.Padding = New DevExpress.XtraLayout.Utils.Padding(10, 10, 2, 10)
        Me.RootGroup.Size = New System.Drawing.Size(668, 223)
        Me.RootGroup.Text = "Root"
        Me.RootGroup.TextVisible = False
        '
        'FieldsGroup
        '
        Me.FieldsGroup.AllowDrawBackground = False
        Me.FieldsGroup.CustomizationFormText = "LayoutControlGroup2"
        Me.FieldsGroup.GroupBordersVisible = False
        Me.FieldsGroup.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.ArticleItem, Me.CodeItem})
        Me.FieldsGroup.Location = New System.Drawing.Point(0, 0)
        Me.FieldsGroup.Name = "LayoutControlGroup2"
        Me.FieldsGroup.Padding = New DevExpress.XtraLayout.Utils.Padding(10, 10, 2, 10)
        Me.FieldsGroup.Size = New System.Drawing.Size(648, 211)
        Me.FieldsGroup.Text = "LayoutControlGroup2"
        '
        'ArticleItem
        '
        Me.ArticleItem.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 12.0!)
        Me.ArticleItem.AppearanceItemCaption.Options.UseFont = True
        Me.ArticleItem.Control = Me.ArticleLookUp
        Me.ArticleItem.CustomizationFormText = "idArticolo"
        Me.ArticleItem.Location = New System.Drawing.Point(0, 0)
        Me.ArticleItem.Name = "LCITarga"
        Me.ArticleItem.Padding = New DevExpress.XtraLayout.Utils.Padding(2, 2, 10, 10)
        Me.ArticleItem.Size = New System.Drawing.Size(648, 46)
        Me.ArticleItem.Text = "idArticolo"
        Me.ArticleItem.TextSize = New System.Drawing.Size(102, 19)
        '
        'CodeItem
        '
        Me.CodeItem.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 12.0!)
        Me.CodeItem.AppearanceItemCaption.Options.UseFont = True
        Me.CodeItem.Control = Me.CodeEdit
        Me.CodeItem.CustomizationFormText = "gridGL"
        Me.CodeItem.Location = New System.Drawing.Point(0, 46)
        Me.CodeItem.Name = "LCIGL"
        Me.CodeItem.Padding = New DevExpress.XtraLayout.Utils.Padding(2, 2, 10, 10)
        Me.CodeItem.Size = New System.Drawing.Size(648, 165)
        Me.CodeItem.Text = "gridGL"
        Me.CodeItem.TextSize = New System.Drawing.Size(102, 19)
        '
        'BarcodeEditForm
        '
        Me.Appearance.Options.UseFont = True
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 17.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(668, 305)
        Me.Controls.Add(Me.DataLayout)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.Margin = New System.Windows.Forms.Padding(3, 5, 3, 5)
        Me.Name = "frmCodiciABarreDettaglio"
        Me.SetAutoMaximized(True)
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "frmCodiciABarreDettaglio"
        Me.Controls.SetChildIndex(Me.DataLayout, 0)
        CType(Me.GetSession(), System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataLayout, System.ComponentModel.ISupportInitialize).EndInit()
        Me.DataLayout.ResumeLayout(False)
        CType(Me.CodeEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Barcodes, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ArticleLookUp.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Articles, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ArticleGridView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RootGroup, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.FieldsGroup, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ArticleItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CodeItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ValidationProvider, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Barcodes As DevExpress.Xpo.XPCollection
    Friend WithEvents DataLayout As DevExpress.XtraDataLayout.DataLayoutControl
    Friend WithEvents CodeEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents RootGroup As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents FieldsGroup As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents ArticleItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents CodeItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents ValidationProvider As DevExpress.XtraEditors.DXErrorProvider.DXValidationProvider
    Friend WithEvents ArticleLookUp As DevExpress.XtraEditors.GridLookUpEdit
    Friend WithEvents ArticleGridView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents CodeColumn As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn2 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents Articles As DevExpress.Xpo.XPCollection
End Class
