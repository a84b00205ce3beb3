<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public NotInheritable Class ItemPickerDialog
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
    'Non modificarla nell'editor del codice.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim TileItemElement1 As DevExpress.XtraEditors.TileItemElement = New DevExpress.XtraEditors.TileItemElement()
        Dim TileItemElement7 As DevExpress.XtraEditors.TileItemElement = New DevExpress.XtraEditors.TileItemElement()
        Dim TileItemElement2 As DevExpress.XtraEditors.TileItemElement = New DevExpress.XtraEditors.TileItemElement()
        Dim TileItemElement3 As DevExpress.XtraEditors.TileItemElement = New DevExpress.XtraEditors.TileItemElement()
        Dim TileItemElement12 As DevExpress.XtraEditors.TileItemElement = New DevExpress.XtraEditors.TileItemElement()
        Dim TileItemElement13 As DevExpress.XtraEditors.TileItemElement = New DevExpress.XtraEditors.TileItemElement()
        Dim TileItemElement4 As DevExpress.XtraEditors.TileItemElement = New DevExpress.XtraEditors.TileItemElement()
        Dim TileItemElement5 As DevExpress.XtraEditors.TileItemElement = New DevExpress.XtraEditors.TileItemElement()
        Me.tiBaseDocumenti = New DevExpress.XtraEditors.TileControl()
        Me.tgControllo = New DevExpress.XtraEditors.TileGroup()
        Me.tiDocumenti = New DevExpress.XtraEditors.TileItem()
        Me.tiImportazioni = New DevExpress.XtraEditors.TileItem()
        Me.tiExport = New DevExpress.XtraEditors.TileItem()
        Me.lcBaseDoc = New DevExpress.XtraLayout.LayoutControl()
        Me.bSu = New DevExpress.XtraEditors.SimpleButton()
        Me.lcgBaseObjectRoot = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.lciBaseObject = New DevExpress.XtraLayout.LayoutControlItem()
        Me.bSuItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciGiu = New DevExpress.XtraLayout.EmptySpaceItem()
        CType(Me.lcBaseDoc, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.lcBaseDoc.SuspendLayout()
        CType(Me.lcgBaseObjectRoot, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciBaseObject, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.bSuItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciGiu, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'tiBaseDocumenti
        '
        Me.tiBaseDocumenti.AppearanceItem.Normal.BackColor = System.Drawing.Color.FromArgb(CType(CType(83, Byte), Integer), CType(CType(183, Byte), Integer), CType(CType(198, Byte), Integer))
        Me.tiBaseDocumenti.AppearanceItem.Normal.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(126, Byte), Integer), CType(CType(223, Byte), Integer), CType(CType(238, Byte), Integer))
        Me.tiBaseDocumenti.AppearanceItem.Normal.BorderColor = System.Drawing.Color.FromArgb(CType(CType(50, Byte), Integer), CType(CType(155, Byte), Integer), CType(CType(170, Byte), Integer))
        Me.tiBaseDocumenti.AppearanceItem.Normal.Font = New System.Drawing.Font("Tahoma", 14.0!)
        Me.tiBaseDocumenti.AppearanceItem.Normal.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.tiBaseDocumenti.AppearanceItem.Normal.Options.UseBackColor = True
        Me.tiBaseDocumenti.AppearanceItem.Normal.Options.UseBorderColor = True
        Me.tiBaseDocumenti.AppearanceItem.Normal.Options.UseFont = True
        Me.tiBaseDocumenti.ColumnCount = 1
        Me.tiBaseDocumenti.DragSize = New System.Drawing.Size(0, 0)
        Me.tiBaseDocumenti.Groups.Add(Me.tgControllo)
        Me.tiBaseDocumenti.IndentBetweenGroups = 10
        Me.tiBaseDocumenti.IndentBetweenItems = 10
        Me.tiBaseDocumenti.ItemBackgroundImageScaleMode = DevExpress.XtraEditors.TileItemImageScaleMode.Squeeze
        Me.tiBaseDocumenti.Location = New System.Drawing.Point(12, 12)
        Me.tiBaseDocumenti.MaxId = 3
        Me.tiBaseDocumenti.Name = "tiBaseDocumenti"
        Me.tiBaseDocumenti.RowCount = 2
        Me.tiBaseDocumenti.Size = New System.Drawing.Size(811, 249)
        Me.tiBaseDocumenti.TabIndex = 0
        Me.tiBaseDocumenti.Text = "tiBaseDocumenti"
        '
        'tgControllo
        '
        Me.tgControllo.Items.Add(Me.tiDocumenti)
        Me.tgControllo.Items.Add(Me.tiImportazioni)
        Me.tgControllo.Items.Add(Me.tiExport)
        Me.tgControllo.Name = "controllo"
        '
        'tiDocumenti
        '
        TileItemElement1.Text = "Documenti"
        TileItemElement1.TextAlignment = DevExpress.XtraEditors.TileItemContentAlignment.TopCenter
        TileItemElement7.Image = CType(ImageResources.stat7, System.Drawing.Image)
        TileItemElement7.ImageAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleCenter
        TileItemElement7.Text = String.Empty
        Me.tiDocumenti.Elements.Add(TileItemElement1)
        Me.tiDocumenti.Elements.Add(TileItemElement7)
        Me.tiDocumenti.Id = 0
        Me.tiDocumenti.ItemSize = DevExpress.XtraEditors.TileItemSize.Medium
        Me.tiDocumenti.Name = "tiDocumenti"
        Me.tiDocumenti.Tag = CType(0, Short)
        '
        'tiImportazioni
        '
        TileItemElement2.Text = "Base documenti"
        TileItemElement2.TextAlignment = DevExpress.XtraEditors.TileItemContentAlignment.TopCenter
        TileItemElement3.Appearance.Normal.Font = New System.Drawing.Font("Tahoma", 8.0!)
        TileItemElement3.Appearance.Normal.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(96, Byte), Integer), CType(CType(110, Byte), Integer))
        TileItemElement3.Appearance.Normal.Options.UseFont = True
        TileItemElement3.Appearance.Normal.Options.UseForeColor = True
        TileItemElement3.Text = "Importazione da siti web e altre fonti"
        TileItemElement3.TextAlignment = DevExpress.XtraEditors.TileItemContentAlignment.BottomCenter
        TileItemElement12.Image = CType(ImageResources.stat7, System.Drawing.Image)
        TileItemElement12.ImageAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleCenter
        TileItemElement12.Text = String.Empty
        Me.tiImportazioni.Elements.Add(TileItemElement2)
        Me.tiImportazioni.Elements.Add(TileItemElement3)
        Me.tiImportazioni.Elements.Add(TileItemElement12)
        Me.tiImportazioni.Id = 1
        Me.tiImportazioni.ItemSize = DevExpress.XtraEditors.TileItemSize.Medium
        Me.tiImportazioni.Name = "tiImportazioni"
        Me.tiImportazioni.Tag = CType(1, Short)
        '
        'tiExport
        '
        TileItemElement13.Text = "Export"
        TileItemElement13.TextAlignment = DevExpress.XtraEditors.TileItemContentAlignment.TopCenter
        TileItemElement4.Appearance.Normal.Font = New System.Drawing.Font("Tahoma", 8.0!)
        TileItemElement4.Appearance.Normal.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(96, Byte), Integer), CType(CType(110, Byte), Integer))
        TileItemElement4.Appearance.Normal.Options.UseFont = True
        TileItemElement4.Appearance.Normal.Options.UseForeColor = True
        TileItemElement4.Text = "Export dati di base"
        TileItemElement4.TextAlignment = DevExpress.XtraEditors.TileItemContentAlignment.BottomCenter
        TileItemElement5.Image = CType(ImageResources.stat7, System.Drawing.Image)
        TileItemElement5.ImageAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleCenter
        TileItemElement5.Text = String.Empty
        Me.tiExport.Elements.Add(TileItemElement13)
        Me.tiExport.Elements.Add(TileItemElement4)
        Me.tiExport.Elements.Add(TileItemElement5)
        Me.tiExport.Id = 2
        Me.tiExport.ItemSize = DevExpress.XtraEditors.TileItemSize.Medium
        Me.tiExport.Name = "tiExport"
        Me.tiExport.Tag = CType(2, Short)
        '
        'lcBaseDoc
        '
        Me.lcBaseDoc.Controls.Add(Me.bSu)
        Me.lcBaseDoc.Controls.Add(Me.tiBaseDocumenti)
        Me.lcBaseDoc.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lcBaseDoc.Location = New System.Drawing.Point(0, 0)
        Me.lcBaseDoc.Name = "lcBaseDoc"
        Me.lcBaseDoc.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(819, 100, 250, 350)
        Me.lcBaseDoc.Root = Me.lcgBaseObjectRoot
        Me.lcBaseDoc.Size = New System.Drawing.Size(835, 315)
        Me.lcBaseDoc.TabIndex = 1
        Me.lcBaseDoc.Text = "lcBaseDoc"
        '
        'bSu
        '
        Me.bSu.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.bSu.Image = CType(ImageResources.CancelIcon, System.Drawing.Image)
        Me.bSu.Location = New System.Drawing.Point(419, 265)
        Me.bSu.Name = "bSu"
        Me.bSu.Size = New System.Drawing.Size(404, 38)
        Me.bSu.StyleController = Me.lcBaseDoc
        Me.bSu.TabIndex = 4
        Me.bSu.Text = "Esci"
        '
        'lcgBaseObjectRoot
        '
        Me.lcgBaseObjectRoot.CustomizationFormText = "lcgBaseObjectRoot"
        Me.lcgBaseObjectRoot.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.lcgBaseObjectRoot.GroupBordersVisible = False
        Me.lcgBaseObjectRoot.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.lciBaseObject, Me.bSuItem, Me.lciGiu})
        Me.lcgBaseObjectRoot.Location = New System.Drawing.Point(0, 0)
        Me.lcgBaseObjectRoot.Name = "lcgBaseObjectRoot"
        Me.lcgBaseObjectRoot.Size = New System.Drawing.Size(835, 315)
        Me.lcgBaseObjectRoot.Text = "lcgBaseObjectRoot"
        Me.lcgBaseObjectRoot.TextVisible = False
        '
        'lciBaseObject
        '
        Me.lciBaseObject.Control = Me.tiBaseDocumenti
        Me.lciBaseObject.CustomizationFormText = "lciBaseObject"
        Me.lciBaseObject.Location = New System.Drawing.Point(0, 0)
        Me.lciBaseObject.Name = "lciBaseObject"
        Me.lciBaseObject.Size = New System.Drawing.Size(815, 253)
        Me.lciBaseObject.Text = "lciBaseObject"
        Me.lciBaseObject.TextSize = New System.Drawing.Size(0, 0)
        Me.lciBaseObject.TextToControlDistance = 0
        Me.lciBaseObject.TextVisible = False
        '
        'bSuItem
        '
        Me.bSuItem.Control = Me.bSu
        Me.bSuItem.CustomizationFormText = "bSuItem"
        Me.bSuItem.Location = New System.Drawing.Point(407, 253)
        Me.bSuItem.Name = "bSuItem"
        Me.bSuItem.Size = New System.Drawing.Size(408, 42)
        Me.bSuItem.Text = "bSuItem"
        Me.bSuItem.TextSize = New System.Drawing.Size(0, 0)
        Me.bSuItem.TextToControlDistance = 0
        Me.bSuItem.TextVisible = False
        '
        'lciGiu
        '
        Me.lciGiu.AllowHotTrack = False
        Me.lciGiu.CustomizationFormText = "lciGiu"
        Me.lciGiu.Location = New System.Drawing.Point(0, 253)
        Me.lciGiu.Name = "lciGiu"
        Me.lciGiu.Size = New System.Drawing.Size(407, 42)
        Me.lciGiu.Text = "lciGiu"
        Me.lciGiu.TextSize = New System.Drawing.Size(0, 0)
        '
        'ItemPickerDialog
        '
        Me.Appearance.Options.UseFont = True
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 17.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(835, 315)
        Me.Controls.Add(Me.lcBaseDoc)
        Me.Margin = New System.Windows.Forms.Padding(3, 5, 3, 5)
        Me.Name = "ItemPickerDialog"
        Me.Text = "Documenti"
        CType(Me.lcBaseDoc, System.ComponentModel.ISupportInitialize).EndInit()
        Me.lcBaseDoc.ResumeLayout(False)
        CType(Me.lcgBaseObjectRoot, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciBaseObject, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.bSuItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciGiu, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents tiBaseDocumenti As DevExpress.XtraEditors.TileControl
    Friend WithEvents tgControllo As DevExpress.XtraEditors.TileGroup
    Friend WithEvents tiDocumenti As DevExpress.XtraEditors.TileItem
    Friend WithEvents tiImportazioni As DevExpress.XtraEditors.TileItem
    Friend WithEvents tiExport As DevExpress.XtraEditors.TileItem
    Friend WithEvents lcBaseDoc As DevExpress.XtraLayout.LayoutControl
    Friend WithEvents bSu As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents lcgBaseObjectRoot As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents lciBaseObject As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents bSuItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciGiu As DevExpress.XtraLayout.EmptySpaceItem
End Class
