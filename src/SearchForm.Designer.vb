<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class SearchForm
    Inherits MainForm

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
        Me.LayoutControl = New DevExpress.XtraLayout.LayoutControl()
        Me.RootGroup = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.Session = New DevExpress.Xpo.Session(Me.components)
        Me.StatisticGroups = New DevExpress.Xpo.XPCollection(Me.components)
        Me.FromDateEdit = New DevExpress.XtraEditors.DateEdit()
        Me.FromDateItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.ToDateEdit = New DevExpress.XtraEditors.DateEdit()
        Me.ToDateItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.GroupLookUp = New DevExpress.XtraEditors.LookUpEdit()
        Me.LookUpItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.GridControl = New DevExpress.XtraGrid.GridControl()
        Me.GridView = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.GridItem = New DevExpress.XtraLayout.LayoutControlItem()
        CType(Me.LayoutControl, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.LayoutControl.SuspendLayout()
        CType(Me.RootGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Session, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.StatisticGroups, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.FromDateEdit.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.FromDateEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.FromDateItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ToDateEdit.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ToDateEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ToDateItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GroupLookUp.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LookUpItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridControl, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridItem, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'LayoutControl
        '
        Me.LayoutControl.Controls.Add(Me.GridControl)
        Me.LayoutControl.Controls.Add(Me.GroupLookUp)
        Me.LayoutControl.Controls.Add(Me.ToDateEdit)
        Me.LayoutControl.Controls.Add(Me.FromDateEdit)
        Me.LayoutControl.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LayoutControl.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControl.Name = "layoutControl1"
        Me.LayoutControl.Root = Me.RootGroup
        Me.LayoutControl.Size = New System.Drawing.Size(821, 341)
        Me.LayoutControl.TabIndex = 0
        Me.LayoutControl.Text = "layoutControl1"
        '
        'RootGroup
        '
        Me.RootGroup.CustomizationFormText = "layoutControlGroup1"
        Me.RootGroup.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.RootGroup.GroupBordersVisible = False
        Me.RootGroup.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.FromDateItem, Me.ToDateItem, Me.LookUpItem, Me.GridItem})
        Me.RootGroup.Location = New System.Drawing.Point(0, 0)
        Me.RootGroup.Name = "layoutControlGroup1"
        Me.RootGroup.Size = New System.Drawing.Size(821, 341)
        Me.RootGroup.Text = "layoutControlGroup1"
        Me.RootGroup.TextVisible = False
        '
        'Session
        '
        Me.Session.IsObjectModifiedOnNonPersistentPropertyChange = Nothing
        Me.Session.TrackPropertiesModifications = False
        '
        'StatisticGroups
        '
        Me.StatisticGroups.ObjectType = GetType(CALTEVEX.COM.dati.gruppoStatistico)
        Me.StatisticGroups.Session = Me.Session
        '
        'FromDateEdit
        '
        Me.FromDateEdit.EditValue = Nothing
        Me.FromDateEdit.Location = New System.Drawing.Point(97, 12)
        Me.FromDateEdit.Name = "Inizio"
        Me.FromDateEdit.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.FromDateEdit.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.FromDateEdit.Size = New System.Drawing.Size(124, 20)
        Me.FromDateEdit.StyleController = Me.LayoutControl
        Me.FromDateEdit.TabIndex = 4
        '
        'FromDateItem
        '
        Me.FromDateItem.Control = Me.FromDateEdit
        Me.FromDateItem.CustomizationFormText = "Valido Dal: "
        Me.FromDateItem.Location = New System.Drawing.Point(0, 0)
        Me.FromDateItem.Name = "layoutControlItem1"
        Me.FromDateItem.Size = New System.Drawing.Size(213, 24)
        Me.FromDateItem.Text = "Valido Dal: "
        Me.FromDateItem.TextSize = New System.Drawing.Size(82, 13)
        '
        'ToDateEdit
        '
        Me.ToDateEdit.EditValue = Nothing
        Me.ToDateEdit.Location = New System.Drawing.Point(310, 12)
        Me.ToDateEdit.Name = "Fine"
        Me.ToDateEdit.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.ToDateEdit.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.ToDateEdit.Size = New System.Drawing.Size(117, 20)
        Me.ToDateEdit.StyleController = Me.LayoutControl
        Me.ToDateEdit.TabIndex = 5
        '
        'ToDateItem
        '
        Me.ToDateItem.Control = Me.ToDateEdit
        Me.ToDateItem.CustomizationFormText = "al:  "
        Me.ToDateItem.Location = New System.Drawing.Point(213, 0)
        Me.ToDateItem.Name = "layoutControlItem4"
        Me.ToDateItem.Size = New System.Drawing.Size(206, 24)
        Me.ToDateItem.Text = "al:  "
        Me.ToDateItem.TextSize = New System.Drawing.Size(82, 13)
        '
        'GroupLookUp
        '
        Me.GroupLookUp.Location = New System.Drawing.Point(516, 12)
        Me.GroupLookUp.Name = "PuntoVendita"
        Me.GroupLookUp.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.GroupLookUp.Properties.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("descrizione", "Punto Vendita", 63, DevExpress.Utils.FormatType.None, "", True, DevExpress.Utils.HorzAlignment.Near)})
        Me.GroupLookUp.Properties.DataSource = Me.StatisticGroups
        Me.GroupLookUp.Properties.DisplayMember = "descrizione"
        Me.GroupLookUp.Properties.ValueMember = "Oid"
        Me.GroupLookUp.Size = New System.Drawing.Size(293, 20)
        Me.GroupLookUp.StyleController = Me.LayoutControl
        Me.GroupLookUp.TabIndex = 6
        '
        'LookUpItem
        '
        Me.LookUpItem.Control = Me.GroupLookUp
        Me.LookUpItem.CustomizationFormText = "PuntoVendita"
        Me.LookUpItem.Location = New System.Drawing.Point(419, 0)
        Me.LookUpItem.Name = "PuntoVendita"
        Me.LookUpItem.Size = New System.Drawing.Size(382, 24)
        Me.LookUpItem.Text = "Punto Vendita"
        Me.LookUpItem.TextSize = New System.Drawing.Size(82, 13)
        '
        'GridControl
        '
        Me.GridControl.Location = New System.Drawing.Point(12, 36)
        Me.GridControl.MainView = Me.GridView
        Me.GridControl.Name = "GridControl"
        Me.GridControl.Size = New System.Drawing.Size(797, 293)
        Me.GridControl.TabIndex = 7
        Me.GridControl.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridView})
        '
        'GridView
        '
        Me.GridView.GridControl = Me.GridControl
        Me.GridView.Name = "GridView"
        Me.GridView.OptionsView.ShowGroupPanel = False
        '
        'GridItem
        '
        Me.GridItem.Control = Me.GridControl
        Me.GridItem.CustomizationFormText = "layoutControlItem3"
        Me.GridItem.Location = New System.Drawing.Point(0, 24)
        Me.GridItem.Name = "layoutControlItem3"
        Me.GridItem.Size = New System.Drawing.Size(801, 297)
        Me.GridItem.Text = "layoutControlItem3"
        Me.GridItem.TextLocation = DevExpress.Utils.Locations.Left
        Me.GridItem.TextSize = New System.Drawing.Size(0, 0)
        Me.GridItem.TextToControlDistance = 0
        Me.GridItem.TextVisible = False
        '
        'SearchForm
        '
        Me.Appearance.Options.UseFont = True
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 17.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(821, 341)
        Me.Controls.Add(Me.LayoutControl)
        Me.Margin = New System.Windows.Forms.Padding(3, 5, 3, 5)
        Me.Name = "rptQueryInserisciGruppoStatistico"
        Me.Text = "Configurazione Gruppi Statistici"
        CType(Me.LayoutControl, System.ComponentModel.ISupportInitialize).EndInit()
        Me.LayoutControl.ResumeLayout(False)
        CType(Me.RootGroup, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Session, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.StatisticGroups, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.FromDateEdit.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.FromDateEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.FromDateItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ToDateEdit.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ToDateEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ToDateItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GroupLookUp.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LookUpItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridControl, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridItem, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents LayoutControl As DevExpress.XtraLayout.LayoutControl
    Friend WithEvents RootGroup As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents Session As DevExpress.Xpo.Session
    Friend WithEvents StatisticGroups As DevExpress.Xpo.XPCollection
    Friend WithEvents GroupLookUp As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents ToDateEdit As DevExpress.XtraEditors.DateEdit
    Friend WithEvents FromDateEdit As DevExpress.XtraEditors.DateEdit
    Friend WithEvents FromDateItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents ToDateItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LookUpItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents GridControl As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents GridItem As DevExpress.XtraLayout.LayoutControlItem

End Class
