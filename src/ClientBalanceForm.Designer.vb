<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class ClientBalanceForm
    Inherits MainForm

    'UserControl overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()>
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
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ClientBalanceForm))
        Me.LayoutControl = New DevExpress.XtraLayout.LayoutControl()
        Me.LookupButton = New DevExpress.XtraEditors.SimpleButton()
        Me.BalanceEdit = New DevExpress.XtraEditors.TextEdit()
        Me.ItemGrid = New NumericKeypad()
        Me.ConfirmButton = New DevExpress.XtraEditors.SimpleButton()
        Me.ChangeEdit = New DevExpress.XtraEditors.TextEdit()
        Me.PaidEdit = New DevExpress.XtraEditors.TextEdit()
        Me.TotalEdit = New DevExpress.XtraEditors.TextEdit()
        Me.RootGroup = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.TotalItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.PaidItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.ChangeItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.ConfirmItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.ButtonSpacer = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.GridItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.BalanceItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LookupItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LookupSpacer = New DevExpress.XtraLayout.EmptySpaceItem()
        CType(Me.LayoutControl, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.LayoutControl.SuspendLayout()
        CType(Me.BalanceEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ChangeEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PaidEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TotalEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RootGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TotalItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PaidItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ChangeItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ConfirmItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ButtonSpacer, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BalanceItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LookupItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LookupSpacer, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'LayoutControl
        '
        Me.LayoutControl.Controls.Add(Me.LookupButton)
        Me.LayoutControl.Controls.Add(Me.BalanceEdit)
        Me.LayoutControl.Controls.Add(Me.ItemGrid)
        Me.LayoutControl.Controls.Add(Me.ConfirmButton)
        Me.LayoutControl.Controls.Add(Me.ChangeEdit)
        Me.LayoutControl.Controls.Add(Me.PaidEdit)
        Me.LayoutControl.Controls.Add(Me.TotalEdit)
        Me.LayoutControl.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LayoutControl.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControl.Margin = New System.Windows.Forms.Padding(5)
        Me.LayoutControl.Name = "LayoutControl1"
        Me.LayoutControl.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(836, 151, 250, 350)
        Me.LayoutControl.OptionsFocus.EnableAutoTabOrder = False
        Me.LayoutControl.Root = Me.RootGroup
        Me.LayoutControl.Size = New System.Drawing.Size(807, 388)
        Me.LayoutControl.TabIndex = 0
        Me.LayoutControl.Text = "LayoutControl1"
        '
        'LookupButton
        '
        Me.LookupButton.Image = ImageResources.salva
        Me.LookupButton.Location = New System.Drawing.Point(12, 338)
        Me.LookupButton.Name = "LookupButton"
        Me.LookupButton.Size = New System.Drawing.Size(164, 38)
        Me.LookupButton.StyleController = Me.LayoutControl
        Me.LookupButton.TabIndex = 9
        Me.LookupButton.TabStop = False
        Me.LookupButton.Text = "registra il pagamento nel negozio"
        '
        'BalanceEdit
        '
        Me.BalanceEdit.Location = New System.Drawing.Point(12, 202)
        Me.BalanceEdit.Margin = New System.Windows.Forms.Padding(5)
        Me.BalanceEdit.Name = "BalanceEdit"
        Me.BalanceEdit.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 14.0!, System.Drawing.FontStyle.Bold)
        Me.BalanceEdit.Properties.Appearance.FontStyleDelta = System.Drawing.FontStyle.Bold
        Me.BalanceEdit.Properties.Appearance.ForeColor = System.Drawing.Color.DarkRed
        Me.BalanceEdit.Properties.Appearance.Options.UseFont = True
        Me.BalanceEdit.Properties.Appearance.Options.UseForeColor = True
        Me.BalanceEdit.Properties.DisplayFormat.FormatString = "c"
        Me.BalanceEdit.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.BalanceEdit.Size = New System.Drawing.Size(332, 30)
        Me.BalanceEdit.StyleController = Me.LayoutControl
        Me.BalanceEdit.TabIndex = 8
        Me.BalanceEdit.TabStop = False
        '
        'ItemGrid
        '
        Me.ItemGrid.SetNegative(False)
        Me.ItemGrid.Location = New System.Drawing.Point(348, 12)
        Me.ItemGrid.Name = "ItemGrid"
        Me.ItemGrid.Size = New System.Drawing.Size(447, 364)
        Me.ItemGrid.TabIndex = 7
        Me.ItemGrid.TabStop = False
        '
        'ConfirmButton
        '
        Me.ConfirmButton.AllowFocus = False
        Me.ConfirmButton.CausesValidation = False
        Me.ConfirmButton.Image = ImageResources.OkIcon
        Me.ConfirmButton.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleLeft
        Me.ConfirmButton.Location = New System.Drawing.Point(12, 279)
        Me.ConfirmButton.Margin = New System.Windows.Forms.Padding(5)
        Me.ConfirmButton.Name = "ConfirmButton"
        Me.ConfirmButton.Size = New System.Drawing.Size(332, 55)
        Me.ConfirmButton.StyleController = Me.LayoutControl
        Me.ConfirmButton.TabIndex = 2
        Me.ConfirmButton.Text = "conferma"
        '
        'ChangeEdit
        '
        Me.ChangeEdit.Location = New System.Drawing.Point(12, 146)
        Me.ChangeEdit.Margin = New System.Windows.Forms.Padding(5)
        Me.ChangeEdit.Name = "ChangeEdit"
        Me.ChangeEdit.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 14.0!)
        Me.ChangeEdit.Properties.Appearance.Options.UseFont = True
        Me.ChangeEdit.Properties.DisplayFormat.FormatString = "c"
        Me.ChangeEdit.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.ChangeEdit.Properties.EditFormat.FormatString = "n2"
        Me.ChangeEdit.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.ChangeEdit.Size = New System.Drawing.Size(332, 30)
        Me.ChangeEdit.StyleController = Me.LayoutControl
        Me.ChangeEdit.TabIndex = 1
        '
        'PaidEdit
        '
        Me.PaidEdit.EnterMoveNextControl = True
        Me.PaidEdit.Location = New System.Drawing.Point(12, 90)
        Me.PaidEdit.Margin = New System.Windows.Forms.Padding(5)
        Me.PaidEdit.Name = "PaidEdit"
        Me.PaidEdit.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 14.0!)
        Me.PaidEdit.Properties.Appearance.Options.UseFont = True
        Me.PaidEdit.Properties.DisplayFormat.FormatString = "c"
        Me.PaidEdit.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.PaidEdit.Properties.EditFormat.FormatString = "c"
        Me.PaidEdit.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.PaidEdit.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.PaidEdit.Size = New System.Drawing.Size(332, 30)
        Me.PaidEdit.StyleController = Me.LayoutControl
        Me.PaidEdit.TabIndex = 0
        '
        'TotalEdit
        '
        Me.TotalEdit.Location = New System.Drawing.Point(12, 34)
        Me.TotalEdit.Margin = New System.Windows.Forms.Padding(5)
        Me.TotalEdit.Name = "TotalEdit"
        Me.TotalEdit.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 14.0!)
        Me.TotalEdit.Properties.Appearance.Options.UseFont = True
        Me.TotalEdit.Size = New System.Drawing.Size(332, 30)
        Me.TotalEdit.StyleController = Me.LayoutControl
        Me.TotalEdit.TabIndex = 4
        Me.TotalEdit.TabStop = False
        '
        'RootGroup
        '
        Me.RootGroup.CustomizationFormText = "Root"
        Me.RootGroup.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.RootGroup.GroupBordersVisible = False
        Me.RootGroup.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.TotalItem, Me.PaidItem, Me.ChangeItem, Me.ConfirmItem, Me.ButtonSpacer, Me.GridItem, Me.BalanceItem, Me.LookupItem, Me.LookupSpacer})
        Me.RootGroup.Location = New System.Drawing.Point(0, 0)
        Me.RootGroup.Name = "Root"
        Me.RootGroup.Size = New System.Drawing.Size(807, 388)
        Me.RootGroup.Text = "Root"
        Me.RootGroup.TextVisible = False
        '
        'TotalItem
        '
        Me.TotalItem.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 12.0!)
        Me.TotalItem.AppearanceItemCaption.Options.UseFont = True
        Me.TotalItem.Control = Me.TotalEdit
        Me.TotalItem.CustomizationFormText = "totale"
        Me.TotalItem.Location = New System.Drawing.Point(0, 0)
        Me.TotalItem.Name = "TotalItem"
        Me.TotalItem.Size = New System.Drawing.Size(336, 56)
        Me.TotalItem.Text = "totale"
        Me.TotalItem.TextLocation = DevExpress.Utils.Locations.Top
        Me.TotalItem.TextSize = New System.Drawing.Size(144, 19)
        '
        'PaidItem
        '
        Me.PaidItem.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 12.0!)
        Me.PaidItem.AppearanceItemCaption.Options.UseFont = True
        Me.PaidItem.Control = Me.PaidEdit
        Me.PaidItem.CustomizationFormText = "totale clienti"
        Me.PaidItem.Location = New System.Drawing.Point(0, 56)
        Me.PaidItem.Name = "PaidItem"
        Me.PaidItem.Size = New System.Drawing.Size(336, 56)
        Me.PaidItem.Text = "totale clienti"
        Me.PaidItem.TextLocation = DevExpress.Utils.Locations.Top
        Me.PaidItem.TextSize = New System.Drawing.Size(144, 19)
        '
        'ChangeItem
        '
        Me.ChangeItem.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 12.0!)
        Me.ChangeItem.AppearanceItemCaption.Options.UseFont = True
        Me.ChangeItem.Control = Me.ChangeEdit
        Me.ChangeItem.CustomizationFormText = "sospeso"
        Me.ChangeItem.Location = New System.Drawing.Point(0, 112)
        Me.ChangeItem.Name = "ChangeItem"
        Me.ChangeItem.Size = New System.Drawing.Size(336, 56)
        Me.ChangeItem.Text = "sospeso"
        Me.ChangeItem.TextLocation = DevExpress.Utils.Locations.Top
        Me.ChangeItem.TextSize = New System.Drawing.Size(144, 19)
        '
        'ConfirmItem
        '
        Me.ConfirmItem.Control = Me.ConfirmButton
        Me.ConfirmItem.CustomizationFormText = "ConfirmItem"
        Me.ConfirmItem.Location = New System.Drawing.Point(0, 267)
        Me.ConfirmItem.MinSize = New System.Drawing.Size(83, 26)
        Me.ConfirmItem.Name = "ConfirmItem"
        Me.ConfirmItem.Size = New System.Drawing.Size(336, 59)
        Me.ConfirmItem.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.ConfirmItem.Text = "ConfirmItem"
        Me.ConfirmItem.TextSize = New System.Drawing.Size(0, 0)
        Me.ConfirmItem.TextToControlDistance = 0
        Me.ConfirmItem.TextVisible = False
        '
        'ButtonSpacer
        '
        Me.ButtonSpacer.AllowHotTrack = False
        Me.ButtonSpacer.CustomizationFormText = "ButtonSpacer"
        Me.ButtonSpacer.Location = New System.Drawing.Point(0, 224)
        Me.ButtonSpacer.MinSize = New System.Drawing.Size(1, 1)
        Me.ButtonSpacer.Name = "ButtonSpacer"
        Me.ButtonSpacer.Size = New System.Drawing.Size(336, 43)
        Me.ButtonSpacer.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.ButtonSpacer.Text = "ButtonSpacer"
        Me.ButtonSpacer.TextSize = New System.Drawing.Size(0, 0)
        '
        'GridItem
        '
        Me.GridItem.Control = Me.ItemGrid
        Me.GridItem.CustomizationFormText = "empty"
        Me.GridItem.Location = New System.Drawing.Point(336, 0)
        Me.GridItem.Name = "empty"
        Me.GridItem.Size = New System.Drawing.Size(451, 368)
        Me.GridItem.Text = "empty"
        Me.GridItem.TextSize = New System.Drawing.Size(0, 0)
        Me.GridItem.TextToControlDistance = 0
        Me.GridItem.TextVisible = False
        '
        'BalanceItem
        '
        Me.BalanceItem.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 12.0!)
        Me.BalanceItem.AppearanceItemCaption.Options.UseFont = True
        Me.BalanceItem.Control = Me.BalanceEdit
        Me.BalanceItem.CustomizationFormText = "annulla"
        Me.BalanceItem.Location = New System.Drawing.Point(0, 168)
        Me.BalanceItem.Name = "BalanceItem"
        Me.BalanceItem.Size = New System.Drawing.Size(336, 56)
        Me.BalanceItem.Text = "annulla"
        Me.BalanceItem.TextLocation = DevExpress.Utils.Locations.Top
        Me.BalanceItem.TextSize = New System.Drawing.Size(144, 19)
        '
        'LookupItem
        '
        Me.LookupItem.Control = Me.LookupButton
        Me.LookupItem.CustomizationFormText = "ContoNegozio"
        Me.LookupItem.Location = New System.Drawing.Point(0, 326)
        Me.LookupItem.Name = "ContoNegozio"
        Me.LookupItem.Size = New System.Drawing.Size(168, 42)
        Me.LookupItem.Text = "ContoNegozio"
        Me.LookupItem.TextSize = New System.Drawing.Size(0, 0)
        Me.LookupItem.TextToControlDistance = 0
        Me.LookupItem.TextVisible = False
        '
        'LookupSpacer
        '
        Me.LookupSpacer.AllowHotTrack = False
        Me.LookupSpacer.CustomizationFormText = "LookupSpacer"
        Me.LookupSpacer.Location = New System.Drawing.Point(168, 326)
        Me.LookupSpacer.Name = "LookupSpacer"
        Me.LookupSpacer.Size = New System.Drawing.Size(168, 42)
        Me.LookupSpacer.Text = "LookupSpacer"
        Me.LookupSpacer.TextSize = New System.Drawing.Size(0, 0)
        '
        'ClientBalanceForm
        '
        Me.Appearance.Options.UseFont = True
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 17.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(807, 388)
        Me.Controls.Add(Me.LayoutControl)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.Margin = New System.Windows.Forms.Padding(5)
        Me.Name = "ClientBalanceForm"
        Me.SetAutoMaximized(True)
        Me.Text = "sospeso"
        CType(Me.LayoutControl, System.ComponentModel.ISupportInitialize).EndInit()
        Me.LayoutControl.ResumeLayout(False)
        CType(Me.BalanceEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ChangeEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PaidEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TotalEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RootGroup, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TotalItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PaidItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ChangeItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ConfirmItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ButtonSpacer, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BalanceItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LookupItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LookupSpacer, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents LayoutControl As DevExpress.XtraLayout.LayoutControl
    Friend WithEvents RootGroup As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents ConfirmButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents ChangeEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents PaidEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents TotalEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents TotalItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents PaidItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents ChangeItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents ConfirmItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents ButtonSpacer As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents ItemGrid As NumericKeypad
    Friend WithEvents GridItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents BalanceEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents BalanceItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LookupButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents LookupItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LookupSpacer As DevExpress.XtraLayout.EmptySpaceItem
End Class
