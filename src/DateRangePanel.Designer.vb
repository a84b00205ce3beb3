<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class DateRangePanel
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
        Me.LayoutControl = New DevExpress.XtraLayout.LayoutControl()
        Me.LastYearButton = New DevExpress.XtraEditors.SimpleButton()
        Me.ThisYearButton = New DevExpress.XtraEditors.SimpleButton()
        Me.LastWeekButton = New DevExpress.XtraEditors.SimpleButton()
        Me.ThisWeekButton = New DevExpress.XtraEditors.SimpleButton()
        Me.LastMonthButton = New DevExpress.XtraEditors.SimpleButton()
        Me.ThisMonthButton = New DevExpress.XtraEditors.SimpleButton()
        Me.RootGroup = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.WeekGroup = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.ThisWeekItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LastWeekItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.MonthGroup = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.ThisMonthItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LastMonthItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.YearGroup = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.ThisYearItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LastYearItem = New DevExpress.XtraLayout.LayoutControlItem()
        CType(Me.LayoutControl, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.LayoutControl.SuspendLayout()
        CType(Me.RootGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.WeekGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ThisWeekItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LastWeekItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.MonthGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ThisMonthItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LastMonthItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.YearGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ThisYearItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LastYearItem, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'LayoutControl
        '
        Me.LayoutControl.Controls.Add(Me.LastYearButton)
        Me.LayoutControl.Controls.Add(Me.ThisYearButton)
        Me.LayoutControl.Controls.Add(Me.LastWeekButton)
        Me.LayoutControl.Controls.Add(Me.ThisWeekButton)
        Me.LayoutControl.Controls.Add(Me.LastMonthButton)
        Me.LayoutControl.Controls.Add(Me.ThisMonthButton)
        Me.LayoutControl.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LayoutControl.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControl.Name = "Selezione Date"
        Me.LayoutControl.Root = Me.RootGroup
        Me.LayoutControl.Size = New System.Drawing.Size(461, 280)
        Me.LayoutControl.TabIndex = 0
        Me.LayoutControl.Text = "Selezione Date"
        '
        'LastYearButton
        '
        Me.LastYearButton.Location = New System.Drawing.Point(13, 242)
        Me.LastYearButton.Name = "btnOggi"
        Me.LastYearButton.Size = New System.Drawing.Size(435, 22)
        Me.LastYearButton.StyleController = Me.LayoutControl
        Me.LastYearButton.TabIndex = 9
        Me.LastYearButton.Text = "Da oggi a 7 giorni"
        '
        'ThisYearButton
        '
        Me.ThisYearButton.Location = New System.Drawing.Point(13, 210)
        Me.ThisYearButton.Name = "btnMese"
        Me.ThisYearButton.Size = New System.Drawing.Size(435, 22)
        Me.ThisYearButton.StyleController = Me.LayoutControl
        Me.ThisYearButton.TabIndex = 8
        Me.ThisYearButton.Text = "Mese scorso"
        '
        'LastWeekButton
        '
        Me.LastWeekButton.Location = New System.Drawing.Point(13, 64)
        Me.LastWeekButton.Name = "btnPrecisa"
        Me.LastWeekButton.Size = New System.Drawing.Size(435, 22)
        Me.LastWeekButton.StyleController = Me.LayoutControl
        Me.LastWeekButton.TabIndex = 7
        Me.LastWeekButton.Text = "Da ... a ..."
        '
        'ThisWeekButton
        '
        Me.ThisWeekButton.Location = New System.Drawing.Point(13, 32)
        Me.ThisWeekButton.Name = "btnSettimana"
        Me.ThisWeekButton.Size = New System.Drawing.Size(435, 22)
        Me.ThisWeekButton.StyleController = Me.LayoutControl
        Me.ThisWeekButton.TabIndex = 6
        Me.ThisWeekButton.Text = "Settimana scorsa"
        '
        'LastMonthButton
        '
        Me.LastMonthButton.Location = New System.Drawing.Point(13, 153)
        Me.LastMonthButton.Name = "btnAnno"
        Me.LastMonthButton.Size = New System.Drawing.Size(435, 22)
        Me.LastMonthButton.StyleController = Me.LayoutControl
        Me.LastMonthButton.TabIndex = 5
        Me.LastMonthButton.Text = "Anno corrente"
        '
        'ThisMonthButton
        '
        Me.ThisMonthButton.Location = New System.Drawing.Point(13, 121)
        Me.ThisMonthButton.Name = "btnAnnoPrecedente"
        Me.ThisMonthButton.Size = New System.Drawing.Size(435, 22)
        Me.ThisMonthButton.StyleController = Me.LayoutControl
        Me.ThisMonthButton.TabIndex = 4
        Me.ThisMonthButton.Text = "Anno precedente"
        '
        'RootGroup
        '
        Me.RootGroup.CustomizationFormText = "Selezione Date"
        Me.RootGroup.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.RootGroup.GroupBordersVisible = False
        Me.RootGroup.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.WeekGroup, Me.MonthGroup, Me.YearGroup})
        Me.RootGroup.Location = New System.Drawing.Point(0, 0)
        Me.RootGroup.Name = "Selezione Date"
        Me.RootGroup.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 5, 5)
        Me.RootGroup.Size = New System.Drawing.Size(461, 280)
        Me.RootGroup.Text = "Selezione Date"
        Me.RootGroup.TextVisible = False
        '
        'WeekGroup
        '
        Me.WeekGroup.CustomizationFormText = "Date Con controllo"
        Me.WeekGroup.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.ThisWeekItem, Me.LastWeekItem})
        Me.WeekGroup.Location = New System.Drawing.Point(0, 0)
        Me.WeekGroup.Name = "Date Con controllo"
        Me.WeekGroup.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.WeekGroup.Size = New System.Drawing.Size(451, 89)
        Me.WeekGroup.Text = "Date Con controllo"
        '
        'ThisWeekItem
        '
        Me.ThisWeekItem.Control = Me.ThisWeekButton
        Me.ThisWeekItem.CustomizationFormText = "btnSettimana"
        Me.ThisWeekItem.Location = New System.Drawing.Point(0, 0)
        Me.ThisWeekItem.Name = "btnSettimana"
        Me.ThisWeekItem.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 5, 5)
        Me.ThisWeekItem.Size = New System.Drawing.Size(445, 32)
        Me.ThisWeekItem.Text = "btnSettimana"
        Me.ThisWeekItem.TextSize = New System.Drawing.Size(0, 0)
        Me.ThisWeekItem.TextToControlDistance = 0
        Me.ThisWeekItem.TextVisible = False
        '
        'LastWeekItem
        '
        Me.LastWeekItem.Control = Me.LastWeekButton
        Me.LastWeekItem.CustomizationFormText = "btnDaA"
        Me.LastWeekItem.Location = New System.Drawing.Point(0, 32)
        Me.LastWeekItem.Name = "btnDaA"
        Me.LastWeekItem.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 5, 5)
        Me.LastWeekItem.Size = New System.Drawing.Size(445, 32)
        Me.LastWeekItem.Text = "btnDaA"
        Me.LastWeekItem.TextSize = New System.Drawing.Size(0, 0)
        Me.LastWeekItem.TextToControlDistance = 0
        Me.LastWeekItem.TextVisible = False
        '
        'MonthGroup
        '
        Me.MonthGroup.CustomizationFormText = "Date Fisse"
        Me.MonthGroup.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.ThisMonthItem, Me.LastMonthItem})
        Me.MonthGroup.Location = New System.Drawing.Point(0, 89)
        Me.MonthGroup.Name = "Date Fisse"
        Me.MonthGroup.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.MonthGroup.Size = New System.Drawing.Size(451, 89)
        Me.MonthGroup.Text = "Date Fisse"
        '
        'ThisMonthItem
        '
        Me.ThisMonthItem.Control = Me.ThisMonthButton
        Me.ThisMonthItem.CustomizationFormText = "btnFineMese"
        Me.ThisMonthItem.Location = New System.Drawing.Point(0, 0)
        Me.ThisMonthItem.Name = "btnFineMese"
        Me.ThisMonthItem.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 5, 5)
        Me.ThisMonthItem.Size = New System.Drawing.Size(445, 32)
        Me.ThisMonthItem.Text = "btnFineMese"
        Me.ThisMonthItem.TextSize = New System.Drawing.Size(0, 0)
        Me.ThisMonthItem.TextToControlDistance = 0
        Me.ThisMonthItem.TextVisible = False
        '
        'LastMonthItem
        '
        Me.LastMonthItem.Control = Me.LastMonthButton
        Me.LastMonthItem.CustomizationFormText = "btnSettimanaPrecedente"
        Me.LastMonthItem.Location = New System.Drawing.Point(0, 32)
        Me.LastMonthItem.Name = "btnSettimanaPrecedente"
        Me.LastMonthItem.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 5, 5)
        Me.LastMonthItem.Size = New System.Drawing.Size(445, 32)
        Me.LastMonthItem.Text = "btnSettimanaPrecedente"
        Me.LastMonthItem.TextSize = New System.Drawing.Size(0, 0)
        Me.LastMonthItem.TextToControlDistance = 0
        Me.LastMonthItem.TextVisible = False
        '
        'YearGroup
        '
        Me.YearGroup.CustomizationFormText = "Anno"
        Me.YearGroup.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.ThisYearItem, Me.LastYearItem})
        Me.YearGroup.Location = New System.Drawing.Point(0, 178)
        Me.YearGroup.Name = "Anno"
        Me.YearGroup.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.YearGroup.Size = New System.Drawing.Size(451, 92)
        Me.YearGroup.Text = "Anno"
        '
        'ThisYearItem
        '
        Me.ThisYearItem.Control = Me.ThisYearButton
        Me.ThisYearItem.CustomizationFormText = "btnAnnoCorrente"
        Me.ThisYearItem.Location = New System.Drawing.Point(0, 0)
        Me.ThisYearItem.Name = "btnAnnoCorrente"
        Me.ThisYearItem.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 5, 5)
        Me.ThisYearItem.Size = New System.Drawing.Size(445, 32)
        Me.ThisYearItem.Text = "btnAnnoCorrente"
        Me.ThisYearItem.TextSize = New System.Drawing.Size(0, 0)
        Me.ThisYearItem.TextToControlDistance = 0
        Me.ThisYearItem.TextVisible = False
        '
        'LastYearItem
        '
        Me.LastYearItem.Control = Me.LastYearButton
        Me.LastYearItem.CustomizationFormText = "btnAnnoPrecedente"
        Me.LastYearItem.Location = New System.Drawing.Point(0, 32)
        Me.LastYearItem.Name = "btnAnnoPrecedente"
        Me.LastYearItem.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 5, 5)
        Me.LastYearItem.Size = New System.Drawing.Size(445, 35)
        Me.LastYearItem.Text = "btnAnnoPrecedente"
        Me.LastYearItem.TextSize = New System.Drawing.Size(0, 0)
        Me.LastYearItem.TextToControlDistance = 0
        Me.LastYearItem.TextVisible = False
        '
        'PickData
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.LayoutControl)
        Me.Name = "PickData"
        Me.Size = New System.Drawing.Size(461, 280)
        CType(Me.LayoutControl, System.ComponentModel.ISupportInitialize).EndInit()
        Me.LayoutControl.ResumeLayout(False)
        CType(Me.RootGroup, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.WeekGroup, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ThisWeekItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LastWeekItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.MonthGroup, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ThisMonthItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LastMonthItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.YearGroup, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ThisYearItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LastYearItem, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents LayoutControl As DevExpress.XtraLayout.LayoutControl
    Friend WithEvents RootGroup As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents ThisYearButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents LastWeekButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents ThisWeekButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents LastMonthButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents ThisMonthButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents ThisMonthItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LastMonthItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents ThisWeekItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LastWeekItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents ThisYearItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LastYearButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents WeekGroup As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents MonthGroup As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents YearGroup As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents LastYearItem As DevExpress.XtraLayout.LayoutControlItem

End Class
