<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ValueEditForm
    Inherits ToolbarForm

    Friend Function GetFromDateItem() As DevExpress.XtraBars.BarStaticItem
        Return _BarStaticItemDate1
    End Function

    Friend Function GetToDateItem() As DevExpress.XtraBars.BarStaticItem
        Return _BarStaticItemDate2
    End Function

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
    'Non modificarla utilizzando l'editor del codice.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim ConditionValidationRule1 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Me.layoutControl = New DevExpress.XtraLayout.LayoutControl()
        Me.txt = New DevExpress.XtraEditors.TextEdit()
        Me.layoutGroup = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.layoutControlItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.DxValidationProvider = New DevExpress.XtraEditors.DXErrorProvider.DXValidationProvider(Me.components)
        CType(Me.GetSession(), System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layoutControl, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.layoutControl.SuspendLayout()
        CType(Me.txt.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layoutGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layoutControlItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DxValidationProvider, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'layoutControl
        '
        Me.layoutControl.Controls.Add(Me.txt)
        Me.layoutControl.Dock = System.Windows.Forms.DockStyle.Fill
        Me.layoutControl.Location = New System.Drawing.Point(0, 55)
        Me.layoutControl.Name = "layoutControl"
        Me.layoutControl.Root = Me.layoutGroup
        Me.layoutControl.Size = New System.Drawing.Size(567, 120)
        Me.layoutControl.TabIndex = 5
        Me.layoutControl.Text = "layoutControl"
        '
        'txt
        '
        Me.txt.Location = New System.Drawing.Point(53, 12)
        Me.txt.MenuManager = Me.GetBarManager()
        Me.txt.Name = "txt"
        Me.txt.Properties.DisplayFormat.FormatString = "n2"
        Me.txt.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txt.Properties.EditFormat.FormatString = "n4"
        Me.txt.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txt.Size = New System.Drawing.Size(502, 20)
        Me.txt.StyleController = Me.layoutControl
        Me.txt.TabIndex = 4
        ConditionValidationRule1.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule1.ErrorText = "Devi inserire un numero"
        Me.DxValidationProvider.SetValidationRule(Me.txt, ConditionValidationRule1)
        '
        'layoutGroup
        '
        Me.layoutGroup.CustomizationFormText = "layoutGroup"
        Me.layoutGroup.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.layoutGroup.GroupBordersVisible = False
        Me.layoutGroup.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.layoutControlItem})
        Me.layoutGroup.Location = New System.Drawing.Point(0, 0)
        Me.layoutGroup.Name = "layoutGroup"
        Me.layoutGroup.Size = New System.Drawing.Size(567, 120)
        Me.layoutGroup.Text = "layoutGroup"
        Me.layoutGroup.TextVisible = False
        '
        'layoutControlItem
        '
        Me.layoutControlItem.Control = Me.txt
        Me.layoutControlItem.CustomizationFormText = "Importo"
        Me.layoutControlItem.Location = New System.Drawing.Point(0, 0)
        Me.layoutControlItem.Name = "layoutControlItem"
        Me.layoutControlItem.Size = New System.Drawing.Size(547, 100)
        Me.layoutControlItem.Text = "Importo"
        Me.layoutControlItem.TextSize = New System.Drawing.Size(38, 13)
        '
        'DxValidationProvider
        '
        '
        'GenericForm_1Texts
        '
        Me.Appearance.Options.UseFont = True
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 17.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(567, 202)
        Me.Controls.Add(Me.layoutControl)
        Me.Margin = New System.Windows.Forms.Padding(3, 5, 3, 5)
        Me.Name = "GenericForm_1Texts"
        Me.Text = "genericForm_1Texts"
        Me.Controls.SetChildIndex(Me.layoutControl, 0)
        CType(Me.GetSession(), System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layoutControl, System.ComponentModel.ISupportInitialize).EndInit()
        Me.layoutControl.ResumeLayout(False)
        CType(Me.txt.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layoutGroup, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layoutControlItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DxValidationProvider, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents layoutControl As DevExpress.XtraLayout.LayoutControl
    Friend WithEvents txt As DevExpress.XtraEditors.TextEdit
    Friend WithEvents layoutGroup As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents layoutControlItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents DxValidationProvider As DevExpress.XtraEditors.DXErrorProvider.DXValidationProvider
End Class
