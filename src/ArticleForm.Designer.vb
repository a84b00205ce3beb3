<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ArticleForm
    Inherits MainForm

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
    'Non modificarla mediante l'editor del codice.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.LayoutControl = New DevExpress.XtraLayout.LayoutControl()
        Me.OkButton = New DevExpress.XtraEditors.SimpleButton()
        Me.CancelButton = New DevExpress.XtraEditors.SimpleButton()
        Me.ImagePathEdit = New DevExpress.XtraEditors.TextEdit()
        Me.CodeEdit = New DevExpress.XtraEditors.TextEdit()
        Me.DescriptionEdit = New DevExpress.XtraEditors.TextEdit()
        Me.CaptionEdit = New DevExpress.XtraEditors.TextEdit()
        Me.HeaderLabel = New DevExpress.XtraEditors.LabelControl()
        Me.RootGroup = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.HeaderItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.CaptionItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.DescriptionItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.CodeItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.TopRightSpacer = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.ImagePathItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.BottomRightSpacer = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.BottomSpacer = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.CancelItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.OkItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.MiddleRightSpacer = New DevExpress.XtraLayout.EmptySpaceItem()
        CType(Me.LayoutControl, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.LayoutControl.SuspendLayout()
        CType(Me.ImagePathEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CodeEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DescriptionEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CaptionEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RootGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.HeaderItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CaptionItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DescriptionItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CodeItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TopRightSpacer, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ImagePathItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BottomRightSpacer, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BottomSpacer, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CancelItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.OkItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.MiddleRightSpacer, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'LayoutControl1
        '
        Me.LayoutControl.Controls.Add(Me.OkButton)
        Me.LayoutControl.Controls.Add(Me.CancelButton)
        Me.LayoutControl.Controls.Add(Me.ImagePathEdit)
        Me.LayoutControl.Controls.Add(Me.CodeEdit)
        Me.LayoutControl.Controls.Add(Me.DescriptionEdit)
        Me.LayoutControl.Controls.Add(Me.CaptionEdit)
        Me.LayoutControl.Controls.Add(Me.HeaderLabel)
        Me.LayoutControl.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LayoutControl.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControl.Name = "LayoutControl1"
        Me.LayoutControl.Root = Me.RootGroup
        Me.LayoutControl.Size = New System.Drawing.Size(558, 259)
        Me.LayoutControl.TabIndex = 0
        Me.LayoutControl.Text = "LayoutControl1"
        '
        'BtnOK
        '
        Me.OkButton.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.OkButton.Image = ImageResources.OkIcon
        Me.OkButton.Location = New System.Drawing.Point(281, 209)
        Me.OkButton.Name = "BtnOK"
        Me.OkButton.Size = New System.Drawing.Size(265, 38)
        Me.OkButton.StyleController = Me.LayoutControl
        Me.OkButton.TabIndex = 10
        Me.OkButton.Text = "OK"
        '
        'BtnAnnulla
        '
        Me.CancelButton.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.CancelButton.Image = ImageResources.CancelIcon
        Me.CancelButton.Location = New System.Drawing.Point(12, 209)
        Me.CancelButton.Name = "BtnAnnulla"
        Me.CancelButton.Size = New System.Drawing.Size(265, 38)
        Me.CancelButton.StyleController = Me.LayoutControl
        Me.CancelButton.TabIndex = 9
        Me.CancelButton.Text = "Annulla"
        '
        'TxtCodiceArticolo
        '
        Me.ImagePathEdit.Location = New System.Drawing.Point(86, 86)
        Me.ImagePathEdit.Name = "TxtCodiceArticolo"
        Me.ImagePathEdit.Size = New System.Drawing.Size(460, 20)
        Me.ImagePathEdit.StyleController = Me.LayoutControl
        Me.ImagePathEdit.TabIndex = 8
        '
        'TxtDescrizioneArticolo
        '
        Me.CodeEdit.Location = New System.Drawing.Point(86, 62)
        Me.CodeEdit.Name = "TxtDescrizioneArticolo"
        Me.CodeEdit.Size = New System.Drawing.Size(191, 20)
        Me.CodeEdit.StyleController = Me.LayoutControl
        Me.CodeEdit.TabIndex = 7
        '
        'TxtDescrizione
        '
        Me.DescriptionEdit.Location = New System.Drawing.Point(86, 134)
        Me.DescriptionEdit.Name = "TxtDescrizione"
        Me.DescriptionEdit.Size = New System.Drawing.Size(191, 20)
        Me.DescriptionEdit.StyleController = Me.LayoutControl
        Me.DescriptionEdit.TabIndex = 6
        '
        'TxtBarcode
        '
        Me.CaptionEdit.Location = New System.Drawing.Point(86, 110)
        Me.CaptionEdit.Name = "TxtBarcode"
        Me.CaptionEdit.Size = New System.Drawing.Size(191, 20)
        Me.CaptionEdit.StyleController = Me.LayoutControl
        Me.CaptionEdit.TabIndex = 5
        '
        'LblTitolo
        '
        Me.HeaderLabel.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.HeaderLabel.Appearance.BackColor2 = System.Drawing.Color.Gray
        Me.HeaderLabel.Appearance.FontSizeDelta = 4
        Me.HeaderLabel.Appearance.FontStyleDelta = System.Drawing.FontStyle.Bold
        Me.HeaderLabel.Appearance.ForeColor = System.Drawing.Color.White
        Me.HeaderLabel.Appearance.Image = ImageResources.img_05
        Me.HeaderLabel.Appearance.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.HeaderLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.HeaderLabel.ImageAlignToText = DevExpress.XtraEditors.ImageAlignToText.LeftCenter
        Me.HeaderLabel.Location = New System.Drawing.Point(12, 12)
        Me.HeaderLabel.Name = "LblTitolo"
        Me.HeaderLabel.Padding = New System.Windows.Forms.Padding(5)
        Me.HeaderLabel.Size = New System.Drawing.Size(534, 46)
        Me.HeaderLabel.StyleController = Me.LayoutControl
        Me.HeaderLabel.TabIndex = 4
        Me.HeaderLabel.Text = "MESSAGGIO"
        '
        'Root
        '
        Me.RootGroup.CustomizationFormText = "Root"
        Me.RootGroup.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.RootGroup.GroupBordersVisible = False
        Me.RootGroup.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.HeaderItem, Me.CaptionItem, Me.DescriptionItem, Me.CodeItem, Me.TopRightSpacer, Me.ImagePathItem, Me.BottomRightSpacer, Me.BottomSpacer, Me.CancelItem, Me.OkItem, Me.MiddleRightSpacer})
        Me.RootGroup.Location = New System.Drawing.Point(0, 0)
        Me.RootGroup.Name = "Root"
        Me.RootGroup.Size = New System.Drawing.Size(558, 259)
        Me.RootGroup.Text = "Root"
        Me.RootGroup.TextVisible = False
        '
        'LayoutControlItem1
        '
        Me.HeaderItem.Control = Me.HeaderLabel
        Me.HeaderItem.CustomizationFormText = "LayoutControlItem1"
        Me.HeaderItem.Location = New System.Drawing.Point(0, 0)
        Me.HeaderItem.Name = "LayoutControlItem1"
        Me.HeaderItem.Size = New System.Drawing.Size(538, 50)
        Me.HeaderItem.Text = "LayoutControlItem1"
        Me.HeaderItem.TextSize = New System.Drawing.Size(0, 0)
        Me.HeaderItem.TextToControlDistance = 0
        Me.HeaderItem.TextVisible = False
        '
        'LayoutControlItem9
        '
        Me.CaptionItem.Control = Me.CaptionEdit
        Me.CaptionItem.CustomizationFormText = "Barcode:"
        Me.CaptionItem.Location = New System.Drawing.Point(0, 98)
        Me.CaptionItem.Name = "LayoutControlItem9"
        Me.CaptionItem.Size = New System.Drawing.Size(269, 24)
        Me.CaptionItem.Text = "Barcode:"
        Me.CaptionItem.TextSize = New System.Drawing.Size(71, 13)
        '
        'LayoutControlItem6
        '
        Me.DescriptionItem.Control = Me.DescriptionEdit
        Me.DescriptionItem.CustomizationFormText = "Descrizione:"
        Me.DescriptionItem.Location = New System.Drawing.Point(0, 122)
        Me.DescriptionItem.Name = "LayoutControlItem6"
        Me.DescriptionItem.Size = New System.Drawing.Size(269, 24)
        Me.DescriptionItem.Text = "Descrizione:"
        Me.DescriptionItem.TextSize = New System.Drawing.Size(71, 13)
        '
        'LayoutControlItem2
        '
        Me.CodeItem.Control = Me.CodeEdit
        Me.CodeItem.CustomizationFormText = "Title:"
        Me.CodeItem.Location = New System.Drawing.Point(0, 50)
        Me.CodeItem.Name = "LayoutControlItem2"
        Me.CodeItem.Size = New System.Drawing.Size(269, 24)
        Me.CodeItem.Text = "Title:"
        Me.CodeItem.TextSize = New System.Drawing.Size(71, 13)
        '
        'LayoutControlItem4
        '
        Me.TopRightSpacer.AllowHotTrack = False
        Me.TopRightSpacer.CustomizationFormText = "LayoutControlItem4"
        Me.TopRightSpacer.Location = New System.Drawing.Point(269, 50)
        Me.TopRightSpacer.Name = "LayoutControlItem4"
        Me.TopRightSpacer.Size = New System.Drawing.Size(269, 24)
        Me.TopRightSpacer.Text = "LayoutControlItem4"
        Me.TopRightSpacer.TextSize = New System.Drawing.Size(0, 0)
        '
        'ImagePathItem
        '
        Me.ImagePathItem.Control = Me.ImagePathEdit
        Me.ImagePathItem.CustomizationFormText = ResourceStringResolver.GetString(358618943)
        Me.ImagePathItem.Location = New System.Drawing.Point(0, 74)
        Me.ImagePathItem.Name = ResourceStringResolver.GetString(358644872)
        Me.ImagePathItem.Size = New System.Drawing.Size(538, 24)
        Me.ImagePathItem.Text = ResourceStringResolver.GetString(358618943)
        Me.ImagePathItem.TextSize = New System.Drawing.Size(71, 13)
        '
        'EmptySpaceItem1
        '
        Me.BottomRightSpacer.AllowHotTrack = False
        Me.BottomRightSpacer.CustomizationFormText = "EmptySpaceItem1"
        Me.BottomRightSpacer.Location = New System.Drawing.Point(269, 122)
        Me.BottomRightSpacer.Name = "EmptySpaceItem1"
        Me.BottomRightSpacer.Size = New System.Drawing.Size(269, 24)
        Me.BottomRightSpacer.Text = "EmptySpaceItem1"
        Me.BottomRightSpacer.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem2
        '
        Me.BottomSpacer.AllowHotTrack = False
        Me.BottomSpacer.CustomizationFormText = "EmptySpaceItem2"
        Me.BottomSpacer.Location = New System.Drawing.Point(0, 146)
        Me.BottomSpacer.Name = "EmptySpaceItem2"
        Me.BottomSpacer.Size = New System.Drawing.Size(538, 51)
        Me.BottomSpacer.Text = "EmptySpaceItem2"
        Me.BottomSpacer.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem3
        '
        Me.CancelItem.Control = Me.CancelButton
        Me.CancelItem.CustomizationFormText = "EmptySpaceItem3"
        Me.CancelItem.Location = New System.Drawing.Point(0, 197)
        Me.CancelItem.Name = "EmptySpaceItem3"
        Me.CancelItem.Size = New System.Drawing.Size(269, 42)
        Me.CancelItem.Text = "EmptySpaceItem3"
        Me.CancelItem.TextSize = New System.Drawing.Size(0, 0)
        Me.CancelItem.TextToControlDistance = 0
        Me.CancelItem.TextVisible = False
        '
        'EmptySpaceItem4
        '
        Me.OkItem.Control = Me.OkButton
        Me.OkItem.CustomizationFormText = "EmptySpaceItem4"
        Me.OkItem.Location = New System.Drawing.Point(269, 197)
        Me.OkItem.Name = "EmptySpaceItem4"
        Me.OkItem.Size = New System.Drawing.Size(269, 42)
        Me.OkItem.Text = "EmptySpaceItem4"
        Me.OkItem.TextSize = New System.Drawing.Size(0, 0)
        Me.OkItem.TextToControlDistance = 0
        Me.OkItem.TextVisible = False
        '
        'EmptySpaceItem5
        '
        Me.MiddleRightSpacer.AllowHotTrack = False
        Me.MiddleRightSpacer.CustomizationFormText = "EmptySpaceItem5"
        Me.MiddleRightSpacer.Location = New System.Drawing.Point(269, 98)
        Me.MiddleRightSpacer.Name = "EmptySpaceItem5"
        Me.MiddleRightSpacer.Size = New System.Drawing.Size(269, 24)
        Me.MiddleRightSpacer.Text = "EmptySpaceItem5"
        Me.MiddleRightSpacer.TextSize = New System.Drawing.Size(0, 0)
        '
        'ArticleForm
        '
        Me.Appearance.Options.UseFont = True
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 17.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(558, 259)
        Me.Controls.Add(Me.LayoutControl)
        Me.Margin = New System.Windows.Forms.Padding(3, 5, 3, 5)
        Me.Name = "ArticleForm"
        Me.SetAutoMaximized(True)
        Me.Text = "MESSAGGIO"
        CType(Me.LayoutControl, System.ComponentModel.ISupportInitialize).EndInit()
        Me.LayoutControl.ResumeLayout(False)
        CType(Me.ImagePathEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CodeEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DescriptionEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CaptionEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RootGroup, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.HeaderItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CaptionItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DescriptionItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CodeItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TopRightSpacer, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ImagePathItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BottomRightSpacer, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BottomSpacer, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CancelItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.OkItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.MiddleRightSpacer, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents LayoutControl As DevExpress.XtraLayout.LayoutControl
    Friend WithEvents OkButton As DevExpress.XtraEditors.SimpleButton
    Friend Shadows WithEvents CancelButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents ImagePathEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents CodeEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents DescriptionEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents CaptionEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents HeaderLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents RootGroup As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents HeaderItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents CaptionItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents DescriptionItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents CodeItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents TopRightSpacer As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents ImagePathItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents BottomRightSpacer As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents BottomSpacer As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents CancelItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents OkItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents MiddleRightSpacer As DevExpress.XtraLayout.EmptySpaceItem
End Class
