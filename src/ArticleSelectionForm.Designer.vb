<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ArticleSelectionForm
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
    'Può essere creata e modificata in Progettazione Windows Form.  
    'Non modificarla troppo con l'editor del codice.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ArticleSelectionForm))
        Me.DocumentManager1 = New DevExpress.XtraBars.Docking2010.DocumentManager(Me.components)
        Me.WindowsUIView1 = New DevExpress.XtraBars.Docking2010.Views.WindowsUI.WindowsUIView(Me.components)
        Me.TCATEGORIE = New DevExpress.XtraBars.Docking2010.Views.WindowsUI.TileContainer(Me.components)
        Me.TARTICOLI = New DevExpress.XtraBars.Docking2010.Views.WindowsUI.TileContainer(Me.components)
        Me.PRIMARY_SESSION = New DevExpress.Xpo.Session(Me.components)
        Me.XpCollectionForm1 = New DevExpress.Xpo.XPCollection(Me.components)
        Me.xpdoc_articoli = New DevExpress.Xpo.XPCollection(Me.components)
        CType(Me.DocumentManager1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.WindowsUIView1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TCATEGORIE, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TARTICOLI, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PRIMARY_SESSION, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.XpCollectionForm1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.xpdoc_articoli, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'DocumentManager1
        '
        Me.DocumentManager1.ContainerControl = Me
        Me.DocumentManager1.ShowThumbnailsInTaskBar = DevExpress.Utils.DefaultBoolean.[False]
        Me.DocumentManager1.View = Me.WindowsUIView1
        Me.DocumentManager1.ViewCollection.AddRange(New DevExpress.XtraBars.Docking2010.Views.BaseView() {Me.WindowsUIView1})
        '
        'WindowsUIView1
        '
        Me.WindowsUIView1.ContentContainers.AddRange(New DevExpress.XtraBars.Docking2010.Views.WindowsUI.IContentContainer() {Me.TCATEGORIE, Me.TARTICOLI})
        '
        'TCATEGORIE
        '
        Me.TCATEGORIE.Buttons.AddRange(New DevExpress.XtraEditors.ButtonPanel.IBaseButton() {New DevExpress.XtraBars.Docking2010.WindowsUIButton("Vai Indietro", CType(ImageResources.aaet, System.Drawing.Image), -1, DevExpress.XtraBars.Docking2010.ButtonStyle.PushButton, -1)})
        Me.TCATEGORIE.Name = "TCATEGORIE"
        '
        'TARTICOLI
        '
        Me.TARTICOLI.Name = "TARTICOLI"
        Me.TARTICOLI.Parent = Me.TCATEGORIE
        '
        'PRIMARY_SESSION
        '
        Me.PRIMARY_SESSION.IsObjectModifiedOnNonPersistentPropertyChange = Nothing
        Me.PRIMARY_SESSION.TrackPropertiesModifications = False
        '
        'XpCollectionForm1
        '
        Me.XpCollectionForm1.CriteriaString = "[attivo]=1 And [idAzienda]=1"
        Me.XpCollectionForm1.ObjectType = GetType(CALTEVEX.COM.dati.Merceologiche)
        Me.XpCollectionForm1.Session = Me.PRIMARY_SESSION
        Me.XpCollectionForm1.Sorting.AddRange(New DevExpress.Xpo.SortProperty() {New DevExpress.Xpo.SortProperty("idMerceologica", DevExpress.Xpo.DB.SortingDirection.Ascending)})
        '
        'xpdoc_articoli
        '
        Me.xpdoc_articoli.ObjectType = GetType(CALTEVEX.COM.dati.articolo)
        Me.xpdoc_articoli.Session = Me.PRIMARY_SESSION
        Me.xpdoc_articoli.Sorting.AddRange(New DevExpress.Xpo.SortProperty() {New DevExpress.Xpo.SortProperty("idArticolo", DevExpress.Xpo.DB.SortingDirection.Ascending)})
        '
        'ArticleSelectionForm
        '
        Me.Appearance.Options.UseFont = True
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 17.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1260, 667)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Margin = New System.Windows.Forms.Padding(3, 5, 3, 5)
        Me.Name = "ArticleSelectionForm"
        Me.Text = "PREDEFINITI DI MAGAZZINO"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        CType(Me.DocumentManager1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.WindowsUIView1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TCATEGORIE, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TARTICOLI, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PRIMARY_SESSION, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.XpCollectionForm1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.xpdoc_articoli, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents DocumentManager1 As DevExpress.XtraBars.Docking2010.DocumentManager
    Friend WithEvents PRIMARY_SESSION As DevExpress.Xpo.Session
    Friend WithEvents XpCollectionForm1 As DevExpress.Xpo.XPCollection
    Friend WithEvents xpdoc_articoli As DevExpress.Xpo.XPCollection
    Friend WithEvents WindowsUIView1 As DevExpress.XtraBars.Docking2010.Views.WindowsUI.WindowsUIView
    Friend WithEvents TCATEGORIE As DevExpress.XtraBars.Docking2010.Views.WindowsUI.TileContainer
    Friend WithEvents TARTICOLI As DevExpress.XtraBars.Docking2010.Views.WindowsUI.TileContainer
End Class
