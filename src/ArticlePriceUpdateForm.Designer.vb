<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ArticlePriceUpdateForm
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
        Me.components = New System.ComponentModel.Container()
        Me.Session1 = New DevExpress.Xpo.Session(Me.components)
        Me.XpCollection = New DevExpress.Xpo.XPCollection(Me.components)
        Me.LayoutControlConsigliati = New DevExpress.XtraLayout.LayoutControl()
        Me.btn_vedi = New DevExpress.XtraEditors.SimpleButton()
        Me.chk_desc = New DevExpress.XtraEditors.CheckEdit()
        Me.btn_canc = New DevExpress.XtraEditors.SimpleButton()
        Me.btn_agg = New DevExpress.XtraEditors.SimpleButton()
        Me.GridControlArt = New DevExpress.XtraGrid.GridControl()
        Me.GridViewArt = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.Root = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LC_Grid = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LC_btn_agg = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LC_btn_canc = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LC_chk_desc = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LC_btn_vedi = New DevExpress.XtraLayout.LayoutControlItem()
        Me.EmptySpaceItem2 = New DevExpress.XtraLayout.EmptySpaceItem()
        CType(Me.Session1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.XpCollection, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlConsigliati, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.LayoutControlConsigliati.SuspendLayout()
        CType(Me.chk_desc.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridControlArt, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridViewArt, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Root, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LC_Grid, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LC_btn_agg, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LC_btn_canc, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LC_chk_desc, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LC_btn_vedi, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Session1
        '
        Me.Session1.IsObjectModifiedOnNonPersistentPropertyChange = Nothing
        Me.Session1.TrackPropertiesModifications = False
        '
        'XpCollection
        '
        Me.XpCollection.Session = Me.Session1
        '
        'LayoutControlConsigliati
        '
        Me.LayoutControlConsigliati.Controls.Add(Me.btn_vedi)
        Me.LayoutControlConsigliati.Controls.Add(Me.chk_desc)
        Me.LayoutControlConsigliati.Controls.Add(Me.btn_canc)
        Me.LayoutControlConsigliati.Controls.Add(Me.btn_agg)
        Me.LayoutControlConsigliati.Controls.Add(Me.GridControlArt)
        Me.LayoutControlConsigliati.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LayoutControlConsigliati.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlConsigliati.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.LayoutControlConsigliati.Name = "LayoutControlConsigliati"
        Me.LayoutControlConsigliati.Root = Me.Root
        Me.LayoutControlConsigliati.Size = New System.Drawing.Size(990, 476)
        Me.LayoutControlConsigliati.TabIndex = 0
        Me.LayoutControlConsigliati.Text = "LayoutControlConsigliati"
        '
        'btn_vedi
        '
        Me.btn_vedi.Image = CType(ImageResources.SearchIcon, System.Drawing.Image)
        Me.btn_vedi.Location = New System.Drawing.Point(856, 12)
        Me.btn_vedi.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.btn_vedi.Name = "btn_vedi"
        Me.btn_vedi.Size = New System.Drawing.Size(122, 38)
        Me.btn_vedi.StyleController = Me.LayoutControlConsigliati
        Me.btn_vedi.TabIndex = 8
        Me.btn_vedi.Text = "Vedi"
        '
        'chk_desc
        '
        Me.chk_desc.Location = New System.Drawing.Point(12, 12)
        Me.chk_desc.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.chk_desc.Name = "chk_desc"
        Me.chk_desc.Properties.Caption = "Di Default utilizza la descrizione dell'articolo"
        Me.chk_desc.Size = New System.Drawing.Size(166, 19)
        Me.chk_desc.StyleController = Me.LayoutControlConsigliati
        Me.chk_desc.TabIndex = 7
        '
        'btn_canc
        '
        Me.btn_canc.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btn_canc.Image = CType(ImageResources.CancelIcon, System.Drawing.Image)
        Me.btn_canc.Location = New System.Drawing.Point(12, 426)
        Me.btn_canc.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.btn_canc.Name = "btn_canc"
        Me.btn_canc.Size = New System.Drawing.Size(480, 38)
        Me.btn_canc.StyleController = Me.LayoutControlConsigliati
        Me.btn_canc.TabIndex = 6
        Me.btn_canc.TabStop = False
        Me.btn_canc.Text = "Cancella dalla lista"
        '
        'btn_agg
        '
        Me.btn_agg.Image = CType(ImageResources.OkIcon, System.Drawing.Image)
        Me.btn_agg.Location = New System.Drawing.Point(496, 426)
        Me.btn_agg.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.btn_agg.Name = "btn_agg"
        Me.btn_agg.Size = New System.Drawing.Size(482, 38)
        Me.btn_agg.StyleController = Me.LayoutControlConsigliati
        Me.btn_agg.TabIndex = 5
        Me.btn_agg.Text = "Aggiorna"
        '
        'GridControlArt
        '
        Me.GridControlArt.Cursor = System.Windows.Forms.Cursors.Default
        Me.GridControlArt.EmbeddedNavigator.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.GridControlArt.Location = New System.Drawing.Point(12, 54)
        Me.GridControlArt.MainView = Me.GridViewArt
        Me.GridControlArt.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.GridControlArt.Name = "GridControlArt"
        Me.GridControlArt.Size = New System.Drawing.Size(966, 368)
        Me.GridControlArt.TabIndex = 4
        Me.GridControlArt.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridViewArt})
        '
        'GridViewArt
        '
        Me.GridViewArt.GridControl = Me.GridControlArt
        Me.GridViewArt.Name = "GridViewArt"
        Me.GridViewArt.OptionsBehavior.Editable = False
        Me.GridViewArt.OptionsBehavior.ReadOnly = True
        '
        'Root
        '
        Me.Root.CustomizationFormText = "Root"
        Me.Root.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.Root.GroupBordersVisible = False
        Me.Root.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LC_Grid, Me.LC_btn_agg, Me.LC_btn_canc, Me.LC_chk_desc, Me.LC_btn_vedi, Me.EmptySpaceItem2})
        Me.Root.Location = New System.Drawing.Point(0, 0)
        Me.Root.Name = "Root"
        Me.Root.Size = New System.Drawing.Size(990, 476)
        Me.Root.Text = "Root"
        Me.Root.TextVisible = False
        '
        'LC_Grid
        '
        Me.LC_Grid.Control = Me.GridControlArt
        Me.LC_Grid.CustomizationFormText = "LC_Grid"
        Me.LC_Grid.Location = New System.Drawing.Point(0, 42)
        Me.LC_Grid.Name = "LC_Grid"
        Me.LC_Grid.Size = New System.Drawing.Size(970, 372)
        Me.LC_Grid.Text = "LC_Grid"
        Me.LC_Grid.TextSize = New System.Drawing.Size(0, 0)
        Me.LC_Grid.TextToControlDistance = 0
        Me.LC_Grid.TextVisible = False
        '
        'LC_btn_agg
        '
        Me.LC_btn_agg.Control = Me.btn_agg
        Me.LC_btn_agg.CustomizationFormText = "LC_btn_agg"
        Me.LC_btn_agg.Location = New System.Drawing.Point(484, 414)
        Me.LC_btn_agg.Name = "LC_btn_agg"
        Me.LC_btn_agg.Size = New System.Drawing.Size(486, 42)
        Me.LC_btn_agg.Text = "LC_btn_agg"
        Me.LC_btn_agg.TextSize = New System.Drawing.Size(0, 0)
        Me.LC_btn_agg.TextToControlDistance = 0
        Me.LC_btn_agg.TextVisible = False
        '
        'LC_btn_canc
        '
        Me.LC_btn_canc.Control = Me.btn_canc
        Me.LC_btn_canc.CustomizationFormText = "LC_btn_canc"
        Me.LC_btn_canc.Location = New System.Drawing.Point(0, 414)
        Me.LC_btn_canc.Name = "LC_btn_canc"
        Me.LC_btn_canc.Size = New System.Drawing.Size(484, 42)
        Me.LC_btn_canc.Text = "LC_btn_canc"
        Me.LC_btn_canc.TextSize = New System.Drawing.Size(0, 0)
        Me.LC_btn_canc.TextToControlDistance = 0
        Me.LC_btn_canc.TextVisible = False
        '
        'LC_chk_desc
        '
        Me.LC_chk_desc.Control = Me.chk_desc
        Me.LC_chk_desc.CustomizationFormText = "LC_chk_desc"
        Me.LC_chk_desc.Location = New System.Drawing.Point(0, 0)
        Me.LC_chk_desc.Name = "LC_chk_desc"
        Me.LC_chk_desc.Size = New System.Drawing.Size(170, 42)
        Me.LC_chk_desc.Text = "LC_chk_desc"
        Me.LC_chk_desc.TextSize = New System.Drawing.Size(0, 0)
        Me.LC_chk_desc.TextToControlDistance = 0
        Me.LC_chk_desc.TextVisible = False
        '
        'LC_btn_vedi
        '
        Me.LC_btn_vedi.Control = Me.btn_vedi
        Me.LC_btn_vedi.CustomizationFormText = "LC_btn_vedi"
        Me.LC_btn_vedi.Location = New System.Drawing.Point(844, 0)
        Me.LC_btn_vedi.Name = "LC_btn_vedi"
        Me.LC_btn_vedi.Size = New System.Drawing.Size(126, 42)
        Me.LC_btn_vedi.Text = "LC_btn_vedi"
        Me.LC_btn_vedi.TextSize = New System.Drawing.Size(0, 0)
        Me.LC_btn_vedi.TextToControlDistance = 0
        Me.LC_btn_vedi.TextVisible = False
        '
        'EmptySpaceItem2
        '
        Me.EmptySpaceItem2.AllowHotTrack = False
        Me.EmptySpaceItem2.CustomizationFormText = "EmptySpaceItem2"
        Me.EmptySpaceItem2.Location = New System.Drawing.Point(170, 0)
        Me.EmptySpaceItem2.Name = "EmptySpaceItem2"
        Me.EmptySpaceItem2.Size = New System.Drawing.Size(674, 42)
        Me.EmptySpaceItem2.Text = "EmptySpaceItem2"
        Me.EmptySpaceItem2.TextSize = New System.Drawing.Size(0, 0)
        '
        'ArticlePriceUpdateForm
        '
        Me.Appearance.Options.UseFont = True
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 17.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(990, 476)
        Me.Controls.Add(Me.LayoutControlConsigliati)
        Me.Margin = New System.Windows.Forms.Padding(3, 5, 3, 5)
        Me.Name = "ArticlePriceUpdateForm"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Lista Articoli Consigliati"
        CType(Me.Session1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.XpCollection, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlConsigliati, System.ComponentModel.ISupportInitialize).EndInit()
        Me.LayoutControlConsigliati.ResumeLayout(False)
        CType(Me.chk_desc.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridControlArt, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridViewArt, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Root, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LC_Grid, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LC_btn_agg, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LC_btn_canc, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LC_chk_desc, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LC_btn_vedi, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Session1 As DevExpress.Xpo.Session
    Friend WithEvents XpCollection As DevExpress.Xpo.XPCollection
    Friend WithEvents LayoutControlConsigliati As DevExpress.XtraLayout.LayoutControl
    Friend WithEvents chk_desc As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents btn_canc As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btn_agg As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents GridControlArt As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridViewArt As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents Root As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents LC_Grid As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LC_btn_agg As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LC_btn_canc As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LC_chk_desc As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents btn_vedi As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents LC_btn_vedi As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents EmptySpaceItem2 As DevExpress.XtraLayout.EmptySpaceItem
End Class
