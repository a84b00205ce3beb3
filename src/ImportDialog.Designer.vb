<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ImportDialog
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
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso (components IsNot Nothing) Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    ''' <summary> 
    ''' Required method for Designer support - do not modify 
    ''' the contents of this method with the code editor. 
    ''' </summary> 
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim serializableAppearanceObject2 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim conditionValidationRule2 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Me.LayoutControl1 = New DevExpress.XtraLayout.LayoutControl()
        Me.TxtFileCedole = New DevExpress.XtraEditors.ButtonEdit()
        Me.RdgTipoSorgente = New DevExpress.XtraEditors.RadioGroup()
        Me.LayoutControlGroup1 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlItem1 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.EmptySpaceItem1 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.LayoutControlItem2 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.DialogoApriFile = New System.Windows.Forms.OpenFileDialog()
        Me.CmdImporta = New DevExpress.XtraEditors.SimpleButton()
        Me.LayoutControlItem6 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.CmdAnnulla = New DevExpress.XtraEditors.SimpleButton()
        Me.LayoutControlItem7 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.DxErrorProvider1 = New DevExpress.XtraEditors.DXErrorProvider.DXValidationProvider(Me.components)
        CType(Me.LayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.LayoutControl1.SuspendLayout()
        CType(Me.TxtFileCedole.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RdgTipoSorgente.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DxErrorProvider1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'LayoutControl1
        '
        Me.LayoutControl1.Controls.Add(Me.CmdAnnulla)
        Me.LayoutControl1.Controls.Add(Me.CmdImporta)
        Me.LayoutControl1.Controls.Add(Me.TxtFileCedole)
        Me.LayoutControl1.Controls.Add(Me.RdgTipoSorgente)
        Me.LayoutControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LayoutControl1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControl1.Name = "LayoutControl1"
        Me.LayoutControl1.Root = Me.LayoutControlGroup1
        Me.LayoutControl1.Size = New System.Drawing.Size(759, 341)
        Me.LayoutControl1.TabIndex = 0
        Me.LayoutControl1.Text = "LayoutControl1"
        '
        'TxtFileCedole
        '
        Me.TxtFileCedole.Location = New System.Drawing.Point(12, 81)
        Me.TxtFileCedole.Name = "TxtFileCedole"
        Me.TxtFileCedole.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "", -1, True, True, False, DevExpress.XtraEditors.ImageLocation.MiddleCenter, ImageResources.BrowseIcon, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), serializableAppearanceObject2, "", Nothing, Nothing, True)})
        Me.TxtFileCedole.Properties.ReadOnly = True
        Me.TxtFileCedole.Size = New System.Drawing.Size(735, 20)
        Me.TxtFileCedole.StyleController = Me.LayoutControl1
        Me.TxtFileCedole.TabIndex = 5
        conditionValidationRule2.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        conditionValidationRule2.ErrorText = "Il campo non può essere vuoto"
        Me.DxErrorProvider1.SetValidationRule(Me.TxtFileCedole, conditionValidationRule2)
        '
        'RdgTipoSorgente
        '
        Me.RdgTipoSorgente.EditValue = "Cedole Condomino 1"
        Me.RdgTipoSorgente.Location = New System.Drawing.Point(12, 28)
        Me.RdgTipoSorgente.Name = "RdgTipoSorgente"
        Me.RdgTipoSorgente.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.RdgTipoSorgente.Properties.Appearance.Options.UseBackColor = True
        Me.RdgTipoSorgente.Properties.Columns = 2
        Me.RdgTipoSorgente.Properties.Items.AddRange(New DevExpress.XtraEditors.Controls.RadioGroupItem() {New DevExpress.XtraEditors.Controls.RadioGroupItem("Cedole Condomino 1", "Cedole (res.)"), New DevExpress.XtraEditors.Controls.RadioGroupItem("Cedole Condomino 2", "Cedole (Parte V°)")})
        Me.RdgTipoSorgente.Size = New System.Drawing.Size(735, 33)
        Me.RdgTipoSorgente.StyleController = Me.LayoutControl1
        Me.RdgTipoSorgente.TabIndex = 4
        '
        'LayoutControlGroup1
        '
        Me.LayoutControlGroup1.CustomizationFormText = "LayoutControlGroup1"
        Me.LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup1.GroupBordersVisible = False
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem1, Me.EmptySpaceItem1, Me.LayoutControlItem2, Me.LayoutControlItem6, Me.LayoutControlItem7})
        Me.LayoutControlGroup1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup1.Name = "LayoutControlGroup1"
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(759, 341)
        Me.LayoutControlGroup1.Text = "LayoutControlGroup1"
        Me.LayoutControlGroup1.TextVisible = False
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.Control = Me.RdgTipoSorgente
        Me.LayoutControlItem1.CustomizationFormText = "Tipo sorgente"
        Me.LayoutControlItem1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem1.Name = "layoutControlItem3"
        Me.LayoutControlItem1.Size = New System.Drawing.Size(739, 53)
        Me.LayoutControlItem1.Text = "Tipo sorgente"
        Me.LayoutControlItem1.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(82, 13)
        '
        'EmptySpaceItem1
        '
        Me.EmptySpaceItem1.AllowHotTrack = False
        Me.EmptySpaceItem1.CustomizationFormText = "layoutControlItem2"
        Me.EmptySpaceItem1.Location = New System.Drawing.Point(0, 93)
        Me.EmptySpaceItem1.Name = "layoutControlItem2"
        Me.EmptySpaceItem1.Size = New System.Drawing.Size(739, 186)
        Me.EmptySpaceItem1.Text = "layoutControlItem2"
        Me.EmptySpaceItem1.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItem2
        '
        Me.LayoutControlItem2.Control = Me.TxtFileCedole
        Me.LayoutControlItem2.CustomizationFormText = "File cedole"
        Me.LayoutControlItem2.Location = New System.Drawing.Point(0, 53)
        Me.LayoutControlItem2.Name = "layoutControlItem4"
        Me.LayoutControlItem2.Size = New System.Drawing.Size(739, 40)
        Me.LayoutControlItem2.Text = "File cedole"
        Me.LayoutControlItem2.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem2.TextSize = New System.Drawing.Size(82, 13)
        '
        'DialogoApriFile
        '
        Me.DialogoApriFile.FileName = "OpenFileDialog1"
        Me.DialogoApriFile.Filter = "File csv|*.csv"
        '
        'CmdImporta
        '
        Me.CmdImporta.Image = ImageResources.OkIcon
        Me.CmdImporta.Location = New System.Drawing.Point(381, 291)
        Me.CmdImporta.Name = "CmdImporta"
        Me.CmdImporta.Size = New System.Drawing.Size(366, 38)
        Me.CmdImporta.StyleController = Me.LayoutControl1
        Me.CmdImporta.TabIndex = 6
        Me.CmdImporta.Text = "Importa"
        '
        'LayoutControlItem6
        '
        Me.LayoutControlItem6.Control = Me.CmdImporta
        Me.LayoutControlItem6.CustomizationFormText = "LayoutControlItem6"
        Me.LayoutControlItem6.Location = New System.Drawing.Point(369, 279)
        Me.LayoutControlItem6.Name = "LayoutControlItem6"
        Me.LayoutControlItem6.Size = New System.Drawing.Size(370, 42)
        Me.LayoutControlItem6.Text = "LayoutControlItem6"
        Me.LayoutControlItem6.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem6.TextToControlDistance = 0
        Me.LayoutControlItem6.TextVisible = False
        '
        'CmdAnnulla
        '
        Me.CmdAnnulla.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.CmdAnnulla.Image = ImageResources.CancelIcon
        Me.CmdAnnulla.Location = New System.Drawing.Point(12, 291)
        Me.CmdAnnulla.Name = "CmdAnnulla"
        Me.CmdAnnulla.Size = New System.Drawing.Size(365, 38)
        Me.CmdAnnulla.StyleController = Me.LayoutControl1
        Me.CmdAnnulla.TabIndex = 7
        Me.CmdAnnulla.Text = "Annulla"
        '
        'LayoutControlItem7
        '
        Me.LayoutControlItem7.Control = Me.CmdAnnulla
        Me.LayoutControlItem7.CustomizationFormText = "LayoutControlItem7"
        Me.LayoutControlItem7.Location = New System.Drawing.Point(0, 279)
        Me.LayoutControlItem7.Name = "LayoutControlItem7"
        Me.LayoutControlItem7.Size = New System.Drawing.Size(369, 42)
        Me.LayoutControlItem7.Text = "LayoutControlItem7"
        Me.LayoutControlItem7.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem7.TextToControlDistance = 0
        Me.LayoutControlItem7.TextVisible = False
        '
        'ImportDialog
        '
        Appearance.Options.UseFont = True
        AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 17.0!)
        AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        ClientSize = New System.Drawing.Size(759, 341)
        Controls.Add(Me.LayoutControl1)
        Margin = New System.Windows.Forms.Padding(3, 5, 3, 5)
        Name = "ImportDialog"
        Text = "Importa cedole"
        CType(Me.LayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.LayoutControl1.ResumeLayout(False)
        CType(Me.TxtFileCedole.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RdgTipoSorgente.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DxErrorProvider1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents LayoutControl1 As DevExpress.XtraLayout.LayoutControl
    Friend WithEvents RdgTipoSorgente As DevExpress.XtraEditors.RadioGroup
    Friend WithEvents LayoutControlGroup1 As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents LayoutControlItem1 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents EmptySpaceItem1 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents TxtFileCedole As DevExpress.XtraEditors.ButtonEdit
    Friend WithEvents LayoutControlItem2 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents DialogoApriFile As System.Windows.Forms.OpenFileDialog
    Friend WithEvents CmdAnnulla As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents CmdImporta As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents LayoutControlItem6 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem7 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents DxErrorProvider1 As DevExpress.XtraEditors.DXErrorProvider.DXValidationProvider
End Class
