Partial Class ProducersForm
    Inherits PageHostControl

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)

        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If

        MyBase.Dispose(disposing)

    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.SummaryView = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.IdColumn = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.SummaryNameColumn = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.SummaryCodeColumn = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.SummaryNoteColumn = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.SummaryStatusColumn = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.ProducersGrid = New DevExpress.XtraGrid.GridControl()
        Me.ProducersCollection = New DevExpress.Xpo.XPCollection(Me.components)
        Me.MainView = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.NameColumn = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.DescriptionColumn = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.CodeColumn = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.PhoneColumn = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.EmailColumn = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.VatColumn = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.CaptionColumn = New DevExpress.XtraGrid.Columns.GridColumn()
        CType(Me.DataSession, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SummaryView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ProducersGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ProducersCollection, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.MainView, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'TopPanel
        '
        Me.TopPanel.Size = New System.Drawing.Size(874, 59)
        '
        'SummaryView
        '
        Me.SummaryView.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.IdColumn, Me.SummaryNameColumn, Me.SummaryCodeColumn, Me.SummaryNoteColumn, Me.SummaryStatusColumn})
        Me.SummaryView.GridControl = Me.ProducersGrid
        Me.SummaryView.Name = ResourceStringResolver.GetString(358744908)
        '
        'IdColumn
        '
        Me.IdColumn.FieldName = ResourceStringResolver.GetString(358619109)
        Me.IdColumn.Name = ResourceStringResolver.GetString(358725371)
        Me.IdColumn.Visible = True
        Me.IdColumn.VisibleIndex = 0
        '
        'SummaryNameColumn
        '
        Me.SummaryNameColumn.FieldName = ResourceStringResolver.GetString(358618943)
        Me.SummaryNameColumn.Name = ResourceStringResolver.GetString(358755257)
        Me.SummaryNameColumn.Visible = True
        Me.SummaryNameColumn.VisibleIndex = 1
        '
        'SummaryCodeColumn
        '
        Me.SummaryCodeColumn.FieldName = ResourceStringResolver.GetString(358724842)
        Me.SummaryCodeColumn.Name = ResourceStringResolver.GetString(358724807)
        Me.SummaryCodeColumn.Visible = True
        Me.SummaryCodeColumn.VisibleIndex = 2
        '
        'SummaryNoteColumn
        '
        Me.SummaryNoteColumn.FieldName = ResourceStringResolver.GetString(358724632)
        Me.SummaryNoteColumn.Name = ResourceStringResolver.GetString(358724734)
        Me.SummaryNoteColumn.Visible = True
        Me.SummaryNoteColumn.VisibleIndex = 3
        '
        'SummaryStatusColumn
        '
        Me.SummaryStatusColumn.FieldName = ResourceStringResolver.GetString(358632984)
        Me.SummaryStatusColumn.Name = ResourceStringResolver.GetString(358755219)
        Me.SummaryStatusColumn.Visible = True
        Me.SummaryStatusColumn.VisibleIndex = 4
        '
        'ProducersGrid
        '
        Me.ProducersGrid.Cursor = System.Windows.Forms.Cursors.Default
        Me.ProducersGrid.DataSource = Me.ProducersCollection
        Me.ProducersGrid.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ProducersGrid.EmbeddedNavigator.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.ProducersGrid.Font = New System.Drawing.Font(ResourceStringResolver.GetString(358627232), 10.0!)
        Me.ProducersGrid.Location = New System.Drawing.Point(0, 59)
        Me.ProducersGrid.MainView = Me.MainView
        Me.ProducersGrid.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.ProducersGrid.Name = ResourceStringResolver.GetString(358725468)
        Me.ProducersGrid.Size = New System.Drawing.Size(874, 391)
        Me.ProducersGrid.TabIndex = 0
        Me.ProducersGrid.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.MainView, Me.SummaryView})
        '
        'ProducersCollection
        '
        Me.ProducersCollection.ObjectType = GetType(CALTEVEX.COM.dati.produttori)
        Me.ProducersCollection.Session = Me.DataSession
        '
        'MainView
        '
        Me.MainView.Appearance.HeaderPanel.Font = New System.Drawing.Font(ResourceStringResolver.GetString(358627232), 10.0!)
        Me.MainView.Appearance.HeaderPanel.Options.UseFont = True
        Me.MainView.Appearance.Row.Font = New System.Drawing.Font(ResourceStringResolver.GetString(358627232), 10.0!)
        Me.MainView.Appearance.Row.Options.UseFont = True
        Me.MainView.Appearance.ViewCaption.Font = New System.Drawing.Font(ResourceStringResolver.GetString(358627232), 10.0!)
        Me.MainView.Appearance.ViewCaption.Options.UseFont = True
        Me.MainView.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.NameColumn, Me.DescriptionColumn, Me.CodeColumn, Me.PhoneColumn, Me.EmailColumn, Me.VatColumn, Me.CaptionColumn})
        Me.MainView.GridControl = Me.ProducersGrid
        Me.MainView.Name = ResourceStringResolver.GetString(358725451)
        Me.MainView.OptionsView.ShowGroupPanel = False
        '
        'NameColumn
        '
        Me.NameColumn.AppearanceCell.Font = New System.Drawing.Font(ResourceStringResolver.GetString(358627232), 10.0!)
        Me.NameColumn.AppearanceCell.Options.UseFont = True
        Me.NameColumn.FieldName = ResourceStringResolver.GetString(358632942)
        Me.NameColumn.Name = ResourceStringResolver.GetString(358755214)
        Me.NameColumn.Visible = True
        Me.NameColumn.VisibleIndex = 0
        Me.NameColumn.Width = 135
        '
        'DescriptionColumn
        '
        Me.DescriptionColumn.AppearanceCell.Font = New System.Drawing.Font(ResourceStringResolver.GetString(358627232), 10.0!)
        Me.DescriptionColumn.AppearanceCell.Options.UseFont = True
        Me.DescriptionColumn.AppearanceHeader.Font = New System.Drawing.Font(ResourceStringResolver.GetString(358627232), 10.0!)
        Me.DescriptionColumn.AppearanceHeader.Options.UseFont = True
        Me.DescriptionColumn.FieldName = ResourceStringResolver.GetString(358618943)
        Me.DescriptionColumn.Name = ResourceStringResolver.GetString(358725335)
        Me.DescriptionColumn.Visible = True
        Me.DescriptionColumn.VisibleIndex = 1
        Me.DescriptionColumn.Width = 583
        '
        'CodeColumn
        '
        Me.CodeColumn.AppearanceCell.Font = New System.Drawing.Font(ResourceStringResolver.GetString(358627232), 10.0!)
        Me.CodeColumn.AppearanceCell.Options.UseFont = True
        Me.CodeColumn.AppearanceHeader.Font = New System.Drawing.Font(ResourceStringResolver.GetString(358627232), 10.0!)
        Me.CodeColumn.AppearanceHeader.Options.UseFont = True
        Me.CodeColumn.FieldName = ResourceStringResolver.GetString(358725206)
        Me.CodeColumn.Name = ResourceStringResolver.GetString(358755320)
        Me.CodeColumn.Visible = True
        Me.CodeColumn.VisibleIndex = 2
        Me.CodeColumn.Width = 138
        '
        'PhoneColumn
        '
        Me.PhoneColumn.FieldName = ResourceStringResolver.GetString(358704922)
        Me.PhoneColumn.Name = ResourceStringResolver.GetString(358725307)
        '
        'EmailColumn
        '
        Me.EmailColumn.FieldName = ResourceStringResolver.GetString(358711935)
        Me.EmailColumn.Name = ResourceStringResolver.GetString(358725266)
        '
        'VatColumn
        '
        Me.VatColumn.FieldName = ResourceStringResolver.GetString(358619135)
        Me.VatColumn.Name = ResourceStringResolver.GetString(358725366)
        '
        'CaptionColumn
        '
        Me.CaptionColumn.Caption = ResourceStringResolver.GetString(358755284)
        Me.CaptionColumn.FieldName = ResourceStringResolver.GetString(358641119)
        Me.CaptionColumn.Name = ResourceStringResolver.GetString(358726599)
        '
        'ProducersForm
        '
        Me.Appearance.Font = New System.Drawing.Font(ResourceStringResolver.GetString(358627232), 10.0!)
        Me.Appearance.Options.UseFont = True
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 17.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.ProducersGrid)
        Me.Margin = New System.Windows.Forms.Padding(3, 5, 3, 5)
        Me.Name = ResourceStringResolver.GetString(358626352)
        Me.Size = New System.Drawing.Size(874, 450)
        Me.Controls.SetChildIndex(Me.TopPanel, 0)
        Me.Controls.SetChildIndex(Me.ProducersGrid, 0)
        CType(Me.DataSession, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SummaryView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ProducersGrid, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ProducersCollection, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.MainView, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents ProducersGrid As DevExpress.XtraGrid.GridControl
    Friend WithEvents MainView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents DescriptionColumn As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents CodeColumn As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ProducersCollection As DevExpress.Xpo.XPCollection
    Friend WithEvents NameColumn As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents PhoneColumn As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents EmailColumn As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents VatColumn As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents SummaryView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents IdColumn As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents SummaryNameColumn As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents SummaryCodeColumn As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents SummaryNoteColumn As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents SummaryStatusColumn As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents CaptionColumn As DevExpress.XtraGrid.Columns.GridColumn

End Class
