<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public NotInheritable Class InputDialog3
    Inherits MainForm

    'Form esegue l'override del metodo Dispose per pulire l'elenco dei componenti.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Richiesto da Progettazione Windows Form
    Private components As System.ComponentModel.IContainer

    'NOTA: la procedura che segue è richiesta da Progettazione Windows Form
    'Può essere modificata in Progettazione Windows Form.  
    'Non modificarla mediante l'editor del codice.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        SetLayoutControl(New DevExpress.XtraLayout.LayoutControl)
        SetOkButton(New DevExpress.XtraEditors.SimpleButton)
        SetCancelButton(New DevExpress.XtraEditors.SimpleButton)
        SetInputEdit(New DevExpress.XtraEditors.TextEdit)
        SetRootGroup(New DevExpress.XtraLayout.LayoutControlGroup)
        SetTextItem(New DevExpress.XtraLayout.LayoutControlItem)
        SetCancelItem(New DevExpress.XtraLayout.LayoutControlItem)
        SetOkItem(New DevExpress.XtraLayout.LayoutControlItem)
        SetSpacerItem(New DevExpress.XtraLayout.EmptySpaceItem)
        CType(GetLayoutControl(), System.ComponentModel.ISupportInitialize).BeginInit()
        GetLayoutControl().SuspendLayout()
        CType(GetInputEdit().Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(GetRootGroup(), System.ComponentModel.ISupportInitialize).BeginInit()
        CType(GetTextItem(), System.ComponentModel.ISupportInitialize).BeginInit()
        CType(GetCancelItem(), System.ComponentModel.ISupportInitialize).BeginInit()
        CType(GetOkItem(), System.ComponentModel.ISupportInitialize).BeginInit()
        CType(GetSpacerItem(), System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        GetLayoutControl().Controls.Add(GetOkButton())
        GetLayoutControl().Controls.Add(GetCancelButton())
        GetLayoutControl().Controls.Add(GetInputEdit())
        GetLayoutControl().Dock = System.Windows.Forms.DockStyle.Fill
        GetLayoutControl().Location = New System.Drawing.Point(0, 0)
        GetLayoutControl().Name = ResourceStringResolver.GetString(358643298)
        GetLayoutControl().Root = GetRootGroup()
        GetLayoutControl().Size = New System.Drawing.Size(534, 148)
        GetLayoutControl().TabIndex = 0
        GetLayoutControl().Text = ResourceStringResolver.GetString(358643298)
        GetOkButton().DialogResult = System.Windows.Forms.DialogResult.OK
        GetOkButton().Image = ImageResources.OkIcon
        GetOkButton().Location = New System.Drawing.Point(269, 98)
        GetOkButton().Name = ResourceStringResolver.GetString(358826173)
        GetOkButton().Size = New System.Drawing.Size(253, 38)
        GetOkButton().StyleController = GetLayoutControl()
        GetOkButton().TabIndex = 6
        GetOkButton().Text = ResourceStringResolver.GetString(358653535)
        GetCancelButton().DialogResult = System.Windows.Forms.DialogResult.Cancel
        GetCancelButton().Image = ImageResources.CancelIcon
        GetCancelButton().Location = New System.Drawing.Point(12, 98)
        GetCancelButton().Name = ResourceStringResolver.GetString(358728440)
        GetCancelButton().Size = New System.Drawing.Size(253, 38)
        GetCancelButton().StyleController = GetLayoutControl()
        GetCancelButton().TabIndex = 5
        GetCancelButton().Text = ResourceStringResolver.GetString(358632549)
        GetInputEdit().Location = New System.Drawing.Point(99, 12)
        GetInputEdit().Name = ResourceStringResolver.GetString(358765561)
        GetInputEdit().Size = New System.Drawing.Size(423, 20)
        GetInputEdit().StyleController = GetLayoutControl()
        GetInputEdit().TabIndex = 4
        GetRootGroup().CustomizationFormText = ResourceStringResolver.GetString(358631559)
        GetRootGroup().EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        GetRootGroup().GroupBordersVisible = False
        GetRootGroup().Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {GetTextItem(), GetCancelItem(), GetOkItem(), GetSpacerItem()})
        GetRootGroup().Location = New System.Drawing.Point(0, 0)
        GetRootGroup().Name = ResourceStringResolver.GetString(358631559)
        GetRootGroup().Size = New System.Drawing.Size(534, 148)
        GetRootGroup().Text = ResourceStringResolver.GetString(358631559)
        GetRootGroup().TextVisible = False
        GetTextItem().Control = GetInputEdit()
        GetTextItem().CustomizationFormText = ResourceStringResolver.GetString(358799646)
        GetTextItem().Location = New System.Drawing.Point(0, 0)
        GetTextItem().Name = ResourceStringResolver.GetString(358645100)
        GetTextItem().Size = New System.Drawing.Size(514, 24)
        GetTextItem().Text = ResourceStringResolver.GetString(358799646)
        GetTextItem().TextSize = New System.Drawing.Size(84, 13)
        GetCancelItem().Control = GetCancelButton()
        GetCancelItem().CustomizationFormText = ResourceStringResolver.GetString(358645061)
        GetCancelItem().Location = New System.Drawing.Point(0, 86)
        GetCancelItem().Name = ResourceStringResolver.GetString(358645061)
        GetCancelItem().Size = New System.Drawing.Size(257, 42)
        GetCancelItem().Text = ResourceStringResolver.GetString(358645061)
        GetCancelItem().TextSize = New System.Drawing.Size(0, 0)
        GetCancelItem().TextToControlDistance = 0
        GetCancelItem().TextVisible = False
        GetOkItem().Control = GetOkButton()
        GetOkItem().CustomizationFormText = ResourceStringResolver.GetString(358644922)
        GetOkItem().Location = New System.Drawing.Point(257, 86)
        GetOkItem().Name = ResourceStringResolver.GetString(358644922)
        GetOkItem().Size = New System.Drawing.Size(257, 42)
        GetOkItem().Text = ResourceStringResolver.GetString(358644922)
        GetOkItem().TextSize = New System.Drawing.Size(0, 0)
        GetOkItem().TextToControlDistance = 0
        GetOkItem().TextVisible = False
        GetSpacerItem().AllowHotTrack = False
        GetSpacerItem().CustomizationFormText = ResourceStringResolver.GetString(358644756)
        GetSpacerItem().Location = New System.Drawing.Point(0, 24)
        GetSpacerItem().Name = ResourceStringResolver.GetString(358644756)
        GetSpacerItem().Size = New System.Drawing.Size(514, 62)
        GetSpacerItem().Text = ResourceStringResolver.GetString(358644756)
        GetSpacerItem().TextSize = New System.Drawing.Size(0, 0)
        Me.Appearance.Options.UseFont = True
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 17.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(534, 148)
        Me.Controls.Add(GetLayoutControl())
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Name = ResourceStringResolver.GetString(358893913)
        Me.SetAutoMaximized(True)
        Me.Text = ResourceStringResolver.GetString(358893746)
        CType(GetLayoutControl(), System.ComponentModel.ISupportInitialize).EndInit()
        GetLayoutControl().ResumeLayout(False)
        CType(GetInputEdit().Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(GetRootGroup(), System.ComponentModel.ISupportInitialize).EndInit()
        CType(GetTextItem(), System.ComponentModel.ISupportInitialize).EndInit()
        CType(GetCancelItem(), System.ComponentModel.ISupportInitialize).EndInit()
        CType(GetOkItem(), System.ComponentModel.ISupportInitialize).EndInit()
        CType(GetSpacerItem(), System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Private _layoutControl As DevExpress.XtraLayout.LayoutControl

    Friend Function GetLayoutControl() As DevExpress.XtraLayout.LayoutControl
        Return _layoutControl
    End Function

    <System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)> _
    Friend Sub SetLayoutControl(ByVal value As DevExpress.XtraLayout.LayoutControl)
        _layoutControl = value
    End Sub

    Private _rootGroup As DevExpress.XtraLayout.LayoutControlGroup

    Friend Function GetRootGroup() As DevExpress.XtraLayout.LayoutControlGroup
        Return _rootGroup
    End Function

    <System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)> _
    Friend Sub SetRootGroup(ByVal value As DevExpress.XtraLayout.LayoutControlGroup)
        _rootGroup = value
    End Sub

    Private _okButton As DevExpress.XtraEditors.SimpleButton

    Friend Function GetOkButton() As DevExpress.XtraEditors.SimpleButton
        Return _okButton
    End Function

    <System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)> _
    Friend Sub SetOkButton(ByVal value As DevExpress.XtraEditors.SimpleButton)
        _okButton = value
    End Sub

    Private _cancelButton As DevExpress.XtraEditors.SimpleButton

    Friend Function GetCancelButton() As DevExpress.XtraEditors.SimpleButton
        Return _cancelButton
    End Function

    <System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)> _
    Friend Sub SetCancelButton(ByVal value As DevExpress.XtraEditors.SimpleButton)
        _cancelButton = value
    End Sub

    Private _inputEdit As DevExpress.XtraEditors.TextEdit

    Friend Function GetInputEdit() As DevExpress.XtraEditors.TextEdit
        Return _inputEdit
    End Function

    <System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)> _
    Friend Sub SetInputEdit(ByVal value As DevExpress.XtraEditors.TextEdit)
        _inputEdit = value
    End Sub

    Private _textItem As DevExpress.XtraLayout.LayoutControlItem

    Friend Function GetTextItem() As DevExpress.XtraLayout.LayoutControlItem
        Return _textItem
    End Function

    <System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)> _
    Friend Sub SetTextItem(ByVal value As DevExpress.XtraLayout.LayoutControlItem)
        _textItem = value
    End Sub

    Private _cancelItem As DevExpress.XtraLayout.LayoutControlItem

    Friend Function GetCancelItem() As DevExpress.XtraLayout.LayoutControlItem
        Return _cancelItem
    End Function

    <System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)> _
    Friend Sub SetCancelItem(ByVal value As DevExpress.XtraLayout.LayoutControlItem)
        _cancelItem = value
    End Sub

    Private _okItem As DevExpress.XtraLayout.LayoutControlItem

    Friend Function GetOkItem() As DevExpress.XtraLayout.LayoutControlItem
        Return _okItem
    End Function

    <System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)> _
    Friend Sub SetOkItem(ByVal value As DevExpress.XtraLayout.LayoutControlItem)
        _okItem = value
    End Sub

    Private _spacerItem As DevExpress.XtraLayout.EmptySpaceItem

    Friend Function GetSpacerItem() As DevExpress.XtraLayout.EmptySpaceItem
        Return _spacerItem
    End Function

    <System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)> _
    Friend Sub SetSpacerItem(ByVal value As DevExpress.XtraLayout.EmptySpaceItem)
        _spacerItem = value
    End Sub

End Class
