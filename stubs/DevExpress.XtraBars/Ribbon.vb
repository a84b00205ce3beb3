' Stand-in for DevExpress.XtraBars.Ribbon: a ribbon is a tab per page, each with a toolbar of its groups' items; a gallery is a list of image items.

Namespace DevExpress.XtraBars.Ribbon

    <Flags>
    Public Enum RibbonItemStyles
        [Default] = 0
        Large = 1
        SmallWithText = 2
        SmallWithoutText = 4
        All = 7
    End Enum

    Public Class RibbonPageGroup
        Inherits Component
        Public Property Name As String
        Public Property Text As String
        Public Property Visible As Boolean = True
        Public ReadOnly Property ItemLinks As New List(Of BarItem)
    End Class

    Public Class RibbonPage
        Inherits Component
        Public Property Name As String
        Public Property Text As String
        Public Property Visible As Boolean = True
        Public ReadOnly Property Groups As New List(Of RibbonPageGroup)
    End Class

    Public Class RibbonPageCategory
        Inherits Component
        Public Property Name As String
        Public Property Text As String
        Public Property Visible As Boolean = True
        Public Property Control As Control
        Public ReadOnly Property Pages As New List(Of RibbonPage)
    End Class

    Public Class RibbonTouchOptions
        Public Property ShowTouchUISelectorInQAT As Boolean
    End Class

    ''' <summary>Shows its pages (and the visible categories' pages) as tabs with a toolbar each; built when the handle is made.</summary>
    Public Class RibbonControl
        Inherits Panel
        Implements ISupportInitialize

        Private ReadOnly _tabs As New TabControl With {.Dock = DockStyle.Fill}
        Private _selected As RibbonPage

        Public Sub New()
            Dock = DockStyle.Top
            Height = 90
            Controls.Add(_tabs)
        End Sub

        Public ReadOnly Property ExpandCollapseItem As New BarButtonItem
        Public ReadOnly Property Items As New List(Of BarItem)
        Public ReadOnly Property Pages As New List(Of RibbonPage)
        Public ReadOnly Property PageCategories As New List(Of RibbonPageCategory)
        Public ReadOnly Property RepositoryItems As New List(Of DevExpress.XtraEditors.Repository.RepositoryItem)
        Public ReadOnly Property OptionsTouch As New RibbonTouchOptions
        ''' <summary>
        ''' ApplicationIcon is only stored and never drawn here, while the DevExpress ribbon shows
        ''' it on its application button.
        ''' </summary>
        Public Property ApplicationIcon As Image
        Public Property MaxItemId As Integer
        Public Property StatusBar As RibbonStatusBar

        Public Property SelectedPage As RibbonPage
            Get
                Return _selected
            End Get
            Set(value As RibbonPage)
                _selected = value
                For Each tp As TabPage In _tabs.TabPages
                    If tp.Tag Is value Then _tabs.SelectedTab = tp
                Next
            End Set
        End Property

        ''' <summary>
        ''' Pages are laid out only when the handle is created, as WinForms tabs that each hold a
        ''' ToolStrip. The DevExpress ribbon updates when pages, groups or items change, but here
        ''' anything added after the handle exists stays unseen.
        ''' </summary>
        Protected Overrides Sub OnHandleCreated(e As EventArgs)
            MyBase.OnHandleCreated(e)
            Build()
        End Sub

        Private Sub Build()
            _tabs.TabPages.Clear()
            Dim all = Pages.Concat(PageCategories.Where(Function(c) c.Visible).SelectMany(Function(c) c.Pages))
            For Each p In all.Where(Function(x) x.Visible)
                Dim tp As New TabPage(If(p.Text, p.Name)) With {.Tag = p}
                Dim ts As New ToolStrip With {.Dock = DockStyle.Fill, .GripStyle = ToolStripGripStyle.Hidden}
                For Each g In p.Groups.Where(Function(x) x.Visible)
                    If ts.Items.Count > 0 Then ts.Items.Add(New ToolStripSeparator)
                    For Each i In g.ItemLinks
                        ts.Items.Add(i.CreateView())
                    Next
                Next
                tp.Controls.Add(ts)
                _tabs.TabPages.Add(tp)
            Next
            If _selected IsNot Nothing Then SelectedPage = _selected
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub
        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

    Public Class RibbonStatusBar
        Inherits StatusStrip
        Public Property Ribbon As RibbonControl
    End Class

    Public Class RibbonForm
        Inherits DevExpress.XtraEditors.XtraForm
        Public Property Ribbon As RibbonControl
        Public Property StatusBar As RibbonStatusBar
    End Class

    Public Class GalleryItem
        Public Sub New()
        End Sub
        Public Sub New(image As Image, caption As String, description As String)
            Me.Image = image : Me.Caption = caption : Me.Description = description
        End Sub
        Public Property Image As Image
        Public Property Caption As String
        Public Property Description As String
        Public Property Tag As Object
        Public Property Checked As Boolean
    End Class

    Public Class GalleryItemGroup
        Friend Owner As GalleryControlGallery
        Private _caption As String
        Public ReadOnly Property Items As New GalleryItemCollection(Me)
        Public Property Caption As String
            Get
                Return _caption
            End Get
            Set(value As String)
                _caption = value
                Owner?.Changed()
            End Set
        End Property
    End Class

    Public Class GalleryItemCollection
        Inherits ObjectModel.Collection(Of GalleryItem)
        Private ReadOnly _group As GalleryItemGroup
        Friend Sub New(group As GalleryItemGroup)
            _group = group
        End Sub
        Protected Overrides Sub InsertItem(index As Integer, item As GalleryItem)
            MyBase.InsertItem(index, item)
            _group.Owner?.Changed()
        End Sub
        Protected Overrides Sub RemoveItem(index As Integer)
            MyBase.RemoveItem(index)
            _group.Owner?.Changed()
        End Sub
        Protected Overrides Sub ClearItems()
            MyBase.ClearItems()
            _group.Owner?.Changed()
        End Sub
    End Class

    Public Class GalleryItemGroupCollection
        Inherits ObjectModel.Collection(Of GalleryItemGroup)
        Private ReadOnly _gallery As GalleryControlGallery
        Friend Sub New(gallery As GalleryControlGallery)
            _gallery = gallery
        End Sub
        Public Sub AddRange(groups As IEnumerable(Of GalleryItemGroup))
            For Each g In groups
                Add(g)
            Next
        End Sub
        Protected Overrides Sub InsertItem(index As Integer, item As GalleryItemGroup)
            item.Owner = _gallery
            MyBase.InsertItem(index, item)
            _gallery.Changed()
        End Sub
    End Class

    ''' <summary>The gallery of a GalleryControl: groups of items (one empty group to start) shown in a ListView; the selected item is the checked one.</summary>
    Public Class GalleryControlGallery
        Friend ReadOnly View As New ListView With {.Dock = DockStyle.Fill, .MultiSelect = False, .HideSelection = False}
        Private ReadOnly _images As New ImageList With {.ColorDepth = ColorDepth.Depth32Bit, .ImageSize = New Size(96, 96)}

        Friend Sub New()
            Groups = New GalleryItemGroupCollection(Me)
            Groups.Add(New GalleryItemGroup)
            View.LargeImageList = _images
            AddHandler View.SelectedIndexChanged, Sub()
                                                      For Each it As ListViewItem In View.Items
                                                          DirectCast(it.Tag, GalleryItem).Checked = it.Selected
                                                      Next
                                                  End Sub
        End Sub

        Public ReadOnly Property Groups As GalleryItemGroupCollection
        ''' <summary>
        ''' This is only stored in this stub, where the ListView draws each image at the image
        ''' list's size. The DevExpress gallery applies this mode to fit item images.
        ''' </summary>
        Public Property ItemImageLayout As DevExpress.Utils.Drawing.ImageLayoutMode
        Public Property ShowItemText As Boolean = True
        Public Property ImageSize As Size
            Get
                Return _images.ImageSize
            End Get
            Set(value As Size)
                _images.ImageSize = New Size(Math.Min(256, value.Width), Math.Min(256, value.Height))
                Changed()
            End Set
        End Property

        Public Function GetCheckedItem() As GalleryItem
            Return Groups.SelectMany(Function(g) g.Items).FirstOrDefault(Function(i) i.Checked)
        End Function

        Friend Sub Changed()
            View.BeginUpdate()
            View.Items.Clear()
            View.Groups.Clear()
            _images.Images.Clear()
            For Each g In Groups
                Dim lg As New ListViewGroup(g.Caption)
                View.Groups.Add(lg)
                For Each i In g.Items
                    Dim idx = -1
                    If i.Image IsNot Nothing Then
                        _images.Images.Add(i.Image)
                        idx = _images.Images.Count - 1
                    End If
                    View.Items.Add(New ListViewItem(If(ShowItemText, i.Caption, ""), idx, lg) With {.Tag = i, .Selected = i.Checked})
                Next
            Next
            View.EndUpdate()
        End Sub
    End Class

    Public Class GalleryControl
        Inherits Panel
        Implements ISupportInitialize
        Public Sub New()
            Gallery = New GalleryControlGallery
            Controls.Add(Gallery.View)
        End Sub
        Public ReadOnly Property Gallery As GalleryControlGallery
        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub
        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

    Public Class GalleryControlClient
        Inherits Panel
        Public Property GalleryControl As GalleryControl
    End Class
End Namespace
