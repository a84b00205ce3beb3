<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmDashChiusure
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
        Me.components = New System.ComponentModel.Container()
        Me.DashboardViewer = New DevExpress.DashboardWin.DashboardViewer(Me.components)
        Me.Session1 = New DevExpress.Xpo.Session(Me.components)
        Me.Closings = New DevExpress.Xpo.XPCollection(Me.components)
        Me.LayoutControl = New DevExpress.XtraLayout.LayoutControl()
        Me.RefreshButton = New DevExpress.XtraEditors.SimpleButton()
        Me.CalendarButton = New DevExpress.XtraEditors.SimpleButton()
        Me.ToDateEdit = New DevExpress.XtraEditors.DateEdit()
        Me.FromDateEdit = New DevExpress.XtraEditors.DateEdit()
        Me.RootGroup = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.DashboardItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.FromDateItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.ToDateItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.SpaceItem = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.CalendarItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.RefreshItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.DocumentsCollection = New DevExpress.Xpo.XPCollection(Me.components)
        Me.FlyoutPanel = New DevExpress.Utils.FlyoutPanel()
        Me.FlyoutPanelControl = New DevExpress.Utils.FlyoutPanelControl()
        Me.Calendar = New DateRangePanel()
        CType(Me.DashboardViewer, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Session1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Closings, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControl, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.LayoutControl.SuspendLayout()
        CType(Me.ToDateEdit.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ToDateEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.FromDateEdit.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.FromDateEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RootGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DashboardItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.FromDateItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ToDateItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SpaceItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CalendarItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RefreshItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DocumentsCollection, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.FlyoutPanel, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.FlyoutPanel.SuspendLayout()
        CType(Me.FlyoutPanelControl, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.FlyoutPanelControl.SuspendLayout()
        Me.SuspendLayout()
        '
        'DashboardViewer
        '
        Me.DashboardViewer.AllowPrintDashboardItems = True
        Me.DashboardViewer.Location = New System.Drawing.Point(12, 54)
        Me.DashboardViewer.Name = "DashboardViewer1"
        Me.DashboardViewer.PrintingOptions.DocumentContentOptions.FilterState = DevExpress.DashboardWin.DashboardPrintingFilterState.None
        Me.DashboardViewer.PrintingOptions.FontInfo.GdiCharSet = CType(0, Byte)
        Me.DashboardViewer.PrintingOptions.FontInfo.Name = Nothing
        Me.DashboardViewer.Size = New System.Drawing.Size(1083, 477)
        Me.DashboardViewer.TabIndex = 0
        '
        'Session1
        '
        Me.Session1.IsObjectModifiedOnNonPersistentPropertyChange = Nothing
        Me.Session1.TrackPropertiesModifications = False
        '
        'Closings
        '
        Me.Closings.ObjectType = GetType(CALTEVEX.COM.dati.chiusura)
        Me.Closings.Session = Me.Session1
        '
        'LayoutControl
        '
        Me.LayoutControl.Controls.Add(Me.RefreshButton)
        Me.LayoutControl.Controls.Add(Me.CalendarButton)
        Me.LayoutControl.Controls.Add(Me.ToDateEdit)
        Me.LayoutControl.Controls.Add(Me.FromDateEdit)
        Me.LayoutControl.Controls.Add(Me.DashboardViewer)
        Me.LayoutControl.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LayoutControl.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControl.Name = "LayoutControl1"
        Me.LayoutControl.Root = Me.RootGroup
        Me.LayoutControl.Size = New System.Drawing.Size(1107, 543)
        Me.LayoutControl.TabIndex = 1
        Me.LayoutControl.Text = "LayoutControl1"
        '
        'RefreshButton
        '
        Me.RefreshButton.Image = ImageResources.refresh
        Me.RefreshButton.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.RefreshButton.Location = New System.Drawing.Point(999, 12)
        Me.RefreshButton.Name = "SimpleButton1"
        Me.RefreshButton.Size = New System.Drawing.Size(96, 38)
        Me.RefreshButton.StyleController = Me.LayoutControl
        Me.RefreshButton.TabIndex = 7
        Me.RefreshButton.Text = "AGGIORNA VISTA"
        Me.RefreshButton.ToolTip = "AGGIORNA VISTA"
        '
        'CalendarButton
        '
        Me.CalendarButton.Image = ImageResources.calendar
        Me.CalendarButton.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.CalendarButton.Location = New System.Drawing.Point(731, 12)
        Me.CalendarButton.Name = "SimpleButton2"
        Me.CalendarButton.Size = New System.Drawing.Size(68, 22)
        Me.CalendarButton.StyleController = Me.LayoutControl
        Me.CalendarButton.TabIndex = 6
        Me.CalendarButton.Text = "..."
        '
        'ToDateEdit
        '
        Me.ToDateEdit.EditValue = Nothing
        Me.ToDateEdit.Location = New System.Drawing.Point(409, 12)
        Me.ToDateEdit.Name = "DateEdit1"
        Me.ToDateEdit.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.ToDateEdit.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.ToDateEdit.Size = New System.Drawing.Size(318, 20)
        Me.ToDateEdit.StyleController = Me.LayoutControl
        Me.ToDateEdit.TabIndex = 5
        '
        'FromDateEdit
        '
        Me.FromDateEdit.EditValue = Nothing
        Me.FromDateEdit.Location = New System.Drawing.Point(54, 12)
        Me.FromDateEdit.Name = "DateEdit2"
        Me.FromDateEdit.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.FromDateEdit.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.FromDateEdit.Size = New System.Drawing.Size(309, 20)
        Me.FromDateEdit.StyleController = Me.LayoutControl
        Me.FromDateEdit.TabIndex = 4
        '
        'RootGroup
        '
        Me.RootGroup.CustomizationFormText = "LayoutControlGroup1"
        Me.RootGroup.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.RootGroup.GroupBordersVisible = False
        Me.RootGroup.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.DashboardItem, Me.FromDateItem, Me.ToDateItem, Me.SpaceItem, Me.CalendarItem, Me.RefreshItem})
        Me.RootGroup.Location = New System.Drawing.Point(0, 0)
        Me.RootGroup.Name = "LayoutControlGroup1"
        Me.RootGroup.Size = New System.Drawing.Size(1107, 543)
        Me.RootGroup.Text = "LayoutControlGroup1"
        Me.RootGroup.TextVisible = False
        '
        'DashboardItem
        '
        Me.DashboardItem.Control = Me.DashboardViewer
        Me.DashboardItem.CustomizationFormText = "DashboardViewer1"
        Me.DashboardItem.Location = New System.Drawing.Point(0, 42)
        Me.DashboardItem.Name = "DashboardViewer1"
        Me.DashboardItem.Size = New System.Drawing.Size(1087, 481)
        Me.DashboardItem.Text = "DashboardViewer1"
        Me.DashboardItem.TextSize = New System.Drawing.Size(0, 0)
        Me.DashboardItem.TextToControlDistance = 0
        Me.DashboardItem.TextVisible = False
        '
        'FromDateItem
        '
        Me.FromDateItem.Control = Me.FromDateEdit
        Me.FromDateItem.CustomizationFormText = "da"
        Me.FromDateItem.Location = New System.Drawing.Point(0, 0)
        Me.FromDateItem.Name = "LayoutControlItem2"
        Me.FromDateItem.Size = New System.Drawing.Size(355, 42)
        Me.FromDateItem.Text = "da"
        Me.FromDateItem.TextSize = New System.Drawing.Size(39, 13)
        '
        'ToDateItem
        '
        Me.ToDateItem.Control = Me.ToDateEdit
        Me.ToDateItem.CustomizationFormText = "fino a "
        Me.ToDateItem.Location = New System.Drawing.Point(355, 0)
        Me.ToDateItem.Name = "LayoutControlItem3"
        Me.ToDateItem.Size = New System.Drawing.Size(364, 42)
        Me.ToDateItem.Text = "fino a "
        Me.ToDateItem.TextSize = New System.Drawing.Size(39, 13)
        '
        'SpaceItem
        '
        Me.SpaceItem.AllowHotTrack = False
        Me.SpaceItem.CustomizationFormText = "EmptySpaceItem1"
        Me.SpaceItem.Location = New System.Drawing.Point(791, 0)
        Me.SpaceItem.Name = "EmptySpaceItem1"
        Me.SpaceItem.Size = New System.Drawing.Size(196, 42)
        Me.SpaceItem.Text = "EmptySpaceItem1"
        Me.SpaceItem.TextSize = New System.Drawing.Size(0, 0)
        '
        'CalendarItem
        '
        Me.CalendarItem.Control = Me.CalendarButton
        Me.CalendarItem.CustomizationFormText = "LayoutControlItem4"
        Me.CalendarItem.Location = New System.Drawing.Point(719, 0)
        Me.CalendarItem.Name = "LayoutControlItem4"
        Me.CalendarItem.Size = New System.Drawing.Size(72, 42)
        Me.CalendarItem.Text = "LayoutControlItem4"
        Me.CalendarItem.TextSize = New System.Drawing.Size(0, 0)
        Me.CalendarItem.TextToControlDistance = 0
        Me.CalendarItem.TextVisible = False
        '
        'RefreshItem
        '
        Me.RefreshItem.Control = Me.RefreshButton
        Me.RefreshItem.CustomizationFormText = "LayoutControlItem5"
        Me.RefreshItem.Location = New System.Drawing.Point(987, 0)
        Me.RefreshItem.Name = "LayoutControlItem5"
        Me.RefreshItem.Size = New System.Drawing.Size(100, 42)
        Me.RefreshItem.Text = "LayoutControlItem5"
        Me.RefreshItem.TextSize = New System.Drawing.Size(0, 0)
        Me.RefreshItem.TextToControlDistance = 0
        Me.RefreshItem.TextVisible = False
        '
        'DocumentsCollection
        '
        Me.DocumentsCollection.ObjectType = GetType(CALTEVEX.COM.dati.docTes)
        Me.DocumentsCollection.Session = Me.Session1
        '
        'FlyoutPanel
        '
        Me.FlyoutPanel.Controls.Add(Me.FlyoutPanelControl)
        Me.FlyoutPanel.Location = New System.Drawing.Point(0, 0)
        Me.FlyoutPanel.Name = "FlyoutPanel1"
        Me.FlyoutPanel.OwnerControl = Me.CalendarButton
        Me.FlyoutPanel.Size = New System.Drawing.Size(267, 303)
        Me.FlyoutPanel.TabIndex = 2
        '
        'FlyoutPanelControl
        '
        Me.FlyoutPanelControl.Controls.Add(Me.Calendar)
        Me.FlyoutPanelControl.Dock = System.Windows.Forms.DockStyle.Fill
        Me.FlyoutPanelControl.FlyoutPanel = Me.FlyoutPanel
        Me.FlyoutPanelControl.Location = New System.Drawing.Point(0, 0)
        Me.FlyoutPanelControl.Name = "FlyoutPanelControl1"
        Me.FlyoutPanelControl.Size = New System.Drawing.Size(267, 303)
        Me.FlyoutPanelControl.TabIndex = 0
        '
        'Calendar
        '
        Me.Calendar.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Calendar.Location = New System.Drawing.Point(2, 2)
        Me.Calendar.Name = "dvParChilr"
        Me.Calendar.Size = New System.Drawing.Size(263, 299)
        Me.Calendar.TabIndex = 0
        '
        'Appearance
        '
        Appearance.Options.UseFont = True
        '
        'frmDashChiusure
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 17.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1107, 543)
        Me.Controls.Add(Me.LayoutControl)
        Me.Controls.Add(Me.FlyoutPanel)
        Me.Name = "frmDashChiusure"
        Me.Text = "Visualizza Chiusure"
        CType(Me.DashboardViewer, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Session1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Closings, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControl, System.ComponentModel.ISupportInitialize).EndInit()
        Me.LayoutControl.ResumeLayout(False)
        CType(Me.ToDateEdit.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ToDateEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.FromDateEdit.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.FromDateEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RootGroup, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DashboardItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.FromDateItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ToDateItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SpaceItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CalendarItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RefreshItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DocumentsCollection, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.FlyoutPanel, System.ComponentModel.ISupportInitialize).EndInit()
        Me.FlyoutPanel.ResumeLayout(False)
        CType(Me.FlyoutPanelControl, System.ComponentModel.ISupportInitialize).EndInit()
        Me.FlyoutPanelControl.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents DashboardViewer As DevExpress.DashboardWin.DashboardViewer
    Friend WithEvents Session1 As DevExpress.Xpo.Session
    Friend WithEvents Closings As DevExpress.Xpo.XPCollection
    Friend WithEvents LayoutControl As DevExpress.XtraLayout.LayoutControl
    Friend WithEvents RefreshButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents CalendarButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents ToDateEdit As DevExpress.XtraEditors.DateEdit
    Friend WithEvents FromDateEdit As DevExpress.XtraEditors.DateEdit
    Friend WithEvents RootGroup As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents DashboardItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents FromDateItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents ToDateItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents SpaceItem As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents CalendarItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents RefreshItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents DocumentsCollection As DevExpress.Xpo.XPCollection
    Friend WithEvents FlyoutPanel As DevExpress.Utils.FlyoutPanel
    Friend WithEvents FlyoutPanelControl As DevExpress.Utils.FlyoutPanelControl
    Friend WithEvents Calendar As DateRangePanel
End Class
