' Stand-in for DevExpress.DashboardCommon, DashboardWin and DataAccess: a viewer showing each data source's rows in a grid.

Namespace DevExpress.DataAccess
    Public Class DataLoadingEventArgs
        Inherits EventArgs
        Public Sub New(name As String)
            DataSourceName = name
        End Sub
        Public ReadOnly Property DataSourceName As String
        Public Property Data As Object
    End Class
End Namespace

Namespace DevExpress.DashboardCommon

    Public Enum CalculatedFieldType
        [String]
        [Integer]
        [Decimal]
    End Enum

    Public Class CalculatedField
        Public Property Name As String
        Public Property Expression As String
        Public Property DataType As CalculatedFieldType
    End Class

    Public Class CalculatedFieldCollection
        Inherits List(Of CalculatedField)
        Public Overloads Sub Add(name As String, expression As String, type As CalculatedFieldType)
            Add(New CalculatedField With {.Name = name, .Expression = expression, .DataType = type})
        End Sub
    End Class

    Public Class DataSource
        Public Sub New(name As String)
            Me.Name = name
        End Sub
        Public Property Name As String
        Public ReadOnly Property CalculatedFields As New CalculatedFieldCollection
    End Class

    Public Class DashboardItem
        Public Property Name As String
    End Class

    Public Class DataDashboardItem
        Inherits DashboardItem
        Public Property DataSource As DataSource
    End Class

    Public Class DashboardTitle
        Public Property Text As String
        Public Property Visible As Boolean
    End Class

    ''' A dashboard file: its data sources and items, by name.
    Public Class Dashboard
        Implements IDisposable
        Public ReadOnly Property Title As New DashboardTitle
        Public ReadOnly Property DataSources As New List(Of DataSource)
        Public ReadOnly Property Items As New List(Of DashboardItem)
        Public Sub LoadFromXml(stream As Stream)
            Load(XDocument.Load(stream))
        End Sub
        Public Sub LoadFromXml(path As String)
            Load(XDocument.Load(path))
        End Sub
        ''' <summary>
        ''' Only names are read here: data-source elements and each child of Items, the latter
        ''' always as a DataDashboardItem without a data source. Title, calculated fields and layout
        ''' stay unset, whereas DevExpress restores the whole dashboard with items of their own
        ''' kinds.
        ''' </summary>
        Private Sub Load(doc As XDocument)
            Dim keyOf = Function(e As XElement) If(e.Attribute("Name")?.Value, e.Attribute("ComponentName")?.Value)
            DataSources.Clear() : Items.Clear()
            For Each e In doc.Descendants().Where(Function(x) x.Name.LocalName.EndsWith("DataSource") AndAlso keyOf(x) IsNot Nothing)
                DataSources.Add(New DataSource(keyOf(e)))
            Next
            For Each e In doc.Descendants().Where(Function(x) x.Name.LocalName = "Items").SelectMany(Function(x) x.Elements())
                Items.Add(New DataDashboardItem With {.Name = keyOf(e)})
            Next
        End Sub
        Public Sub Dispose() Implements IDisposable.Dispose
        End Sub
    End Class

End Namespace

Namespace DevExpress.DashboardWin

    Public Enum DashboardPrintingFilterState
        [Default]
        None
    End Enum

    Public Class DashboardPrintingOptions
        Public ReadOnly Property DocumentContentOptions As New DocumentContentOptions
        Public ReadOnly Property FontInfo As New FontInfo
    End Class

    Public Class DocumentContentOptions
        Public Property FilterState As DashboardPrintingFilterState
    End Class

    Public Class FontInfo
        Public Property Name As String
        Public Property GdiCharSet As Byte
    End Class

    ''' Shows the dashboard's title and, for each of its data sources, the rows DataLoading hands over in a grid.
    Public Class DashboardViewer
        Inherits UserControl
        Implements ISupportInitialize
        Private ReadOnly _title As New Label With {.Dock = DockStyle.Top, .AutoSize = False, .Height = 24}
        Private ReadOnly _tabs As New TabControl With {.Dock = DockStyle.Fill}
        Private _dashboard As DashboardCommon.Dashboard
        Public Sub New()
            Controls.Add(_tabs)
            Controls.Add(_title)
        End Sub
        Public Sub New(container As IContainer)
            Me.New()
            container.Add(Me)
        End Sub
        Public Property AllowPrintDashboardItems As Boolean
        Public ReadOnly Property PrintingOptions As New DashboardPrintingOptions
        Public Event DataLoading As EventHandler(Of DataAccess.DataLoadingEventArgs)
        Public Property Dashboard As DashboardCommon.Dashboard
            Get
                Return _dashboard
            End Get
            Set(value As DashboardCommon.Dashboard)
                _dashboard = value
                ReloadData()
            End Set
        End Property
        ''' <summary>
        ''' Each data source becomes a tab with a read-only DataGridView over what DataLoading put
        ''' in Data, instead of the laid-out dashboard items of the DevExpress viewer.
        ''' </summary>
        Public Sub ReloadData()
            _tabs.TabPages.Clear()
            If _dashboard Is Nothing Then Return
            _title.Text = _dashboard.Title.Text
            _title.Visible = _dashboard.Title.Visible
            For Each ds In _dashboard.DataSources
                Dim e As New DataAccess.DataLoadingEventArgs(ds.Name)
                RaiseEvent DataLoading(Me, e)
                Dim page As New TabPage(ds.Name)
                page.Controls.Add(New DataGridView With {.Dock = DockStyle.Fill, .ReadOnly = True, .DataSource = e.Data})
                _tabs.TabPages.Add(page)
            Next
        End Sub
        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub
        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

End Namespace
