<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class BankEditForm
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
        Me.LayoutControl1 = New DevExpress.XtraLayout.LayoutControl()
        Me.CheckEdit1 = New DevExpress.XtraEditors.CheckEdit()
        Me.TextEdit4 = New DevExpress.XtraEditors.TextEdit()
        Me.TextEdit3 = New DevExpress.XtraEditors.TextEdit()
        Me.ButtonConferma = New DevExpress.XtraEditors.SimpleButton()
        Me.ButtonAnnulla = New DevExpress.XtraEditors.SimpleButton()
        Me.LookUpEdit1 = New DevExpress.XtraEditors.LookUpEdit()
        Me.XpCollection1 = New DevExpress.Xpo.XPCollection(Me.components)
        Me.Session_versamento = New DevExpress.Xpo.Session(Me.components)
        Me.LayoutControlGroup1 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlItem1 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem4 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem5 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem6 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.EmptySpaceItem1 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.LayoutControlItem9 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem10 = New DevExpress.XtraLayout.LayoutControlItem()
        CType(Me.LayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.LayoutControl1.SuspendLayout()
        CType(Me.CheckEdit1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextEdit4.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextEdit3.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LookUpEdit1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.XpCollection1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Session_versamento, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem10, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'LayoutControl1
        '
        Me.LayoutControl1.Controls.Add(Me.CheckEdit1)
        Me.LayoutControl1.Controls.Add(Me.TextEdit4)
        Me.LayoutControl1.Controls.Add(Me.TextEdit3)
        Me.LayoutControl1.Controls.Add(Me.ButtonConferma)
        Me.LayoutControl1.Controls.Add(Me.ButtonAnnulla)
        Me.LayoutControl1.Controls.Add(Me.LookUpEdit1)
        Me.LayoutControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LayoutControl1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControl1.Name = ResourceStringResolver.GetString(358643298)
        Me.LayoutControl1.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(1060, 160, 250, 350)
        Me.LayoutControl1.Root = Me.LayoutControlGroup1
        Me.LayoutControl1.Size = New System.Drawing.Size(484, 217)
        Me.LayoutControl1.TabIndex = 0
        Me.LayoutControl1.Text = ResourceStringResolver.GetString(358643298)
        '
        'CheckEdit1
        '
        Me.CheckEdit1.Location = New System.Drawing.Point(69, 84)
        Me.CheckEdit1.Name = ResourceStringResolver.GetString(358929987)
        Me.CheckEdit1.Properties.Caption = ""
        Me.CheckEdit1.Size = New System.Drawing.Size(403, 19)
        Me.CheckEdit1.StyleController = Me.LayoutControl1
        Me.CheckEdit1.TabIndex = 9
        '
        'TextEdit4
        '
        Me.TextEdit4.Location = New System.Drawing.Point(69, 12)
        Me.TextEdit4.Name = ResourceStringResolver.GetString(358812722)
        Me.TextEdit4.Size = New System.Drawing.Size(403, 20)
        Me.TextEdit4.StyleController = Me.LayoutControl1
        Me.TextEdit4.TabIndex = 8
        '
        'TextEdit3
        '
        Me.TextEdit3.Location = New System.Drawing.Point(69, 60)
        Me.TextEdit3.Name = ResourceStringResolver.GetString(358929852)
        Me.TextEdit3.Size = New System.Drawing.Size(403, 20)
        Me.TextEdit3.StyleController = Me.LayoutControl1
        Me.TextEdit3.TabIndex = 7
        '
        'ButtonConferma
        '
        Me.ButtonConferma.Image = ImageResources.OkIcon
        Me.ButtonConferma.Location = New System.Drawing.Point(244, 167)
        Me.ButtonConferma.Name = ResourceStringResolver.GetString(358740834)
        Me.ButtonConferma.Size = New System.Drawing.Size(228, 38)
        Me.ButtonConferma.StyleController = Me.LayoutControl1
        Me.ButtonConferma.TabIndex = 6
        Me.ButtonConferma.Text = ResourceStringResolver.GetString(358740820)
        '
        'ButtonAnnulla
        '
        Me.ButtonAnnulla.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.ButtonAnnulla.Image = ImageResources.CancelIcon
        Me.ButtonAnnulla.Location = New System.Drawing.Point(12, 167)
        Me.ButtonAnnulla.Name = ResourceStringResolver.GetString(358766544)
        Me.ButtonAnnulla.Size = New System.Drawing.Size(228, 38)
        Me.ButtonAnnulla.StyleController = Me.LayoutControl1
        Me.ButtonAnnulla.TabIndex = 5
        Me.ButtonAnnulla.Text = ResourceStringResolver.GetString(358632549)
        '
        'LookUpEdit1
        '
        Me.LookUpEdit1.Location = New System.Drawing.Point(69, 36)
        Me.LookUpEdit1.Name = ResourceStringResolver.GetString(358929838)
        Me.LookUpEdit1.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(-5, DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.LookUpEdit1.Properties.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo(ResourceStringResolver.GetString(358618943), ResourceStringResolver.GetString(358820231), 63, DevExpress.Utils.FormatType.None, "", True, DevExpress.Utils.HorzAlignment.Near)})
        Me.LookUpEdit1.Properties.DataSource = Me.XpCollection1
        Me.LookUpEdit1.Properties.DisplayMember = ResourceStringResolver.GetString(358618943)
        Me.LookUpEdit1.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.LookUpEdit1.Properties.ValueMember = ResourceStringResolver.GetString(358619135)
        Me.LookUpEdit1.Size = New System.Drawing.Size(403, 20)
        Me.LookUpEdit1.StyleController = Me.LayoutControl1
        Me.LookUpEdit1.TabIndex = 4
        '
        'XpCollection1
        '
        Me.XpCollection1.ObjectType = GetType(CALTEVEX.COM.dati.banca)
        Me.XpCollection1.Session = Me.Session_versamento
        '
        'Session_versamento
        '
        Me.Session_versamento.IsObjectModifiedOnNonPersistentPropertyChange = Nothing
        Me.Session_versamento.TrackPropertiesModifications = False
        '
        'LayoutControlGroup1
        '
        Me.LayoutControlGroup1.CustomizationFormText = ResourceStringResolver.GetString(358645110)
        Me.LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup1.GroupBordersVisible = False
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem1, Me.LayoutControlItem4, Me.LayoutControlItem5, Me.LayoutControlItem6, Me.EmptySpaceItem1, Me.LayoutControlItem9, Me.LayoutControlItem10})
        Me.LayoutControlGroup1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup1.Name = ResourceStringResolver.GetString(358631559)
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(484, 217)
        Me.LayoutControlGroup1.Text = ResourceStringResolver.GetString(358631559)
        Me.LayoutControlGroup1.TextVisible = False
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.Control = Me.LookUpEdit1
        Me.LayoutControlItem1.CustomizationFormText = ResourceStringResolver.GetString(358820231)
        Me.LayoutControlItem1.Location = New System.Drawing.Point(0, 24)
        Me.LayoutControlItem1.Name = ResourceStringResolver.GetString(358645100)
        Me.LayoutControlItem1.Size = New System.Drawing.Size(464, 24)
        Me.LayoutControlItem1.Text = ResourceStringResolver.GetString(358820231)
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(54, 13)
        '
        'LayoutControlItem4
        '
        Me.LayoutControlItem4.Control = Me.ButtonAnnulla
        Me.LayoutControlItem4.CustomizationFormText = ResourceStringResolver.GetString(358645061)
        Me.LayoutControlItem4.Location = New System.Drawing.Point(0, 155)
        Me.LayoutControlItem4.Name = ResourceStringResolver.GetString(358645061)
        Me.LayoutControlItem4.Size = New System.Drawing.Size(232, 42)
        Me.LayoutControlItem4.Text = ResourceStringResolver.GetString(358645061)
        Me.LayoutControlItem4.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem4.TextToControlDistance = 0
        Me.LayoutControlItem4.TextVisible = False
        '
        'LayoutControlItem5
        '
        Me.LayoutControlItem5.Control = Me.ButtonConferma
        Me.LayoutControlItem5.CustomizationFormText = ResourceStringResolver.GetString(358644922)
        Me.LayoutControlItem5.Location = New System.Drawing.Point(232, 155)
        Me.LayoutControlItem5.Name = ResourceStringResolver.GetString(358644922)
        Me.LayoutControlItem5.Size = New System.Drawing.Size(232, 42)
        Me.LayoutControlItem5.Text = ResourceStringResolver.GetString(358644922)
        Me.LayoutControlItem5.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem5.TextToControlDistance = 0
        Me.LayoutControlItem5.TextVisible = False
        '
        'LayoutControlItem6
        '
        Me.LayoutControlItem6.Control = Me.TextEdit3
        Me.LayoutControlItem6.CustomizationFormText = ResourceStringResolver.GetString(358685973)
        Me.LayoutControlItem6.Location = New System.Drawing.Point(0, 48)
        Me.LayoutControlItem6.Name = ResourceStringResolver.GetString(358644883)
        Me.LayoutControlItem6.Size = New System.Drawing.Size(464, 24)
        Me.LayoutControlItem6.Text = ResourceStringResolver.GetString(358685973)
        Me.LayoutControlItem6.TextSize = New System.Drawing.Size(54, 13)
        '
        'EmptySpaceItem1
        '
        Me.EmptySpaceItem1.AllowHotTrack = False
        Me.EmptySpaceItem1.CustomizationFormText = ResourceStringResolver.GetString(358644756)
        Me.EmptySpaceItem1.Location = New System.Drawing.Point(0, 95)
        Me.EmptySpaceItem1.Name = ResourceStringResolver.GetString(358644756)
        Me.EmptySpaceItem1.Size = New System.Drawing.Size(464, 60)
        Me.EmptySpaceItem1.Text = ResourceStringResolver.GetString(358644756)
        Me.EmptySpaceItem1.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItem9
        '
        Me.LayoutControlItem9.Control = Me.TextEdit4
        Me.LayoutControlItem9.CustomizationFormText = ResourceStringResolver.GetString(358682754)
        Me.LayoutControlItem9.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem9.Name = ResourceStringResolver.GetString(358644872)
        Me.LayoutControlItem9.Size = New System.Drawing.Size(464, 24)
        Me.LayoutControlItem9.Text = ResourceStringResolver.GetString(358682754)
        Me.LayoutControlItem9.TextSize = New System.Drawing.Size(54, 13)
        '
        'LayoutControlItem10
        '
        Me.LayoutControlItem10.Control = Me.CheckEdit1
        Me.LayoutControlItem10.CustomizationFormText = ResourceStringResolver.GetString(358894582)
        Me.LayoutControlItem10.Location = New System.Drawing.Point(0, 72)
        Me.LayoutControlItem10.Name = ResourceStringResolver.GetString(358644961)
        Me.LayoutControlItem10.Size = New System.Drawing.Size(464, 23)
        Me.LayoutControlItem10.Text = ResourceStringResolver.GetString(358894582)
        Me.LayoutControlItem10.TextSize = New System.Drawing.Size(54, 13)
        Me.LayoutControlItem10.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        '
        'Appearance
        '
        Me.Appearance.Options.UseFont = True
        '
        'BankEditForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 17.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(484, 217)
        Me.Controls.Add(Me.LayoutControl1)
        Me.Name = ResourceStringResolver.GetString(358929809)
        Me.Text = ResourceStringResolver.GetString(358929909)
        CType(Me.LayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.LayoutControl1.ResumeLayout(False)
        CType(Me.CheckEdit1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextEdit4.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextEdit3.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LookUpEdit1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.XpCollection1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Session_versamento, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem10, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents LayoutControl1 As DevExpress.XtraLayout.LayoutControl
    Friend WithEvents LayoutControlGroup1 As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents XpCollection1 As DevExpress.Xpo.XPCollection
    Friend WithEvents Session_versamento As DevExpress.Xpo.Session
    Friend WithEvents LookUpEdit1 As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents LayoutControlItem1 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents TextEdit3 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents ButtonConferma As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents ButtonAnnulla As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents LayoutControlItem4 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem5 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem6 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents EmptySpaceItem1 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents TextEdit4 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LayoutControlItem9 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents CheckEdit1 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents LayoutControlItem10 As DevExpress.XtraLayout.LayoutControlItem
End Class
