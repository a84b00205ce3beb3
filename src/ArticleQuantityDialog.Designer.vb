<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial NotInheritable Class ArticleQuantityDialog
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
        Dim ConditionValidationRule1 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Me.Articles = New DevExpress.Xpo.XPCollection(Me.components)
        Me.Session = New DevExpress.Xpo.Session(Me.components)
        Me.ValidationProvider = New DevExpress.XtraEditors.DXErrorProvider.DXValidationProvider(Me.components)
        Me.LayoutControl = New DevExpress.XtraLayout.LayoutControl()
        Me.BarcodeEdit = New DevExpress.XtraEditors.LookUpEdit()
        Me.OkButton = New DevExpress.XtraEditors.SimpleButton()
        Me.CancelButton = New DevExpress.XtraEditors.SimpleButton()
        Me.QuantityEdit = New DevExpress.XtraEditors.SpinEdit()
        Me.LayoutControlGroup1 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.QuantityItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.SpaceItem = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.ltcPercent = New DevExpress.XtraLayout.LayoutControlItem()
        Me.OkButtonItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.RightSpaceItem = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.ltcTotaleRc = New DevExpress.XtraLayout.LayoutControlItem()
        CType(Me.Articles, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Session, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ValidationProvider, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControl, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.LayoutControl.SuspendLayout()
        CType(Me.BarcodeEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.QuantityEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.QuantityItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SpaceItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ltcPercent, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.OkButtonItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RightSpaceItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ltcTotaleRc, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Articles
        '
        Me.Articles.CriteriaString = "[arcaSuPoss] or [confezione]"
        Me.Articles.LoadingEnabled = False
        Me.Articles.ObjectType = GetType(CALTEVEX.COM.dati.articolo)
        Me.Articles.Session = Me.Session
        '
        'Session
        '
        Me.Session.IsObjectModifiedOnNonPersistentPropertyChange = Nothing
        Me.Session.TrackPropertiesModifications = False
        '
        'LayoutControl
        '
        Me.LayoutControl.Controls.Add(Me.BarcodeEdit)
        Me.LayoutControl.Controls.Add(Me.OkButton)
        Me.LayoutControl.Controls.Add(Me.CancelButton)
        Me.LayoutControl.Controls.Add(Me.QuantityEdit)
        Me.LayoutControl.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LayoutControl.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControl.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.LayoutControl.Name = "LayoutControl1"
        Me.LayoutControl.Root = Me.LayoutControlGroup1
        Me.LayoutControl.Size = New System.Drawing.Size(572, 258)
        Me.LayoutControl.TabIndex = 0
        Me.LayoutControl.Text = "LayoutControl1"
        '
        'BarcodeEdit
        '
        Me.BarcodeEdit.EnterMoveNextControl = True
        Me.BarcodeEdit.Location = New System.Drawing.Point(12, 28)
        Me.BarcodeEdit.Name = "LkCollabili"
        Me.BarcodeEdit.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BarcodeEdit.Properties.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("codiceInterno", "cod. interno", 57, DevExpress.Utils.FormatType.None, "", True, DevExpress.Utils.HorzAlignment.Near), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("descrizione", "descrizione", 63, DevExpress.Utils.FormatType.None, "", True, DevExpress.Utils.HorzAlignment.Near), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("codiceSecondarioARC", "cod. suppl.", 70, DevExpress.Utils.FormatType.None, "", True, DevExpress.Utils.HorzAlignment.Near), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("percentualeroyalitiesPREZZOBASE", "Percentuale", 105, DevExpress.Utils.FormatType.Numeric, "", True, DevExpress.Utils.HorzAlignment.Far), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("importoRoyalitiesPREZZOBASE", "importoRoyalitiesPREZZOBASE", 52, DevExpress.Utils.FormatType.Numeric, "", True, DevExpress.Utils.HorzAlignment.Far), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("totaleRcPREZZOBASE", "Totale", 97, DevExpress.Utils.FormatType.Numeric, "", True, DevExpress.Utils.HorzAlignment.Far), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("IVA_value", "IVA_value", 55, DevExpress.Utils.FormatType.Numeric, "", True, DevExpress.Utils.HorzAlignment.Far)})
        Me.BarcodeEdit.Properties.DataSource = Me.Articles
        Me.BarcodeEdit.Properties.DisplayMember = "descrizione"
        Me.BarcodeEdit.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.OnlyInPopup
        Me.BarcodeEdit.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.BarcodeEdit.Properties.ValueMember = "gid"
        Me.BarcodeEdit.Size = New System.Drawing.Size(548, 20)
        Me.BarcodeEdit.StyleController = Me.LayoutControl
        Me.BarcodeEdit.TabIndex = 7
        '
        'OkButton
        '
        Me.OkButton.Image = ImageResources.OkIcon
        Me.OkButton.Location = New System.Drawing.Point(288, 208)
        Me.OkButton.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.OkButton.Name = "btnOk"
        Me.OkButton.Size = New System.Drawing.Size(272, 38)
        Me.OkButton.StyleController = Me.LayoutControl
        Me.OkButton.TabIndex = 6
        Me.OkButton.Text = "Conferma"
        '
        'CancelButton
        '
        Me.CancelButton.CausesValidation = False
        Me.CancelButton.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.CancelButton.Image = ImageResources.CancelIcon
        Me.CancelButton.Location = New System.Drawing.Point(12, 208)
        Me.CancelButton.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.CancelButton.Name = "btnAnnulla"
        Me.CancelButton.Size = New System.Drawing.Size(272, 38)
        Me.CancelButton.StyleController = Me.LayoutControl
        Me.CancelButton.TabIndex = 5
        Me.CancelButton.Text = "Annulla"
        '
        'QuantityEdit
        '
        Me.QuantityEdit.EditValue = New Decimal(New Integer() {1, 0, 0, 0})
        Me.QuantityEdit.Location = New System.Drawing.Point(159, 52)
        Me.QuantityEdit.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.QuantityEdit.Name = "txtQta"
        Me.QuantityEdit.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.QuantityEdit.Properties.IsFloatValue = False
        Me.QuantityEdit.Properties.Mask.EditMask = "n0"
        Me.QuantityEdit.Size = New System.Drawing.Size(125, 20)
        Me.QuantityEdit.StyleController = Me.LayoutControl
        Me.QuantityEdit.TabIndex = 4
        ConditionValidationRule1.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.Greater
        ConditionValidationRule1.ErrorText = ""
        ConditionValidationRule1.Value1 = 0
        Me.ValidationProvider.SetValidationRule(Me.QuantityEdit, ConditionValidationRule1)
        '
        'LayoutControlGroup1
        '
        Me.LayoutControlGroup1.CustomizationFormText = "Root"
        Me.LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup1.GroupBordersVisible = False
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.QuantityItem, Me.SpaceItem, Me.ltcPercent, Me.OkButtonItem, Me.RightSpaceItem, Me.ltcTotaleRc})
        Me.LayoutControlGroup1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup1.Name = "Root"
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(572, 258)
        Me.LayoutControlGroup1.Text = "Root"
        Me.LayoutControlGroup1.TextVisible = False
        '
        'QuantityItem
        '
        Me.QuantityItem.Control = Me.QuantityEdit
        Me.QuantityItem.CustomizationFormText = "Qta"
        Me.QuantityItem.Location = New System.Drawing.Point(0, 40)
        Me.QuantityItem.Name = "ltcNumAbb"
        Me.QuantityItem.Size = New System.Drawing.Size(276, 24)
        Me.QuantityItem.Text = "Qta"
        Me.QuantityItem.TextSize = New System.Drawing.Size(144, 13)
        '
        'SpaceItem
        '
        Me.SpaceItem.AllowHotTrack = False
        Me.SpaceItem.CustomizationFormText = "EmptySpaceItem1"
        Me.SpaceItem.Location = New System.Drawing.Point(0, 64)
        Me.SpaceItem.Name = "EmptySpaceItem1"
        Me.SpaceItem.Size = New System.Drawing.Size(552, 132)
        Me.SpaceItem.Text = "EmptySpaceItem1"
        Me.SpaceItem.TextSize = New System.Drawing.Size(0, 0)
        '
        'ltcPercent
        '
        Me.ltcPercent.Control = Me.CancelButton
        Me.ltcPercent.CustomizationFormText = "ltcPercent"
        Me.ltcPercent.Location = New System.Drawing.Point(0, 196)
        Me.ltcPercent.Name = "ltcPercent"
        Me.ltcPercent.Size = New System.Drawing.Size(276, 42)
        Me.ltcPercent.Text = "ltcPercent"
        Me.ltcPercent.TextSize = New System.Drawing.Size(0, 0)
        Me.ltcPercent.TextToControlDistance = 0
        Me.ltcPercent.TextVisible = False
        '
        'OkButtonItem
        '
        Me.OkButtonItem.Control = Me.OkButton
        Me.OkButtonItem.CustomizationFormText = "LayoutControlItem1"
        Me.OkButtonItem.Location = New System.Drawing.Point(276, 196)
        Me.OkButtonItem.Name = "LayoutControlItem1"
        Me.OkButtonItem.Size = New System.Drawing.Size(276, 42)
        Me.OkButtonItem.Text = "LayoutControlItem1"
        Me.OkButtonItem.TextSize = New System.Drawing.Size(0, 0)
        Me.OkButtonItem.TextToControlDistance = 0
        Me.OkButtonItem.TextVisible = False
        '
        'RightSpaceItem
        '
        Me.RightSpaceItem.AllowHotTrack = False
        Me.RightSpaceItem.CustomizationFormText = "EmptySpaceItem2"
        Me.RightSpaceItem.Location = New System.Drawing.Point(276, 40)
        Me.RightSpaceItem.Name = "EmptySpaceItem2"
        Me.RightSpaceItem.Size = New System.Drawing.Size(276, 24)
        Me.RightSpaceItem.Text = "EmptySpaceItem2"
        Me.RightSpaceItem.TextSize = New System.Drawing.Size(0, 0)
        '
        'ltcTotaleRc
        '
        Me.ltcTotaleRc.Control = Me.BarcodeEdit
        Me.ltcTotaleRc.CustomizationFormText = "A bordero"
        Me.ltcTotaleRc.Location = New System.Drawing.Point(0, 0)
        Me.ltcTotaleRc.Name = "ltcTotaleRc"
        Me.ltcTotaleRc.Size = New System.Drawing.Size(552, 40)
        Me.ltcTotaleRc.Text = "Articolo"
        Me.ltcTotaleRc.TextLocation = DevExpress.Utils.Locations.Top
        Me.ltcTotaleRc.TextSize = New System.Drawing.Size(144, 13)
        '
        'ArticleQuantityDialog
        '
        Me.Appearance.Options.UseFont = True
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 17.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(572, 258)
        Me.Controls.Add(Me.LayoutControl)
        Me.KeyPreview = True
        Me.Margin = New System.Windows.Forms.Padding(3, 5, 3, 5)
        Me.Name = "ArticleQuantityDialog"
        Me.Text = "Inserimento"
        CType(Me.Articles, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Session, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ValidationProvider, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControl, System.ComponentModel.ISupportInitialize).EndInit()
        Me.LayoutControl.ResumeLayout(False)
        CType(Me.BarcodeEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.QuantityEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.QuantityItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SpaceItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ltcPercent, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.OkButtonItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RightSpaceItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ltcTotaleRc, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents LayoutControl As DevExpress.XtraLayout.LayoutControl
    Friend WithEvents LayoutControlGroup1 As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents OkButton As DevExpress.XtraEditors.SimpleButton
    Friend Shadows WithEvents CancelButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents QuantityEdit As DevExpress.XtraEditors.SpinEdit
    Friend WithEvents QuantityItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents SpaceItem As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents ltcPercent As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents OkButtonItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents RightSpaceItem As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents ValidationProvider As DevExpress.XtraEditors.DXErrorProvider.DXValidationProvider
    Friend WithEvents Session As DevExpress.Xpo.Session
    Friend WithEvents Articles As DevExpress.Xpo.XPCollection
    Friend WithEvents BarcodeEdit As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents ltcTotaleRc As DevExpress.XtraLayout.LayoutControlItem
End Class
