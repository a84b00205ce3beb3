<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class CashTilesControl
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
    'Non modificarla mediante l'editor del codice.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(CashTilesControl))
        Me.TabControl = New DevExpress.XtraTab.XtraTabControl()
        Me.BanknotesPage = New DevExpress.XtraTab.XtraTabPage()
        Me.BanknotesTiles = New DevExpress.XtraEditors.TileControl()
        Me.CoinsPage = New DevExpress.XtraTab.XtraTabPage()
        Me.CoinsTiles = New DevExpress.XtraEditors.TileControl()
        CType(Me.TabControl, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabControl.SuspendLayout()
        Me.BanknotesPage.SuspendLayout()
        Me.CoinsPage.SuspendLayout()
        Me.SuspendLayout()
        '
        'TabControl
        '
        Me.TabControl.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControl.Location = New System.Drawing.Point(0, 0)
        Me.TabControl.Name = "XtraTabControl1"
        Me.TabControl.SelectedTabPage = Me.BanknotesPage
        Me.TabControl.Size = New System.Drawing.Size(612, 386)
        Me.TabControl.TabIndex = 0
        Me.TabControl.TabPages.AddRange(New DevExpress.XtraTab.XtraTabPage() {Me.BanknotesPage, Me.CoinsPage})
        '
        'BanknotesPage
        '
        Me.BanknotesPage.Controls.Add(Me.BanknotesTiles)
        Me.BanknotesPage.Image = CType(resources.GetObject("xtpBancaConox.Image"), System.Drawing.Image)
        Me.BanknotesPage.Name = "xtpBancaConox"
        Me.BanknotesPage.Size = New System.Drawing.Size(606, 323)
        Me.BanknotesPage.Text = "Banconote"
        '
        'BanknotesTiles
        '
        Me.BanknotesTiles.Dock = System.Windows.Forms.DockStyle.Fill
        Me.BanknotesTiles.DragSize = New System.Drawing.Size(0, 0)
        Me.BanknotesTiles.Location = New System.Drawing.Point(0, 0)
        Me.BanknotesTiles.Name = "TcBanconoteEuro"
        Me.BanknotesTiles.Padding = New System.Windows.Forms.Padding(0)
        Me.BanknotesTiles.ScrollMode = DevExpress.XtraEditors.TileControlScrollMode.ScrollBar
        Me.BanknotesTiles.Size = New System.Drawing.Size(606, 323)
        Me.BanknotesTiles.TabIndex = 0
        Me.BanknotesTiles.Text = "TcBanconoteEuro"
        '
        'CoinsPage
        '
        Me.CoinsPage.Controls.Add(Me.CoinsTiles)
        Me.CoinsPage.Image = CType(resources.GetObject("xtpMoneteEuro.Image"), System.Drawing.Image)
        Me.CoinsPage.Name = "xtpMoneteEuro"
        Me.CoinsPage.Size = New System.Drawing.Size(606, 323)
        Me.CoinsPage.Text = "Monete"
        '
        'CoinsTiles
        '
        Me.CoinsTiles.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CoinsTiles.DragSize = New System.Drawing.Size(0, 0)
        Me.CoinsTiles.Location = New System.Drawing.Point(0, 0)
        Me.CoinsTiles.Name = "TcMoneteEuro"
        Me.CoinsTiles.Padding = New System.Windows.Forms.Padding(0)
        Me.CoinsTiles.ScrollMode = DevExpress.XtraEditors.TileControlScrollMode.ScrollBar
        Me.CoinsTiles.Size = New System.Drawing.Size(606, 323)
        Me.CoinsTiles.TabIndex = 0
        Me.CoinsTiles.Text = "TcBanconoteEuro"
        '
        'WucHand
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.TabControl)
        Me.Name = "WucHand"
        Me.Size = New System.Drawing.Size(612, 386)
        CType(Me.TabControl, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabControl.ResumeLayout(False)
        Me.BanknotesPage.ResumeLayout(False)
        Me.CoinsPage.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents TabControl As DevExpress.XtraTab.XtraTabControl
    Friend WithEvents BanknotesPage As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents BanknotesTiles As DevExpress.XtraEditors.TileControl
    Friend WithEvents CoinsPage As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents CoinsTiles As DevExpress.XtraEditors.TileControl

End Class
