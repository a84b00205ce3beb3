<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class StaffListForm
    Inherits PageHostControl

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
        Me.LayoutControl = New DevExpress.XtraLayout.LayoutControl()
        Me.GridControl = New DevExpress.XtraGrid.GridControl()
        Me.StaffCollection = New DevExpress.Xpo.XPCollection(Me.components)
        Me.GridView = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.KeyColumn = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.IdColumn = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.CodeColumn = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.FirstNameColumn = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.LastNameColumn = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.EmailColumn = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.PasswordColumn = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.PasswordEditor = New DevExpress.XtraEditors.Repository.RepositoryItemTextEdit()
        Me.RoleColumn = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RoleImageEditor = New DevExpress.XtraEditors.Repository.RepositoryItemImageComboBox()
        Me.ActiveColumn = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.ColorColumn = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.ColorEditor = New DevExpress.XtraEditors.Repository.RepositoryItemColorEdit()
        Me.RoleComboEditor = New DevExpress.XtraEditors.Repository.RepositoryItemComboBox()
        Me.RootGroup = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.GridLayoutItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.HiddenColumn = New DevExpress.XtraGrid.Columns.GridColumn()
        CType(Me.DataSession, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControl, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.LayoutControl.SuspendLayout()
        CType(Me.GridControl, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.StaffCollection, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PasswordEditor, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RoleImageEditor, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ColorEditor, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RoleComboEditor, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RootGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridLayoutItem, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'LayoutControl
        '
        Me.LayoutControl.Controls.Add(Me.GridControl)
        Me.LayoutControl.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LayoutControl.Location = New System.Drawing.Point(0, 59)
        Me.LayoutControl.Name = "LayoutControl1"
        Me.LayoutControl.Root = Me.RootGroup
        Me.LayoutControl.Size = New System.Drawing.Size(869, 365)
        Me.LayoutControl.TabIndex = 1
        Me.LayoutControl.Text = "LayoutControl1"
        '
        'GridControl
        '
        Me.GridControl.Cursor = System.Windows.Forms.Cursors.Default
        Me.GridControl.DataSource = Me.StaffCollection
        Me.GridControl.Location = New System.Drawing.Point(12, 12)
        Me.GridControl.MainView = Me.GridView
        Me.GridControl.Name = "GridControl1"
        Me.GridControl.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.PasswordEditor, Me.RoleComboEditor, Me.RoleImageEditor, Me.ColorEditor})
        Me.GridControl.Size = New System.Drawing.Size(845, 341)
        Me.GridControl.TabIndex = 4
        Me.GridControl.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridView})
        '
        'StaffCollection
        '
        Me.StaffCollection.ObjectType = GetType(CALTEVEX.COM.dati.staff)
        Me.StaffCollection.Session = Me.DataSession
        '
        'GridView
        '
        Me.GridView.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.KeyColumn, Me.IdColumn, Me.CodeColumn, Me.FirstNameColumn, Me.LastNameColumn, Me.EmailColumn, Me.PasswordColumn, Me.RoleColumn, Me.ActiveColumn, Me.ColorColumn, Me.HiddenColumn})
        Me.GridView.GridControl = Me.GridControl
        Me.GridView.Name = "staffView"
        Me.GridView.OptionsView.ShowGroupPanel = False
        '
        'KeyColumn
        '
        Me.KeyColumn.FieldName = "gid"
        Me.KeyColumn.Name = "GridColumn1"
        '
        'IdColumn
        '
        Me.IdColumn.FieldName = "stato"
        Me.IdColumn.Name = "GridColumn2"
        '
        'CodeColumn
        '
        Me.CodeColumn.FieldName = "dataCreazione"
        Me.CodeColumn.Name = "GridColumn3"
        '
        'FirstNameColumn
        '
        Me.FirstNameColumn.Caption = "nome"
        Me.FirstNameColumn.FieldName = "nome"
        Me.FirstNameColumn.Name = "GridColumn8"
        Me.FirstNameColumn.Visible = True
        Me.FirstNameColumn.VisibleIndex = 0
        '
        'LastNameColumn
        '
        Me.LastNameColumn.Caption = "cognome"
        Me.LastNameColumn.FieldName = "cognome"
        Me.LastNameColumn.Name = "GridColumn9"
        Me.LastNameColumn.Visible = True
        Me.LastNameColumn.VisibleIndex = 1
        '
        'EmailColumn
        '
        Me.EmailColumn.Caption = "matricola"
        Me.EmailColumn.FieldName = "matricola"
        Me.EmailColumn.Name = "GridColumn12"
        Me.EmailColumn.Visible = True
        Me.EmailColumn.VisibleIndex = 2
        '
        'PasswordColumn
        '
        Me.PasswordColumn.Caption = "password"
        Me.PasswordColumn.ColumnEdit = Me.PasswordEditor
        Me.PasswordColumn.FieldName = "passWord"
        Me.PasswordColumn.Name = "GridColumn13"
        Me.PasswordColumn.Visible = True
        Me.PasswordColumn.VisibleIndex = 3
        '
        'PasswordEditor
        '
        Me.PasswordEditor.AutoHeight = False
        Me.PasswordEditor.Name = "RepositoryItemTextEdit2"
        Me.PasswordEditor.UseSystemPasswordChar = True
        '
        'RoleColumn
        '
        Me.RoleColumn.ColumnEdit = Me.RoleImageEditor
        Me.RoleColumn.FieldName = "ruolo"
        Me.RoleColumn.Name = "GridColumn17"
        Me.RoleColumn.Visible = True
        Me.RoleColumn.VisibleIndex = 4
        '
        'RoleImageEditor
        '
        Me.RoleImageEditor.AutoHeight = False
        Me.RoleImageEditor.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RoleImageEditor.Items.AddRange(New DevExpress.XtraEditors.Controls.ImageComboBoxItem() {New DevExpress.XtraEditors.Controls.ImageComboBoxItem("Commesso/cassiera", CType(0, Short), -1), New DevExpress.XtraEditors.Controls.ImageComboBoxItem("Gerente", CType(1, Short), -1), New DevExpress.XtraEditors.Controls.ImageComboBoxItem("Amministrativo", CType(2, Short), -1), New DevExpress.XtraEditors.Controls.ImageComboBoxItem("Disattivo", CType(3, Short), -1)})
        Me.RoleImageEditor.Name = "RepositoryItemImageComboBox4"
        '
        'ActiveColumn
        '
        Me.ActiveColumn.FieldName = "stato_tessera"
        Me.ActiveColumn.Name = "GridColumn18"
        Me.ActiveColumn.Visible = True
        Me.ActiveColumn.VisibleIndex = 5
        '
        'ColorColumn
        '
        Me.ColorColumn.ColumnEdit = Me.ColorEditor
        Me.ColorColumn.FieldName = "colore"
        Me.ColorColumn.Name = "GridColumn19"
        Me.ColorColumn.Visible = True
        Me.ColorColumn.VisibleIndex = 6
        '
        'ColorEditor
        '
        Me.ColorEditor.AutoHeight = False
        Me.ColorEditor.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.ColorEditor.ColorAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.ColorEditor.Name = "RepositoryItemColorEdit1"
        '
        'RoleComboEditor
        '
        Me.RoleComboEditor.AutoHeight = False
        Me.RoleComboEditor.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RoleComboEditor.Items.AddRange(New Object() {"Commesso/cassiera", "Gerente", "Amministrativo"})
        Me.RoleComboEditor.Name = "RepositoryItemComboBox1"
        '
        'RootGroup
        '
        Me.RootGroup.CustomizationFormText = "Root"
        Me.RootGroup.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.RootGroup.GroupBordersVisible = False
        Me.RootGroup.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.GridLayoutItem})
        Me.RootGroup.Location = New System.Drawing.Point(0, 0)
        Me.RootGroup.Name = "Root"
        Me.RootGroup.Size = New System.Drawing.Size(869, 365)
        Me.RootGroup.Text = "Root"
        Me.RootGroup.TextVisible = False
        '
        'GridLayoutItem
        '
        Me.GridLayoutItem.Control = Me.GridControl
        Me.GridLayoutItem.CustomizationFormText = "LayoutControlItem1"
        Me.GridLayoutItem.Location = New System.Drawing.Point(0, 0)
        Me.GridLayoutItem.Name = "LayoutControlItem1"
        Me.GridLayoutItem.Size = New System.Drawing.Size(849, 345)
        Me.GridLayoutItem.Text = "LayoutControlItem1"
        Me.GridLayoutItem.TextSize = New System.Drawing.Size(0, 0)
        Me.GridLayoutItem.TextToControlDistance = 0
        Me.GridLayoutItem.TextVisible = False
        '
        'HiddenColumn
        '
        Me.HiddenColumn.FieldName = "flagEliminato"
        Me.HiddenColumn.Name = "GridColumn22"
        '
        'StaffListForm
        '
        Me.Appearance.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.Appearance.Options.UseFont = True
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 17.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.LayoutControl)
        Me.Name = "StaffListForm"
        Me.Controls.SetChildIndex(Me.TopPanel, 0)
        Me.Controls.SetChildIndex(Me.LayoutControl, 0)
        CType(Me.DataSession, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControl, System.ComponentModel.ISupportInitialize).EndInit()
        Me.LayoutControl.ResumeLayout(False)
        CType(Me.GridControl, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.StaffCollection, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PasswordEditor, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RoleImageEditor, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ColorEditor, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RoleComboEditor, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RootGroup, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridLayoutItem, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents LayoutControl As DevExpress.XtraLayout.LayoutControl
    Friend WithEvents RootGroup As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents StaffCollection As DevExpress.Xpo.XPCollection
    Friend WithEvents GridControl As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents KeyColumn As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents IdColumn As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents CodeColumn As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents FirstNameColumn As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents LastNameColumn As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents EmailColumn As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents PasswordColumn As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents PasswordEditor As DevExpress.XtraEditors.Repository.RepositoryItemTextEdit
    Friend WithEvents RoleColumn As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents RoleComboEditor As DevExpress.XtraEditors.Repository.RepositoryItemComboBox
    Friend WithEvents GridLayoutItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents RoleImageEditor As DevExpress.XtraEditors.Repository.RepositoryItemImageComboBox
    Friend WithEvents ActiveColumn As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColorColumn As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColorEditor As DevExpress.XtraEditors.Repository.RepositoryItemColorEdit
    Friend WithEvents HiddenColumn As DevExpress.XtraGrid.Columns.GridColumn
End Class
