<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ImageButtonPanel
    Inherits DevExpress.XtraEditors.XtraUserControl

    'UserControl esegue l'override del metodo Dispose per pulire l'elenco dei componenti.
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
        Dim SuperToolTip1 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip
        Dim ToolTipTitleItem1 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem
        Dim ToolTipItem1 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ImageButtonPanel))
        Me.LayoutControl1 = New DevExpress.XtraLayout.LayoutControl
        Me.Btn_OK = New DevExpress.XtraEditors.SimpleButton
        Me.Btn_Annulla = New DevExpress.XtraEditors.SimpleButton
        Me.LayoutControlGroup1 = New DevExpress.XtraLayout.LayoutControlGroup
        Me.ITEM_btn_Annulla = New DevExpress.XtraLayout.LayoutControlItem
        Me.ITEM_btn_Ok = New DevExpress.XtraLayout.LayoutControlItem
        Me.btn_Info = New DevExpress.XtraEditors.SimpleButton
        Me.ITEM_btn_info = New DevExpress.XtraLayout.LayoutControlItem
        CType(Me.LayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.LayoutControl1.SuspendLayout()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ITEM_btn_Annulla, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ITEM_btn_Ok, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ITEM_btn_info, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'LayoutControl1
        '
        Me.LayoutControl1.Controls.Add(Me.btn_Info)
        Me.LayoutControl1.Controls.Add(Me.Btn_OK)
        Me.LayoutControl1.Controls.Add(Me.Btn_Annulla)
        Me.LayoutControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LayoutControl1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControl1.Name = "LayoutControl1"
        Me.LayoutControl1.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(1340, 340, 250, 350)
        Me.LayoutControl1.Root = Me.LayoutControlGroup1
        Me.LayoutControl1.Size = New System.Drawing.Size(83, 133)
        Me.LayoutControl1.TabIndex = 1
        Me.LayoutControl1.Text = "LayoutControl1"
        '
        'Btn_OK
        '
        Me.Btn_OK.Image = CType(resources.GetObject("Btn_OK.Image"), System.Drawing.Image)
        Me.Btn_OK.ImageLocation = CType(2, DevExpress.XtraEditors.ImageLocation)
        Me.Btn_OK.Location = New System.Drawing.Point(5, 47)
        Me.Btn_OK.Name = "Btn_OK"
        Me.Btn_OK.Size = New System.Drawing.Size(73, 38)
        Me.Btn_OK.StyleController = Me.LayoutControl1
        Me.Btn_OK.TabIndex = 5
        '
        'Btn_Annulla
        '
        Me.Btn_Annulla.Image = CType(resources.GetObject("Btn_Annulla.Image"), System.Drawing.Image)
        Me.Btn_Annulla.ImageLocation = CType(2, DevExpress.XtraEditors.ImageLocation)
        Me.Btn_Annulla.Location = New System.Drawing.Point(5, 5)
        Me.Btn_Annulla.Name = "Btn_Annulla"
        Me.Btn_Annulla.Size = New System.Drawing.Size(73, 38)
        Me.Btn_Annulla.StyleController = Me.LayoutControl1
        ToolTipTitleItem1.Text = "CONTINUA SENZA SALVARE"
        ToolTipItem1.LeftIndent = 6
        ToolTipItem1.Text = "Tutte le modifiche saranno perse!"
        SuperToolTip1.Items.Add(ToolTipTitleItem1)
        SuperToolTip1.Items.Add(ToolTipItem1)
        Me.Btn_Annulla.SuperTip = SuperToolTip1
        Me.Btn_Annulla.TabIndex = 4
        '
        'LayoutControlGroup1
        '
        Me.LayoutControlGroup1.CustomizationFormText = "LayoutControlGroup1"
        Me.LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup1.GroupBordersVisible = False
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.ITEM_btn_Annulla, Me.ITEM_btn_Ok, Me.ITEM_btn_info})
        Me.LayoutControlGroup1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup1.Name = "LayoutControlGroup1"
        Me.LayoutControlGroup1.Padding = New DevExpress.XtraLayout.Utils.Padding(3, 3, 3, 3)
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(83, 133)
        Me.LayoutControlGroup1.Text = "LayoutControlGroup1"
        Me.LayoutControlGroup1.TextVisible = False
        '
        'ITEM_btn_Annulla
        '
        Me.ITEM_btn_Annulla.Control = Me.Btn_Annulla
        Me.ITEM_btn_Annulla.CustomizationFormText = "ITEM_btn_Annulla"
        Me.ITEM_btn_Annulla.Location = New System.Drawing.Point(0, 0)
        Me.ITEM_btn_Annulla.Name = "ITEM_btn_Annulla"
        Me.ITEM_btn_Annulla.Size = New System.Drawing.Size(77, 42)
        Me.ITEM_btn_Annulla.Text = "ITEM_btn_Annulla"
        Me.ITEM_btn_Annulla.TextSize = New System.Drawing.Size(0, 0)
        Me.ITEM_btn_Annulla.TextToControlDistance = 0
        Me.ITEM_btn_Annulla.TextVisible = False
        '
        'ITEM_btn_Ok
        '
        Me.ITEM_btn_Ok.Control = Me.Btn_OK
        Me.ITEM_btn_Ok.CustomizationFormText = "ITEM_btn_Ok"
        Me.ITEM_btn_Ok.Location = New System.Drawing.Point(0, 42)
        Me.ITEM_btn_Ok.Name = "ITEM_btn_Ok"
        Me.ITEM_btn_Ok.Size = New System.Drawing.Size(77, 42)
        Me.ITEM_btn_Ok.Text = "ITEM_btn_Ok"
        Me.ITEM_btn_Ok.TextSize = New System.Drawing.Size(0, 0)
        Me.ITEM_btn_Ok.TextToControlDistance = 0
        Me.ITEM_btn_Ok.TextVisible = False
        '
        'btn_Info
        '
        Me.btn_Info.Image = CType(resources.GetObject("btn_Info.Image"), System.Drawing.Image)
        Me.btn_Info.ImageLocation = CType(2, DevExpress.XtraEditors.ImageLocation)
        Me.btn_Info.Location = New System.Drawing.Point(5, 89)
        Me.btn_Info.Name = "btn_Info"
        Me.btn_Info.Size = New System.Drawing.Size(73, 38)
        Me.btn_Info.StyleController = Me.LayoutControl1
        Me.btn_Info.TabIndex = 6
        '
        'ITEM_btn_info
        '
        Me.ITEM_btn_info.Control = Me.btn_Info
        Me.ITEM_btn_info.CustomizationFormText = "ITEM_btn_info"
        Me.ITEM_btn_info.Location = New System.Drawing.Point(0, 84)
        Me.ITEM_btn_info.Name = "ITEM_btn_info"
        Me.ITEM_btn_info.Size = New System.Drawing.Size(77, 43)
        Me.ITEM_btn_info.Text = "ITEM_btn_info"
        Me.ITEM_btn_info.TextSize = New System.Drawing.Size(0, 0)
        Me.ITEM_btn_info.TextToControlDistance = 0
        Me.ITEM_btn_info.TextVisible = False
        '
        'InfoTorteviaMini
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.LayoutControl1)
        Me.Name = "InfoTorteviaMini"
        Me.Size = New System.Drawing.Size(83, 133)
        CType(Me.LayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.LayoutControl1.ResumeLayout(False)
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ITEM_btn_Annulla, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ITEM_btn_Ok, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ITEM_btn_info, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents LayoutControl1 As DevExpress.XtraLayout.LayoutControl
    Friend WithEvents Btn_OK As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents Btn_Annulla As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents LayoutControlGroup1 As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents ITEM_btn_Annulla As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents ITEM_btn_Ok As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents btn_Info As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents ITEM_btn_info As DevExpress.XtraLayout.LayoutControlItem
End Class
