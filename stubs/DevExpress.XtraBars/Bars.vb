' Stand-in for DevExpress.XtraBars: bars are ToolStrips in their dock controls; items are toolbar buttons and labels whose clicks raise ItemClick.

Namespace DevExpress.XtraBars

    Public Enum BarItemVisibility
        Always
        Never
        OnlyInCustomizing
        OnlyInRuntime
    End Enum

    Public Enum BarDockStyle
        None
        Left
        Top
        Right
        Bottom
        Standalone
    End Enum

    Public Enum BarCanDockStyle
        Floating = 1
        Left = 2
        Top = 4
        Right = 8
        Bottom = 16
        Standalone = 32
        All = 63
    End Enum

    Public Enum BarItemLinkAlignment
        [Default]
        Left
        Right
    End Enum

    Public Enum BarItemPaintStyle
        [Standard]
        Caption
        CaptionInMenu
        CaptionGlyph
    End Enum

    Public Class ItemClickEventArgs
        Inherits EventArgs
        Public Sub New(item As BarItem, link As Object)
            Me.Item = item : Me.Link = link
        End Sub
        Public ReadOnly Property Item As BarItem
        Public ReadOnly Property Link As Object
    End Class

    Public Delegate Sub ItemClickEventHandler(sender As Object, e As ItemClickEventArgs)

    ''' <summary>A command of a bar or ribbon; each place that shows it gets a ToolStripItem kept in step with it.</summary>
    Public Class BarItem
        Inherits Component

        Private ReadOnly _views As New List(Of ToolStripItem)
        Private _caption As String = ""
        Private _visibility As BarItemVisibility
        Private _enabled As Boolean = True
        Private _glyph As Image
        Private _superTip As DevExpress.Utils.SuperToolTip

        Public Property Id As Integer
        Public Property Name As String
        Public Property Tag As Object
        Public Property LargeGlyph As Image
        Public Property Alignment As BarItemLinkAlignment
        Public Property PaintStyle As BarItemPaintStyle
        Public Property RibbonStyle As Ribbon.RibbonItemStyles
        Public Property UseCommandCaption As Boolean
        Public ReadOnly Property LinksPersistInfo As New List(Of LinkPersistInfo)
        Public Event ItemClick As ItemClickEventHandler

        Public Property Caption As String
            Get
                Return _caption
            End Get
            Set(value As String)
                _caption = value
                Sync()
            End Set
        End Property
        Public Property Glyph As Image
            Get
                Return _glyph
            End Get
            Set(value As Image)
                _glyph = value
                Sync()
            End Set
        End Property
        Public Property Visibility As BarItemVisibility
            Get
                Return _visibility
            End Get
            Set(value As BarItemVisibility)
                _visibility = value
                Sync()
            End Set
        End Property
        Public Property Enabled As Boolean
            Get
                Return _enabled
            End Get
            Set(value As Boolean)
                _enabled = value
                Sync()
            End Set
        End Property
        Public Property SuperTip As DevExpress.Utils.SuperToolTip
            Get
                Return _superTip
            End Get
            Set(value As DevExpress.Utils.SuperToolTip)
                _superTip = value
                Sync()
            End Set
        End Property

        Public Sub PerformClick()
            RaiseEvent ItemClick(Me, New ItemClickEventArgs(Me, Nothing))
        End Sub

        ''' <summary>Makes the ToolStripItem that shows this item in a bar.</summary>
        Friend Function CreateView() As ToolStripItem
            Dim v = CreateToolItem()
            If LinksPersistInfo.Count > 0 AndAlso TypeOf v Is ToolStripDropDownButton Then
                For Each l In LinksPersistInfo
                    DirectCast(v, ToolStripDropDownButton).DropDownItems.Add(l.Item.CreateView())
                Next
            End If
            If Alignment = BarItemLinkAlignment.Right Then v.Alignment = ToolStripItemAlignment.Right
            AddHandler v.Click, Sub() PerformClick()
            _views.Add(v)
            SyncView(v)
            Return v
        End Function

        Protected Overridable Function CreateToolItem() As ToolStripItem
            If LinksPersistInfo.Count > 0 Then Return New ToolStripDropDownButton
            Return New ToolStripButton
        End Function

        Private Sub Sync()
            For Each v In _views
                SyncView(v)
            Next
        End Sub

        Private Sub SyncView(v As ToolStripItem)
            v.Text = If(Caption, "")
            v.Image = Glyph
            v.Enabled = Enabled
            v.ToolTipText = _superTip?.ToString()
            v.Visible = Visibility <> BarItemVisibility.Never AndAlso Visibility <> BarItemVisibility.OnlyInCustomizing
        End Sub
    End Class

    Public Class BarButtonItem
        Inherits BarItem
    End Class

    Public Class BarStaticItem
        Inherits BarItem
        Public Property TextAlignment As StringAlignment
        Protected Overrides Function CreateToolItem() As ToolStripItem
            Return New ToolStripLabel
        End Function
    End Class

    ''' <summary>An item that shows an editor's caption; the editor itself is the repository item.</summary>
    Public Class BarEditItem
        Inherits BarItem
        ''' <summary>
        ''' This stub shows the item as a plain toolbar button with its caption and never puts the
        ''' repository editor on the bar, unlike DevExpress, which hosts the editor in the bar.
        ''' </summary>
        Public Property Edit As DevExpress.XtraEditors.Repository.RepositoryItem
    End Class

    Public Class BarButtonGroup
        Inherits BarItem
    End Class

    Public Class LinkPersistInfo
        Public Sub New(item As BarItem)
            Me.Item = item
        End Sub
        Public Sub New(item As BarItem, beginGroup As Boolean)
            Me.Item = item : Me.BeginGroup = beginGroup
        End Sub
        Public ReadOnly Property Item As BarItem
        Public Property BeginGroup As Boolean
    End Class

    Public Class BarOptions
        Public Property AllowQuickCustomization As Boolean = True
        Public Property DrawDragBorder As Boolean = True
        Public Property UseWholeRow As Boolean
    End Class

    Public Class Bar
        Public Property BarName As String
        Public Property Text As String
        Public Property CanDockStyle As BarCanDockStyle = BarCanDockStyle.All
        Public Property DockCol As Integer
        Public Property DockRow As Integer
        Public Property DockStyle As BarDockStyle = BarDockStyle.Top
        Public Property Visible As Boolean = True
        Public ReadOnly Property OptionsBar As New BarOptions
        Public ReadOnly Property LinksPersistInfo As New List(Of LinkPersistInfo)
    End Class

    ''' <summary>The strip along one side of a form where the manager docks its bars.</summary>
    Public Class BarDockControl
        Inherits Panel
        Public Sub New()
            AutoSize = True
            AutoSizeMode = AutoSizeMode.GrowAndShrink
        End Sub
    End Class

    ''' <summary>Lays the bars out as ToolStrips when the designer code ends (EndInit).</summary>
    Public Class BarManager
        Inherits Component
        Implements ISupportInitialize

        Public Sub New()
        End Sub
        Public Sub New(container As IContainer)
            container?.Add(Me)
        End Sub

        Public Property Form As Control
        Public Property MaxItemId As Integer
        Public Property StatusBar As Bar
        Public ReadOnly Property Bars As New List(Of Bar)
        Public ReadOnly Property Items As New List(Of BarItem)
        Public ReadOnly Property DockControls As New List(Of BarDockControl)

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        ''' <summary>
        ''' Bars become ToolStrips only here, once, so in this stub bars, links or items added after
        ''' EndInit never appear, unlike DevExpress, where the manager keeps its bars in step at run
        ''' time.
        ''' </summary>
        Public Sub EndInit() Implements ISupportInitialize.EndInit
            For Each b In Bars.Where(Function(x) x.Visible)
                Dim ts As New ToolStrip With {.Text = b.Text, .GripStyle = ToolStripGripStyle.Hidden}
                For Each l In b.LinksPersistInfo
                    If l.BeginGroup Then ts.Items.Add(New ToolStripSeparator)
                    ts.Items.Add(l.Item.CreateView())
                Next
                ' BarDockStyle.None and Standalone fall through to Top, so a bar meant to float
                ' docks at the top in this stub; CanDockStyle, DockRow and DockCol are never read
                ' either.
                Dim side = CType(If(b.DockStyle = BarDockStyle.Left, DockStyle.Left, If(b.DockStyle = BarDockStyle.Right, DockStyle.Right, If(b.DockStyle = BarDockStyle.Bottom, DockStyle.Bottom, DockStyle.Top))), DockStyle)
                If side = DockStyle.Left OrElse side = DockStyle.Right Then ts.LayoutStyle = ToolStripLayoutStyle.VerticalStackWithOverflow
                ts.Dock = If(side = DockStyle.Left OrElse side = DockStyle.Right, side, DockStyle.Top)
                Dim host As Control = DockControls.FirstOrDefault(Function(d) d.Dock = side)
                If host Is Nothing Then
                    host = Form
                    ts.Dock = side
                End If
                host?.Controls.Add(ts)
            Next
        End Sub
    End Class

    ''' <summary>A panel shown as a drop-down by a button; HidePopup closes the drop-down that hosts it.</summary>
    Public Class PopupControlContainer
        Inherits Panel
        Implements ISupportInitialize
        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub
        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub

        Public Sub New()
            Visible = False
        End Sub
        Public Sub New(container As IContainer)
            Me.New()
            container?.Add(Me)
        End Sub

        Public Property Manager As BarManager
        Public Shadows Property BorderStyle As Object

        Public Sub ShowPopup(location As Point)
            Dim dd As New ToolStripDropDown With {.Padding = Padding.Empty}
            Visible = True
            dd.Items.Add(New ToolStripControlHost(Me) With {.AutoSize = False, .Size = Size})
            dd.Show(location)
        End Sub

        Public Sub HidePopup()
            Dim c As Control = Me
            While c IsNot Nothing
                If TypeOf c Is ToolStripDropDown Then
                    DirectCast(c, ToolStripDropDown).Close()
                    Return
                End If
                c = c.Parent
            End While
            Visible = False
        End Sub
    End Class
End Namespace

Namespace DevExpress.XtraBars.Commands
    Public Class CommandBarGalleryDropDown
        Inherits Component
        Public Sub New()
        End Sub
        Public Sub New(container As IContainer)
            container?.Add(Me)
        End Sub
    End Class
End Namespace
