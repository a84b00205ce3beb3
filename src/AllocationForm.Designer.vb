<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class AllocationForm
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
        Me.btnApplicaRipartizione = New DevExpress.XtraEditors.SimpleButton()
        Me.btnCancel = New DevExpress.XtraEditors.SimpleButton()
        Me.GridControl1 = New DevExpress.XtraGrid.GridControl()
        Me.GridView1 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.colCodice = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colArticolo = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colPrezzoListino = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colScontoLordo = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colGiacenza = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colDaScaricare = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colDaScaricareAssegnato = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.ricDaScaricare = New DevExpress.XtraEditors.Repository.RepositoryItemTextEdit()
        Me.txtImporto = New DevExpress.XtraEditors.TextEdit()
        Me.txtImportoRipartito = New DevExpress.XtraEditors.TextEdit()
        Me.LayoutControlGroup1 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlItem1 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem2 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.EmptySpaceItem4 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.LayoutControlItem3 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem5 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem4 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.Session1 = New DevExpress.Xpo.Session(Me.components)
        CType(Me.LayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.LayoutControl1.SuspendLayout()
        CType(Me.GridControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ricDaScaricare, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtImporto.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtImportoRipartito.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Session1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'LayoutControl1
        '
        Me.LayoutControl1.Controls.Add(Me.btnApplicaRipartizione)
        Me.LayoutControl1.Controls.Add(Me.btnCancel)
        Me.LayoutControl1.Controls.Add(Me.GridControl1)
        Me.LayoutControl1.Controls.Add(Me.txtImporto)
        Me.LayoutControl1.Controls.Add(Me.txtImportoRipartito)
        Me.LayoutControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LayoutControl1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControl1.Name = "LayoutControl1"
        Me.LayoutControl1.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(1086, 338, 250, 350)
        Me.LayoutControl1.Root = Me.LayoutControlGroup1
        Me.LayoutControl1.Size = New System.Drawing.Size(931, 392)
        Me.LayoutControl1.TabIndex = 0
        Me.LayoutControl1.Text = "LayoutControl1"
        '
        'btnApplicaRipartizione
        '
        Me.btnApplicaRipartizione.Image = ImageResources.OkIcon
        Me.btnApplicaRipartizione.Location = New System.Drawing.Point(468, 342)
        Me.btnApplicaRipartizione.Name = "btnApplicaRipartizione"
        Me.btnApplicaRipartizione.Size = New System.Drawing.Size(451, 38)
        Me.btnApplicaRipartizione.StyleController = Me.LayoutControl1
        Me.btnApplicaRipartizione.TabIndex = 8
        Me.btnApplicaRipartizione.Text = "Applica Ripartizione"
        '
        'btnCancel
        '
        Me.btnCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnCancel.Image = ImageResources.CancelIcon
        Me.btnCancel.Location = New System.Drawing.Point(12, 342)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(452, 38)
        Me.btnCancel.StyleController = Me.LayoutControl1
        Me.btnCancel.TabIndex = 7
        Me.btnCancel.Text = "Chiudi"
        '
        'GridControl1
        '
        Me.GridControl1.Cursor = System.Windows.Forms.Cursors.Default
        Me.GridControl1.Location = New System.Drawing.Point(12, 58)
        Me.GridControl1.MainView = Me.GridView1
        Me.GridControl1.Name = "GridControl1"
        Me.GridControl1.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.ricDaScaricare})
        Me.GridControl1.Size = New System.Drawing.Size(907, 280)
        Me.GridControl1.TabIndex = 6
        Me.GridControl1.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridView1})
        '
        'GridView1
        '
        Me.GridView1.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.colCodice, Me.colArticolo, Me.colPrezzoListino, Me.colScontoLordo, Me.colGiacenza, Me.colDaScaricare, Me.colDaScaricareAssegnato})
        Me.GridView1.GridControl = Me.GridControl1
        Me.GridView1.Name = "GridView1"
        Me.GridView1.OptionsView.ShowGroupPanel = False
        '
        'colCodice
        '
        Me.colCodice.FieldName = "CodiceInterno"
        Me.colCodice.Name = "colCodice"
        Me.colCodice.OptionsColumn.ReadOnly = True
        Me.colCodice.Visible = True
        Me.colCodice.VisibleIndex = 0
        Me.colCodice.Width = 143
        '
        'colArticolo
        '
        Me.colArticolo.FieldName = "CodiceArticolo"
        Me.colArticolo.Name = "colArticolo"
        Me.colArticolo.OptionsColumn.ReadOnly = True
        Me.colArticolo.Visible = True
        Me.colArticolo.VisibleIndex = 1
        Me.colArticolo.Width = 104
        '
        'colPrezzoListino
        '
        Me.colPrezzoListino.DisplayFormat.FormatString = "n2"
        Me.colPrezzoListino.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.colPrezzoListino.FieldName = "PrezzoListino"
        Me.colPrezzoListino.Name = "colPrezzoListino"
        Me.colPrezzoListino.OptionsColumn.ReadOnly = True
        Me.colPrezzoListino.Visible = True
        Me.colPrezzoListino.VisibleIndex = 2
        Me.colPrezzoListino.Width = 104
        '
        'colScontoLordo
        '
        Me.colScontoLordo.Caption = "Sconto lordo"
        Me.colScontoLordo.DisplayFormat.FormatString = "n2"
        Me.colScontoLordo.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.colScontoLordo.FieldName = "ScontoLordo"
        Me.colScontoLordo.Name = "colScontoLordo"
        Me.colScontoLordo.OptionsColumn.ReadOnly = True
        Me.colScontoLordo.Visible = True
        Me.colScontoLordo.VisibleIndex = 3
        Me.colScontoLordo.Width = 104
        '
        'colGiacenza
        '
        Me.colGiacenza.Caption = "Da ripartire"
        Me.colGiacenza.FieldName = "Giacenza"
        Me.colGiacenza.Name = "colGiacenza"
        Me.colGiacenza.OptionsColumn.ReadOnly = True
        Me.colGiacenza.Visible = True
        Me.colGiacenza.VisibleIndex = 4
        Me.colGiacenza.Width = 104
        '
        'colDaScaricare
        '
        Me.colDaScaricare.Caption = "Ripartito"
        Me.colDaScaricare.DisplayFormat.FormatString = "n2"
        Me.colDaScaricare.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.colDaScaricare.FieldName = "DaScaricare"
        Me.colDaScaricare.Name = "colDaScaricare"
        Me.colDaScaricare.OptionsColumn.ReadOnly = True
        Me.colDaScaricare.Visible = True
        Me.colDaScaricare.VisibleIndex = 5
        '
        'colDaScaricareAssegnato
        '
        Me.colDaScaricareAssegnato.Caption = "Da ripartire assegnato"
        Me.colDaScaricareAssegnato.ColumnEdit = Me.ricDaScaricare
        Me.colDaScaricareAssegnato.DisplayFormat.FormatString = "n2"
        Me.colDaScaricareAssegnato.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.colDaScaricareAssegnato.FieldName = "DaScaricareAssegnato"
        Me.colDaScaricareAssegnato.Name = "colDaScaricareAssegnato"
        Me.colDaScaricareAssegnato.Visible = True
        Me.colDaScaricareAssegnato.VisibleIndex = 6
        '
        'ricDaScaricare
        '
        Me.ricDaScaricare.AutoHeight = False
        Me.ricDaScaricare.DisplayFormat.FormatString = "n2"
        Me.ricDaScaricare.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.ricDaScaricare.EditFormat.FormatString = "n2"
        Me.ricDaScaricare.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.ricDaScaricare.Name = "ricDaScaricare"
        '
        'txtImporto
        '
        Me.txtImporto.Location = New System.Drawing.Point(499, 12)
        Me.txtImporto.Name = "txtImporto"
        Me.txtImporto.Properties.AllowFocused = False
        Me.txtImporto.Properties.DisplayFormat.FormatString = "n2"
        Me.txtImporto.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txtImporto.Size = New System.Drawing.Size(420, 20)
        Me.txtImporto.StyleController = Me.LayoutControl1
        Me.txtImporto.TabIndex = 5
        Me.txtImporto.TabStop = False
        '
        'txtImportoRipartito
        '
        Me.txtImportoRipartito.Location = New System.Drawing.Point(98, 12)
        Me.txtImportoRipartito.Name = "txtImportoRipartito"
        Me.txtImportoRipartito.Properties.AllowFocused = False
        Me.txtImportoRipartito.Properties.DisplayFormat.FormatString = "n2"
        Me.txtImportoRipartito.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txtImportoRipartito.Size = New System.Drawing.Size(364, 20)
        Me.txtImportoRipartito.StyleController = Me.LayoutControl1
        Me.txtImportoRipartito.TabIndex = 4
        Me.txtImportoRipartito.TabStop = False
        '
        'LayoutControlGroup1
        '
        Me.LayoutControlGroup1.CustomizationFormText = "LayoutControlGroup1"
        Me.LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup1.GroupBordersVisible = False
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem1, Me.LayoutControlItem2, Me.EmptySpaceItem4, Me.LayoutControlItem3, Me.LayoutControlItem5, Me.LayoutControlItem4})
        Me.LayoutControlGroup1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup1.Name = "LayoutControlGroup1"
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(931, 392)
        Me.LayoutControlGroup1.Text = "LayoutControlGroup1"
        Me.LayoutControlGroup1.TextVisible = False
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.Control = Me.txtImportoRipartito
        Me.LayoutControlItem1.CustomizationFormText = "Importo ripartito"
        Me.LayoutControlItem1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Size = New System.Drawing.Size(454, 24)
        Me.LayoutControlItem1.Text = "Importo ripartito"
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(83, 13)
        '
        'LayoutControlItem2
        '
        Me.LayoutControlItem2.Control = Me.txtImporto
        Me.LayoutControlItem2.CustomizationFormText = "Importo"
        Me.LayoutControlItem2.Location = New System.Drawing.Point(454, 0)
        Me.LayoutControlItem2.Name = "LayoutControlItem2"
        Me.LayoutControlItem2.Size = New System.Drawing.Size(457, 24)
        Me.LayoutControlItem2.Text = "Importo"
        Me.LayoutControlItem2.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.LayoutControlItem2.TextSize = New System.Drawing.Size(28, 13)
        Me.LayoutControlItem2.TextToControlDistance = 5
        '
        'EmptySpaceItem4
        '
        Me.EmptySpaceItem4.AllowHotTrack = False
        Me.EmptySpaceItem4.CustomizationFormText = "EmptySpaceItem4"
        Me.EmptySpaceItem4.Location = New System.Drawing.Point(0, 24)
        Me.EmptySpaceItem4.Name = "EmptySpaceItem4"
        Me.EmptySpaceItem4.Size = New System.Drawing.Size(911, 22)
        Me.EmptySpaceItem4.Text = "EmptySpaceItem4"
        Me.EmptySpaceItem4.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItem3
        '
        Me.LayoutControlItem3.Control = Me.GridControl1
        Me.LayoutControlItem3.CustomizationFormText = "LayoutControlItem3"
        Me.LayoutControlItem3.Location = New System.Drawing.Point(0, 46)
        Me.LayoutControlItem3.Name = "LayoutControlItem3"
        Me.LayoutControlItem3.Size = New System.Drawing.Size(911, 284)
        Me.LayoutControlItem3.Text = "LayoutControlItem3"
        Me.LayoutControlItem3.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem3.TextToControlDistance = 0
        Me.LayoutControlItem3.TextVisible = False
        '
        'LayoutControlItem5
        '
        Me.LayoutControlItem5.Control = Me.btnCancel
        Me.LayoutControlItem5.CustomizationFormText = "LayoutControlItem5"
        Me.LayoutControlItem5.Location = New System.Drawing.Point(0, 330)
        Me.LayoutControlItem5.Name = "LayoutControlItem5"
        Me.LayoutControlItem5.Size = New System.Drawing.Size(456, 42)
        Me.LayoutControlItem5.Text = "LayoutControlItem5"
        Me.LayoutControlItem5.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem5.TextToControlDistance = 0
        Me.LayoutControlItem5.TextVisible = False
        '
        'LayoutControlItem4
        '
        Me.LayoutControlItem4.Control = Me.btnApplicaRipartizione
        Me.LayoutControlItem4.CustomizationFormText = "LayoutControlItem4"
        Me.LayoutControlItem4.Location = New System.Drawing.Point(456, 330)
        Me.LayoutControlItem4.Name = "LayoutControlItem4"
        Me.LayoutControlItem4.Size = New System.Drawing.Size(455, 42)
        Me.LayoutControlItem4.Text = "LayoutControlItem4"
        Me.LayoutControlItem4.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem4.TextToControlDistance = 0
        Me.LayoutControlItem4.TextVisible = False
        '
        'Session1
        '
        Me.Session1.IsObjectModifiedOnNonPersistentPropertyChange = Nothing
        Me.Session1.TrackPropertiesModifications = False
        '
        'AllocationForm
        '
        Me.Appearance.Options.UseFont = True
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 17.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(931, 392)
        Me.Controls.Add(Me.LayoutControl1)
        Me.Name = "AllocationForm"
        Me.Text = "Ripartisci Importi"
        CType(Me.LayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.LayoutControl1.ResumeLayout(False)
        CType(Me.GridControl1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ricDaScaricare, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtImporto.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtImportoRipartito.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Session1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents LayoutControl1 As DevExpress.XtraLayout.LayoutControl
    Friend WithEvents GridControl1 As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridView1 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents txtImporto As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtImportoRipartito As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LayoutControlGroup1 As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents LayoutControlItem1 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem2 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents EmptySpaceItem4 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents LayoutControlItem3 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents Session1 As DevExpress.Xpo.Session
    Friend WithEvents colGiacenza As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colArticolo As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colPrezzoListino As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colScontoLordo As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colDaScaricare As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents btnApplicaRipartizione As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnCancel As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents LayoutControlItem5 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem4 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents colCodice As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colDaScaricareAssegnato As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ricDaScaricare As DevExpress.XtraEditors.Repository.RepositoryItemTextEdit
End Class
