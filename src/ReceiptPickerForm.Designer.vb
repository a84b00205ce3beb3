<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ReceiptPickerForm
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
        Me.Session = New DevExpress.Xpo.Session(Me.components)
        Me.Receipts = New DevExpress.Xpo.XPCollection(Me.components)
        Me.LayoutControl = New DevExpress.XtraLayout.LayoutControl()
        Me.DeleteButton = New DevExpress.XtraEditors.SimpleButton()
        Me.BrowseButton = New DevExpress.XtraEditors.SimpleButton()
        Me.KeepOpenCheck = New DevExpress.XtraEditors.CheckEdit()
        Me.ConfirmButton = New DevExpress.XtraEditors.SimpleButton()
        Me.CancelDialogButton = New DevExpress.XtraEditors.SimpleButton()
        Me.ReceiptGrid = New DevExpress.XtraGrid.GridControl()
        Me.GridView = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.FirstColumn = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.SecondColumn = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.ThirdColumn = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RootGroup = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.GridItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.CancelItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.ConfirmItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.CheckItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.BrowseItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.DeleteItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.SpaceItem = New DevExpress.XtraLayout.EmptySpaceItem()
        CType(Me.Session, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Receipts, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControl, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.LayoutControl.SuspendLayout()
        CType(Me.KeepOpenCheck.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ReceiptGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RootGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CancelItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ConfirmItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CheckItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BrowseItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DeleteItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SpaceItem, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Session
        '
        Me.Session.IsObjectModifiedOnNonPersistentPropertyChange = Nothing
        Me.Session.TrackPropertiesModifications = False
        '
        'Receipts
        '
        Me.Receipts.ObjectType = GetType(CALTEVEX.COM.dati.tmpObj)
        Me.Receipts.Session = Me.Session
        '
        'LayoutControl
        '
        Me.LayoutControl.Controls.Add(Me.DeleteButton)
        Me.LayoutControl.Controls.Add(Me.BrowseButton)
        Me.LayoutControl.Controls.Add(Me.KeepOpenCheck)
        Me.LayoutControl.Controls.Add(Me.ConfirmButton)
        Me.LayoutControl.Controls.Add(Me.CancelDialogButton)
        Me.LayoutControl.Controls.Add(Me.ReceiptGrid)
        Me.LayoutControl.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LayoutControl.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControl.Name = "LayoutControl1"
        Me.LayoutControl.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(707, 191, 250, 350)
        Me.LayoutControl.Root = Me.RootGroup
        Me.LayoutControl.Size = New System.Drawing.Size(723, 341)
        Me.LayoutControl.TabIndex = 0
        Me.LayoutControl.Text = "LayoutControl1"
        '
        'DeleteButton
        '
        Me.DeleteButton.Image = ImageResources.zzg
        Me.DeleteButton.Location = New System.Drawing.Point(12, 285)
        Me.DeleteButton.Name = "btnStampSC"
        Me.DeleteButton.Size = New System.Drawing.Size(130, 44)
        Me.DeleteButton.StyleController = Me.LayoutControl
        Me.DeleteButton.TabIndex = 9
        Me.DeleteButton.Text = "Stampa scontrino"
        '
        'BrowseButton
        '
        Me.BrowseButton.Image = ImageResources.ImportIcon
        Me.BrowseButton.Location = New System.Drawing.Point(146, 285)
        Me.BrowseButton.Name = "btnAnnullaSC"
        Me.BrowseButton.Size = New System.Drawing.Size(140, 44)
        Me.BrowseButton.StyleController = Me.LayoutControl
        Me.BrowseButton.TabIndex = 8
        Me.BrowseButton.Text = "Annulla scontrino"
        '
        'KeepOpenCheck
        '
        Me.KeepOpenCheck.EditValue = True
        Me.KeepOpenCheck.Location = New System.Drawing.Point(12, 262)
        Me.KeepOpenCheck.Name = "checkEstrazione"
        Me.KeepOpenCheck.Properties.Caption = "Opzione ""Estrazione"" è attiva (se attiva alla selezione della testata dello scont" & _
    "rino selezionerai anche tutte le sue righe)"
        Me.KeepOpenCheck.Size = New System.Drawing.Size(699, 19)
        Me.KeepOpenCheck.StyleController = Me.LayoutControl
        Me.KeepOpenCheck.TabIndex = 7
        '
        'ConfirmButton
        '
        Me.ConfirmButton.Image = ImageResources.OkIcon
        Me.ConfirmButton.Location = New System.Drawing.Point(503, 285)
        Me.ConfirmButton.Name = "btnSelezioneSC"
        Me.ConfirmButton.Size = New System.Drawing.Size(208, 44)
        Me.ConfirmButton.StyleController = Me.LayoutControl
        Me.ConfirmButton.TabIndex = 6
        Me.ConfirmButton.Text = "Carica scontrino in c&assa"
        '
        'CancelDialogButton
        '
        Me.CancelDialogButton.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.CancelDialogButton.Image = ImageResources.CancelIcon
        Me.CancelDialogButton.Location = New System.Drawing.Point(308, 285)
        Me.CancelDialogButton.Name = "btnEliminaSC"
        Me.CancelDialogButton.Size = New System.Drawing.Size(191, 44)
        Me.CancelDialogButton.StyleController = Me.LayoutControl
        Me.CancelDialogButton.TabIndex = 5
        Me.CancelDialogButton.Text = "Elimina scontrino"
        '
        'ReceiptGrid
        '
        Me.ReceiptGrid.Cursor = System.Windows.Forms.Cursors.Default
        Me.ReceiptGrid.DataSource = Me.Receipts
        Me.ReceiptGrid.Location = New System.Drawing.Point(12, 12)
        Me.ReceiptGrid.MainView = Me.GridView
        Me.ReceiptGrid.Name = "gCtrlScontrini"
        Me.ReceiptGrid.Size = New System.Drawing.Size(699, 246)
        Me.ReceiptGrid.TabIndex = 4
        Me.ReceiptGrid.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridView})
        '
        'GridView
        '
        Me.GridView.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.FirstColumn, Me.SecondColumn, Me.ThirdColumn})
        Me.GridView.GridControl = Me.ReceiptGrid
        Me.GridView.Name = "gridVwScontrini"
        Me.GridView.OptionsBehavior.Editable = False
        Me.GridView.OptionsBehavior.ReadOnly = True
        Me.GridView.OptionsDetail.EnableMasterViewMode = False
        Me.GridView.OptionsView.ShowGroupPanel = False
        '
        'FirstColumn
        '
        Me.FirstColumn.Caption = "Totale"
        Me.FirstColumn.FieldName = "totale"
        Me.FirstColumn.Name = "gCvScTotale"
        Me.FirstColumn.Visible = True
        Me.FirstColumn.VisibleIndex = 0
        '
        'SecondColumn
        '
        Me.SecondColumn.FieldName = "tag"
        Me.SecondColumn.Name = "gCvScTag"
        Me.SecondColumn.Visible = True
        Me.SecondColumn.VisibleIndex = 1
        '
        'ThirdColumn
        '
        Me.ThirdColumn.Caption = "Data"
        Me.ThirdColumn.FieldName = "data"
        Me.ThirdColumn.Name = "gCvScData"
        Me.ThirdColumn.Visible = True
        Me.ThirdColumn.VisibleIndex = 2
        '
        'RootGroup
        '
        Me.RootGroup.CustomizationFormText = "Root"
        Me.RootGroup.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.RootGroup.GroupBordersVisible = False
        Me.RootGroup.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.GridItem, Me.CancelItem, Me.ConfirmItem, Me.CheckItem, Me.BrowseItem, Me.DeleteItem, Me.SpaceItem})
        Me.RootGroup.Location = New System.Drawing.Point(0, 0)
        Me.RootGroup.Name = "Root"
        Me.RootGroup.Size = New System.Drawing.Size(723, 341)
        Me.RootGroup.Text = "Root"
        Me.RootGroup.TextVisible = False
        '
        'GridItem
        '
        Me.GridItem.Control = Me.ReceiptGrid
        Me.GridItem.CustomizationFormText = "LayoutControlItem1"
        Me.GridItem.Location = New System.Drawing.Point(0, 0)
        Me.GridItem.Name = "LayoutControlItem1"
        Me.GridItem.Size = New System.Drawing.Size(703, 250)
        Me.GridItem.Text = "LayoutControlItem1"
        Me.GridItem.TextSize = New System.Drawing.Size(0, 0)
        Me.GridItem.TextToControlDistance = 0
        Me.GridItem.TextVisible = False
        '
        'CancelItem
        '
        Me.CancelItem.Control = Me.CancelDialogButton
        Me.CancelItem.CustomizationFormText = "SimpleButton1"
        Me.CancelItem.Location = New System.Drawing.Point(296, 273)
        Me.CancelItem.MinSize = New System.Drawing.Size(85, 42)
        Me.CancelItem.Name = "SimpleButton1"
        Me.CancelItem.Size = New System.Drawing.Size(195, 48)
        Me.CancelItem.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.CancelItem.Text = "SimpleButton1"
        Me.CancelItem.TextSize = New System.Drawing.Size(0, 0)
        Me.CancelItem.TextToControlDistance = 0
        Me.CancelItem.TextVisible = False
        '
        'ConfirmItem
        '
        Me.ConfirmItem.Control = Me.ConfirmButton
        Me.ConfirmItem.CustomizationFormText = "SimpleButton11"
        Me.ConfirmItem.Location = New System.Drawing.Point(491, 273)
        Me.ConfirmItem.MinSize = New System.Drawing.Size(64, 42)
        Me.ConfirmItem.Name = "SimpleButton11"
        Me.ConfirmItem.Size = New System.Drawing.Size(212, 48)
        Me.ConfirmItem.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.ConfirmItem.Text = "SimpleButton11"
        Me.ConfirmItem.TextSize = New System.Drawing.Size(0, 0)
        Me.ConfirmItem.TextToControlDistance = 0
        Me.ConfirmItem.TextVisible = False
        '
        'CheckItem
        '
        Me.CheckItem.Control = Me.KeepOpenCheck
        Me.CheckItem.CustomizationFormText = "LayoutControlItem4"
        Me.CheckItem.Location = New System.Drawing.Point(0, 250)
        Me.CheckItem.Name = "LayoutControlItem4"
        Me.CheckItem.Size = New System.Drawing.Size(703, 23)
        Me.CheckItem.Text = "LayoutControlItem4"
        Me.CheckItem.TextSize = New System.Drawing.Size(0, 0)
        Me.CheckItem.TextToControlDistance = 0
        Me.CheckItem.TextVisible = False
        '
        'BrowseItem
        '
        Me.BrowseItem.Control = Me.BrowseButton
        Me.BrowseItem.CustomizationFormText = "SimpleButton111"
        Me.BrowseItem.Location = New System.Drawing.Point(134, 273)
        Me.BrowseItem.MinSize = New System.Drawing.Size(122, 42)
        Me.BrowseItem.Name = "SimpleButton111"
        Me.BrowseItem.Size = New System.Drawing.Size(144, 48)
        Me.BrowseItem.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.BrowseItem.Text = "SimpleButton111"
        Me.BrowseItem.TextSize = New System.Drawing.Size(0, 0)
        Me.BrowseItem.TextToControlDistance = 0
        Me.BrowseItem.TextVisible = False
        '
        'DeleteItem
        '
        Me.DeleteItem.Control = Me.DeleteButton
        Me.DeleteItem.CustomizationFormText = "LayoutControlItem5"
        Me.DeleteItem.Location = New System.Drawing.Point(0, 273)
        Me.DeleteItem.Name = "LayoutControlItem5"
        Me.DeleteItem.Size = New System.Drawing.Size(134, 48)
        Me.DeleteItem.Text = "LayoutControlItem5"
        Me.DeleteItem.TextSize = New System.Drawing.Size(0, 0)
        Me.DeleteItem.TextToControlDistance = 0
        Me.DeleteItem.TextVisible = False
        '
        'SpaceItem
        '
        Me.SpaceItem.AllowHotTrack = False
        Me.SpaceItem.CustomizationFormText = "EmptySpaceItem2"
        Me.SpaceItem.Location = New System.Drawing.Point(278, 273)
        Me.SpaceItem.Name = "EmptySpaceItem2"
        Me.SpaceItem.Size = New System.Drawing.Size(18, 48)
        Me.SpaceItem.Text = "EmptySpaceItem2"
        Me.SpaceItem.TextSize = New System.Drawing.Size(0, 0)
        '
        'ReceiptPickerForm
        '
        Me.Appearance.Options.UseFont = True
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 17.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(723, 341)
        Me.Controls.Add(Me.LayoutControl)
        Me.Margin = New System.Windows.Forms.Padding(3, 5, 3, 5)
        Me.Name = "ReceiptPickerForm"
        Me.Text = "Seleziona sospesa in cassa"
        CType(Me.Session, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Receipts, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControl, System.ComponentModel.ISupportInitialize).EndInit()
        Me.LayoutControl.ResumeLayout(False)
        CType(Me.KeepOpenCheck.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ReceiptGrid, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RootGroup, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CancelItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ConfirmItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CheckItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BrowseItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DeleteItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SpaceItem, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Session As DevExpress.Xpo.Session
    Friend WithEvents Receipts As DevExpress.Xpo.XPCollection
    Friend WithEvents LayoutControl As DevExpress.XtraLayout.LayoutControl
    Friend WithEvents ConfirmButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents CancelDialogButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents ReceiptGrid As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents FirstColumn As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents SecondColumn As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ThirdColumn As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents RootGroup As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents GridItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents CancelItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents ConfirmItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents KeepOpenCheck As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents CheckItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents BrowseButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents BrowseItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents DeleteButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents DeleteItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents SpaceItem As DevExpress.XtraLayout.EmptySpaceItem
End Class
