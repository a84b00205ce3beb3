<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class PaymentForm3
    Inherits MainForm

    'Form esegue l'override del metodo Dispose per pulire l'elenco dei componenti.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
            If Not righeMatricole Is Nothing Then
                righeMatricole.Dispose()
            End If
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
        Me.TitleLabel = New DevExpress.XtraEditors.LabelControl()
        Me.BalanceLabel = New DevExpress.XtraEditors.LabelControl()
        Me.GridControl = New DevExpress.XtraGrid.GridControl()
        Me.GridView = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.DescriptionColumn = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.AmountColumn = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RootGroup = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.GridItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.TitleItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.BalanceItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.OkItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.NonFiscalButton = New DevExpress.XtraEditors.SimpleButton()
        Me.ActionItem = New DevExpress.XtraLayout.LayoutControlItem()
        CType(Me.LayoutControl, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.LayoutControl.SuspendLayout()
        CType(Me.GridControl, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RootGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TitleItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BalanceItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.OkItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ActionItem, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'layoutControl
        '
        Me.LayoutControl.Controls.Add(Me.NonFiscalButton)
        Me.LayoutControl.Controls.Add(Me.OkButton)
        Me.LayoutControl.Controls.Add(Me.TitleLabel)
        Me.LayoutControl.Controls.Add(Me.BalanceLabel)
        Me.LayoutControl.Controls.Add(Me.GridControl)
        Me.LayoutControl.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LayoutControl.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControl.Name = "layoutControl"
        Me.LayoutControl.Root = Me.RootGroup
        Me.LayoutControl.Size = New System.Drawing.Size(509, 333)
        Me.LayoutControl.TabIndex = 0
        Me.LayoutControl.Text = "layoutControl"
        '
        'btnConferma
        '
        Me.OkButton.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.OkButton.Image = ImageResources.OkIcon
        Me.OkButton.Location = New System.Drawing.Point(256, 283)
        Me.OkButton.Name = "btnConferma"
        Me.OkButton.Size = New System.Drawing.Size(241, 38)
        Me.OkButton.StyleController = Me.LayoutControl
        Me.OkButton.TabIndex = 16
        Me.OkButton.Text = "Stampa"
        '
        'lblMessaggio
        '
        Me.TitleLabel.Appearance.Font = New System.Drawing.Font("Tahoma", 20.0!)
        Me.TitleLabel.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.TitleLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.TitleLabel.Location = New System.Drawing.Point(12, 12)
        Me.TitleLabel.Name = "lblMessaggio"
        Me.TitleLabel.Padding = New System.Windows.Forms.Padding(0, 0, 20, 0)
        Me.TitleLabel.Size = New System.Drawing.Size(485, 33)
        Me.TitleLabel.StyleController = Me.LayoutControl
        Me.TitleLabel.TabIndex = 7
        Me.TitleLabel.Text = "Continuare?"
        '
        'lblResto
        '
        Me.BalanceLabel.Appearance.Font = New System.Drawing.Font("Tahoma", 20.0!)
        Me.BalanceLabel.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.BalanceLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.BalanceLabel.Location = New System.Drawing.Point(12, 246)
        Me.BalanceLabel.Name = "lblResto"
        Me.BalanceLabel.Padding = New System.Windows.Forms.Padding(0, 0, 20, 0)
        Me.BalanceLabel.Size = New System.Drawing.Size(485, 33)
        Me.BalanceLabel.StyleController = Me.LayoutControl
        Me.BalanceLabel.TabIndex = 15
        '
        'gcMatricole
        '
        Me.GridControl.Cursor = System.Windows.Forms.Cursors.Default
        Me.GridControl.Font = New System.Drawing.Font("Tahoma", 14.0!)
        Me.GridControl.Location = New System.Drawing.Point(12, 49)
        Me.GridControl.MainView = Me.GridView
        Me.GridControl.Name = "gcMatricole"
        Me.GridControl.Size = New System.Drawing.Size(485, 193)
        Me.GridControl.TabIndex = 6
        Me.GridControl.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridView})
        '
        'gvMatricole
        '
        Me.GridView.Appearance.HeaderPanel.FontSizeDelta = 2
        Me.GridView.Appearance.HeaderPanel.Options.UseFont = True
        Me.GridView.Appearance.Row.FontSizeDelta = 4
        Me.GridView.Appearance.Row.Options.UseFont = True
        Me.GridView.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.DescriptionColumn, Me.AmountColumn})
        Me.GridView.GridControl = Me.GridControl
        Me.GridView.Name = "gvMatricole"
        Me.GridView.OptionsDetail.EnableMasterViewMode = False
        Me.GridView.OptionsView.ShowGroupPanel = False
        '
        'colCodice
        '
        Me.DescriptionColumn.Caption = "Titolo"
        Me.DescriptionColumn.FieldName = "testo"
        Me.DescriptionColumn.Name = "colCodice"
        Me.DescriptionColumn.OptionsColumn.AllowEdit = False
        Me.DescriptionColumn.OptionsColumn.ReadOnly = True
        Me.DescriptionColumn.Visible = True
        Me.DescriptionColumn.VisibleIndex = 0
        Me.DescriptionColumn.Width = 307
        '
        'colDescrizione
        '
        Me.AmountColumn.Caption = "Pagamento"
        Me.AmountColumn.DisplayFormat.FormatString = "c2"
        Me.AmountColumn.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.AmountColumn.FieldName = "importo"
        Me.AmountColumn.Name = "colDescrizione"
        Me.AmountColumn.OptionsColumn.AllowEdit = False
        Me.AmountColumn.OptionsColumn.ReadOnly = True
        Me.AmountColumn.Visible = True
        Me.AmountColumn.VisibleIndex = 1
        Me.AmountColumn.Width = 160
        '
        'layoutControlGroup1
        '
        Me.RootGroup.CustomizationFormText = "layoutControlGroup1"
        Me.RootGroup.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.RootGroup.GroupBordersVisible = False
        Me.RootGroup.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.GridItem, Me.TitleItem, Me.BalanceItem, Me.OkItem, Me.ActionItem})
        Me.RootGroup.Location = New System.Drawing.Point(0, 0)
        Me.RootGroup.Name = "layoutControlGroup1"
        Me.RootGroup.Size = New System.Drawing.Size(509, 333)
        Me.RootGroup.Text = "layoutControlGroup1"
        Me.RootGroup.TextVisible = False
        '
        'headerSpace
        '
        Me.GridItem.Control = Me.GridControl
        Me.GridItem.CustomizationFormText = "headerSpace"
        Me.GridItem.Location = New System.Drawing.Point(0, 37)
        Me.GridItem.Name = "headerSpace"
        Me.GridItem.Size = New System.Drawing.Size(489, 197)
        Me.GridItem.Text = "headerSpace"
        Me.GridItem.TextSize = New System.Drawing.Size(0, 0)
        Me.GridItem.TextToControlDistance = 0
        Me.GridItem.TextVisible = False
        '
        'lblTotaleRiga
        '
        Me.TitleItem.Control = Me.TitleLabel
        Me.TitleItem.CustomizationFormText = "lblTotaleRiga"
        Me.TitleItem.Location = New System.Drawing.Point(0, 0)
        Me.TitleItem.Name = "lblTotaleRiga"
        Me.TitleItem.Size = New System.Drawing.Size(489, 37)
        Me.TitleItem.Text = "lblTotaleRiga"
        Me.TitleItem.TextSize = New System.Drawing.Size(0, 0)
        Me.TitleItem.TextToControlDistance = 0
        Me.TitleItem.TextVisible = False
        '
        'lblMessagioStato
        '
        Me.BalanceItem.Control = Me.BalanceLabel
        Me.BalanceItem.CustomizationFormText = "lblMessagioStato"
        Me.BalanceItem.Location = New System.Drawing.Point(0, 234)
        Me.BalanceItem.Name = "lblMessagioStato"
        Me.BalanceItem.Size = New System.Drawing.Size(489, 37)
        Me.BalanceItem.Text = "lblMessagioStato"
        Me.BalanceItem.TextSize = New System.Drawing.Size(0, 0)
        Me.BalanceItem.TextToControlDistance = 0
        Me.BalanceItem.TextVisible = False
        '
        'lblResto2
        '
        Me.OkItem.Control = Me.OkButton
        Me.OkItem.CustomizationFormText = "lblResto2"
        Me.OkItem.Location = New System.Drawing.Point(244, 271)
        Me.OkItem.Name = "lblResto2"
        Me.OkItem.Size = New System.Drawing.Size(245, 42)
        Me.OkItem.Text = "lblResto2"
        Me.OkItem.TextSize = New System.Drawing.Size(0, 0)
        Me.OkItem.TextToControlDistance = 0
        Me.OkItem.TextVisible = False
        '
        'btnNoFiscale
        '
        Me.NonFiscalButton.Image = ImageResources.aach
        Me.NonFiscalButton.Location = New System.Drawing.Point(12, 283)
        Me.NonFiscalButton.Name = "btnNoFiscale"
        Me.NonFiscalButton.Size = New System.Drawing.Size(240, 38)
        Me.NonFiscalButton.StyleController = Me.LayoutControl
        Me.NonFiscalButton.TabIndex = 10
        Me.NonFiscalButton.TabStop = False
        Me.NonFiscalButton.Text = "Non fiscale"
        '
        'rifSpace
        '
        Me.ActionItem.Control = Me.NonFiscalButton
        Me.ActionItem.CustomizationFormText = "rifSpace"
        Me.ActionItem.Location = New System.Drawing.Point(0, 271)
        Me.ActionItem.Name = "rifSpace"
        Me.ActionItem.Size = New System.Drawing.Size(244, 42)
        Me.ActionItem.Text = "rifSpace"
        Me.ActionItem.TextSize = New System.Drawing.Size(0, 0)
        Me.ActionItem.TextToControlDistance = 0
        Me.ActionItem.TextVisible = False
        '
        'stmpPosStampaPosRapido
        '
        Me.Appearance.Options.UseFont = True
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 17.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(509, 333)
        Me.Controls.Add(Me.LayoutControl)
        Me.Name = "stmpPosStampaPosRapido"
        Me.Text = "Conferma stampa"
        CType(Me.LayoutControl, System.ComponentModel.ISupportInitialize).EndInit()
        Me.LayoutControl.ResumeLayout(False)
        CType(Me.GridControl, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RootGroup, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TitleItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BalanceItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.OkItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ActionItem, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents LayoutControl As DevExpress.XtraLayout.LayoutControl
    Friend WithEvents RootGroup As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents GridControl As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents DescriptionColumn As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents AmountColumn As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents TitleLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TitleItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents OkButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents BalanceLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents BalanceItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents OkItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents NonFiscalButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents ActionItem As DevExpress.XtraLayout.LayoutControlItem

End Class
