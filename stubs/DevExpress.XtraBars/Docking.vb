' Stand-in for DevExpress.XtraBars.Docking2010 (+ .Views, .Views.WindowsUI): the tile view shows the active container's tiles on a tile control (a right click checks a tile); a tile opens its document, whose control the form supplies through QueryControl; a back button returns.

Namespace DevExpress.XtraBars.Docking2010

    Public Enum ButtonStyle
        PushButton
        CheckButton
    End Enum

    ''' <summary>A header or panel button; Properties returns the button itself.</summary>
    Public Class WindowsUIButton
        Implements DevExpress.XtraEditors.ButtonPanel.IBaseButton
        Public Sub New()
        End Sub
        ''' <summary>
        ''' imageIndex and groupIndex are ignored in this stub, while the DevExpress button keeps
        ''' both as its ImageIndex and GroupIndex.
        ''' </summary>
        Public Sub New(caption As String, image As Image, imageIndex As Integer, style As ButtonStyle, groupIndex As Integer)
            Me.Caption = caption : Me.Image = image : Me.Style = style
        End Sub
        Public Property Caption As String
        Public Property Image As Image
        Public Property Style As ButtonStyle
        Public Property Tag As Object
        Public Property Visible As Boolean = True
        Public ReadOnly Property Properties As WindowsUIButton
            Get
                Return Me
            End Get
        End Property
    End Class

    Public Class ButtonEventArgs
        Inherits EventArgs
        Public Sub New(button As WindowsUIButton)
            Me.Button = button
        End Sub
        Public ReadOnly Property Button As WindowsUIButton
    End Class

    Public Delegate Sub ButtonEventHandler(sender As Object, e As ButtonEventArgs)

    Friend Module ButtonMaker
        Function Make(b As WindowsUIButton, click As Action) As Button
            Dim btn As New Button With {.Text = b.Caption, .Image = b.Image, .AutoSize = True, .Visible = b.Visible,
                .TextImageRelation = TextImageRelation.ImageAboveText}
            AddHandler btn.Click, Sub() click()
            Return btn
        End Function
    End Module

    ''' <summary>A row of buttons; a click raises ButtonClick.</summary>
    Public Class WindowsUIButtonPanel
        Inherits FlowLayoutPanel

        Public Sub New()
            AutoSize = True
            Buttons.OnChange = AddressOf Rebuild
        End Sub
        Public ReadOnly Property Buttons As New ButtonList
        Public Event ButtonClick As ButtonEventHandler

        Private Sub Rebuild()
            Controls.Clear()
            For Each b In Buttons.OfType(Of WindowsUIButton)()
                Dim x = b
                Controls.Add(Make(x, Sub() RaiseEvent ButtonClick(Me, New ButtonEventArgs(x))))
            Next
        End Sub

        Protected Overrides Sub OnVisibleChanged(e As EventArgs)
            If Visible Then Rebuild()
            MyBase.OnVisibleChanged(e)
        End Sub
    End Class

    Public Class ButtonList
        Inherits Collection(Of DevExpress.XtraEditors.ButtonPanel.IBaseButton)
        Friend OnChange As Action
        Public Sub AddRange(items As IEnumerable(Of DevExpress.XtraEditors.ButtonPanel.IBaseButton))
            For Each i In items
                Add(i)
            Next
        End Sub
        Default Public Shadows ReadOnly Property Item(index As Integer) As WindowsUIButton
            Get
                Return DirectCast(MyBase.Item(index), WindowsUIButton)
            End Get
        End Property
        Protected Overrides Sub InsertItem(index As Integer, item As DevExpress.XtraEditors.ButtonPanel.IBaseButton)
            MyBase.InsertItem(index, item)
            OnChange?.Invoke()
        End Sub
    End Class

    ''' <summary>Hosts its view in ContainerControl.</summary>
    Public Class DocumentManager
        Inherits Component
        Implements ISupportInitialize

        Private _container As Control
        Private _view As BaseView

        Public Sub New()
        End Sub
        Public Sub New(container As IContainer)
            container?.Add(Me)
        End Sub

        ''' <summary>
        ''' This is only stored here, while the DevExpress manager uses it to show document
        ''' thumbnails on the Windows taskbar.
        ''' </summary>
        Public Property ShowThumbnailsInTaskBar As DefaultBoolean
        Public ReadOnly Property ViewCollection As New List(Of BaseView)

        Public Property ContainerControl As Control
            Get
                Return _container
            End Get
            Set(value As Control)
                _container = value
                _view?.Attach(_container)
            End Set
        End Property

        Public Property View As BaseView
            Get
                Return _view
            End Get
            Set(value As BaseView)
                _view = value
                If _container IsNot Nothing Then _view?.Attach(_container)
            End Set
        End Property

        Public Sub BeginUpdate()
            _view?.BeginUpdate()
        End Sub
        Public Sub EndUpdate()
            _view?.EndUpdate()
        End Sub
        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub
        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class
End Namespace

Namespace DevExpress.XtraBars.Docking2010.Views

    Public MustInherit Class BaseView
        Inherits Component
        Implements ISupportInitialize

        Private _updates As Integer
        Public Property Caption As String

        Friend MustOverride Sub Attach(container As Control)
        Friend MustOverride Sub Refresh()

        Public Sub BeginUpdate()
            _updates += 1
        End Sub
        Public Sub EndUpdate()
            _updates = Math.Max(0, _updates - 1)
            If _updates = 0 Then Refresh()
        End Sub
        Friend ReadOnly Property IsUpdating As Boolean
            Get
                Return _updates > 0
            End Get
        End Property
        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
            BeginUpdate()
        End Sub
        Public Sub EndInit() Implements ISupportInitialize.EndInit
            EndUpdate()
        End Sub
    End Class

    Public Class BaseDocument
        Inherits Component
        Public Property Caption As String
        Public Property Control As Control
        Public Property ControlName As String
        Public Property Tag As Object
    End Class

    Public Class DocumentEventArgs
        Inherits EventArgs
        Public Sub New(document As BaseDocument)
            Me.Document = document
        End Sub
        Public ReadOnly Property Document As BaseDocument
    End Class

    Public Class DocumentCancelEventArgs
        Inherits CancelEventArgs
        Public Sub New(document As BaseDocument)
            Me.Document = document
        End Sub
        Public ReadOnly Property Document As BaseDocument
    End Class

    Public Class ControlReleasingEventArgs
        Inherits DocumentCancelEventArgs
        Public Sub New(document As BaseDocument)
            MyBase.New(document)
        End Sub
        Public Property KeepControl As Boolean = True
    End Class

    Public Class DeferredControlLoadEventArgs
        Inherits DocumentEventArgs
        Public Sub New(document As BaseDocument)
            MyBase.New(document)
        End Sub
    End Class

    Public Class QueryControlEventArgs
        Inherits DocumentEventArgs
        Public Sub New(document As BaseDocument)
            MyBase.New(document)
        End Sub
        Public Property Control As Control
    End Class
End Namespace

Namespace DevExpress.XtraBars.Docking2010.Views.WindowsUI

    Public Interface IContentContainer
        Property Name As String
        Property Caption As String
        Property Parent As IContentContainer
    End Interface

    Public Class Document
        Inherits BaseDocument
        Public Sub New()
        End Sub
        Public Sub New(container As IContainer)
            container?.Add(Me)
        End Sub
    End Class

    ''' <summary>
    ''' Only IsLarge is read in this stub, where it picks a wide tile. Every other setting is just
    ''' stored, whereas the DevExpress view uses them to size and draw its tiles and page headers.
    ''' </summary>
    Public Class TileProperties
        Public Property IsLarge As DefaultBoolean
        Public Property AllowHtmlDraw As DefaultBoolean
        Public Property ItemSize As Integer
        Public Property ShowContextActionBarOnActivating As DefaultBoolean
        Public Property ShowGroupText As DefaultBoolean
        Public Property ShowText As DefaultBoolean
        Public Property HeaderOffset As Integer
        Public Property ShowPageHeaders As Boolean = True
    End Class

    Public Class TileAppearances
        Public ReadOnly Property Normal As New AppearanceObject
    End Class

    Public Class TileClickEventArgs
        Inherits EventArgs
        Public Sub New(tile As BaseTile)
            Me.Tile = tile
        End Sub
        Public ReadOnly Property Tile As BaseTile
        Public Property Handled As Boolean
    End Class

    Public Delegate Sub TileClickEventHandler(sender As Object, e As TileClickEventArgs)

    Public Class TileEventArgs
        Inherits EventArgs
        Public Sub New(tile As BaseTile)
            Me.Tile = tile
        End Sub
        Public ReadOnly Property Tile As BaseTile
    End Class

    Public Delegate Sub TileEventHandler(sender As Object, e As TileEventArgs)

    Public Class BaseTile
        Inherits Component
        Private _visible As Boolean = True
        Public Sub New()
        End Sub
        Public Sub New(container As IContainer)
            container?.Add(Me)
        End Sub
        Public Property Name As String
        Public Property Tag As Object
        Public Property Caption As String
        Public Property Group As String
        Public Property Document As Document
        Public Property ActivationTarget As IContentContainer
        Public Property Checked As Boolean
        Public ReadOnly Property Elements As New List(Of DevExpress.XtraEditors.TileItemElement)
        Public ReadOnly Property Appearances As New TileAppearances
        Public ReadOnly Property Properties As New TileProperties
        Public Event Click As TileClickEventHandler
        Friend Changed As Action
        Public Property Visible As Boolean
            Get
                Return _visible
            End Get
            Set(value As Boolean)
                _visible = value
                Changed?.Invoke()
            End Set
        End Property
        Friend Sub RaiseClick(e As TileClickEventArgs)
            RaiseEvent Click(Me, e)
        End Sub
    End Class

    Public Class Tile
        Inherits BaseTile
        Public Sub New()
        End Sub
        Public Sub New(container As IContainer)
            MyBase.New(container)
        End Sub
    End Class

    Public Class TileCollection
        Inherits Collection(Of BaseTile)
        Friend OnChange As Action
        Public Sub AddRange(items As IEnumerable(Of BaseTile))
            For Each i In items.ToList()
                MyBase.InsertItem(Count, i)
                i.Changed = OnChange
            Next
            OnChange?.Invoke()
        End Sub
        Public Sub RemoveRange(items As IEnumerable(Of BaseTile))
            For Each i In items.ToList()
                MyBase.Remove(i)
            Next
        End Sub
        Public Function ToArray() As BaseTile()
            Return Me.AsEnumerable().ToArray()
        End Function
        Default Public Overloads ReadOnly Property Item(name As String) As BaseTile
            Get
                Return Me.FirstOrDefault(Function(t) t.Name = name)
            End Get
        End Property
        Protected Overrides Sub InsertItem(index As Integer, item As BaseTile)
            MyBase.InsertItem(index, item)
            item.Changed = OnChange
            OnChange?.Invoke()
        End Sub
        Protected Overrides Sub RemoveItem(index As Integer)
            MyBase.RemoveItem(index)
            OnChange?.Invoke()
        End Sub
        Protected Overrides Sub ClearItems()
            MyBase.ClearItems()
            OnChange?.Invoke()
        End Sub
    End Class

    Public Class ContentContainerEventArgs
        Inherits EventArgs
        Public Sub New(container As IContentContainer)
            ContentContainer = container
        End Sub
        Public ReadOnly Property ContentContainer As IContentContainer
    End Class

    Public Class ContentContainerActionCustomizationEventArgs
        Inherits ContentContainerEventArgs
        Public Sub New(container As IContentContainer)
            MyBase.New(container)
        End Sub
    End Class

    Public Class NavigationEventArgs
        Inherits EventArgs
        Public Sub New(document As BaseDocument)
            Me.Document = document
        End Sub
        Public ReadOnly Property Document As BaseDocument
    End Class

    Public MustInherit Class ContentContainer
        Inherits Component
        Implements IContentContainer, ISupportInitialize
        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub
        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
        Friend View As WindowsUIView
        Public Property Name As String Implements IContentContainer.Name
        Public Property Caption As String Implements IContentContainer.Caption
        Public Property Parent As IContentContainer Implements IContentContainer.Parent
        Public Property Subtitle As String
        Public ReadOnly Property Buttons As New ButtonList
        Public Event ButtonClick As ButtonEventHandler
        Friend Sub RaiseButtonClick(b As WindowsUIButton)
            RaiseEvent ButtonClick(Me, New ButtonEventArgs(b))
        End Sub
    End Class

    Public Class TileContainer
        Inherits ContentContainer
        Private _updates As Integer
        Public Sub New()
            Items.OnChange = AddressOf Changed
        End Sub
        Public Sub New(container As IContainer)
            Me.New()
            container?.Add(Me)
        End Sub
        Public ReadOnly Property Items As New TileCollection
        Public ReadOnly Property Properties As New TileProperties
        Public Sub BeginUpdate()
            _updates += 1
        End Sub
        Public Sub EndUpdate()
            _updates = Math.Max(0, _updates - 1)
            Changed()
        End Sub
        Private Sub Changed()
            If _updates = 0 Then View?.ContainerChanged(Me)
        End Sub
    End Class

    Public Class Page
        Inherits ContentContainer
        Public Sub New()
        End Sub
        Public Sub New(container As IContainer)
            container?.Add(Me)
        End Sub
        Public Property Document As Document
    End Class

    Public Class ContainerCollection
        Inherits Collection(Of IContentContainer)
        Friend Owner As WindowsUIView
        Public Sub AddRange(items As IEnumerable(Of IContentContainer))
            For Each i In items
                Add(i)
            Next
        End Sub
        Protected Overrides Sub InsertItem(index As Integer, item As IContentContainer)
            MyBase.InsertItem(index, item)
            If TypeOf item Is ContentContainer Then DirectCast(item, ContentContainer).View = Owner
            Owner.Refresh()
        End Sub
    End Class

    ''' <summary>Shows one container (tiles as buttons) or one document's control at a time, under a header with a back button.</summary>
    ''' <summary>Navigation commands of a view.</summary>
    Public Class WindowsUIViewController
        Private ReadOnly _view As WindowsUIView
        Friend Sub New(view As WindowsUIView)
            _view = view
        End Sub
        Public Sub Back()
            _view.GoBack()
        End Sub
    End Class

    ''' <summary>
    ''' The DevExpress view draws its own tile layout and navigation. This stub instead builds them
    ''' from standard WinForms panels, a label and buttons, and rebuilds the body on each Refresh.
    ''' </summary>
    Public Class WindowsUIView
        Inherits BaseView

        Private _host As Panel
        Private _tilePanel As Control
        Private ReadOnly _header As New FlowLayoutPanel With {.Dock = DockStyle.Top, .AutoSize = True}
        Private ReadOnly _body As New Panel With {.Dock = DockStyle.Fill}
        Private ReadOnly _back As New Button With {.Text = "<", .Width = 40, .Height = 32}
        Private ReadOnly _title As New Label With {.AutoSize = True, .Font = New Font(Control.DefaultFont.FontFamily, 14)}

        Public Sub New()
            ContentContainers.Owner = Me
            Tiles.OnChange = AddressOf Refresh
            AddHandler _back.Click, Sub() GoBack()
        End Sub
        Public Sub New(container As IContainer)
            Me.New()
            container?.Add(Me)
        End Sub

        Public ReadOnly Property ContentContainers As New ContainerCollection
        Public ReadOnly Property Tiles As New TileCollection
        Public ReadOnly Property Documents As New List(Of BaseDocument)
        Public ReadOnly Property PageGroupProperties As New TileProperties
        Public ReadOnly Property TileContainerProperties As New TileProperties
        ''' <summary>
        ''' Both flags are only stored in this stub, whereas the DevExpress view can show a loading
        ''' indicator or splash screen while a document's control is being loaded.
        ''' </summary>
        Public Property UseLoadingIndicator As DefaultBoolean
        Public Property UseSplashScreen As DefaultBoolean
        Public Property ActiveContentContainer As IContentContainer
        Public Property ActiveDocument As BaseDocument
        Public ReadOnly Property Controller As WindowsUIViewController
            Get
                Return New WindowsUIViewController(Me)
            End Get
        End Property

        Public Event QueryControl As EventHandler(Of QueryControlEventArgs)
        Public Event ControlReleasing As EventHandler(Of ControlReleasingEventArgs)
        Public Event NavigatedTo As EventHandler(Of NavigationEventArgs)
        Public Event TileClick As TileClickEventHandler
        Public Event TileCheckedChanged As TileEventHandler
        ''' <summary>The container's actions change: raised when a tile is checked or unchecked.</summary>
        Public Event ContentContainerActionCustomization As EventHandler(Of ContentContainerActionCustomizationEventArgs)
        Public Event ContentContainerActivated As EventHandler(Of ContentContainerEventArgs)

        Friend Overrides Sub Attach(container As Control)
            If _host IsNot Nothing Then Return
            _host = New Panel With {.Dock = DockStyle.Fill}
            _header.Controls.AddRange(New Control() {_back, _title})
            _host.Controls.Add(_body)
            _host.Controls.Add(_header)
            container.Controls.Add(_host)
            _host.BringToFront()
            AddHandler _host.HandleCreated, Sub() Refresh()
        End Sub

        Public Sub ActivateContainer(container As IContentContainer)
            If container Is Nothing Then Return
            ReleaseDocument()
            ActiveContentContainer = container
            If TypeOf container Is Page AndAlso DirectCast(container, Page).Document IsNot Nothing Then
                ActivateDocument(DirectCast(container, Page).Document)
            Else
                Refresh()
            End If
            RaiseEvent ContentContainerActivated(Me, New ContentContainerEventArgs(container))
        End Sub

        ''' <summary>Gets the document's control through QueryControl the first time, shows it and raises NavigatedTo.</summary>
        Public Sub ActivateDocument(document As BaseDocument)
            If document Is Nothing Then Return
            If ActiveDocument IsNot document Then ReleaseDocument()
            If Not Documents.Contains(document) Then Documents.Add(document)
            If document.Control Is Nothing OrElse document.Control.IsDisposed Then
                Dim q As New QueryControlEventArgs(document)
                RaiseEvent QueryControl(Me, q)
                document.Control = q.Control
            End If
            ActiveDocument = document
            Refresh()
            RaiseEvent NavigatedTo(Me, New NavigationEventArgs(document))
        End Sub

        Private Sub ReleaseDocument()
            Dim d = ActiveDocument
            If d Is Nothing Then Return
            ActiveDocument = Nothing
            Dim r As New ControlReleasingEventArgs(d)
            RaiseEvent ControlReleasing(Me, r)
            If Not r.KeepControl AndAlso d.Control IsNot Nothing Then
                d.Control.Dispose()
                d.Control = Nothing
            End If
        End Sub

        Friend Sub GoBack()
            If ActiveDocument IsNot Nothing Then
                ReleaseDocument()
                If TypeOf ActiveContentContainer Is Page Then
                    ActivateContainer(If(ActiveContentContainer.Parent, FirstContainer()))
                Else
                    Refresh()
                End If
            ElseIf ActiveContentContainer?.Parent IsNot Nothing Then
                ActivateContainer(ActiveContentContainer.Parent)
            End If
        End Sub

        Friend Sub OnTileClick(tile As BaseTile)
            Dim e As New TileClickEventArgs(tile)
            tile.RaiseClick(e)
            RaiseEvent TileClick(tile, e)
            If e.Handled Then Return
            If tile.Document IsNot Nothing Then
                ActivateDocument(tile.Document)
            ElseIf tile.ActivationTarget IsNot Nothing Then
                ActivateContainer(tile.ActivationTarget)
            End If
        End Sub

        Friend Sub ContainerChanged(c As ContentContainer)
            If ActiveDocument Is Nothing AndAlso (ActiveContentContainer Is c OrElse ActiveContentContainer Is Nothing) Then Refresh()
        End Sub

        Private Function FirstContainer() As IContentContainer
            Return If(ContentContainers.FirstOrDefault(Function(c) c.Parent Is Nothing), ContentContainers.FirstOrDefault())
        End Function

        Friend Overrides Sub Refresh()
            If _host Is Nothing OrElse IsUpdating OrElse Not _host.IsHandleCreated Then Return
            If ActiveContentContainer Is Nothing Then ActiveContentContainer = FirstContainer()
            _body.SuspendLayout()
            _body.Controls.Clear()
            _tilePanel?.Dispose()
            _tilePanel = Nothing
            While _header.Controls.Count > 2
                _header.Controls.RemoveAt(2)
            End While
            Dim cc = TryCast(ActiveContentContainer, ContentContainer)
            If ActiveDocument IsNot Nothing Then
                _title.Text = If(ActiveDocument.Caption, "")
                Dim c = ActiveDocument.Control
                If c IsNot Nothing Then
                    If TypeOf c Is Form Then
                        With DirectCast(c, Form)
                            .TopLevel = False
                            .FormBorderStyle = FormBorderStyle.None
                        End With
                    End If
                    c.Dock = DockStyle.Fill
                    _body.Controls.Add(c)
                    c.Visible = True
                End If
                _back.Visible = True
            ElseIf cc IsNot Nothing Then
                _title.Text = If(cc.Caption, "") & If(String.IsNullOrEmpty(cc.Subtitle), "", "  " & cc.Subtitle)
                _back.Visible = cc.Parent IsNot Nothing
                For Each b In cc.Buttons.OfType(Of WindowsUIButton)()
                    Dim x = b
                    _header.Controls.Add(Make(x, Sub() cc.RaiseButtonClick(x)))
                Next
                _tilePanel = If(TypeOf cc Is TileContainer, TileView(DirectCast(cc, TileContainer)), New FlowLayoutPanel With {.Dock = DockStyle.Fill})
                _body.Controls.Add(_tilePanel)
            End If
            _body.ResumeLayout()
        End Sub

        ''' <summary>The container's tiles on a tile control, each button tagged with its tile: a click opens the tile, a right
        ''' click checks it (TileCheckedChanged, sent by the tile control, and ContentContainerActionCustomization); a size set on an item stays with its tile.</summary>
        Private Function TileView(c As TileContainer) As XtraEditors.TileControl
            Dim tc As New XtraEditors.TileControl With {.Dock = DockStyle.Fill}
            Dim g As New XtraEditors.TileGroup With {.Name = c.Name}
            For Each t In c.Items.Where(Function(x) x.Visible)
                Dim texts = t.Elements.Where(Function(e) Not String.IsNullOrEmpty(e.Text)).Select(Function(e) Text.RegularExpressions.Regex.Replace(e.Text.Replace("<br>", vbLf), "<[^>]+>", ""))
                Dim it As New XtraEditors.TileItem With {.Name = t.Name, .Tag = t, .Text = If(texts.Any(), String.Join(vbLf, texts), t.Caption), .Checked = t.Checked,
                    .ItemSize = If(t.Properties.IsLarge = DefaultBoolean.True, XtraEditors.TileItemSize.Wide, XtraEditors.TileItemSize.Default)}
                it.Elements.Add(New XtraEditors.TileItemElement With {.Image = t.Elements.Select(Function(e) e.Image).FirstOrDefault(Function(i) i IsNot Nothing)})
                it.AppearanceItem.Normal.BackColor = t.Appearances.Normal.BackColor
                it.AppearanceItem.Normal.ForeColor = t.Appearances.Normal.ForeColor
                g.Items.Add(it)
            Next
            tc.Groups.Add(g)
            AddHandler tc.ItemClick, Sub(s, e) OnTileClick(DirectCast(e.Item.Tag, BaseTile))
            AddHandler tc.ItemCheckedChanged, Sub(s, e)
                                                  DirectCast(e.Item.Tag, BaseTile).Checked = e.Item.Checked
                                                  RaiseEvent TileCheckedChanged(tc, New TileEventArgs(DirectCast(e.Item.Tag, BaseTile)))
                                                  RaiseEvent ContentContainerActionCustomization(Me, New ContentContainerActionCustomizationEventArgs(c))
                                              End Sub
            AddHandler tc.Disposed, Sub() g.Items.ToList().ForEach(Sub(it) DirectCast(it.Tag, BaseTile).Properties.IsLarge = If(it.ItemSize = XtraEditors.TileItemSize.Wide, DefaultBoolean.True, DefaultBoolean.Default))
            Return tc
        End Function

        ''' <summary>Saves the order of each container's tiles by name (a large tile's name followed by +), one line per container.</summary>
        Public Sub SaveLayoutToStream(stream As IO.Stream)
            Dim w As New IO.StreamWriter(stream)
            For Each c In ContentContainers.OfType(Of TileContainer)()
                w.WriteLine(c.Name & vbTab & String.Join(vbTab, c.Items.Select(Function(t) t.Name & If(t.Properties.IsLarge = DefaultBoolean.True, "+", ""))))
            Next
            w.Flush()
        End Sub

        Public Sub RestoreLayoutFromStream(stream As IO.Stream)
            Dim r As New IO.StreamReader(stream)
            Do
                Dim line = r.ReadLine()
                If line Is Nothing Then Exit Do
                Dim parts = line.Split(vbTab(0))
                Dim c = ContentContainers.OfType(Of TileContainer)().FirstOrDefault(Function(x) x.Name = parts(0))
                If c Is Nothing Then Continue Do
                Dim names = parts.Select(Function(x) x.TrimEnd("+"c)).ToArray()
                For Each t In c.Items.Where(Function(x) Array.IndexOf(names, x.Name) > 0)
                    t.Properties.IsLarge = If(parts(Array.IndexOf(names, t.Name)).EndsWith("+"), DefaultBoolean.True, DefaultBoolean.Default)
                Next
                Dim ordered = c.Items.OrderBy(Function(t) If(Array.IndexOf(names, t.Name) < 0, Integer.MaxValue, Array.IndexOf(names, t.Name))).ToList()
                c.BeginUpdate()
                c.Items.Clear()
                c.Items.AddRange(ordered)
                c.EndUpdate()
            Loop
        End Sub
    End Class
End Namespace
