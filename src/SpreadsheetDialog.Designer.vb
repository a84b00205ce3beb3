<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class SpreadsheetDialog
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

    'Top Level Control 
    Friend WithEvents MainLayout As DevExpress.XtraLayout.LayoutControl
    Friend WithEvents RootGroup As DevExpress.XtraLayout.LayoutControlGroup
    'Top Control 
    Friend WithEvents OkButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents SaveButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents ExitButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents Spreadsheet As DevExpress.XtraSpreadsheet.SpreadsheetControl

    Friend WithEvents SpreadsheetItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents CancelItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents SaveItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents OkItem As DevExpress.XtraLayout.LayoutControlItem

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.MainLayout = New DevExpress.XtraLayout.LayoutControl()
        Me.OkButton = New DevExpress.XtraEditors.SimpleButton()
        Me.SaveButton = New DevExpress.XtraEditors.SimpleButton()
        Me.ExitButton = New DevExpress.XtraEditors.SimpleButton()
        Me.Spreadsheet = New DevExpress.XtraSpreadsheet.SpreadsheetControl()
        Me.RootGroup = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.SpreadsheetItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.CancelItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.SaveItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.OkItem = New DevExpress.XtraLayout.LayoutControlItem()
        CType(Me.MainLayout, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.MainLayout.SuspendLayout()
        CType(Me.RootGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SpreadsheetItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CancelItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SaveItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.OkItem, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'MainLayout
        '
        Me.MainLayout.Controls.Add(Me.OkButton)
        Me.MainLayout.Controls.Add(Me.SaveButton)
        Me.MainLayout.Controls.Add(Me.ExitButton)
        Me.MainLayout.Controls.Add(Me.Spreadsheet)
        Me.MainLayout.Dock = System.Windows.Forms.DockStyle.Fill
        Me.MainLayout.Location = New System.Drawing.Point(0, 0)
        Me.MainLayout.Name = "rkc"
        Me.MainLayout.Root = Me.RootGroup
        Me.MainLayout.Size = New System.Drawing.Size(941, 479)
        Me.MainLayout.TabIndex = 0
        Me.MainLayout.Text = "rkc"
        '
        'OkButton
        '
        Me.OkButton.Image = CType(ImageResources.OkIcon, System.Drawing.Image)
        Me.OkButton.Location = New System.Drawing.Point(604, 429)
        Me.OkButton.Name = "bPrintPreview"
        Me.OkButton.Size = New System.Drawing.Size(325, 38)
        Me.OkButton.StyleController = Me.MainLayout
        Me.OkButton.TabIndex = 7
        Me.OkButton.Text = "&Invia stampante"
        '
        'SaveButton
        '
        Me.SaveButton.Image = CType(ImageResources.SaveIcon, System.Drawing.Image)
        Me.SaveButton.Location = New System.Drawing.Point(301, 429)
        Me.SaveButton.Name = "bSave"
        Me.SaveButton.Size = New System.Drawing.Size(299, 38)
        Me.SaveButton.StyleController = Me.MainLayout
        Me.SaveButton.TabIndex = 6
        Me.SaveButton.Text = "&Salva modello"
        '
        'ExitButton
        '
        Me.ExitButton.Image = CType(ImageResources.CancelIcon, System.Drawing.Image)
        Me.ExitButton.Location = New System.Drawing.Point(12, 429)
        Me.ExitButton.Name = "bExit"
        Me.ExitButton.Size = New System.Drawing.Size(285, 38)
        Me.ExitButton.StyleController = Me.MainLayout
        Me.ExitButton.TabIndex = 5
        Me.ExitButton.Text = "&Esci"
        '
        'Spreadsheet
        '
        Me.Spreadsheet.Location = New System.Drawing.Point(12, 12)
        Me.Spreadsheet.Name = "olm"
        Me.Spreadsheet.Size = New System.Drawing.Size(917, 413)
        Me.Spreadsheet.TabIndex = 4
        Me.Spreadsheet.Text = "olm"
        '
        'RootGroup
        '
        Me.RootGroup.CustomizationFormText = "lol"
        Me.RootGroup.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.RootGroup.GroupBordersVisible = False
        Me.RootGroup.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.SpreadsheetItem, Me.CancelItem, Me.SaveItem, Me.OkItem})
        Me.RootGroup.Location = New System.Drawing.Point(0, 0)
        Me.RootGroup.Name = "lol"
        Me.RootGroup.Size = New System.Drawing.Size(941, 479)
        Me.RootGroup.Text = "lol"
        Me.RootGroup.TextVisible = False
        '
        'SpreadsheetItem
        '
        Me.SpreadsheetItem.Control = Me.Spreadsheet
        Me.SpreadsheetItem.CustomizationFormText = "okn"
        Me.SpreadsheetItem.Location = New System.Drawing.Point(0, 0)
        Me.SpreadsheetItem.Name = "okn"
        Me.SpreadsheetItem.Size = New System.Drawing.Size(921, 417)
        Me.SpreadsheetItem.Text = "okn"
        Me.SpreadsheetItem.TextSize = New System.Drawing.Size(0, 0)
        Me.SpreadsheetItem.TextToControlDistance = 0
        Me.SpreadsheetItem.TextVisible = False
        '
        'CancelItem
        '
        Me.CancelItem.Control = Me.ExitButton
        Me.CancelItem.CustomizationFormText = "LayoutControlItem3"
        Me.CancelItem.Location = New System.Drawing.Point(0, 417)
        Me.CancelItem.Name = "LayoutControlItem3"
        Me.CancelItem.Size = New System.Drawing.Size(289, 42)
        Me.CancelItem.Text = "LayoutControlItem3"
        Me.CancelItem.TextSize = New System.Drawing.Size(0, 0)
        Me.CancelItem.TextToControlDistance = 0
        Me.CancelItem.TextVisible = False
        '
        'SaveItem
        '
        Me.SaveItem.Control = Me.SaveButton
        Me.SaveItem.CustomizationFormText = "LayoutControlItem4"
        Me.SaveItem.Location = New System.Drawing.Point(289, 417)
        Me.SaveItem.Name = "LayoutControlItem4"
        Me.SaveItem.Size = New System.Drawing.Size(303, 42)
        Me.SaveItem.Text = "LayoutControlItem4"
        Me.SaveItem.TextSize = New System.Drawing.Size(0, 0)
        Me.SaveItem.TextToControlDistance = 0
        Me.SaveItem.TextVisible = False
        '
        'OkItem
        '
        Me.OkItem.Control = Me.OkButton
        Me.OkItem.CustomizationFormText = "LayoutControlItem5"
        Me.OkItem.Location = New System.Drawing.Point(592, 417)
        Me.OkItem.Name = "LayoutControlItem5"
        Me.OkItem.Size = New System.Drawing.Size(329, 42)
        Me.OkItem.Text = "LayoutControlItem5"
        Me.OkItem.TextSize = New System.Drawing.Size(0, 0)
        Me.OkItem.TextToControlDistance = 0
        Me.OkItem.TextVisible = False
        '
        'SpreadsheetDialog
        '
        Me.Appearance.Options.UseFont = True
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 17.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(941, 479)
        Me.Controls.Add(Me.MainLayout)
        Me.Name = "kj"
        Me.Text = "Salva come Modello..."
        CType(Me.MainLayout, System.ComponentModel.ISupportInitialize).EndInit()
        Me.MainLayout.ResumeLayout(False)
        CType(Me.RootGroup, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SpreadsheetItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CancelItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SaveItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.OkItem, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
