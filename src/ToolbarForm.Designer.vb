<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ToolbarForm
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
    'Non modificarla nell'editor del codice.
    <System.Diagnostics.DebuggerStepThrough()> _
    Protected Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        _Session = New DevExpress.Xpo.Session(components)
        _pnl_corpo = New HeaderBar()
        _BarManager1 = New DevExpress.XtraBars.BarManager(components)
        _Bar2 = New DevExpress.XtraBars.Bar()
        _BarStaticItemDate1 = New DevExpress.XtraBars.BarStaticItem()
        _BarStaticItemDate2 = New DevExpress.XtraBars.BarStaticItem()
        _BarButtonItem1 = New DevExpress.XtraBars.BarButtonItem()
        _barcontrol_top = New DevExpress.XtraBars.BarDockControl()
        _barcontrol_bottom = New DevExpress.XtraBars.BarDockControl()
        _barcontrol_left = New DevExpress.XtraBars.BarDockControl()
        _barcontrol_right = New DevExpress.XtraBars.BarDockControl()
        CType(_Session, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(_BarManager1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        '_Session
        '
        Me._Session.AutoCreateOption = DevExpress.Xpo.DB.AutoCreateOption.None
        Me._Session.IsObjectModifiedOnNonPersistentPropertyChange = Nothing
        Me._Session.TrackPropertiesModifications = False
        '
        '_pnl_corpo
        '
        Me._pnl_corpo.Appearance.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me._pnl_corpo.Appearance.Options.UseFont = True
        Me._pnl_corpo.Dock = System.Windows.Forms.DockStyle.Top
        Me._pnl_corpo.Location = New System.Drawing.Point(0, 0)
        Me._pnl_corpo.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me._pnl_corpo.Name = "_pnl_corpo"
        Me._pnl_corpo.Size = New System.Drawing.Size(727, 55)
        Me._pnl_corpo.TabIndex = 0
        '
        '_BarManager1
        '
        Me._BarManager1.Bars.AddRange(New DevExpress.XtraBars.Bar() {Me._Bar2})
        Me._BarManager1.DockControls.Add(Me._barcontrol_top)
        Me._BarManager1.DockControls.Add(Me._barcontrol_bottom)
        Me._BarManager1.DockControls.Add(Me._barcontrol_left)
        Me._BarManager1.DockControls.Add(Me._barcontrol_right)
        Me._BarManager1.Form = Me
        Me._BarManager1.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me._BarStaticItemDate1, Me._BarStaticItemDate2, Me._BarButtonItem1})
        Me._BarManager1.MaxItemId = 3
        Me._BarManager1.StatusBar = Me._Bar2
        '
        '_Bar2
        '
        Me._Bar2.BarName = "Custom 2"
        Me._Bar2.CanDockStyle = DevExpress.XtraBars.BarCanDockStyle.Bottom
        Me._Bar2.DockCol = 0
        Me._Bar2.DockRow = 0
        Me._Bar2.DockStyle = DevExpress.XtraBars.BarDockStyle.Bottom
        Me._Bar2.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me._BarStaticItemDate1), New DevExpress.XtraBars.LinkPersistInfo(Me._BarStaticItemDate2), New DevExpress.XtraBars.LinkPersistInfo(Me._BarButtonItem1)})
        Me._Bar2.OptionsBar.AllowQuickCustomization = False
        Me._Bar2.OptionsBar.DrawDragBorder = False
        Me._Bar2.OptionsBar.UseWholeRow = True
        Me._Bar2.Text = "Custom 2"
        '
        '_BarStaticItemDate1
        '
        Me._BarStaticItemDate1.Caption = "BarStaticItemDate1"
        Me._BarStaticItemDate1.Id = 0
        Me._BarStaticItemDate1.Name = "_BarStaticItemDate1"
        Me._BarStaticItemDate1.TextAlignment = System.Drawing.StringAlignment.Near
        '
        '_BarStaticItemDate2
        '
        Me._BarStaticItemDate2.Caption = "BarStaticItemDate2"
        Me._BarStaticItemDate2.Id = 1
        Me._BarStaticItemDate2.Name = "_BarStaticItemDate2"
        Me._BarStaticItemDate2.TextAlignment = System.Drawing.StringAlignment.Near
        '
        '_BarButtonItem1
        '
        Me._BarButtonItem1.Alignment = DevExpress.XtraBars.BarItemLinkAlignment.Right
        Me._BarButtonItem1.Caption = "Azioni"
        Me._BarButtonItem1.Glyph = ImageResources.edit
        Me._BarButtonItem1.Id = 2
        Me._BarButtonItem1.Name = "_BarButtonItem1"
        '
        '_barcontrol_top
        '
        Me._barcontrol_top.CausesValidation = False
        Me._barcontrol_top.Dock = System.Windows.Forms.DockStyle.Top
        Me._barcontrol_top.Location = New System.Drawing.Point(0, 0)
        Me._barcontrol_top.Size = New System.Drawing.Size(727, 0)
        '
        '_barcontrol_bottom
        '
        Me._barcontrol_bottom.CausesValidation = False
        Me._barcontrol_bottom.Dock = System.Windows.Forms.DockStyle.Bottom
        Me._barcontrol_bottom.Location = New System.Drawing.Point(0, 302)
        Me._barcontrol_bottom.Size = New System.Drawing.Size(727, 27)
        '
        '_barcontrol_left
        '
        Me._barcontrol_left.CausesValidation = False
        Me._barcontrol_left.Dock = System.Windows.Forms.DockStyle.Left
        Me._barcontrol_left.Location = New System.Drawing.Point(0, 0)
        Me._barcontrol_left.Size = New System.Drawing.Size(0, 302)
        '
        '_barcontrol_right
        '
        Me._barcontrol_right.CausesValidation = False
        Me._barcontrol_right.Dock = System.Windows.Forms.DockStyle.Right
        Me._barcontrol_right.Location = New System.Drawing.Point(727, 0)
        Me._barcontrol_right.Size = New System.Drawing.Size(0, 302)
        '
        'ToolbarForm
        '
        Me.Appearance.Options.UseFont = True
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 17.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(727, 329)
        Me.Controls.Add(Me._pnl_corpo)
        Me.Controls.Add(Me._barcontrol_left)
        Me.Controls.Add(Me._barcontrol_right)
        Me.Controls.Add(Me._barcontrol_bottom)
        Me.Controls.Add(Me._barcontrol_top)
        Me.Name = "Wizard"
        Me.Text = "Wizard"
        CType(_Session, System.ComponentModel.ISupportInitialize).EndInit()
        CType(_BarManager1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Protected Friend WithEvents _Session As DevExpress.Xpo.Session
    Friend WithEvents _pnl_corpo As HeaderBar
    Friend WithEvents _Bar2 As DevExpress.XtraBars.Bar
    Friend WithEvents _BarStaticItemDate1 As DevExpress.XtraBars.BarStaticItem
    Friend WithEvents _BarStaticItemDate2 As DevExpress.XtraBars.BarStaticItem
    Friend WithEvents _barcontrol_top As DevExpress.XtraBars.BarDockControl
    Friend WithEvents _barcontrol_bottom As DevExpress.XtraBars.BarDockControl
    Friend WithEvents _barcontrol_left As DevExpress.XtraBars.BarDockControl
    Friend WithEvents _barcontrol_right As DevExpress.XtraBars.BarDockControl
    Protected Friend WithEvents _BarManager1 As DevExpress.XtraBars.BarManager
    Friend WithEvents _BarButtonItem1 As DevExpress.XtraBars.BarButtonItem
End Class
