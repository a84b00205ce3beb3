<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class PremioSelectionForm
    Inherits DevExpress.XtraEditors.XtraForm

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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(PremioSelectionForm))
        Me.MainLayout = New DevExpress.XtraLayout.LayoutControl()
        Me.ConfirmButton = New DevExpress.XtraEditors.SimpleButton()
        Me.CancelButton = New DevExpress.XtraEditors.SimpleButton()
        Me.SearchBox = New DevExpress.XtraEditors.TextEdit()
        Me.ResultsGrid = New DevExpress.XtraGrid.GridControl()
        Me.FidelityPremios = New DevExpress.Xpo.XPCollection(Me.components)
        Me.DataSession = New DevExpress.Xpo.Session(Me.components)
        Me.ResultsView = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.DescriptionColumn = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.PointsColumn = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.ValueColumn = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RootGroup = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.SearchItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.GridItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.CancelItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.ConfirmItem = New DevExpress.XtraLayout.LayoutControlItem()
        CType(Me.MainLayout, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.MainLayout.SuspendLayout()
        CType(Me.SearchBox.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ResultsGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.FidelityPremios, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataSession, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ResultsView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RootGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SearchItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CancelItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ConfirmItem, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'MainLayout
        '
        Me.MainLayout.Controls.Add(Me.ConfirmButton)
        Me.MainLayout.Controls.Add(Me.CancelButton)
        Me.MainLayout.Controls.Add(Me.SearchBox)
        Me.MainLayout.Controls.Add(Me.ResultsGrid)
        Me.MainLayout.Dock = System.Windows.Forms.DockStyle.Fill
        Me.MainLayout.Location = New System.Drawing.Point(0, 0)
        Me.MainLayout.Name = "LayoutControl1"
        Me.MainLayout.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(1153, 208, 250, 350)
        Me.MainLayout.OptionsView.HighlightFocusedItem = True
        Me.MainLayout.Root = Me.RootGroup
        Me.MainLayout.Size = New System.Drawing.Size(718, 496)
        Me.MainLayout.TabIndex = 3
        Me.MainLayout.Text = "LayoutControl1"
        '
        'ConfirmButton
        '
        Me.ConfirmButton.Image = CType(resources.GetObject("btFermaATutti.Image"), System.Drawing.Image)
        Me.ConfirmButton.Location = New System.Drawing.Point(361, 455)
        Me.ConfirmButton.Name = "btFermaATutti"
        Me.ConfirmButton.Size = New System.Drawing.Size(354, 38)
        Me.ConfirmButton.StyleController = Me.MainLayout
        Me.ConfirmButton.TabIndex = 6
        Me.ConfirmButton.Text = "Ferma a tutti"
        '
        'CancelButton
        '
        Me.CancelButton.Image = ImageResources.CancelIcon
        Me.CancelButton.Location = New System.Drawing.Point(3, 455)
        Me.CancelButton.Name = "btSpegni"
        Me.CancelButton.Size = New System.Drawing.Size(354, 38)
        Me.CancelButton.StyleController = Me.MainLayout
        Me.CancelButton.TabIndex = 5
        Me.CancelButton.Text = "Esci senza cambiare"
        '
        'SearchBox
        '
        Me.SearchBox.Location = New System.Drawing.Point(3, 2)
        Me.SearchBox.Name = "filtro"
        Me.SearchBox.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 12.0!)
        Me.SearchBox.Properties.Appearance.Options.UseFont = True
        Me.SearchBox.Size = New System.Drawing.Size(712, 26)
        Me.SearchBox.StyleController = Me.MainLayout
        Me.SearchBox.TabIndex = 0
        '
        'ResultsGrid
        '
        Me.ResultsGrid.Cursor = System.Windows.Forms.Cursors.Default
        Me.ResultsGrid.DataSource = Me.FidelityPremios
        Me.ResultsGrid.Location = New System.Drawing.Point(3, 32)
        Me.ResultsGrid.MainView = Me.ResultsView
        Me.ResultsGrid.Name = "lvw"
        Me.ResultsGrid.Size = New System.Drawing.Size(712, 419)
        Me.ResultsGrid.TabIndex = 1
        Me.ResultsGrid.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.ResultsView})
        '
        'FidelityPremios
        '
        Me.FidelityPremios.ObjectType = GetType(CALTEVEX.COM.dati.fidelityPremio)
        Me.FidelityPremios.Session = Me.DataSession
        '
        'DataSession
        '
        Me.DataSession.IsObjectModifiedOnNonPersistentPropertyChange = Nothing
        Me.DataSession.TrackPropertiesModifications = False
        '
        'ResultsView
        '
        Me.ResultsView.Appearance.HeaderPanel.Font = New System.Drawing.Font("Tahoma", 12.0!)
        Me.ResultsView.Appearance.HeaderPanel.Options.UseFont = True
        Me.ResultsView.Appearance.Row.Font = New System.Drawing.Font("Tahoma", 12.0!)
        Me.ResultsView.Appearance.Row.Options.UseFont = True
        Me.ResultsView.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.DescriptionColumn, Me.PointsColumn, Me.ValueColumn})
        Me.ResultsView.GridControl = Me.ResultsGrid
        Me.ResultsView.Name = "GridView1"
        Me.ResultsView.OptionsBehavior.AllowAddRows = DevExpress.Utils.DefaultBoolean.[False]
        Me.ResultsView.OptionsBehavior.AllowDeleteRows = DevExpress.Utils.DefaultBoolean.[False]
        Me.ResultsView.OptionsBehavior.Editable = False
        Me.ResultsView.OptionsDetail.EnableMasterViewMode = False
        Me.ResultsView.OptionsView.HeaderFilterButtonShowMode = DevExpress.XtraEditors.Controls.FilterButtonShowMode.Button
        Me.ResultsView.OptionsView.ShowGroupPanel = False
        '
        'DescriptionColumn
        '
        Me.DescriptionColumn.Caption = "Descrizione"
        Me.DescriptionColumn.FieldName = "descrizione"
        Me.DescriptionColumn.Name = "col1"
        Me.DescriptionColumn.Visible = True
        Me.DescriptionColumn.VisibleIndex = 0
        Me.DescriptionColumn.Width = 507
        '
        'PointsColumn
        '
        Me.PointsColumn.Caption = "Punti"
        Me.PointsColumn.FieldName = "costo"
        Me.PointsColumn.Name = "GridColumn1"
        Me.PointsColumn.Visible = True
        Me.PointsColumn.VisibleIndex = 1
        Me.PointsColumn.Width = 67
        '
        'ValueColumn
        '
        Me.ValueColumn.Caption = "Codice"
        Me.ValueColumn.FieldName = "codice"
        Me.ValueColumn.Name = "col2"
        Me.ValueColumn.Visible = True
        Me.ValueColumn.VisibleIndex = 2
        Me.ValueColumn.Width = 120
        '
        'RootGroup
        '
        Me.RootGroup.CustomizationFormText = "Root"
        Me.RootGroup.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.RootGroup.GroupBordersVisible = False
        Me.RootGroup.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.SearchItem, Me.GridItem, Me.CancelItem, Me.ConfirmItem})
        Me.RootGroup.Location = New System.Drawing.Point(0, 0)
        Me.RootGroup.Name = "Root"
        Me.RootGroup.Padding = New DevExpress.XtraLayout.Utils.Padding(1, 1, 1, 1)
        Me.RootGroup.Size = New System.Drawing.Size(718, 496)
        Me.RootGroup.Text = "Root"
        Me.RootGroup.TextVisible = False
        '
        'SearchItem
        '
        Me.SearchItem.Control = Me.SearchBox
        Me.SearchItem.CustomizationFormText = "titolo"
        Me.SearchItem.Location = New System.Drawing.Point(0, 0)
        Me.SearchItem.Name = "titolo"
        Me.SearchItem.Padding = New DevExpress.XtraLayout.Utils.Padding(2, 2, 1, 2)
        Me.SearchItem.Size = New System.Drawing.Size(716, 29)
        Me.SearchItem.Text = "titolo"
        Me.SearchItem.TextSize = New System.Drawing.Size(0, 0)
        Me.SearchItem.TextToControlDistance = 0
        Me.SearchItem.TextVisible = False
        '
        'GridItem
        '
        Me.GridItem.Control = Me.ResultsGrid
        Me.GridItem.CustomizationFormText = "lvw"
        Me.GridItem.Location = New System.Drawing.Point(0, 29)
        Me.GridItem.Name = "lvw"
        Me.GridItem.Size = New System.Drawing.Size(716, 423)
        Me.GridItem.Text = "lvw"
        Me.GridItem.TextSize = New System.Drawing.Size(0, 0)
        Me.GridItem.TextToControlDistance = 0
        Me.GridItem.TextVisible = False
        '
        'CancelItem
        '
        Me.CancelItem.Control = Me.CancelButton
        Me.CancelItem.CustomizationFormText = "fcf"
        Me.CancelItem.Location = New System.Drawing.Point(0, 452)
        Me.CancelItem.Name = "fcf"
        Me.CancelItem.Size = New System.Drawing.Size(358, 42)
        Me.CancelItem.Text = "fcf"
        Me.CancelItem.TextSize = New System.Drawing.Size(0, 0)
        Me.CancelItem.TextToControlDistance = 0
        Me.CancelItem.TextVisible = False
        '
        'ConfirmItem
        '
        Me.ConfirmItem.Control = Me.ConfirmButton
        Me.ConfirmItem.CustomizationFormText = "fsm"
        Me.ConfirmItem.Location = New System.Drawing.Point(358, 452)
        Me.ConfirmItem.Name = "fsm"
        Me.ConfirmItem.Size = New System.Drawing.Size(358, 42)
        Me.ConfirmItem.Text = "fsm"
        Me.ConfirmItem.TextSize = New System.Drawing.Size(0, 0)
        Me.ConfirmItem.TextToControlDistance = 0
        Me.ConfirmItem.TextVisible = False
        '
        'PremioSelectionForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(718, 496)
        Me.Controls.Add(Me.MainLayout)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "PremioSelectionForm"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Cambio prezzo"
        CType(Me.MainLayout, System.ComponentModel.ISupportInitialize).EndInit()
        Me.MainLayout.ResumeLayout(False)
        CType(Me.SearchBox.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ResultsGrid, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.FidelityPremios, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataSession, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ResultsView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RootGroup, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SearchItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CancelItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ConfirmItem, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents MainLayout As DevExpress.XtraLayout.LayoutControl
    Friend WithEvents ConfirmButton As DevExpress.XtraEditors.SimpleButton
    Friend Shadows WithEvents CancelButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents SearchBox As DevExpress.XtraEditors.TextEdit
    Friend WithEvents ResultsGrid As DevExpress.XtraGrid.GridControl
    Friend WithEvents ResultsView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents RootGroup As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents SearchItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents GridItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents CancelItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents ConfirmItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents DataSession As DevExpress.Xpo.Session
    Friend WithEvents FidelityPremios As DevExpress.Xpo.XPCollection
    Friend WithEvents DescriptionColumn As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents PointsColumn As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ValueColumn As DevExpress.XtraGrid.Columns.GridColumn
End Class
