<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmReportGiornaliero
    Inherits MainForm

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
        Me.LayoutControl = New DevExpress.XtraLayout.LayoutControl()
        Me.ExportButton = New DevExpress.XtraEditors.SimpleButton()
        Me.ToDateEdit = New DevExpress.XtraEditors.DateEdit()
        Me.FromDateEdit = New DevExpress.XtraEditors.DateEdit()
        Me.PrintButton = New DevExpress.XtraEditors.SimpleButton()
        Me.CancelButton = New DevExpress.XtraEditors.SimpleButton()
        Me.RootGroup = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.CancelButtonItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.TitleLabelItem = New DevExpress.XtraLayout.SimpleLabelItem()
        Me.PrintButtonItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.FromDateItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.ToDateItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.SpacerItem = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.ExportButtonItem = New DevExpress.XtraLayout.LayoutControlItem()
        CType(Me.LayoutControl, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.LayoutControl.SuspendLayout()
        CType(Me.ToDateEdit.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ToDateEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.FromDateEdit.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.FromDateEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RootGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CancelButtonItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TitleLabelItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PrintButtonItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.FromDateItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ToDateItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SpacerItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ExportButtonItem, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'LayoutControl
        '
        Me.LayoutControl.Controls.Add(Me.ExportButton)
        Me.LayoutControl.Controls.Add(Me.ToDateEdit)
        Me.LayoutControl.Controls.Add(Me.FromDateEdit)
        Me.LayoutControl.Controls.Add(Me.PrintButton)
        Me.LayoutControl.Controls.Add(Me.CancelButton)
        Me.LayoutControl.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LayoutControl.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControl.Name = "LayoutControl1"
        Me.LayoutControl.OptionsItemText.TextAlignMode = DevExpress.XtraLayout.TextAlignMode.AutoSize
        Me.LayoutControl.Root = Me.RootGroup
        Me.LayoutControl.Size = New System.Drawing.Size(538, 185)
        Me.LayoutControl.TabIndex = 0
        Me.LayoutControl.Text = "LayoutControl1"
        '
        'ExportButton
        '
        Me.ExportButton.Image = Global.CaltevexCom.ImageResources.PrieStampantePiccola32
        Me.ExportButton.Location = New System.Drawing.Point(374, 135)
        Me.ExportButton.Name = "BtnAnteprima"
        Me.ExportButton.Size = New System.Drawing.Size(152, 38)
        Me.ExportButton.StyleController = Me.LayoutControl
        Me.ExportButton.TabIndex = 8
        Me.ExportButton.Text = "Anteprima"
        '
        'ToDateEdit
        '
        Me.ToDateEdit.EditValue = Nothing
        Me.ToDateEdit.Location = New System.Drawing.Point(313, 48)
        Me.ToDateEdit.Name = "DataFinale"
        Me.ToDateEdit.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.ToDateEdit.Properties.Appearance.Options.UseFont = True
        Me.ToDateEdit.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.ToDateEdit.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.ToDateEdit.Size = New System.Drawing.Size(213, 24)
        Me.ToDateEdit.StyleController = Me.LayoutControl
        Me.ToDateEdit.TabIndex = 7
        '
        'FromDateEdit
        '
        Me.FromDateEdit.EditValue = Nothing
        Me.FromDateEdit.Location = New System.Drawing.Point(62, 48)
        Me.FromDateEdit.Name = "DataIniziale"
        Me.FromDateEdit.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.FromDateEdit.Properties.Appearance.Options.UseFont = True
        Me.FromDateEdit.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.FromDateEdit.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.FromDateEdit.Size = New System.Drawing.Size(205, 24)
        Me.FromDateEdit.StyleController = Me.LayoutControl
        Me.FromDateEdit.TabIndex = 6
        '
        'PrintButton
        '
        Me.PrintButton.Appearance.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.PrintButton.Appearance.Options.UseFont = True
        Me.PrintButton.Image = Global.CaltevexCom.ImageResources.ESCI1
        Me.PrintButton.Location = New System.Drawing.Point(183, 135)
        Me.PrintButton.Name = "BtnStampa"
        Me.PrintButton.Size = New System.Drawing.Size(187, 38)
        Me.PrintButton.StyleController = Me.LayoutControl
        Me.PrintButton.TabIndex = 5
        Me.PrintButton.Text = "Stampa"
        '
        'CancelButton
        '
        Me.CancelButton.Appearance.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.CancelButton.Appearance.Options.UseFont = True
        Me.CancelButton.Image = Global.CaltevexCom.ImageResources.CancelIcon
        Me.CancelButton.Location = New System.Drawing.Point(12, 135)
        Me.CancelButton.Name = "BtnChiudi"
        Me.CancelButton.Size = New System.Drawing.Size(167, 38)
        Me.CancelButton.StyleController = Me.LayoutControl
        Me.CancelButton.TabIndex = 4
        Me.CancelButton.Text = "Chiudi"
        '
        'RootGroup
        '
        Me.RootGroup.CustomizationFormText = "Root"
        Me.RootGroup.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.RootGroup.GroupBordersVisible = False
        Me.RootGroup.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.CancelButtonItem, Me.TitleLabelItem, Me.PrintButtonItem, Me.FromDateItem, Me.ToDateItem, Me.SpacerItem, Me.ExportButtonItem})
        Me.RootGroup.Location = New System.Drawing.Point(0, 0)
        Me.RootGroup.Name = "Root"
        Me.RootGroup.Size = New System.Drawing.Size(538, 185)
        Me.RootGroup.Text = "Root"
        Me.RootGroup.TextVisible = False
        '
        'CancelButtonItem
        '
        Me.CancelButtonItem.Control = Me.CancelButton
        Me.CancelButtonItem.CustomizationFormText = "LayoutControlItem1"
        Me.CancelButtonItem.Location = New System.Drawing.Point(0, 123)
        Me.CancelButtonItem.Name = "LayoutControlItem1"
        Me.CancelButtonItem.Size = New System.Drawing.Size(171, 42)
        Me.CancelButtonItem.Text = "LayoutControlItem1"
        Me.CancelButtonItem.TextSize = New System.Drawing.Size(0, 0)
        Me.CancelButtonItem.TextToControlDistance = 0
        Me.CancelButtonItem.TextVisible = False
        '
        'TitleLabelItem
        '
        Me.TitleLabelItem.AllowHotTrack = False
        Me.TitleLabelItem.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold)
        Me.TitleLabelItem.AppearanceItemCaption.Options.UseFont = True
        Me.TitleLabelItem.CustomizationFormText = "Data di Stampa :"
        CType(Me.TitleLabelItem, DevExpress.XtraLayout.LayoutControlItem).Image = Global.CaltevexCom.ImageResources.TitleImage
        Me.TitleLabelItem.Location = New System.Drawing.Point(0, 0)
        Me.TitleLabelItem.Name = "LayoutControlItem4"
        Me.TitleLabelItem.Size = New System.Drawing.Size(518, 36)
        Me.TitleLabelItem.Text = "Data di Stampa :"
        Me.TitleLabelItem.TextSize = New System.Drawing.Size(201, 32)
        '
        'PrintButtonItem
        '
        Me.PrintButtonItem.Control = Me.PrintButton
        Me.PrintButtonItem.CustomizationFormText = "LayoutControlItem2"
        Me.PrintButtonItem.Location = New System.Drawing.Point(171, 123)
        Me.PrintButtonItem.Name = "LayoutControlItem2"
        Me.PrintButtonItem.Size = New System.Drawing.Size(191, 42)
        Me.PrintButtonItem.Text = "LayoutControlItem2"
        Me.PrintButtonItem.TextSize = New System.Drawing.Size(0, 0)
        Me.PrintButtonItem.TextToControlDistance = 0
        Me.PrintButtonItem.TextVisible = False
        '
        'FromDateItem
        '
        Me.FromDateItem.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.FromDateItem.AppearanceItemCaption.Options.UseFont = True
        Me.FromDateItem.Control = Me.FromDateEdit
        Me.FromDateItem.CustomizationFormText = "Data Stampa dal"
        Me.FromDateItem.Location = New System.Drawing.Point(0, 36)
        Me.FromDateItem.Name = "LayoutControlItem5"
        Me.FromDateItem.Size = New System.Drawing.Size(259, 28)
        Me.FromDateItem.Text = "Data Stampa dal"
        Me.FromDateItem.TextSize = New System.Drawing.Size(47, 17)
        '
        'ToDateItem
        '
        Me.ToDateItem.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.ToDateItem.AppearanceItemCaption.Options.UseFont = True
        Me.ToDateItem.Control = Me.ToDateEdit
        Me.ToDateItem.CustomizationFormText = "al"
        Me.ToDateItem.Location = New System.Drawing.Point(259, 36)
        Me.ToDateItem.Name = "LayoutControlItem7"
        Me.ToDateItem.Size = New System.Drawing.Size(259, 28)
        Me.ToDateItem.Text = "al"
        Me.ToDateItem.TextSize = New System.Drawing.Size(39, 17)
        '
        'SpacerItem
        '
        Me.SpacerItem.AllowHotTrack = False
        Me.SpacerItem.CustomizationFormText = "EmptySpaceItem1"
        Me.SpacerItem.Location = New System.Drawing.Point(0, 64)
        Me.SpacerItem.Name = "EmptySpaceItem1"
        Me.SpacerItem.Size = New System.Drawing.Size(518, 59)
        Me.SpacerItem.Text = "EmptySpaceItem1"
        Me.SpacerItem.TextSize = New System.Drawing.Size(0, 0)
        '
        'ExportButtonItem
        '
        Me.ExportButtonItem.Control = Me.ExportButton
        Me.ExportButtonItem.CustomizationFormText = "LayoutControlItem3"
        Me.ExportButtonItem.Location = New System.Drawing.Point(362, 123)
        Me.ExportButtonItem.Name = "LayoutControlItem3"
        Me.ExportButtonItem.Size = New System.Drawing.Size(156, 42)
        Me.ExportButtonItem.Text = "LayoutControlItem3"
        Me.ExportButtonItem.TextSize = New System.Drawing.Size(0, 0)
        Me.ExportButtonItem.TextToControlDistance = 0
        Me.ExportButtonItem.TextVisible = False
        '
        'frmReportGiornaliero
        '
        Me.Appearance.Options.UseFont = True
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 17.0!)
        Me.ClientSize = New System.Drawing.Size(538, 185)
        Me.Controls.Add(Me.LayoutControl)
        Me.Name = "frmReportGiornaliero"
        Me.SetAutoMaximized(True)
        Me.Text = "Stampa Fatture Registrate"
        CType(Me.LayoutControl, System.ComponentModel.ISupportInitialize).EndInit()
        Me.LayoutControl.ResumeLayout(False)
        CType(Me.ToDateEdit.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ToDateEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.FromDateEdit.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.FromDateEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RootGroup, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CancelButtonItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TitleLabelItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PrintButtonItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.FromDateItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ToDateItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SpacerItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ExportButtonItem, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents LayoutControl As DevExpress.XtraLayout.LayoutControl
    Friend WithEvents RootGroup As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents PrintButton As DevExpress.XtraEditors.SimpleButton
    Friend Shadows WithEvents CancelButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents CancelButtonItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents TitleLabelItem As DevExpress.XtraLayout.SimpleLabelItem
    Friend WithEvents PrintButtonItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents ToDateEdit As DevExpress.XtraEditors.DateEdit
    Friend WithEvents FromDateEdit As DevExpress.XtraEditors.DateEdit
    Friend WithEvents FromDateItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents ToDateItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents SpacerItem As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents ExportButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents ExportButtonItem As DevExpress.XtraLayout.LayoutControlItem
End Class
