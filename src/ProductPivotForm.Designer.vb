<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ProductPivotForm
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
    'Non modificarla nell'editor del codice.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.PivotGrid = New DevExpress.XtraPivotGrid.PivotGridControl()
        Me.CategoryField = New DevExpress.XtraPivotGrid.PivotGridField()
        Me.FirstUnboundField = New DevExpress.XtraPivotGrid.PivotGridField()
        Me.SecondUnboundField = New DevExpress.XtraPivotGrid.PivotGridField()
        Me.Session = New DevExpress.Xpo.Session(Me.components)
        Me.LayoutControl = New DevExpress.XtraLayout.LayoutControl()
        Me.PrintButton = New DevExpress.XtraEditors.SimpleButton()
        Me.OkButton = New DevExpress.XtraEditors.SimpleButton()
        Me.RootGroup = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.PivotGridItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.OkButtonItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.PrintButtonItem = New DevExpress.XtraLayout.LayoutControlItem()
        CType(Me.PivotGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Session, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControl, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.LayoutControl.SuspendLayout()
        CType(Me.RootGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PivotGridItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.OkButtonItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PrintButtonItem, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'PivotGrid
        '
        Me.PivotGrid.Fields.AddRange(New DevExpress.XtraPivotGrid.PivotGridField() {Me.CategoryField, Me.FirstUnboundField, Me.SecondUnboundField})
        Me.PivotGrid.Location = New System.Drawing.Point(12, 12)
        Me.PivotGrid.Name = "PivotGridControl1"
        Me.PivotGrid.Size = New System.Drawing.Size(645, 371)
        Me.PivotGrid.TabIndex = 0
        '
        'CategoryField
        '
        Me.CategoryField.Area = DevExpress.XtraPivotGrid.PivotArea.RowArea
        Me.CategoryField.AreaIndex = 0
        Me.CategoryField.Caption = "..."
        Me.CategoryField.FieldName = "ids"
        Me.CategoryField.Name = "PivotGridField1"
        Me.CategoryField.SortMode = DevExpress.XtraPivotGrid.PivotSortMode.DisplayText
        Me.CategoryField.Width = 161
        '
        'FirstUnboundField
        '
        Me.FirstUnboundField.Area = DevExpress.XtraPivotGrid.PivotArea.DataArea
        Me.FirstUnboundField.AreaIndex = 0
        Me.FirstUnboundField.Caption = "stato"
        Me.FirstUnboundField.Name = "pgUNBOUND_STATO"
        Me.FirstUnboundField.UnboundExpression = "Iif([stato]=1,'a',iif([stato]=2,'e',iif([stato]=12,'i','d')))"
        Me.FirstUnboundField.UnboundFieldName = "pgUNBOUND_STATO"
        Me.FirstUnboundField.UnboundType = DevExpress.Data.UnboundColumnType.[String]
        Me.FirstUnboundField.Width = 196
        '
        'SecondUnboundField
        '
        Me.SecondUnboundField.Area = DevExpress.XtraPivotGrid.PivotArea.DataArea
        Me.SecondUnboundField.AreaIndex = 1
        Me.SecondUnboundField.Caption = "tipo"
        Me.SecondUnboundField.Name = "pgUNBOUND_TIPO"
        Me.SecondUnboundField.UnboundExpression = "iif([tipo]=0,'a',iif([tipo]=1,'p',iif([tipo]=2,'p','')))"
        Me.SecondUnboundField.UnboundFieldName = "pgUNBOUND_TIPO"
        Me.SecondUnboundField.UnboundType = DevExpress.Data.UnboundColumnType.[String]
        Me.SecondUnboundField.Width = 176
        '
        'Session
        '
        Me.Session.IsObjectModifiedOnNonPersistentPropertyChange = Nothing
        Me.Session.TrackPropertiesModifications = False
        '
        'LayoutControl
        '
        Me.LayoutControl.Controls.Add(Me.PrintButton)
        Me.LayoutControl.Controls.Add(Me.OkButton)
        Me.LayoutControl.Controls.Add(Me.PivotGrid)
        Me.LayoutControl.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LayoutControl.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControl.Name = "LayoutControl2"
        Me.LayoutControl.Root = Me.RootGroup
        Me.LayoutControl.Size = New System.Drawing.Size(669, 437)
        Me.LayoutControl.TabIndex = 1
        Me.LayoutControl.Text = "LayoutControl2"
        '
        'PrintButton
        '
        Me.PrintButton.Image = ImageResources.PrintIcon
        Me.PrintButton.Location = New System.Drawing.Point(12, 387)
        Me.PrintButton.Name = "SimpleButton2"
        Me.PrintButton.Size = New System.Drawing.Size(320, 38)
        Me.PrintButton.StyleController = Me.LayoutControl
        Me.PrintButton.TabIndex = 5
        Me.PrintButton.Text = "Chiudi"
        '
        'OkButton
        '
        Me.OkButton.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.OkButton.Image = ImageResources.OkIcon
        Me.OkButton.Location = New System.Drawing.Point(336, 387)
        Me.OkButton.Name = "SimpleButton1"
        Me.OkButton.Size = New System.Drawing.Size(321, 38)
        Me.OkButton.StyleController = Me.LayoutControl
        Me.OkButton.TabIndex = 4
        Me.OkButton.Text = "Stampa"
        '
        'RootGroup
        '
        Me.RootGroup.CustomizationFormText = "Root"
        Me.RootGroup.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.RootGroup.GroupBordersVisible = False
        Me.RootGroup.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.PivotGridItem, Me.OkButtonItem, Me.PrintButtonItem})
        Me.RootGroup.Location = New System.Drawing.Point(0, 0)
        Me.RootGroup.Name = "Root"
        Me.RootGroup.Size = New System.Drawing.Size(669, 437)
        Me.RootGroup.Text = "Root"
        Me.RootGroup.TextVisible = False
        '
        'PivotGridItem
        '
        Me.PivotGridItem.Control = Me.PivotGrid
        Me.PivotGridItem.CustomizationFormText = "LayoutControlItem1"
        Me.PivotGridItem.Location = New System.Drawing.Point(0, 0)
        Me.PivotGridItem.Name = "LayoutControlItem1"
        Me.PivotGridItem.Size = New System.Drawing.Size(649, 375)
        Me.PivotGridItem.Text = "LayoutControlItem1"
        Me.PivotGridItem.TextSize = New System.Drawing.Size(0, 0)
        Me.PivotGridItem.TextToControlDistance = 0
        Me.PivotGridItem.TextVisible = False
        '
        'OkButtonItem
        '
        Me.OkButtonItem.Control = Me.OkButton
        Me.OkButtonItem.CustomizationFormText = "LayoutControlItem5"
        Me.OkButtonItem.Location = New System.Drawing.Point(324, 375)
        Me.OkButtonItem.Name = "LayoutControlItem5"
        Me.OkButtonItem.Size = New System.Drawing.Size(325, 42)
        Me.OkButtonItem.Text = "LayoutControlItem5"
        Me.OkButtonItem.TextSize = New System.Drawing.Size(0, 0)
        Me.OkButtonItem.TextToControlDistance = 0
        Me.OkButtonItem.TextVisible = False
        '
        'PrintButtonItem
        '
        Me.PrintButtonItem.Control = Me.PrintButton
        Me.PrintButtonItem.CustomizationFormText = "LayoutControlItem4"
        Me.PrintButtonItem.Location = New System.Drawing.Point(0, 375)
        Me.PrintButtonItem.Name = "LayoutControlItem4"
        Me.PrintButtonItem.Size = New System.Drawing.Size(324, 42)
        Me.PrintButtonItem.Text = "LayoutControlItem4"
        Me.PrintButtonItem.TextSize = New System.Drawing.Size(0, 0)
        Me.PrintButtonItem.TextToControlDistance = 0
        Me.PrintButtonItem.TextVisible = False
        '
        'ProductPivotForm
        '
        Me.Appearance.Options.UseFont = True
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 17.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(669, 437)
        Me.Controls.Add(Me.LayoutControl)
        Me.Name = "ProductPivotForm"
        Me.Text = "Vista comoda"
        CType(Me.PivotGrid, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Session, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControl, System.ComponentModel.ISupportInitialize).EndInit()
        Me.LayoutControl.ResumeLayout(False)
        CType(Me.RootGroup, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PivotGridItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.OkButtonItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PrintButtonItem, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents PivotGrid As DevExpress.XtraPivotGrid.PivotGridControl
    Friend WithEvents Session As DevExpress.Xpo.Session
    Friend WithEvents CategoryField As DevExpress.XtraPivotGrid.PivotGridField
    Friend WithEvents FirstUnboundField As DevExpress.XtraPivotGrid.PivotGridField
    Friend WithEvents SecondUnboundField As DevExpress.XtraPivotGrid.PivotGridField
    Friend WithEvents LayoutControl As DevExpress.XtraLayout.LayoutControl
    Friend WithEvents RootGroup As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents PivotGridItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents PrintButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents OkButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents OkButtonItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents PrintButtonItem As DevExpress.XtraLayout.LayoutControlItem
End Class
