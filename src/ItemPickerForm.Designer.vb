<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ItemPickerForm
    Inherits MainForm

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)

        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If

        If disposing Then
            Try
                typedCollection.Dispose()
                typedCollection = Nothing
            Catch

            End Try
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ItemPickerForm))
        Me.Session = New DevExpress.Xpo.Session(Me.components)
        Me.LayoutControl = New DevExpress.XtraLayout.LayoutControl()
        Me.OkButton = New DevExpress.XtraEditors.SimpleButton()
        Me.CloseButton = New DevExpress.XtraEditors.SimpleButton()
        Me.GridControl = New DevExpress.XtraGrid.GridControl()
        Me.GridView = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.CaptionColumn = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.DetailColumn = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.SearchEdit = New DevExpress.XtraEditors.TextEdit()
        Me.LayoutGroup = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.SearchItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.GridItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.CancelItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.OkItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.FilterTimer = New System.Windows.Forms.Timer(Me.components)
        Me.WildcardCheck = New DevExpress.XtraEditors.CheckEdit()
        Me.CheckItem = New DevExpress.XtraLayout.LayoutControlItem()
        CType(Me.Session, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControl, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.LayoutControl.SuspendLayout()
        CType(Me.GridControl, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SearchEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SearchItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CancelItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.OkItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.WildcardCheck.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CheckItem, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Session
        '
        Me.Session.IsObjectModifiedOnNonPersistentPropertyChange = Nothing
        Me.Session.TrackPropertiesModifications = False
        '
        'LayoutControl
        '
        Me.LayoutControl.Controls.Add(Me.WildcardCheck)
        Me.LayoutControl.Controls.Add(Me.OkButton)
        Me.LayoutControl.Controls.Add(Me.CloseButton)
        Me.LayoutControl.Controls.Add(Me.GridControl)
        Me.LayoutControl.Controls.Add(Me.SearchEdit)
        Me.LayoutControl.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LayoutControl.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControl.Name = "LayoutControl1"
        Me.LayoutControl.Root = Me.LayoutGroup
        Me.LayoutControl.Size = New System.Drawing.Size(789, 573)
        Me.LayoutControl.TabIndex = 0
        Me.LayoutControl.Text = "LayoutControl1"
        '
        'OkButton
        '
        Me.OkButton.Image = CType(resources.GetObject("btnSeleziona_da.Image"), System.Drawing.Image)
        Me.OkButton.Location = New System.Drawing.Point(396, 523)
        Me.OkButton.Name = "btnSeleziona_da"
        Me.OkButton.Size = New System.Drawing.Size(381, 38)
        Me.OkButton.StyleController = Me.LayoutControl
        Me.OkButton.TabIndex = 7
        Me.OkButton.Text = "Collega"
        '
        'CloseButton
        '
        Me.CloseButton.Image = ImageResources.CancelIcon
        Me.CloseButton.Location = New System.Drawing.Point(12, 523)
        Me.CloseButton.Name = "btnSeleziona"
        Me.CloseButton.Size = New System.Drawing.Size(380, 38)
        Me.CloseButton.StyleController = Me.LayoutControl
        Me.CloseButton.TabIndex = 6
        Me.CloseButton.Text = "Chiudi"
        '
        'GridControl
        '
        Me.GridControl.Cursor = System.Windows.Forms.Cursors.Default
        Me.GridControl.Location = New System.Drawing.Point(12, 65)
        Me.GridControl.MainView = Me.GridView
        Me.GridControl.Name = "GridControl1"
        Me.GridControl.Size = New System.Drawing.Size(765, 454)
        Me.GridControl.TabIndex = 2
        Me.GridControl.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridView})
        '
        'GridView
        '
        Me.GridView.Appearance.HeaderPanel.Font = New System.Drawing.Font("Tahoma", 12.0!)
        Me.GridView.Appearance.HeaderPanel.Options.UseFont = True
        Me.GridView.Appearance.Row.Font = New System.Drawing.Font("Tahoma", 12.0!)
        Me.GridView.Appearance.Row.Options.UseFont = True
        Me.GridView.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.CaptionColumn, Me.DetailColumn})
        Me.GridView.GridControl = Me.GridControl
        Me.GridView.Name = "GridView1"
        Me.GridView.OptionsBehavior.AllowAddRows = DevExpress.Utils.DefaultBoolean.[False]
        Me.GridView.OptionsBehavior.AllowDeleteRows = DevExpress.Utils.DefaultBoolean.[False]
        Me.GridView.OptionsBehavior.Editable = False
        Me.GridView.OptionsDetail.EnableMasterViewMode = False
        Me.GridView.OptionsLayout.StoreDataSettings = False
        Me.GridView.OptionsView.HeaderFilterButtonShowMode = DevExpress.XtraEditors.Controls.FilterButtonShowMode.Button
        Me.GridView.OptionsView.ShowAutoFilterRow = True
        Me.GridView.OptionsView.ShowGroupPanel = False
        Me.GridView.SortInfo.AddRange(New DevExpress.XtraGrid.Columns.GridColumnSortInfo() {New DevExpress.XtraGrid.Columns.GridColumnSortInfo(Me.CaptionColumn, DevExpress.Data.ColumnSortOrder.Ascending)})
        '
        'CaptionColumn
        '
        Me.CaptionColumn.Caption = "ItemInTab"
        Me.CaptionColumn.Name = "GridColumn1"
        Me.CaptionColumn.OptionsColumn.ReadOnly = True
        Me.CaptionColumn.Visible = True
        Me.CaptionColumn.VisibleIndex = 0
        Me.CaptionColumn.Width = 120
        '
        'DetailColumn
        '
        Me.DetailColumn.FieldName = "bid"
        Me.DetailColumn.Name = "GridColumn2"
        Me.DetailColumn.OptionsColumn.ReadOnly = True
        Me.DetailColumn.Visible = True
        Me.DetailColumn.VisibleIndex = 1
        Me.DetailColumn.Width = 338
        '
        'SearchEdit
        '
        Me.SearchEdit.Location = New System.Drawing.Point(12, 12)
        Me.SearchEdit.Name = "TextEdit1"
        Me.SearchEdit.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 12.0!)
        Me.SearchEdit.Properties.Appearance.Options.UseFont = True
        Me.SearchEdit.Size = New System.Drawing.Size(765, 26)
        Me.SearchEdit.StyleController = Me.LayoutControl
        Me.SearchEdit.TabIndex = 1
        '
        'LayoutGroup
        '
        Me.LayoutGroup.CustomizationFormText = "LayoutControlGroup1"
        Me.LayoutGroup.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutGroup.GroupBordersVisible = False
        Me.LayoutGroup.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.SearchItem, Me.GridItem, Me.CancelItem, Me.OkItem, Me.CheckItem})
        Me.LayoutGroup.Location = New System.Drawing.Point(0, 0)
        Me.LayoutGroup.Name = "LayoutControlGroup1"
        Me.LayoutGroup.Size = New System.Drawing.Size(789, 573)
        Me.LayoutGroup.Text = "LayoutControlGroup1"
        Me.LayoutGroup.TextVisible = False
        '
        'SearchItem
        '
        Me.SearchItem.Control = Me.SearchEdit
        Me.SearchItem.CustomizationFormText = "LayoutControlItem1"
        Me.SearchItem.Location = New System.Drawing.Point(0, 0)
        Me.SearchItem.Name = "LayoutControlItem1"
        Me.SearchItem.Size = New System.Drawing.Size(769, 30)
        Me.SearchItem.Text = "LayoutControlItem1"
        Me.SearchItem.TextSize = New System.Drawing.Size(0, 0)
        Me.SearchItem.TextToControlDistance = 0
        Me.SearchItem.TextVisible = False
        '
        'GridItem
        '
        Me.GridItem.Control = Me.GridControl
        Me.GridItem.CustomizationFormText = "LayoutControlItem2"
        Me.GridItem.Location = New System.Drawing.Point(0, 53)
        Me.GridItem.Name = "LayoutControlItem2"
        Me.GridItem.Size = New System.Drawing.Size(769, 458)
        Me.GridItem.Text = "LayoutControlItem2"
        Me.GridItem.TextSize = New System.Drawing.Size(0, 0)
        Me.GridItem.TextToControlDistance = 0
        Me.GridItem.TextVisible = False
        '
        'CancelItem
        '
        Me.CancelItem.Control = Me.CloseButton
        Me.CancelItem.CustomizationFormText = "LayoutControlItem3"
        Me.CancelItem.Location = New System.Drawing.Point(0, 511)
        Me.CancelItem.Name = "LayoutControlItem3"
        Me.CancelItem.Size = New System.Drawing.Size(384, 42)
        Me.CancelItem.Text = "LayoutControlItem3"
        Me.CancelItem.TextSize = New System.Drawing.Size(0, 0)
        Me.CancelItem.TextToControlDistance = 0
        Me.CancelItem.TextVisible = False
        '
        'OkItem
        '
        Me.OkItem.Control = Me.OkButton
        Me.OkItem.CustomizationFormText = "LayoutControlItem4"
        Me.OkItem.Location = New System.Drawing.Point(384, 511)
        Me.OkItem.Name = "LayoutControlItem4"
        Me.OkItem.Size = New System.Drawing.Size(385, 42)
        Me.OkItem.Text = "LayoutControlItem4"
        Me.OkItem.TextSize = New System.Drawing.Size(0, 0)
        Me.OkItem.TextToControlDistance = 0
        Me.OkItem.TextVisible = False
        '
        'WildcardCheck
        '
        Me.WildcardCheck.Location = New System.Drawing.Point(12, 42)
        Me.WildcardCheck.Name = "chkSemplice"
        Me.WildcardCheck.Properties.Caption = "Ricerca semplice"
        Me.WildcardCheck.Size = New System.Drawing.Size(765, 19)
        Me.WildcardCheck.StyleController = Me.LayoutControl
        Me.WildcardCheck.TabIndex = 8
        '
        'CheckItem
        '
        Me.CheckItem.Control = Me.WildcardCheck
        Me.CheckItem.CustomizationFormText = "LayoutControlItem5"
        Me.CheckItem.Location = New System.Drawing.Point(0, 30)
        Me.CheckItem.Name = "LayoutControlItem5"
        Me.CheckItem.Size = New System.Drawing.Size(769, 23)
        Me.CheckItem.Text = "LayoutControlItem5"
        Me.CheckItem.TextSize = New System.Drawing.Size(0, 0)
        Me.CheckItem.TextToControlDistance = 0
        Me.CheckItem.TextVisible = False
        '
        'ItemPickerForm
        '
        Me.Appearance.Options.UseFont = True
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 17.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(789, 573)
        Me.Controls.Add(Me.LayoutControl)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "Ricerca"
        Me.Text = "Ricerca rapida..."
        CType(Me.Session, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControl, System.ComponentModel.ISupportInitialize).EndInit()
        Me.LayoutControl.ResumeLayout(False)
        CType(Me.GridControl, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SearchEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutGroup, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SearchItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CancelItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.OkItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.WildcardCheck.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CheckItem, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents Session As DevExpress.Xpo.Session
    Friend WithEvents LayoutControl As DevExpress.XtraLayout.LayoutControl
    Friend WithEvents LayoutGroup As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents SearchEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents SearchItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents GridControl As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents CaptionColumn As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents DetailColumn As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents CloseButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents CancelItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents OkButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents OkItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents FilterTimer As System.Windows.Forms.Timer
    Friend WithEvents WildcardCheck As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents CheckItem As DevExpress.XtraLayout.LayoutControlItem

End Class
