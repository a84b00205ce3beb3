<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class BankListForm
    Inherits PageHostControl

    'UserControl overrides dispose to clean up the component list.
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
        Me.Banks = New DevExpress.Xpo.XPCollection(Me.components)
        Me.Grid = New DevExpress.XtraGrid.GridControl()
        Me.GridView = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.FirstColumn = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.SecondColumn = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.ThirdColumn = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.FourthColumn = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.FifthColumn = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.SixthColumn = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.SeventhColumn = New DevExpress.XtraGrid.Columns.GridColumn()
        CType(Me.DataSession, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Banks, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Grid, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Banks
        '
        Me.Banks.ObjectType = GetType(CALTEVEX.COM.dati.banca)
        Me.Banks.Session = Me.DataSession
        '
        'Grid
        '
        Me.Grid.Cursor = System.Windows.Forms.Cursors.Default
        Me.Grid.DataSource = Me.Banks
        Me.Grid.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Grid.Location = New System.Drawing.Point(0, 59)
        Me.Grid.MainView = Me.GridView
        Me.Grid.Name = "gridControl"
        Me.Grid.Size = New System.Drawing.Size(869, 365)
        Me.Grid.TabIndex = 1
        Me.Grid.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridView})
        '
        'GridView
        '
        Me.GridView.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.FirstColumn, Me.SecondColumn, Me.ThirdColumn, Me.FourthColumn, Me.FifthColumn, Me.SixthColumn, Me.SeventhColumn})
        Me.GridView.GridControl = Me.Grid
        Me.GridView.Name = "gridView"
        Me.GridView.OptionsView.ShowGroupPanel = False
        '
        'FirstColumn
        '
        Me.FirstColumn.FieldName = "descrizione"
        Me.FirstColumn.Name = "preposizione"
        Me.FirstColumn.Visible = True
        Me.FirstColumn.VisibleIndex = 0
        '
        'SecondColumn
        '
        Me.SecondColumn.FieldName = "abi"
        Me.SecondColumn.Name = "gridColumn2"
        Me.SecondColumn.Visible = True
        Me.SecondColumn.VisibleIndex = 1
        '
        'ThirdColumn
        '
        Me.ThirdColumn.FieldName = "gid"
        Me.ThirdColumn.Name = "gridColumn3"
        Me.ThirdColumn.OptionsColumn.ShowInCustomizationForm = False
        Me.ThirdColumn.OptionsColumn.ShowInExpressionEditor = False
        Me.ThirdColumn.Visible = True
        Me.ThirdColumn.VisibleIndex = 2
        '
        'FourthColumn
        '
        Me.FourthColumn.FieldName = "gidConto"
        Me.FourthColumn.Name = "colGidconto"
        Me.FourthColumn.OptionsColumn.ShowInCustomizationForm = False
        '
        'FifthColumn
        '
        Me.FifthColumn.FieldName = "codice"
        Me.FifthColumn.Name = "colcodice"
        Me.FifthColumn.OptionsColumn.ReadOnly = True
        Me.FifthColumn.OptionsColumn.ShowInCustomizationForm = False
        Me.FifthColumn.OptionsColumn.ShowInExpressionEditor = False
        '
        'SixthColumn
        '
        Me.SixthColumn.FieldName = "note"
        Me.SixthColumn.Name = "colNote"
        Me.SixthColumn.Visible = True
        Me.SixthColumn.VisibleIndex = 3
        '
        'SeventhColumn
        '
        Me.SeventhColumn.FieldName = "cab"
        Me.SeventhColumn.Name = "colCab"
        Me.SeventhColumn.Visible = True
        Me.SeventhColumn.VisibleIndex = 4
        '
        'BankListForm
        '
        Me.Appearance.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.Appearance.Options.UseFont = True
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 17.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.Grid)
        Me.Name = "mh"
        Me.Controls.SetChildIndex(Me.TopPanel, 0)
        Me.Controls.SetChildIndex(Me.Grid, 0)
        CType(Me.DataSession, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Banks, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Grid, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Banks As DevExpress.Xpo.XPCollection
    Friend WithEvents Grid As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents FirstColumn As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents SecondColumn As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ThirdColumn As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents FourthColumn As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents FifthColumn As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents SixthColumn As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents SeventhColumn As DevExpress.XtraGrid.Columns.GridColumn

End Class
