<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ExpenseDueForm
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
        Me.DueCollection = New DevExpress.Xpo.XPCollection(Me.components)
        Me.LayoutControl = New DevExpress.XtraDataLayout.DataLayoutControl()
        Me.QuantityEdit = New DevExpress.XtraEditors.SpinEdit()
        Me.StartDateEdit = New DevExpress.XtraEditors.DateEdit()
        Me.NotesEdit = New DevExpress.XtraEditors.MemoEdit()
        Me.PaymentTypeEdit = New DevExpress.XtraEditors.LookUpEdit()
        Me.PaymentTypes = New DevExpress.Xpo.XPCollection(Me.components)
        Me.AmountEdit = New DevExpress.XtraEditors.TextEdit()
        Me.SecondDateEdit = New DevExpress.XtraEditors.DateEdit()
        Me.RootGroup = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.InnerGroup = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.PaymentTypeItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.NotesItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.AmountItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.SecondDateItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.QuantityItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.DateItem = New DevExpress.XtraLayout.LayoutControlItem()
        CType(Me.GetSession(), System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DueCollection, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControl, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.LayoutControl.SuspendLayout()
        CType(Me.QuantityEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.StartDateEdit.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.StartDateEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NotesEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PaymentTypeEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PaymentTypes, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.AmountEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SecondDateEdit.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SecondDateEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RootGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.InnerGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PaymentTypeItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NotesItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.AmountItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SecondDateItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.QuantityItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DateItem, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'DueCollection
        '
        Me.DueCollection.LoadingEnabled = False
        Me.DueCollection.ObjectType = GetType(CALTEVEX.COM.dati.documentoDiSpesa_Scadenza)
        Me.DueCollection.Session = Me.GetSession()
        '
        'LayoutControl
        '
        Me.LayoutControl.Controls.Add(Me.QuantityEdit)
        Me.LayoutControl.Controls.Add(Me.StartDateEdit)
        Me.LayoutControl.Controls.Add(Me.NotesEdit)
        Me.LayoutControl.Controls.Add(Me.PaymentTypeEdit)
        Me.LayoutControl.Controls.Add(Me.AmountEdit)
        Me.LayoutControl.Controls.Add(Me.SecondDateEdit)
        Me.LayoutControl.DataSource = Me.DueCollection
        Me.LayoutControl.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LayoutControl.Location = New System.Drawing.Point(0, 55)
        Me.LayoutControl.Name = "dataLayoutControl1"
        Me.LayoutControl.Root = Me.RootGroup
        Me.LayoutControl.Size = New System.Drawing.Size(727, 247)
        Me.LayoutControl.TabIndex = 5
        Me.LayoutControl.Text = "dataLayoutControl1"
        '
        'QuantityEdit
        '
        Me.QuantityEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.DueCollection, "nScadenza", True))
        Me.QuantityEdit.EditValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.QuantityEdit.EnterMoveNextControl = True
        Me.QuantityEdit.Location = New System.Drawing.Point(94, 12)
        Me.QuantityEdit.MenuManager = Me.GetBarManager()
        Me.QuantityEdit.Name = "numero"
        Me.QuantityEdit.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Delete)})
        Me.QuantityEdit.Size = New System.Drawing.Size(90, 20)
        Me.QuantityEdit.StyleController = Me.LayoutControl
        Me.QuantityEdit.TabIndex = 10
        '
        'StartDateEdit
        '
        Me.StartDateEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.DueCollection, "dataScadenza", True))
        Me.StartDateEdit.EditValue = Nothing
        Me.StartDateEdit.EnterMoveNextControl = True
        Me.StartDateEdit.Location = New System.Drawing.Point(270, 12)
        Me.StartDateEdit.MenuManager = Me.GetBarManager()
        Me.StartDateEdit.Name = "dataScadenza"
        Me.StartDateEdit.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Delete)})
        Me.StartDateEdit.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Delete)})
        Me.StartDateEdit.Size = New System.Drawing.Size(179, 20)
        Me.StartDateEdit.StyleController = Me.LayoutControl
        Me.StartDateEdit.TabIndex = 5
        '
        'NotesEdit
        '
        Me.NotesEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.DueCollection, "note", True))
        Me.NotesEdit.EnterMoveNextControl = True
        Me.NotesEdit.Location = New System.Drawing.Point(12, 76)
        Me.NotesEdit.MenuManager = Me.GetBarManager()
        Me.NotesEdit.Name = "note"
        Me.NotesEdit.Size = New System.Drawing.Size(703, 159)
        Me.NotesEdit.StyleController = Me.LayoutControl
        Me.NotesEdit.TabIndex = 9
        '
        'PaymentTypeEdit
        '
        Me.PaymentTypeEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.DueCollection, "TipoPagamento", True))
        Me.PaymentTypeEdit.EnterMoveNextControl = True
        Me.PaymentTypeEdit.Location = New System.Drawing.Point(94, 36)
        Me.PaymentTypeEdit.MenuManager = Me.GetBarManager()
        Me.PaymentTypeEdit.Name = "TipoPagamento"
        Me.PaymentTypeEdit.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Delete)})
        Me.PaymentTypeEdit.Properties.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("descrizione", "Modalità di pagamento", 63, DevExpress.Utils.FormatType.None, String.Empty, True, DevExpress.Utils.HorzAlignment.Near)})
        Me.PaymentTypeEdit.Properties.DataSource = Me.PaymentTypes
        Me.PaymentTypeEdit.Properties.DisplayMember = "descrizione"
        Me.PaymentTypeEdit.Properties.NullText = String.Empty
        Me.PaymentTypeEdit.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.PaymentTypeEdit.Properties.ValueMember = "gid"
        Me.PaymentTypeEdit.Size = New System.Drawing.Size(267, 20)
        Me.PaymentTypeEdit.StyleController = Me.LayoutControl
        Me.PaymentTypeEdit.TabIndex = 7
        '
        'PaymentTypes
        '
        Me.PaymentTypes.ObjectType = GetType(CALTEVEX.COM.dati.tipoPagamento)
        Me.PaymentTypes.Session = Me.GetSession()
        '
        'AmountEdit
        '
        Me.AmountEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.DueCollection, "importoIvato", True))
        Me.AmountEdit.EditValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.AmountEdit.EnterMoveNextControl = True
        Me.AmountEdit.Location = New System.Drawing.Point(535, 12)
        Me.AmountEdit.MenuManager = Me.GetBarManager()
        Me.AmountEdit.Name = "importo"
        Me.AmountEdit.Properties.DisplayFormat.FormatString = "c2"
        Me.AmountEdit.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.AmountEdit.Properties.EditValueChangedFiringMode = DevExpress.XtraEditors.Controls.EditValueChangedFiringMode.Buffered
        Me.AmountEdit.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.AmountEdit.Size = New System.Drawing.Size(180, 20)
        Me.AmountEdit.StyleController = Me.LayoutControl
        Me.AmountEdit.TabIndex = 6
        '
        'SecondDateEdit
        '
        Me.SecondDateEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.DueCollection, "dataPagamento", True))
        Me.SecondDateEdit.EditValue = Nothing
        Me.SecondDateEdit.EnterMoveNextControl = True
        Me.SecondDateEdit.Location = New System.Drawing.Point(447, 36)
        Me.SecondDateEdit.MenuManager = Me.GetBarManager()
        Me.SecondDateEdit.Name = "dataPagamento"
        Me.SecondDateEdit.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.SecondDateEdit.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Delete)})
        Me.SecondDateEdit.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Delete)})
        Me.SecondDateEdit.Properties.Mask.EditMask = String.Empty
        Me.SecondDateEdit.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.None
        Me.SecondDateEdit.Size = New System.Drawing.Size(268, 20)
        Me.SecondDateEdit.StyleController = Me.LayoutControl
        Me.SecondDateEdit.TabIndex = 8
        '
        'RootGroup
        '
        Me.RootGroup.CustomizationFormText = "Root"
        Me.RootGroup.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.RootGroup.GroupBordersVisible = False
        Me.RootGroup.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.InnerGroup})
        Me.RootGroup.Location = New System.Drawing.Point(0, 0)
        Me.RootGroup.Name = "Root"
        Me.RootGroup.Size = New System.Drawing.Size(727, 247)
        Me.RootGroup.Text = "Root"
        Me.RootGroup.TextVisible = False
        '
        'InnerGroup
        '
        Me.InnerGroup.AllowDrawBackground = False
        Me.InnerGroup.CustomizationFormText = "setDati1"
        Me.InnerGroup.GroupBordersVisible = False
        Me.InnerGroup.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.PaymentTypeItem, Me.NotesItem, Me.AmountItem, Me.SecondDateItem, Me.QuantityItem, Me.DateItem})
        Me.InnerGroup.Location = New System.Drawing.Point(0, 0)
        Me.InnerGroup.Name = "setDati1"
        Me.InnerGroup.Size = New System.Drawing.Size(707, 227)
        Me.InnerGroup.Text = "setDati1"
        '
        'PaymentTypeItem
        '
        Me.PaymentTypeItem.Control = Me.PaymentTypeEdit
        Me.PaymentTypeItem.CustomizationFormText = "Modalità di pagamento"
        Me.PaymentTypeItem.Location = New System.Drawing.Point(0, 24)
        Me.PaymentTypeItem.Name = "TipoPagamento"
        Me.PaymentTypeItem.Size = New System.Drawing.Size(353, 24)
        Me.PaymentTypeItem.Text = "Modalità di pagamento"
        Me.PaymentTypeItem.TextSize = New System.Drawing.Size(79, 13)
        '
        'NotesItem
        '
        Me.NotesItem.Control = Me.NotesEdit
        Me.NotesItem.CustomizationFormText = "note"
        Me.NotesItem.Location = New System.Drawing.Point(0, 48)
        Me.NotesItem.Name = "note"
        Me.NotesItem.Size = New System.Drawing.Size(707, 179)
        Me.NotesItem.Text = "note"
        Me.NotesItem.TextLocation = DevExpress.Utils.Locations.Top
        Me.NotesItem.TextSize = New System.Drawing.Size(79, 13)
        '
        'AmountItem
        '
        Me.AmountItem.Control = Me.AmountEdit
        Me.AmountItem.CustomizationFormText = "importo"
        Me.AmountItem.Location = New System.Drawing.Point(441, 0)
        Me.AmountItem.Name = "importo"
        Me.AmountItem.Size = New System.Drawing.Size(266, 24)
        Me.AmountItem.Text = "importo"
        Me.AmountItem.TextSize = New System.Drawing.Size(79, 13)
        '
        'SecondDateItem
        '
        Me.SecondDateItem.Control = Me.SecondDateEdit
        Me.SecondDateItem.CustomizationFormText = "dataPagamento"
        Me.SecondDateItem.Location = New System.Drawing.Point(353, 24)
        Me.SecondDateItem.Name = "dataPagamento"
        Me.SecondDateItem.Size = New System.Drawing.Size(354, 24)
        Me.SecondDateItem.Text = "dataPagamento"
        Me.SecondDateItem.TextSize = New System.Drawing.Size(79, 13)
        '
        'QuantityItem
        '
        Me.QuantityItem.Control = Me.QuantityEdit
        Me.QuantityItem.CustomizationFormText = "numero"
        Me.QuantityItem.Location = New System.Drawing.Point(0, 0)
        Me.QuantityItem.Name = "numero"
        Me.QuantityItem.Size = New System.Drawing.Size(176, 24)
        Me.QuantityItem.Text = "numero"
        Me.QuantityItem.TextSize = New System.Drawing.Size(79, 13)
        '
        'DateItem
        '
        Me.DateItem.Control = Me.StartDateEdit
        Me.DateItem.CustomizationFormText = "dataScadenza"
        Me.DateItem.Location = New System.Drawing.Point(176, 0)
        Me.DateItem.Name = "dataScadenza"
        Me.DateItem.Size = New System.Drawing.Size(265, 24)
        Me.DateItem.Text = "dataScadenza"
        Me.DateItem.TextSize = New System.Drawing.Size(79, 13)
        '
        'ExpenseDueForm
        '
        Me.Appearance.Options.UseFont = True
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 17.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(727, 329)
        Me.Controls.Add(Me.LayoutControl)
        Me.Name = "ExpenseDueForm"
        Me.Text = "ExpenseDueForm"
        Me.Controls.SetChildIndex(Me.LayoutControl, 0)
        CType(Me.GetSession(), System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DueCollection, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControl, System.ComponentModel.ISupportInitialize).EndInit()
        Me.LayoutControl.ResumeLayout(False)
        CType(Me.QuantityEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.StartDateEdit.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.StartDateEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NotesEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PaymentTypeEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PaymentTypes, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.AmountEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SecondDateEdit.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SecondDateEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RootGroup, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.InnerGroup, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PaymentTypeItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NotesItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.AmountItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SecondDateItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.QuantityItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DateItem, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
#Region "__Members"
    Friend WithEvents DueCollection As DevExpress.Xpo.XPCollection
    Friend WithEvents LayoutControl As DevExpress.XtraDataLayout.DataLayoutControl
    Friend WithEvents StartDateEdit As DevExpress.XtraEditors.DateEdit
    Friend WithEvents NotesEdit As DevExpress.XtraEditors.MemoEdit
    Friend WithEvents RootGroup As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents InnerGroup As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents DateItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents AmountItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents PaymentTypeItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents SecondDateItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents NotesItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents PaymentTypeEdit As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents PaymentTypes As DevExpress.Xpo.XPCollection
    Friend WithEvents AmountEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents QuantityEdit As DevExpress.XtraEditors.SpinEdit
    Friend WithEvents QuantityItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents SecondDateEdit As DevExpress.XtraEditors.DateEdit
#End Region
End Class
