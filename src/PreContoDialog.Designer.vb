<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class PreContoDialog
#Region " Windows Form Designer generated code "

    'Form esegue l'override del metodo Dispose per pulire l'elenco dei componenti.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Richiesto da Progettazione Windows Form
    Private components As System.ComponentModel.IContainer

    'La procedura seguente è richiesta da Windows Form Designer
    'Può essere modificata utilizzando Windows Form Designer.  
    'Non modificarla nell'editor del codice.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Me.LayoutControl = New DevExpress.XtraLayout.LayoutControl
        Me.Grid = New DevExpress.XtraGrid.GridControl
        Me.TmpObjects = New DevExpress.Xpo.XPCollection(Me.components)
        Me.Session = New DevExpress.Xpo.Session(Me.components)
        Me.GridView = New DevExpress.XtraGrid.Views.Grid.GridView
        Me.DeleteColumn = New DevExpress.XtraGrid.Columns.GridColumn
        Me.DeleteEdit = New DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit
        Me.NumberColumn = New DevExpress.XtraGrid.Columns.GridColumn
        Me.DescriptionColumn = New DevExpress.XtraGrid.Columns.GridColumn
        Me.KeyColumn = New DevExpress.XtraGrid.Columns.GridColumn
        Me.SelectColumn = New DevExpress.XtraGrid.Columns.GridColumn
        Me.SelectEdit = New DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit
        Me.PrintButton = New DevExpress.XtraEditors.SimpleButton
        Me.ConfirmButton = New DevExpress.XtraEditors.SimpleButton
        Me.CancelButton = New DevExpress.XtraEditors.SimpleButton
        Me.RootGroup = New DevExpress.XtraLayout.LayoutControlGroup
        Me.CancelItem = New DevExpress.XtraLayout.LayoutControlItem
        Me.ConfirmItem = New DevExpress.XtraLayout.LayoutControlItem
        Me.PrintItem = New DevExpress.XtraLayout.LayoutControlItem
        Me.GridItem = New DevExpress.XtraLayout.LayoutControlItem
        CType(Me.LayoutControl, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.LayoutControl.SuspendLayout()
        CType(Me.Grid, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TmpObjects, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Session, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DeleteEdit, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SelectEdit, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RootGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CancelItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ConfirmItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PrintItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridItem, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'LayoutControl
        '
        Me.LayoutControl.Controls.Add(Me.Grid)
        Me.LayoutControl.Controls.Add(Me.PrintButton)
        Me.LayoutControl.Controls.Add(Me.ConfirmButton)
        Me.LayoutControl.Controls.Add(Me.CancelButton)
        Me.LayoutControl.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LayoutControl.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControl.Name = "LayoutControl1"
        Me.LayoutControl.Root = Me.RootGroup
        Me.LayoutControl.Size = New System.Drawing.Size(725, 433)
        Me.LayoutControl.TabIndex = 0
        Me.LayoutControl.Text = "LayoutControl1"
        '
        'Grid
        '
        Me.Grid.Cursor = System.Windows.Forms.Cursors.Default
        Me.Grid.DataSource = Me.TmpObjects
        Me.Grid.Location = New System.Drawing.Point(12, 54)
        Me.Grid.MainView = Me.GridView
        Me.Grid.Name = "grd"
        Me.Grid.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.SelectEdit, Me.DeleteEdit})
        Me.Grid.Size = New System.Drawing.Size(701, 325)
        Me.Grid.TabIndex = 7
        Me.Grid.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridView})
        '
        'TmpObjects
        '
        Me.TmpObjects.ObjectType = GetType(CALTEVEX.COM.dati.tmpObj)
        Me.TmpObjects.Session = Me.Session
        '
        'Session
        '
        Me.Session.IsObjectModifiedOnNonPersistentPropertyChange = Nothing
        Me.Session.TrackPropertiesModifications = False
        '
        'GridView
        '
        Me.GridView.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.DeleteColumn, Me.NumberColumn, Me.DescriptionColumn, Me.KeyColumn, Me.SelectColumn})
        Me.GridView.GridControl = Me.Grid
        Me.GridView.Name = "grdV"
        Me.GridView.OptionsBehavior.ReadOnly = True
        Me.GridView.OptionsDetail.EnableMasterViewMode = False
        Me.GridView.OptionsView.ShowGroupPanel = False
        '
        'DeleteColumn
        '
        Me.DeleteColumn.ColumnEdit = Me.DeleteEdit
        Me.DeleteColumn.Name = "C01"
        Me.DeleteColumn.Visible = True
        Me.DeleteColumn.VisibleIndex = 0
        '
        'DeleteEdit
        '
        Me.DeleteEdit.AutoHeight = False
        Me.DeleteEdit.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "Cancella record", -1, True, True, False, DevExpress.XtraEditors.ImageLocation.MiddleCenter, ImageResources.ico_erase_16x16, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), New DevExpress.Utils.SerializableAppearanceObject, String.Empty, Nothing, Nothing, True)})
        Me.DeleteEdit.Name = "rcbTrash"
        Me.DeleteEdit.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        '
        'NumberColumn
        '
        Me.NumberColumn.Caption = "ID"
        Me.NumberColumn.FieldName = "gid"
        Me.NumberColumn.Name = "C02"
        Me.NumberColumn.OptionsColumn.AllowEdit = False
        Me.NumberColumn.Visible = True
        Me.NumberColumn.VisibleIndex = 1
        Me.NumberColumn.Width = 123
        '
        'DescriptionColumn
        '
        Me.DescriptionColumn.Caption = "Testo"
        Me.DescriptionColumn.FieldName = "testo"
        Me.DescriptionColumn.Name = "C03"
        Me.DescriptionColumn.OptionsColumn.AllowEdit = False
        Me.DescriptionColumn.Visible = True
        Me.DescriptionColumn.VisibleIndex = 2
        Me.DescriptionColumn.Width = 560
        '
        'KeyColumn
        '
        Me.KeyColumn.FieldName = "isPreConto"
        Me.KeyColumn.Name = "C04"
        '
        'SelectColumn
        '
        Me.SelectColumn.ColumnEdit = Me.SelectEdit
        Me.SelectColumn.Name = "C05"
        Me.SelectColumn.Visible = True
        Me.SelectColumn.VisibleIndex = 3
        '
        'SelectEdit
        '
        Me.SelectEdit.AutoHeight = False
        Me.SelectEdit.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "Reinvio", -1, True, True, False, DevExpress.XtraEditors.ImageLocation.MiddleCenter, ImageResources.ico_return_16x16, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), New DevExpress.Utils.SerializableAppearanceObject, String.Empty, Nothing, Nothing, True)})
        Me.SelectEdit.Name = "rcbMakeCopy"
        Me.SelectEdit.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        '
        'PrintButton
        '
        Me.PrintButton.Image = ImageResources.pdf
        Me.PrintButton.Location = New System.Drawing.Point(12, 12)
        Me.PrintButton.Name = "btnViewPDF"
        Me.PrintButton.Size = New System.Drawing.Size(701, 38)
        Me.PrintButton.StyleController = Me.LayoutControl
        Me.PrintButton.TabIndex = 6
        Me.PrintButton.Text = "Anteprima file PDF"
        '
        'ConfirmButton
        '
        Me.ConfirmButton.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.ConfirmButton.Image = ImageResources.OkIcon
        Me.ConfirmButton.Location = New System.Drawing.Point(364, 383)
        Me.ConfirmButton.Name = "btnOK"
        Me.ConfirmButton.Size = New System.Drawing.Size(349, 38)
        Me.ConfirmButton.StyleController = Me.LayoutControl
        Me.ConfirmButton.TabIndex = 5
        Me.ConfirmButton.Text = "C&onferma e Stampa"
        '
        'CancelButton
        '
        Me.CancelButton.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.CancelButton.Image = ImageResources.CancelIcon
        Me.CancelButton.Location = New System.Drawing.Point(12, 383)
        Me.CancelButton.Name = "btnCANCEL"
        Me.CancelButton.Size = New System.Drawing.Size(348, 38)
        Me.CancelButton.StyleController = Me.LayoutControl
        Me.CancelButton.TabIndex = 4
        Me.CancelButton.Text = "&Esci senza inviare"
        '
        'RootGroup
        '
        Me.RootGroup.CustomizationFormText = "Root"
        Me.RootGroup.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.RootGroup.GroupBordersVisible = False
        Me.RootGroup.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.CancelItem, Me.ConfirmItem, Me.PrintItem, Me.GridItem})
        Me.RootGroup.Location = New System.Drawing.Point(0, 0)
        Me.RootGroup.Name = "Root"
        Me.RootGroup.Size = New System.Drawing.Size(725, 433)
        Me.RootGroup.Text = "Root"
        Me.RootGroup.TextVisible = False
        '
        'CancelItem
        '
        Me.CancelItem.Control = Me.CancelButton
        Me.CancelItem.CustomizationFormText = "btnCANCEL"
        Me.CancelItem.Location = New System.Drawing.Point(0, 371)
        Me.CancelItem.Name = "btnCANCEL"
        Me.CancelItem.Size = New System.Drawing.Size(352, 42)
        Me.CancelItem.Text = "btnCANCEL"
        Me.CancelItem.TextSize = New System.Drawing.Size(0, 0)
        Me.CancelItem.TextToControlDistance = 0
        Me.CancelItem.TextVisible = False
        '
        'ConfirmItem
        '
        Me.ConfirmItem.Control = Me.ConfirmButton
        Me.ConfirmItem.CustomizationFormText = "btnOK"
        Me.ConfirmItem.Location = New System.Drawing.Point(352, 371)
        Me.ConfirmItem.Name = "btnOK"
        Me.ConfirmItem.Size = New System.Drawing.Size(353, 42)
        Me.ConfirmItem.Text = "btnOK"
        Me.ConfirmItem.TextSize = New System.Drawing.Size(0, 0)
        Me.ConfirmItem.TextToControlDistance = 0
        Me.ConfirmItem.TextVisible = False
        '
        'PrintItem
        '
        Me.PrintItem.Control = Me.PrintButton
        Me.PrintItem.CustomizationFormText = "btnViewPDF"
        Me.PrintItem.Location = New System.Drawing.Point(0, 0)
        Me.PrintItem.Name = "btnViewPDF"
        Me.PrintItem.Size = New System.Drawing.Size(705, 42)
        Me.PrintItem.Text = "btnViewPDF"
        Me.PrintItem.TextSize = New System.Drawing.Size(0, 0)
        Me.PrintItem.TextToControlDistance = 0
        Me.PrintItem.TextVisible = False
        '
        'GridItem
        '
        Me.GridItem.Control = Me.Grid
        Me.GridItem.CustomizationFormText = "LayoutControlItem2"
        Me.GridItem.Location = New System.Drawing.Point(0, 42)
        Me.GridItem.Name = "LayoutControlItem2"
        Me.GridItem.Size = New System.Drawing.Size(705, 329)
        Me.GridItem.Text = "LayoutControlItem2"
        Me.GridItem.TextSize = New System.Drawing.Size(0, 0)
        Me.GridItem.TextToControlDistance = 0
        Me.GridItem.TextVisible = False
        '
        'frmPreConto
        '
        Me.Appearance.Options.UseFont = True
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 17.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(725, 433)
        Me.Controls.Add(Me.LayoutControl)
        Me.Name = "frmPreConto"
        Me.Text = "Seleziona il pre-conto da inviare"
        CType(Me.LayoutControl, System.ComponentModel.ISupportInitialize).EndInit()
        Me.LayoutControl.ResumeLayout(False)
        CType(Me.Grid, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TmpObjects, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Session, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DeleteEdit, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SelectEdit, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RootGroup, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CancelItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ConfirmItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PrintItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridItem, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents LayoutControl As DevExpress.XtraLayout.LayoutControl
    Friend WithEvents RootGroup As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents PrintButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents ConfirmButton As DevExpress.XtraEditors.SimpleButton
    Friend Shadows WithEvents CancelButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents CancelItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents ConfirmItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents PrintItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents Session As DevExpress.Xpo.Session
    Friend WithEvents TmpObjects As DevExpress.Xpo.XPCollection
    Friend WithEvents Grid As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents NumberColumn As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents DescriptionColumn As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents KeyColumn As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents SelectColumn As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents SelectEdit As DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit
    Friend WithEvents DeleteColumn As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents DeleteEdit As DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit

#End Region

End Class
