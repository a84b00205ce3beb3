<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class StaffTilesForm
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
    'Non modificarla nell'editor del codice.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.DocumentManager = New DevExpress.XtraBars.Docking2010.DocumentManager(Me.components)
        Me.WindowsUIView = New DevExpress.XtraBars.Docking2010.Views.WindowsUI.WindowsUIView(Me.components)
        Me.TileContainer = New DevExpress.XtraBars.Docking2010.Views.WindowsUI.TileContainer(Me.components)
        CType(Me.DocumentManager, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.WindowsUIView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TileContainer, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'DocumentManager
        '
        Me.DocumentManager.ContainerControl = Me
        Me.DocumentManager.ShowThumbnailsInTaskBar = DevExpress.Utils.DefaultBoolean.[False]
        Me.DocumentManager.View = Me.WindowsUIView
        Me.DocumentManager.ViewCollection.AddRange(New DevExpress.XtraBars.Docking2010.Views.BaseView() {Me.WindowsUIView})
        '
        'WindowsUIView
        '
        Me.WindowsUIView.ContentContainers.AddRange(New DevExpress.XtraBars.Docking2010.Views.WindowsUI.IContentContainer() {Me.TileContainer})
        Me.WindowsUIView.PageGroupProperties.HeaderOffset = -10
        Me.WindowsUIView.PageGroupProperties.ShowPageHeaders = False
        Me.WindowsUIView.TileContainerProperties.HeaderOffset = -10
        Me.WindowsUIView.UseLoadingIndicator = DevExpress.Utils.DefaultBoolean.[False]
        Me.WindowsUIView.UseSplashScreen = DevExpress.Utils.DefaultBoolean.[False]
        '
        'TileContainer
        '
        Me.TileContainer.Name = "TileContainer1"
        Me.TileContainer.Properties.ItemSize = 80
        Me.TileContainer.Properties.ShowContextActionBarOnActivating = DevExpress.Utils.DefaultBoolean.[False]
        Me.TileContainer.Properties.ShowGroupText = DevExpress.Utils.DefaultBoolean.[False]
        Me.TileContainer.Properties.ShowText = DevExpress.Utils.DefaultBoolean.[False]
        '
        'StaffTilesForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Name = "StaffTilesForm"
        Me.Size = New System.Drawing.Size(446, 331)
        CType(Me.DocumentManager, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.WindowsUIView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TileContainer, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents DocumentManager As DevExpress.XtraBars.Docking2010.DocumentManager
    Friend WithEvents WindowsUIView As DevExpress.XtraBars.Docking2010.Views.WindowsUI.WindowsUIView
    Friend WithEvents TileContainer As DevExpress.XtraBars.Docking2010.Views.WindowsUI.TileContainer

End Class
