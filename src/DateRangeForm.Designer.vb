<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class DateRangeForm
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
        Dim TileItemElement1 As DevExpress.XtraEditors.TileItemElement = New DevExpress.XtraEditors.TileItemElement()
        Dim TileItemElement2 As DevExpress.XtraEditors.TileItemElement = New DevExpress.XtraEditors.TileItemElement()
        Me.LayoutControl = New DevExpress.XtraLayout.LayoutControl()
        Me.TileControl = New DevExpress.XtraEditors.TileControl()
        Me.TileGroup = New DevExpress.XtraEditors.TileGroup()
        Me.ReportTile = New DevExpress.XtraEditors.TileItem()
        Me.EndDateEdit = New DevExpress.XtraEditors.DateEdit()
        Me.StartDateEdit = New DevExpress.XtraEditors.DateEdit()
        Me.RootGroup = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.StartDateItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.EndDateItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.TileControlItem = New DevExpress.XtraLayout.LayoutControlItem()
        CType(Me.LayoutControl, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.LayoutControl.SuspendLayout()
        CType(Me.EndDateEdit.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EndDateEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.StartDateEdit.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.StartDateEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RootGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.StartDateItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EndDateItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TileControlItem, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'LayoutControl
        '
        Me.LayoutControl.Controls.Add(Me.TileControl)
        Me.LayoutControl.Controls.Add(Me.EndDateEdit)
        Me.LayoutControl.Controls.Add(Me.StartDateEdit)
        Me.LayoutControl.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LayoutControl.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControl.Name = "LayoutControl1"
        Me.LayoutControl.Root = Me.RootGroup
        Me.LayoutControl.Size = New System.Drawing.Size(618, 251)
        Me.LayoutControl.TabIndex = 0
        Me.LayoutControl.Text = "LayoutControl1"
        '
        'TileControl
        '
        Me.TileControl.DragSize = New System.Drawing.Size(0, 0)
        Me.TileControl.Groups.Add(Me.TileGroup)
        Me.TileControl.Location = New System.Drawing.Point(12, 36)
        Me.TileControl.MaxId = 2
        Me.TileControl.Name = "TileControl1"
        Me.TileControl.Size = New System.Drawing.Size(594, 203)
        Me.TileControl.TabIndex = 6
        Me.TileControl.Text = "TileControl1"
        '
        'TileGroup
        '
        Me.TileGroup.Items.Add(Me.ReportTile)
        Me.TileGroup.Name = "TileGroup1"
        '
        'ReportTile
        '
        Me.ReportTile.AppearanceItem.Normal.BackColor = System.Drawing.Color.Khaki
        Me.ReportTile.AppearanceItem.Normal.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(186, Byte), Integer), CType(CType(179, Byte), Integer), CType(CType(94, Byte), Integer))
        Me.ReportTile.AppearanceItem.Normal.BorderColor = System.Drawing.Color.FromArgb(CType(CType(186, Byte), Integer), CType(CType(179, Byte), Integer), CType(CType(94, Byte), Integer))
        Me.ReportTile.AppearanceItem.Normal.Font = New System.Drawing.Font("Tahoma", 12.25!)
        Me.ReportTile.AppearanceItem.Normal.FontSizeDelta = 2
        Me.ReportTile.AppearanceItem.Normal.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.ReportTile.AppearanceItem.Normal.Options.UseBackColor = True
        Me.ReportTile.AppearanceItem.Normal.Options.UseBorderColor = True
        Me.ReportTile.AppearanceItem.Normal.Options.UseFont = True
        TileItemElement1.Text = "Anteprima"
        TileItemElement1.TextAlignment = DevExpress.XtraEditors.TileItemContentAlignment.TopLeft
        TileItemElement2.Image = ImageResources.Forms_icon
        TileItemElement2.ImageAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleCenter
        TileItemElement2.Text = String.Empty
        Me.ReportTile.Elements.Add(TileItemElement1)
        Me.ReportTile.Elements.Add(TileItemElement2)
        Me.ReportTile.Id = 1
        Me.ReportTile.ItemSize = DevExpress.XtraEditors.TileItemSize.Wide
        Me.ReportTile.Name = "TileItem1"
        '
        'EndDateEdit
        '
        Me.EndDateEdit.EditValue = Nothing
        Me.EndDateEdit.Location = New System.Drawing.Point(353, 12)
        Me.EndDateEdit.Name = "AData"
        Me.EndDateEdit.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.EndDateEdit.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.EndDateEdit.Size = New System.Drawing.Size(253, 20)
        Me.EndDateEdit.StyleController = Me.LayoutControl
        Me.EndDateEdit.TabIndex = 5
        '
        'StartDateEdit
        '
        Me.StartDateEdit.EditValue = Nothing
        Me.StartDateEdit.Location = New System.Drawing.Point(54, 12)
        Me.StartDateEdit.Name = "DaData"
        Me.StartDateEdit.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.StartDateEdit.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.StartDateEdit.Size = New System.Drawing.Size(253, 20)
        Me.StartDateEdit.StyleController = Me.LayoutControl
        Me.StartDateEdit.TabIndex = 4
        '
        'RootGroup
        '
        Me.RootGroup.CustomizationFormText = "Root"
        Me.RootGroup.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.RootGroup.GroupBordersVisible = False
        Me.RootGroup.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.StartDateItem, Me.EndDateItem, Me.TileControlItem})
        Me.RootGroup.Location = New System.Drawing.Point(0, 0)
        Me.RootGroup.Name = "Root"
        Me.RootGroup.Size = New System.Drawing.Size(618, 251)
        Me.RootGroup.Text = "Root"
        Me.RootGroup.TextVisible = False
        '
        'StartDateItem
        '
        Me.StartDateItem.Control = Me.StartDateEdit
        Me.StartDateItem.CustomizationFormText = "Da"
        Me.StartDateItem.Location = New System.Drawing.Point(0, 0)
        Me.StartDateItem.Name = "LayoutControlItem2"
        Me.StartDateItem.Size = New System.Drawing.Size(299, 24)
        Me.StartDateItem.Text = "Da"
        Me.StartDateItem.TextSize = New System.Drawing.Size(39, 13)
        '
        'EndDateItem
        '
        Me.EndDateItem.Control = Me.EndDateEdit
        Me.EndDateItem.CustomizationFormText = "A"
        Me.EndDateItem.Location = New System.Drawing.Point(299, 0)
        Me.EndDateItem.Name = "LayoutControlItem3"
        Me.EndDateItem.Size = New System.Drawing.Size(299, 24)
        Me.EndDateItem.Text = "A"
        Me.EndDateItem.TextSize = New System.Drawing.Size(39, 13)
        '
        'TileControlItem
        '
        Me.TileControlItem.Control = Me.TileControl
        Me.TileControlItem.CustomizationFormText = "LayoutControlItem1"
        Me.TileControlItem.Location = New System.Drawing.Point(0, 24)
        Me.TileControlItem.Name = "LayoutControlItem1"
        Me.TileControlItem.Size = New System.Drawing.Size(598, 207)
        Me.TileControlItem.Text = "LayoutControlItem1"
        Me.TileControlItem.TextSize = New System.Drawing.Size(0, 0)
        Me.TileControlItem.TextToControlDistance = 0
        Me.TileControlItem.TextVisible = False
        '
        'DateRangeForm
        '
        Me.Appearance.Options.UseFont = True
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 17.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(618, 251)
        Me.Controls.Add(Me.LayoutControl)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.SizableToolWindow
        Me.Name = "venditeMenu"
        Me.Text = "Vendite"
        CType(Me.LayoutControl, System.ComponentModel.ISupportInitialize).EndInit()
        Me.LayoutControl.ResumeLayout(False)
        CType(Me.EndDateEdit.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EndDateEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.StartDateEdit.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.StartDateEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RootGroup, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.StartDateItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EndDateItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TileControlItem, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents LayoutControl As DevExpress.XtraLayout.LayoutControl
    Friend WithEvents RootGroup As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents TileControl As DevExpress.XtraEditors.TileControl
    Friend WithEvents TileGroup As DevExpress.XtraEditors.TileGroup
    Friend WithEvents ReportTile As DevExpress.XtraEditors.TileItem
    Friend WithEvents EndDateEdit As DevExpress.XtraEditors.DateEdit
    Friend WithEvents StartDateEdit As DevExpress.XtraEditors.DateEdit
    Friend WithEvents StartDateItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents EndDateItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents TileControlItem As DevExpress.XtraLayout.LayoutControlItem
End Class
