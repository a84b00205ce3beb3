<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class PrintSettingsDialog
    Inherits MainForm

    ''' <summary>
    ''' Required designer variable.
    ''' </summary>
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Clean up any resources being used.
    ''' </summary>
    ''' <param name="disposing">true if managed resources should be disposed; otherwise, false.</param>
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(disposing As Boolean)
        If disposing AndAlso (Not components Is Nothing) Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

#Region "Windows Form Designer generated code"

    ''' <summary>
    ''' Required method for Designer support - do not modify
    ''' the contents of this method with the code editor.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim serializableAppearanceObject1 As New DevExpress.Utils.SerializableAppearanceObject()
        Me.LayoutControl = New DevExpress.XtraLayout.LayoutControl()
        Me.RootGroup = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.PrinterNameEdit = New DevExpress.XtraEditors.ButtonEdit()
        Me.PrinterNameItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.CheckEdit = New DevExpress.XtraEditors.CheckEdit()
        Me.CheckItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.SpaceItem = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.OkButton = New DevExpress.XtraEditors.SimpleButton()
        Me.CancelButton = New DevExpress.XtraEditors.SimpleButton()
        Me.OkItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.CancelItem = New DevExpress.XtraLayout.LayoutControlItem()
        DirectCast(Me.LayoutControl, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.LayoutControl.SuspendLayout()
        DirectCast(Me.RootGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        DirectCast(Me.PrinterNameEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        DirectCast(Me.PrinterNameItem, System.ComponentModel.ISupportInitialize).BeginInit()
        DirectCast(Me.CheckEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        DirectCast(Me.CheckItem, System.ComponentModel.ISupportInitialize).BeginInit()
        DirectCast(Me.SpaceItem, System.ComponentModel.ISupportInitialize).BeginInit()
        DirectCast(Me.OkItem, System.ComponentModel.ISupportInitialize).BeginInit()
        DirectCast(Me.CancelItem, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        ' 
        ' LayoutControl
        ' 
        Me.LayoutControl.Controls.Add(Me.OkButton)
        Me.LayoutControl.Controls.Add(Me.CancelButton)
        Me.LayoutControl.Controls.Add(Me.CheckEdit)
        Me.LayoutControl.Controls.Add(Me.PrinterNameEdit)
        Me.LayoutControl.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LayoutControl.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControl.Name = "LayoutControl1"
        Me.LayoutControl.Root = Me.RootGroup
        Me.LayoutControl.Size = New System.Drawing.Size(442, 251)
        Me.LayoutControl.TabIndex = 0
        Me.LayoutControl.Text = "LayoutControl1"
        ' 
        ' RootGroup
        ' 
        Me.RootGroup.CustomizationFormText = "LayoutControlGroup1"
        Me.RootGroup.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.True
        Me.RootGroup.GroupBordersVisible = False
        Me.RootGroup.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.PrinterNameItem, Me.CheckItem, Me.SpaceItem, Me.CancelItem, Me.OkItem})
        Me.RootGroup.Location = New System.Drawing.Point(0, 0)
        Me.RootGroup.Name = "LayoutControlGroup1"
        Me.RootGroup.Size = New System.Drawing.Size(442, 251)
        Me.RootGroup.Text = "LayoutControlGroup1"
        Me.RootGroup.TextVisible = False
        ' 
        ' PrinterNameEdit
        ' 
        Me.PrinterNameEdit.Location = New System.Drawing.Point(12, 28)
        Me.PrinterNameEdit.Name = "buttonEdit1"
        Me.PrinterNameEdit.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, String.Empty, -1, True, True, False, DevExpress.XtraEditors.ImageLocation.MiddleCenter, ImageResources.aaei, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), serializableAppearanceObject1, String.Empty, Nothing, Nothing, True)})
        Me.PrinterNameEdit.Size = New System.Drawing.Size(418, 22)
        Me.PrinterNameEdit.StyleController = Me.LayoutControl
        Me.PrinterNameEdit.TabIndex = 5
        ' 
        ' PrinterNameItem
        ' 
        Me.PrinterNameItem.Control = Me.PrinterNameEdit
        Me.PrinterNameItem.CustomizationFormText = "Stampante :"
        Me.PrinterNameItem.Location = New System.Drawing.Point(0, 0)
        Me.PrinterNameItem.Name = "LayoutControlItem3"
        Me.PrinterNameItem.Size = New System.Drawing.Size(422, 42)
        Me.PrinterNameItem.Text = "Stampante :"
        Me.PrinterNameItem.TextLocation = DevExpress.Utils.Locations.Top
        Me.PrinterNameItem.TextSize = New System.Drawing.Size(52, 13)
        ' 
        ' CheckEdit
        ' 
        Me.CheckEdit.Location = New System.Drawing.Point(12, 54)
        Me.CheckEdit.Name = "checkEdit1"
        Me.CheckEdit.Properties.Caption = "Stampa conferma cassa"
        Me.CheckEdit.Size = New System.Drawing.Size(418, 19)
        Me.CheckEdit.StyleController = Me.LayoutControl
        Me.CheckEdit.TabIndex = 14
        ' 
        ' CheckItem
        ' 
        Me.CheckItem.Control = Me.CheckEdit
        Me.CheckItem.CustomizationFormText = "LayoutControlItem4"
        Me.CheckItem.Location = New System.Drawing.Point(0, 42)
        Me.CheckItem.Name = "LayoutControlItem4"
        Me.CheckItem.Size = New System.Drawing.Size(422, 23)
        Me.CheckItem.Text = "LayoutControlItem4"
        Me.CheckItem.TextSize = New System.Drawing.Size(0, 0)
        Me.CheckItem.TextToControlDistance = 0
        Me.CheckItem.TextVisible = False
        ' 
        ' SpaceItem
        ' 
        Me.SpaceItem.AllowHotTrack = False
        Me.SpaceItem.CustomizationFormText = "EmptySpaceItem1"
        Me.SpaceItem.Location = New System.Drawing.Point(0, 65)
        Me.SpaceItem.Name = "EmptySpaceItem1"
        Me.SpaceItem.Size = New System.Drawing.Size(422, 124)
        Me.SpaceItem.Text = "EmptySpaceItem1"
        Me.SpaceItem.TextSize = New System.Drawing.Size(0, 0)
        ' 
        ' OkButton
        ' 
        Me.OkButton.Image = ImageResources.OkIcon
        Me.OkButton.Location = New System.Drawing.Point(223, 201)
        Me.OkButton.Name = "Simplebutton3"
        Me.OkButton.Size = New System.Drawing.Size(207, 38)
        Me.OkButton.StyleController = Me.LayoutControl
        Me.OkButton.TabIndex = 11
        Me.OkButton.Text = "Conferma"
        ' 
        ' CancelButton
        ' 
        Me.CancelButton.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.CancelButton.Image = ImageResources.CancelIcon
        Me.CancelButton.Location = New System.Drawing.Point(12, 201)
        Me.CancelButton.Name = "SimpleButton1"
        Me.CancelButton.Size = New System.Drawing.Size(207, 38)
        Me.CancelButton.StyleController = Me.LayoutControl
        Me.CancelButton.TabIndex = 10
        Me.CancelButton.Text = "Annulla"
        ' 
        ' OkItem
        ' 
        Me.OkItem.Control = Me.OkButton
        Me.OkItem.CustomizationFormText = "LayoutControlItem2"
        Me.OkItem.Location = New System.Drawing.Point(211, 189)
        Me.OkItem.Name = "LayoutControlItem2"
        Me.OkItem.Size = New System.Drawing.Size(211, 42)
        Me.OkItem.Text = "LayoutControlItem2"
        Me.OkItem.TextSize = New System.Drawing.Size(0, 0)
        Me.OkItem.TextToControlDistance = 0
        Me.OkItem.TextVisible = False
        ' 
        ' CancelItem
        ' 
        Me.CancelItem.Control = Me.CancelButton
        Me.CancelItem.CustomizationFormText = "LayoutControlItem1"
        Me.CancelItem.Location = New System.Drawing.Point(0, 189)
        Me.CancelItem.Name = "LayoutControlItem1"
        Me.CancelItem.Size = New System.Drawing.Size(211, 42)
        Me.CancelItem.Text = "LayoutControlItem1"
        Me.CancelItem.TextSize = New System.Drawing.Size(0, 0)
        Me.CancelItem.TextToControlDistance = 0
        Me.CancelItem.TextVisible = False
        ' 
        ' PrintSettingsDialog
        ' 
        Me.Appearance.Options.UseFont = True
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0F, 17.0F)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(442, 251)
        Me.Controls.Add(Me.LayoutControl)
        Me.Name = "JR"
        Me.Text = "Impostazione stampe registratore"
        DirectCast(Me.LayoutControl, System.ComponentModel.ISupportInitialize).EndInit()
        Me.LayoutControl.ResumeLayout(False)
        DirectCast(Me.RootGroup, System.ComponentModel.ISupportInitialize).EndInit()
        DirectCast(Me.PrinterNameEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        DirectCast(Me.PrinterNameItem, System.ComponentModel.ISupportInitialize).EndInit()
        DirectCast(Me.CheckEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        DirectCast(Me.CheckItem, System.ComponentModel.ISupportInitialize).EndInit()
        DirectCast(Me.SpaceItem, System.ComponentModel.ISupportInitialize).EndInit()
        DirectCast(Me.OkItem, System.ComponentModel.ISupportInitialize).EndInit()
        DirectCast(Me.CancelItem, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

#End Region

    Friend WithEvents LayoutControl As DevExpress.XtraLayout.LayoutControl
    Friend WithEvents RootGroup As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents PrinterNameEdit As DevExpress.XtraEditors.ButtonEdit
    Friend WithEvents PrinterNameItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents CheckEdit As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents CheckItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents SpaceItem As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents OkButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents CancelButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents CancelItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents OkItem As DevExpress.XtraLayout.LayoutControlItem
End Class
