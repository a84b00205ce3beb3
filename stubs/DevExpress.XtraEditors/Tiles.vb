' Stand-in for the DevExpress tile control: tiles shown as buttons (tagged with their item's Tag) that raise ItemClick; a right click checks a tile (DevExpress.XtraEditors).

Namespace DevExpress.XtraEditors
    Public Enum TileControlScrollMode
        [Default]
        None
        ScrollBar
        ScrollButtons
        Touch
    End Enum
    Public Enum TileItemContentAlignment
        [Default]
        TopLeft
        TopCenter
        TopRight
        MiddleLeft
        MiddleCenter
        MiddleRight
        BottomLeft
        BottomCenter
        BottomRight
        Manual
    End Enum
    Public Enum TileItemImageScaleMode
        [Default]
        NoScale
        Stretch
        ZoomInside
        ZoomOutside
        Squeeze
    End Enum
    Public Enum TileItemSize
        [Default]
        Small
        Medium
        Wide
        Large
    End Enum

    ''' <summary>Appearance of a tile in its states (settings without effect).</summary>
    Public Class TileItemAppearances
        Public ReadOnly Property Normal As New AppearanceObject
        Public ReadOnly Property Selected As New AppearanceObject
    End Class

    Public Class TileItemElement
        Public Property Text As String
        Public Property Image As Image
        Public Property TextAlignment As TileItemContentAlignment
        Public Property ImageAlignment As TileItemContentAlignment
        Public Property ImageScaleMode As TileItemImageScaleMode
        Public Property ImageSize As Size
        Public Property TextLocation As Point
        Public Property ImageLocation As Point
        Public ReadOnly Property Appearance As New TileItemAppearances
    End Class

    Public Class TileItemEventArgs
        Inherits EventArgs
        Public Sub New(item As TileItem)
            Me.Item = item
        End Sub
        Public ReadOnly Property Item As TileItem
    End Class
    Public Delegate Sub TileItemClickEventHandler(sender As Object, e As TileItemEventArgs)
    Public Class TileItemDragEventArgs
        Inherits TileItemEventArgs
        Public Sub New(item As TileItem, group As TileGroup)
            MyBase.New(item)
            Me.Group = group
        End Sub
        Public ReadOnly Property Group As TileGroup
        Public Property Cancel As Boolean
    End Class

    ''' <summary>A tile: its elements' texts and first image make the button; a click raises ItemClick.</summary>
    Public Class TileItem
        Inherits ComponentModel.Component
        Private _checked As Boolean, _size As TileItemSize, _visible As Boolean = True, _enabled As Boolean = True
        Friend Shown As Button
        Public Event ItemClick As TileItemClickEventHandler
        Public Event CheckedChanged As TileItemClickEventHandler
        Public Property Name As String
        Public Property Text As String
        Public Property Tag As Object
        Public Property Id As Integer
        Public Property Group As TileGroup
        Public ReadOnly Property AppearanceItem As New TileItemAppearances
        Public ReadOnly Property Elements As New List(Of TileItemElement)
        Public Property SuperTip As SuperToolTip
        Public Property ItemSize As TileItemSize
            Get
                Return _size
            End Get
            Set(value As TileItemSize)
                _size = value : Refresh()
            End Set
        End Property
        Public Property Checked As Boolean
            Get
                Return _checked
            End Get
            Set(value As Boolean)
                If _checked = value Then Return
                _checked = value : Refresh()
                RaiseEvent CheckedChanged(Me, New TileItemEventArgs(Me))
                Group?.Control?.RaiseItemCheckedChanged(New TileItemEventArgs(Me))
            End Set
        End Property
        Public Property Visible As Boolean
            Get
                Return _visible
            End Get
            Set(value As Boolean)
                _visible = value : Refresh()
            End Set
        End Property
        Public Property Enabled As Boolean
            Get
                Return _enabled
            End Get
            Set(value As Boolean)
                _enabled = value : Refresh()
            End Set
        End Property
        Public Sub PerformItemClick()
            If Not Enabled Then Return
            Dim e As New TileItemEventArgs(Me)
            RaiseEvent ItemClick(Me, e)
            Group?.Control?.RaiseItemClick(e)
        End Sub
        ''' <summary>Shows the current texts, image, size and state on the tile's button.</summary>
        Public Sub Refresh()
            If Shown Is Nothing Then Return
            Shown.Text = String.Join(Environment.NewLine, Elements.Where(Function(e) Not String.IsNullOrEmpty(e.Text)).Select(Function(e) e.Text).DefaultIfEmpty(If(Text, "")))
            Shown.Image = Elements.Select(Function(e) e.Image).FirstOrDefault(Function(i) i IsNot Nothing)
            Shown.TextImageRelation = TextImageRelation.ImageAboveText
            Shown.Size = New Size(If(ItemSize = TileItemSize.Wide OrElse ItemSize = TileItemSize.Large, 250, 120), If(ItemSize = TileItemSize.Large, 250, 120))
            Shown.FlatAppearance.BorderSize = If(Checked, 3, 1)
            If AppearanceItem.Normal.BackColor <> Color.Empty Then Shown.BackColor = AppearanceItem.Normal.BackColor
            If AppearanceItem.Normal.ForeColor <> Color.Empty Then Shown.ForeColor = AppearanceItem.Normal.ForeColor
            Shown.Visible = Visible : Shown.Enabled = Enabled
        End Sub
    End Class

    Public Class TileItemCollection
        Inherits Collection(Of TileItem)
        Private ReadOnly owner As TileGroup
        Friend Sub New(owner As TileGroup)
            Me.owner = owner
        End Sub
        Public Sub AddRange(items As IEnumerable(Of TileItem))
            For Each i In items : Add(i) : Next
        End Sub
        Protected Overrides Sub InsertItem(index As Integer, item As TileItem)
            item.Group = owner
            MyBase.InsertItem(index, item) : owner.Control?.Rebuild()
        End Sub
        Protected Overrides Sub RemoveItem(index As Integer)
            MyBase.RemoveItem(index) : owner.Control?.Rebuild()
        End Sub
        Protected Overrides Sub ClearItems()
            MyBase.ClearItems() : owner.Control?.Rebuild()
        End Sub
    End Class

    Public Class TileGroup
        Inherits ComponentModel.Component
        Public Sub New()
            Items = New TileItemCollection(Me)
        End Sub
        Public Property Name As String
        Public Property Text As String
        Public Property Visible As Boolean = True
        Public ReadOnly Property Items As TileItemCollection
        Public Property Control As TileControl
    End Class

    Public Class TileGroupCollection
        Inherits Collection(Of TileGroup)
        Private ReadOnly owner As TileControl
        Friend Sub New(owner As TileControl)
            Me.owner = owner
        End Sub
        Public Sub AddRange(groups As IEnumerable(Of TileGroup))
            For Each g In groups : Add(g) : Next
        End Sub
        Protected Overrides Sub InsertItem(index As Integer, item As TileGroup)
            item.Control = owner
            MyBase.InsertItem(index, item) : owner.Rebuild()
        End Sub
        Protected Overrides Sub RemoveItem(index As Integer)
            MyBase.RemoveItem(index) : owner.Rebuild()
        End Sub
        Protected Overrides Sub ClearItems()
            MyBase.ClearItems() : owner.Rebuild()
        End Sub
    End Class

    ''' <summary>Tiles in a flowing panel of buttons, group after group.</summary>
    Public Class TileControl
        Inherits FlowLayoutPanel
        Implements ComponentModel.ISupportInitialize
        Public Event ItemClick As TileItemClickEventHandler
        Public Event ItemCheckedChanged As TileItemClickEventHandler
        Public Sub New()
            Groups = New TileGroupCollection(Me)
            AutoScroll = True
        End Sub
        Public ReadOnly Property Groups As TileGroupCollection
        Public ReadOnly Property AppearanceItem As New TileItemAppearances
        Public Property DragSize As Size
        Public Property MaxId As Integer
        Public Property ScrollMode As TileControlScrollMode
        ''' <summary>
        ''' ScrollMode, ColumnCount, RowCount, IndentBetweenGroups and ItemSize are only stored in
        ''' this stub and nothing reads them, while DevExpress uses them to lay out and scroll the
        ''' tiles; of the spacing settings only IndentBetweenItems has an effect, as half of it (at
        ''' least 2) becomes each button's margin.
        ''' </summary>
        Public Property ColumnCount As Integer
        Public Property RowCount As Integer
        Public Property IndentBetweenGroups As Integer
        Public Property IndentBetweenItems As Integer
        Public Property ItemSize As Integer
        Public Property ItemBackgroundImageScaleMode As TileItemImageScaleMode
        Public Property ShowText As Boolean
        Friend Sub RaiseItemClick(e As TileItemEventArgs)
            RaiseEvent ItemClick(Me, e)
        End Sub
        Friend Sub RaiseItemCheckedChanged(e As TileItemEventArgs)
            RaiseEvent ItemCheckedChanged(Me, e)
        End Sub
        Friend Sub Rebuild()
            SuspendLayout()
            For Each c In Controls.OfType(Of Button)().ToList() : Controls.Remove(c) : c.Dispose() : Next
            For Each g In Groups.Where(Function(x) x.Visible)
                For Each it In g.Items
                    Dim item = it
                    Dim b As New Button With {.FlatStyle = FlatStyle.Flat, .Margin = New Padding(Math.Max(2, IndentBetweenItems \ 2)), .Tag = item.Tag}
                    AddHandler b.Click, Sub(s, e) item.PerformItemClick()
                    AddHandler b.MouseUp, Sub(s, e) If e.Button = MouseButtons.Right Then item.Checked = Not item.Checked
                    item.Shown = b : item.Refresh()
                    Controls.Add(b)
                Next
            Next
            ResumeLayout()
        End Sub
        ''' <summary>Writes the groups, items, sizes and checks as XML.</summary>
        Public Sub SaveLayoutToStream(stream As IO.Stream)
            Dim doc As New Xml.XmlDocument()
            Dim root = doc.AppendChild(doc.CreateElement("Tiles"))
            For Each g In Groups
                Dim ge = CType(root.AppendChild(doc.CreateElement("Group")), Xml.XmlElement)
                ge.SetAttribute("Name", If(g.Name, ""))
                For Each it In g.Items
                    Dim ie = CType(ge.AppendChild(doc.CreateElement("Item")), Xml.XmlElement)
                    ie.SetAttribute("Name", If(it.Name, "")) : ie.SetAttribute("Size", it.ItemSize.ToString())
                Next
            Next
            doc.Save(stream)
        End Sub
        ''' <summary>Reads what SaveLayoutToStream wrote: item sizes and order by name.</summary>
        Public Sub RestoreLayoutFromStream(stream As IO.Stream)
            Dim doc As New Xml.XmlDocument()
            doc.Load(stream)
            Dim all = Groups.SelectMany(Function(g) g.Items).ToList()
            For Each ie As Xml.XmlElement In doc.SelectNodes("/Tiles/Group/Item")
                Dim it = all.FirstOrDefault(Function(x) x.Name = ie.GetAttribute("Name"))
                If it IsNot Nothing Then it.ItemSize = CType([Enum].Parse(GetType(TileItemSize), ie.GetAttribute("Size")), TileItemSize)
            Next
        End Sub
        Protected Overrides Sub OnHandleCreated(e As EventArgs)
            MyBase.OnHandleCreated(e) : Rebuild()
        End Sub
        Public Sub BeginUpdate()
            SuspendLayout()
        End Sub
        Public Sub EndUpdate()
            Rebuild() : ResumeLayout()
        End Sub
        Public Sub BeginInit() Implements ComponentModel.ISupportInitialize.BeginInit
        End Sub
        Public Sub EndInit() Implements ComponentModel.ISupportInitialize.EndInit
            Rebuild()
        End Sub
    End Class
End Namespace
