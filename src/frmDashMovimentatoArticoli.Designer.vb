<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmDashMovimentatoArticoli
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
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.LayoutControl1 = New DevExpress.XtraLayout.LayoutControl()
        Me.DashboardViewer2 = New DevExpress.DashboardWin.DashboardViewer(Me.components)
        Me.btnEsci = New DevExpress.XtraEditors.SimpleButton()
        Me.btnStampa = New DevExpress.XtraEditors.SimpleButton()
        Me.DeEsercizioA = New DevExpress.XtraEditors.DateEdit()
        Me.DeEsercizio = New DevExpress.XtraEditors.DateEdit()
        Me.LayoutControlGroup1 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.lciDtDal = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciDtAl = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciBtnStampa = New DevExpress.XtraLayout.LayoutControlItem()
        Me.EmptySpaceItem1 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.lciImg = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem2 = New DevExpress.XtraLayout.LayoutControlItem()
        CType(Me.LayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.LayoutControl1.SuspendLayout()
        CType(Me.DashboardViewer2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DeEsercizioA.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DeEsercizioA.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DeEsercizio.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DeEsercizio.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciDtDal, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciDtAl, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciBtnStampa, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciImg, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'LayoutControl1
        '
        Me.LayoutControl1.Controls.Add(Me.DashboardViewer2)
        Me.LayoutControl1.Controls.Add(Me.btnEsci)
        Me.LayoutControl1.Controls.Add(Me.btnStampa)
        Me.LayoutControl1.Controls.Add(Me.DeEsercizioA)
        Me.LayoutControl1.Controls.Add(Me.DeEsercizio)
        Me.LayoutControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LayoutControl1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControl1.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.LayoutControl1.Name = "LayoutControl1"
        Me.LayoutControl1.Root = Me.LayoutControlGroup1
        Me.LayoutControl1.Size = New System.Drawing.Size(1091, 727)
        Me.LayoutControl1.TabIndex = 0
        Me.LayoutControl1.Text = "LayoutControl1"
        '
        'DashboardViewer2
        '
        Me.DashboardViewer2.AllowPrintDashboardItems = True
        Me.DashboardViewer2.Location = New System.Drawing.Point(12, 54)
        Me.DashboardViewer2.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.DashboardViewer2.Name = "DashboardViewer2"
        Me.DashboardViewer2.PrintingOptions.DocumentContentOptions.FilterState = DevExpress.DashboardWin.DashboardPrintingFilterState.[Default]
        Me.DashboardViewer2.PrintingOptions.FontInfo.GdiCharSet = CType(0, Byte)
        Me.DashboardViewer2.PrintingOptions.FontInfo.Name = Nothing
        Me.DashboardViewer2.Size = New System.Drawing.Size(1067, 661)
        Me.DashboardViewer2.TabIndex = 8
        '
        'btnEsci
        '
        Me.btnEsci.Image = Global.CaltevexCom.ImageResources.CancelIcon
        Me.btnEsci.Location = New System.Drawing.Point(926, 12)
        Me.btnEsci.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.btnEsci.Name = "btnEsci"
        Me.btnEsci.Size = New System.Drawing.Size(153, 38)
        Me.btnEsci.StyleController = Me.LayoutControl1
        Me.btnEsci.TabIndex = 7
        Me.btnEsci.Text = "Chiudi"
        '
        'btnStampa
        '
        Me.btnStampa.Image = Global.CaltevexCom.ImageResources.SearchIcon
        Me.btnStampa.Location = New System.Drawing.Point(757, 12)
        Me.btnStampa.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.btnStampa.Name = "btnStampa"
        Me.btnStampa.Size = New System.Drawing.Size(165, 38)
        Me.btnStampa.StyleController = Me.LayoutControl1
        Me.btnStampa.TabIndex = 6
        Me.btnStampa.Text = "Rivisualizza"
        '
        'DeEsercizioA
        '
        Me.DeEsercizioA.EditValue = Nothing
        Me.DeEsercizioA.Location = New System.Drawing.Point(336, 12)
        Me.DeEsercizioA.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.DeEsercizioA.Name = "DeEsercizioA"
        Me.DeEsercizioA.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.DeEsercizioA.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.DeEsercizioA.Size = New System.Drawing.Size(217, 20)
        Me.DeEsercizioA.StyleController = Me.LayoutControl1
        Me.DeEsercizioA.TabIndex = 5
        '
        'DeEsercizio
        '
        Me.DeEsercizio.EditValue = Nothing
        Me.DeEsercizio.Location = New System.Drawing.Point(54, 12)
        Me.DeEsercizio.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.DeEsercizio.Name = "DeEsercizio"
        Me.DeEsercizio.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.DeEsercizio.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.DeEsercizio.Size = New System.Drawing.Size(236, 20)
        Me.DeEsercizio.StyleController = Me.LayoutControl1
        Me.DeEsercizio.TabIndex = 4
        '
        'LayoutControlGroup1
        '
        Me.LayoutControlGroup1.CustomizationFormText = "Root"
        Me.LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup1.GroupBordersVisible = False
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.lciDtDal, Me.lciDtAl, Me.lciBtnStampa, Me.EmptySpaceItem1, Me.lciImg, Me.LayoutControlItem2})
        Me.LayoutControlGroup1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup1.Name = "Root"
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(1091, 727)
        Me.LayoutControlGroup1.Text = "Root"
        Me.LayoutControlGroup1.TextVisible = False
        '
        'lciDtDal
        '
        Me.lciDtDal.Control = Me.DeEsercizio
        Me.lciDtDal.CustomizationFormText = "Dal"
        Me.lciDtDal.Location = New System.Drawing.Point(0, 0)
        Me.lciDtDal.Name = "lciDtDal"
        Me.lciDtDal.Size = New System.Drawing.Size(282, 42)
        Me.lciDtDal.Text = "Dal"
        Me.lciDtDal.TextSize = New System.Drawing.Size(39, 13)
        '
        'lciDtAl
        '
        Me.lciDtAl.Control = Me.DeEsercizioA
        Me.lciDtAl.CustomizationFormText = "Al"
        Me.lciDtAl.Location = New System.Drawing.Point(282, 0)
        Me.lciDtAl.Name = "lciDtAl"
        Me.lciDtAl.Size = New System.Drawing.Size(263, 42)
        Me.lciDtAl.Text = "Al"
        Me.lciDtAl.TextSize = New System.Drawing.Size(39, 13)
        '
        'lciBtnStampa
        '
        Me.lciBtnStampa.Control = Me.btnStampa
        Me.lciBtnStampa.CustomizationFormText = "lciBtnStampa"
        Me.lciBtnStampa.Location = New System.Drawing.Point(745, 0)
        Me.lciBtnStampa.Name = "lciBtnStampa"
        Me.lciBtnStampa.Size = New System.Drawing.Size(169, 42)
        Me.lciBtnStampa.Text = "lciBtnStampa"
        Me.lciBtnStampa.TextSize = New System.Drawing.Size(0, 0)
        Me.lciBtnStampa.TextToControlDistance = 0
        Me.lciBtnStampa.TextVisible = False
        '
        'EmptySpaceItem1
        '
        Me.EmptySpaceItem1.AllowHotTrack = False
        Me.EmptySpaceItem1.CustomizationFormText = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Location = New System.Drawing.Point(545, 0)
        Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Size = New System.Drawing.Size(200, 42)
        Me.EmptySpaceItem1.Text = "EmptySpaceItem1"
        Me.EmptySpaceItem1.TextSize = New System.Drawing.Size(0, 0)
        '
        'lciImg
        '
        Me.lciImg.Control = Me.btnEsci
        Me.lciImg.CustomizationFormText = "lciImg"
        Me.lciImg.Location = New System.Drawing.Point(914, 0)
        Me.lciImg.Name = "lciImg"
        Me.lciImg.Size = New System.Drawing.Size(157, 42)
        Me.lciImg.Text = "lciImg"
        Me.lciImg.TextSize = New System.Drawing.Size(0, 0)
        Me.lciImg.TextToControlDistance = 0
        Me.lciImg.TextVisible = False
        '
        'LayoutControlItem2
        '
        Me.LayoutControlItem2.Control = Me.DashboardViewer2
        Me.LayoutControlItem2.CustomizationFormText = "LayoutControlItem2"
        Me.LayoutControlItem2.Location = New System.Drawing.Point(0, 42)
        Me.LayoutControlItem2.Name = "LayoutControlItem2"
        Me.LayoutControlItem2.Size = New System.Drawing.Size(1071, 665)
        Me.LayoutControlItem2.Text = "LayoutControlItem2"
        Me.LayoutControlItem2.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem2.TextToControlDistance = 0
        Me.LayoutControlItem2.TextVisible = False
        '
        'frmJournal
        '
        Me.Appearance.Options.UseFont = True
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 17.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1091, 727)
        Me.Controls.Add(Me.LayoutControl1)
        Me.Margin = New System.Windows.Forms.Padding(3, 5, 3, 5)
        Me.Name = "frmJournal"
        Me.Text = "Dashboard"
        CType(Me.LayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.LayoutControl1.ResumeLayout(False)
        CType(Me.DashboardViewer2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DeEsercizioA.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DeEsercizioA.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DeEsercizio.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DeEsercizio.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciDtDal, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciDtAl, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciBtnStampa, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciImg, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents LayoutControl1 As DevExpress.XtraLayout.LayoutControl
    Friend WithEvents LayoutControlGroup1 As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents DeEsercizioA As DevExpress.XtraEditors.DateEdit
    Friend WithEvents DeEsercizio As DevExpress.XtraEditors.DateEdit
    Friend WithEvents lciDtDal As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciDtAl As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents btnEsci As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnStampa As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents lciBtnStampa As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents EmptySpaceItem1 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents lciImg As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents DashboardViewer2 As DevExpress.DashboardWin.DashboardViewer
    Friend WithEvents LayoutControlItem2 As DevExpress.XtraLayout.LayoutControlItem
End Class
