<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class GiftCardDialog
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
        Me.components = New System.ComponentModel.Container
        Me.Session = New DevExpress.Xpo.Session(Me.components)
        Me.LayoutControl = New DevExpress.XtraLayout.LayoutControl
        Me.ConfirmButton = New DevExpress.XtraEditors.SimpleButton
        Me.CancelButton = New DevExpress.XtraEditors.SimpleButton
        Me.ValidToEdit = New DevExpress.XtraEditors.TextEdit
        Me.SecondDateEdit = New DevExpress.XtraEditors.TextEdit
        Me.BalanceEdit = New DevExpress.XtraEditors.TextEdit
        Me.OwnerEdit = New DevExpress.XtraEditors.TextEdit
        Me.IssueDateEdit = New DevExpress.XtraEditors.TextEdit
        Me.SearchEdit = New DevExpress.XtraEditors.TextEdit
        Me.AmountEdit = New DevExpress.XtraEditors.TextEdit
        Me.RootGroup = New DevExpress.XtraLayout.LayoutControlGroup
        Me.AmountItem = New DevExpress.XtraLayout.LayoutControlItem
        Me.SearchItem = New DevExpress.XtraLayout.LayoutControlItem
        Me.DetailsGroup = New DevExpress.XtraLayout.LayoutControlGroup
        Me.OwnerItem = New DevExpress.XtraLayout.LayoutControlItem
        Me.IssueDateItem = New DevExpress.XtraLayout.LayoutControlItem
        Me.BalanceItem = New DevExpress.XtraLayout.LayoutControlItem
        Me.SecondDateItem = New DevExpress.XtraLayout.LayoutControlItem
        Me.ValidToItem = New DevExpress.XtraLayout.LayoutControlItem
        Me.SpacerItem = New DevExpress.XtraLayout.EmptySpaceItem
        Me.CancelItem = New DevExpress.XtraLayout.LayoutControlItem
        Me.ConfirmItem = New DevExpress.XtraLayout.LayoutControlItem
        CType(Me.Session, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControl, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.LayoutControl.SuspendLayout()
        CType(Me.ValidToEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SecondDateEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BalanceEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.OwnerEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.IssueDateEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SearchEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.AmountEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RootGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.AmountItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SearchItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DetailsGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.OwnerItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.IssueDateItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BalanceItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SecondDateItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ValidToItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SpacerItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CancelItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ConfirmItem, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Session
        '
        Me.Session.IsObjectModifiedOnNonPersistentPropertyChange = Nothing
        Me.Session.TrackPropertiesModifications = False
        '
        'LayoutControl
        '
        Me.LayoutControl.Controls.Add(Me.ConfirmButton)
        Me.LayoutControl.Controls.Add(Me.CancelButton)
        Me.LayoutControl.Controls.Add(Me.ValidToEdit)
        Me.LayoutControl.Controls.Add(Me.SecondDateEdit)
        Me.LayoutControl.Controls.Add(Me.BalanceEdit)
        Me.LayoutControl.Controls.Add(Me.OwnerEdit)
        Me.LayoutControl.Controls.Add(Me.IssueDateEdit)
        Me.LayoutControl.Controls.Add(Me.SearchEdit)
        Me.LayoutControl.Controls.Add(Me.AmountEdit)
        Me.LayoutControl.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LayoutControl.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControl.Name = "LayoutControl1"
        Me.LayoutControl.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(866, 166, 250, 350)
        Me.LayoutControl.Root = Me.RootGroup
        Me.LayoutControl.Size = New System.Drawing.Size(471, 332)
        Me.LayoutControl.TabIndex = 0
        Me.LayoutControl.Text = "LayoutControl1"
        '
        'ConfirmButton
        '
        Me.ConfirmButton.Enabled = False
        Me.ConfirmButton.Image = CType(ImageResources.OkIcon, System.Drawing.Image)
        Me.ConfirmButton.Location = New System.Drawing.Point(237, 270)
        Me.ConfirmButton.Name = "btnApply"
        Me.ConfirmButton.Size = New System.Drawing.Size(210, 38)
        Me.ConfirmButton.StyleController = Me.LayoutControl
        Me.ConfirmButton.TabIndex = 23
        Me.ConfirmButton.Text = "Applica"
        '
        'CancelButton
        '
        Me.CancelButton.CausesValidation = False
        Me.CancelButton.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.CancelButton.Image = CType(ImageResources.CancelIcon, System.Drawing.Image)
        Me.CancelButton.Location = New System.Drawing.Point(24, 270)
        Me.CancelButton.Name = "btnCancel"
        Me.CancelButton.Size = New System.Drawing.Size(209, 38)
        Me.CancelButton.StyleController = Me.LayoutControl
        Me.CancelButton.TabIndex = 22
        Me.CancelButton.TabStop = False
        Me.CancelButton.Text = "Annulla"
        '
        'ValidToEdit
        '
        Me.ValidToEdit.Location = New System.Drawing.Point(331, 191)
        Me.ValidToEdit.Name = "txtValidaAl"
        Me.ValidToEdit.Properties.DisplayFormat.FormatString = "dd MMM yyyy"
        Me.ValidToEdit.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.ValidToEdit.Properties.ReadOnly = True
        Me.ValidToEdit.Size = New System.Drawing.Size(116, 20)
        Me.ValidToEdit.StyleController = Me.LayoutControl
        Me.ValidToEdit.TabIndex = 18
        Me.ValidToEdit.TabStop = False
        '
        'SecondDateEdit
        '
        Me.SecondDateEdit.Location = New System.Drawing.Point(117, 191)
        Me.SecondDateEdit.Name = "txtRilascio"
        Me.SecondDateEdit.Properties.DisplayFormat.FormatString = "dd MMM yyyy"
        Me.SecondDateEdit.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.SecondDateEdit.Properties.ReadOnly = True
        Me.SecondDateEdit.Size = New System.Drawing.Size(117, 20)
        Me.SecondDateEdit.StyleController = Me.LayoutControl
        Me.SecondDateEdit.TabIndex = 19
        Me.SecondDateEdit.TabStop = False
        '
        'BalanceEdit
        '
        Me.BalanceEdit.Location = New System.Drawing.Point(331, 167)
        Me.BalanceEdit.Name = "txtBilancio"
        Me.BalanceEdit.Properties.DisplayFormat.FormatString = "C2"
        Me.BalanceEdit.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.BalanceEdit.Properties.ReadOnly = True
        Me.BalanceEdit.Size = New System.Drawing.Size(116, 20)
        Me.BalanceEdit.StyleController = Me.LayoutControl
        Me.BalanceEdit.TabIndex = 20
        Me.BalanceEdit.TabStop = False
        '
        'OwnerEdit
        '
        Me.OwnerEdit.Location = New System.Drawing.Point(117, 143)
        Me.OwnerEdit.Name = "txtImporto"
        Me.OwnerEdit.Properties.ReadOnly = True
        Me.OwnerEdit.Size = New System.Drawing.Size(330, 20)
        Me.OwnerEdit.StyleController = Me.LayoutControl
        Me.OwnerEdit.TabIndex = 21
        Me.OwnerEdit.TabStop = False
        '
        'IssueDateEdit
        '
        Me.IssueDateEdit.Location = New System.Drawing.Point(117, 167)
        Me.IssueDateEdit.Name = "txtIntestatario"
        Me.IssueDateEdit.Properties.DisplayFormat.FormatString = "dd MMM yyyy"
        Me.IssueDateEdit.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.IssueDateEdit.Properties.ReadOnly = True
        Me.IssueDateEdit.Size = New System.Drawing.Size(117, 20)
        Me.IssueDateEdit.StyleController = Me.LayoutControl
        Me.IssueDateEdit.TabIndex = 17
        Me.IssueDateEdit.TabStop = False
        '
        'SearchEdit
        '
        Me.SearchEdit.EnterMoveNextControl = True
        Me.SearchEdit.Location = New System.Drawing.Point(12, 78)
        Me.SearchEdit.Name = "txtBarcode"
        Me.SearchEdit.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 14.0!)
        Me.SearchEdit.Properties.Appearance.Options.UseFont = True
        Me.SearchEdit.Size = New System.Drawing.Size(447, 30)
        Me.SearchEdit.StyleController = Me.LayoutControl
        Me.SearchEdit.TabIndex = 8
        '
        'AmountEdit
        '
        Me.AmountEdit.Location = New System.Drawing.Point(12, 28)
        Me.AmountEdit.Name = "txtDescrizione"
        Me.AmountEdit.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 14.0!)
        Me.AmountEdit.Properties.Appearance.Options.UseFont = True
        Me.AmountEdit.Properties.DisplayFormat.FormatString = "C2"
        Me.AmountEdit.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.AmountEdit.Properties.ReadOnly = True
        Me.AmountEdit.Size = New System.Drawing.Size(447, 30)
        Me.AmountEdit.StyleController = Me.LayoutControl
        Me.AmountEdit.TabIndex = 7
        Me.AmountEdit.TabStop = False
        '
        'RootGroup
        '
        Me.RootGroup.CustomizationFormText = "LayoutControlGroup1"
        Me.RootGroup.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.RootGroup.GroupBordersVisible = False
        Me.RootGroup.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.AmountItem, Me.SearchItem, Me.DetailsGroup})
        Me.RootGroup.Location = New System.Drawing.Point(0, 0)
        Me.RootGroup.Name = "LayoutControlGroup1"
        Me.RootGroup.Size = New System.Drawing.Size(471, 332)
        Me.RootGroup.Text = "LayoutControlGroup1"
        Me.RootGroup.TextVisible = False
        '
        'AmountItem
        '
        Me.AmountItem.Control = Me.AmountEdit
        Me.AmountItem.CustomizationFormText = "Barcode"
        Me.AmountItem.Location = New System.Drawing.Point(0, 0)
        Me.AmountItem.Name = "Barcode"
        Me.AmountItem.Size = New System.Drawing.Size(451, 50)
        Me.AmountItem.Text = "Scansiona o digita Barcode della Carta"
        Me.AmountItem.TextLocation = DevExpress.Utils.Locations.Top
        Me.AmountItem.TextSize = New System.Drawing.Size(90, 13)
        '
        'SearchItem
        '
        Me.SearchItem.Control = Me.SearchEdit
        Me.SearchItem.CustomizationFormText = "Descrizione"
        Me.SearchItem.Location = New System.Drawing.Point(0, 50)
        Me.SearchItem.Name = "Descrizione"
        Me.SearchItem.Size = New System.Drawing.Size(451, 50)
        Me.SearchItem.Text = "Descrizione"
        Me.SearchItem.TextLocation = DevExpress.Utils.Locations.Top
        Me.SearchItem.TextSize = New System.Drawing.Size(90, 13)
        '
        'DetailsGroup
        '
        Me.DetailsGroup.CustomizationFormText = "LayoutControlGroup2"
        Me.DetailsGroup.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.OwnerItem, Me.IssueDateItem, Me.BalanceItem, Me.SecondDateItem, Me.ValidToItem, Me.SpacerItem, Me.CancelItem, Me.ConfirmItem})
        Me.DetailsGroup.Location = New System.Drawing.Point(0, 100)
        Me.DetailsGroup.Name = "LayoutControlGroup2"
        Me.DetailsGroup.Size = New System.Drawing.Size(451, 212)
        Me.DetailsGroup.Text = "Principale Carta Prepagata"
        '
        'OwnerItem
        '
        Me.OwnerItem.Control = Me.OwnerEdit
        Me.OwnerItem.CustomizationFormText = "Barcode Cliente"
        Me.OwnerItem.Location = New System.Drawing.Point(0, 0)
        Me.OwnerItem.Name = "IdNumber"
        Me.OwnerItem.Size = New System.Drawing.Size(427, 24)
        Me.OwnerItem.Text = "Barcode Cliente"
        Me.OwnerItem.TextSize = New System.Drawing.Size(90, 13)
        '
        'IssueDateItem
        '
        Me.IssueDateItem.Control = Me.IssueDateEdit
        Me.IssueDateItem.CustomizationFormText = "Numero ID"
        Me.IssueDateItem.Location = New System.Drawing.Point(0, 24)
        Me.IssueDateItem.Name = "Numero"
        Me.IssueDateItem.Size = New System.Drawing.Size(214, 24)
        Me.IssueDateItem.Text = "Numero ID"
        Me.IssueDateItem.TextSize = New System.Drawing.Size(90, 13)
        '
        'BalanceItem
        '
        Me.BalanceItem.Control = Me.BalanceEdit
        Me.BalanceItem.CustomizationFormText = "Intestatario"
        Me.BalanceItem.Location = New System.Drawing.Point(214, 24)
        Me.BalanceItem.Name = "Intestatario"
        Me.BalanceItem.Size = New System.Drawing.Size(213, 24)
        Me.BalanceItem.Text = "Intestatario"
        Me.BalanceItem.TextSize = New System.Drawing.Size(90, 13)
        '
        'SecondDateItem
        '
        Me.SecondDateItem.Control = Me.SecondDateEdit
        Me.SecondDateItem.CustomizationFormText = "Validità Tessera"
        Me.SecondDateItem.Location = New System.Drawing.Point(0, 48)
        Me.SecondDateItem.Name = "LayoutControlItem1"
        Me.SecondDateItem.Size = New System.Drawing.Size(214, 24)
        Me.SecondDateItem.Text = "Validità Tessera"
        Me.SecondDateItem.TextSize = New System.Drawing.Size(90, 13)
        Me.SecondDateItem.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        '
        'ValidToItem
        '
        Me.ValidToItem.Control = Me.ValidToEdit
        Me.ValidToItem.CustomizationFormText = "Valida Fino"
        Me.ValidToItem.Location = New System.Drawing.Point(214, 48)
        Me.ValidToItem.Name = "LayoutControlItem8"
        Me.ValidToItem.Size = New System.Drawing.Size(213, 24)
        Me.ValidToItem.Text = "Valida Fino"
        Me.ValidToItem.TextSize = New System.Drawing.Size(90, 13)
        Me.ValidToItem.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        '
        'SpacerItem
        '
        Me.SpacerItem.AllowHotTrack = False
        Me.SpacerItem.CustomizationFormText = "EmptySpaceItem2"
        Me.SpacerItem.Location = New System.Drawing.Point(0, 72)
        Me.SpacerItem.Name = "EmptySpaceItem2"
        Me.SpacerItem.Size = New System.Drawing.Size(427, 55)
        Me.SpacerItem.Text = "EmptySpaceItem2"
        Me.SpacerItem.TextSize = New System.Drawing.Size(0, 0)
        '
        'CancelItem
        '
        Me.CancelItem.Control = Me.CancelButton
        Me.CancelItem.CustomizationFormText = "LayoutControlItem7"
        Me.CancelItem.Location = New System.Drawing.Point(0, 127)
        Me.CancelItem.Name = "LayoutControlItem7"
        Me.CancelItem.Size = New System.Drawing.Size(213, 42)
        Me.CancelItem.Text = "LayoutControlItem7"
        Me.CancelItem.TextSize = New System.Drawing.Size(0, 0)
        Me.CancelItem.TextToControlDistance = 0
        Me.CancelItem.TextVisible = False
        '
        'ConfirmItem
        '
        Me.ConfirmItem.Control = Me.ConfirmButton
        Me.ConfirmItem.CustomizationFormText = "LayoutControlItem6"
        Me.ConfirmItem.Location = New System.Drawing.Point(213, 127)
        Me.ConfirmItem.Name = "LayoutControlItem6"
        Me.ConfirmItem.Size = New System.Drawing.Size(214, 42)
        Me.ConfirmItem.Text = "LayoutControlItem6"
        Me.ConfirmItem.TextSize = New System.Drawing.Size(0, 0)
        Me.ConfirmItem.TextToControlDistance = 0
        Me.ConfirmItem.TextVisible = False
        '
        'GiftCardDialog
        '
        Appearance.Options.UseFont = True
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 17.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(471, 332)
        Me.Controls.Add(Me.LayoutControl)
        Me.Name = "GiftCardDialog"
        Me.Text = "Prepagata"
        CType(Me.Session, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControl, System.ComponentModel.ISupportInitialize).EndInit()
        Me.LayoutControl.ResumeLayout(False)
        CType(Me.ValidToEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SecondDateEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BalanceEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.OwnerEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.IssueDateEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SearchEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.AmountEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RootGroup, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.AmountItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SearchItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DetailsGroup, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.OwnerItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.IssueDateItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BalanceItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SecondDateItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ValidToItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SpacerItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CancelItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ConfirmItem, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents LayoutControl As DevExpress.XtraLayout.LayoutControl
    Friend WithEvents RootGroup As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents SearchEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents AmountEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents AmountItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents SearchItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents OwnerEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents DetailsGroup As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents OwnerItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents BalanceEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents SecondDateEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents ValidToEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents IssueDateEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents IssueDateItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents BalanceItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents SecondDateItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents ValidToItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents ConfirmButton As DevExpress.XtraEditors.SimpleButton
    Friend Shadows WithEvents CancelButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents SpacerItem As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents CancelItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents ConfirmItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents Session As DevExpress.Xpo.Session
End Class
