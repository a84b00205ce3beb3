' Stand-in for the DevExpress layout control: the items' controls shown with their captions at the items' places, groups and tabs.

Namespace DevExpress.XtraLayout.Utils
    Public Enum LayoutVisibility
        Always
        Never
        OnlyInCustomization
        OnlyInRuntime
    End Enum

    Public Enum InsertType
        Left
        Top
        Right
        Bottom
    End Enum

    Public Structure Padding
        Public Property Left As Integer
        Public Property Top As Integer
        Public Property Right As Integer
        Public Property Bottom As Integer
        Public Sub New(left As Integer, top As Integer, right As Integer, bottom As Integer)
            Me.Left = left : Me.Top = top : Me.Right = right : Me.Bottom = bottom
        End Sub
        Public Sub New(all As Integer)
            Me.New(all, all, all, all)
        End Sub
    End Structure
End Namespace

Namespace DevExpress.XtraLayout
    Public Enum SizeConstraintsType
        [Default]
        Custom
        SupportHorzAlignment
        SupportVertAlignment
    End Enum

    Public Enum TextAlignMode
        UseParentOptions
        AlignInLayoutControl
        AlignInGroups
        AlignInGroupsRecursive
        AutoSize
        CustomSize
    End Enum

    Public Enum TextAlignModeGroup
        UseParentOptions
        AlignLocal
        AlignWithChildren
        AutoSize
        CustomSize
    End Enum

    Public Enum TextAlignModeItem
        UseParentOptions
        AutoSize
        CustomSize
    End Enum

    Public Class LayoutOptions
        Public Property TextAlignMode As Object
        Public Property HighlightFocusedItem As Boolean
        Public Property AllowHotTrack As Boolean
        Public Property UseParentAutoScaleFactor As Boolean
        Public Property AllowFocusControlOnLabelClick As Boolean
        Public Property AllowFocusReadonlyEditors As Boolean = True
        Public Property EnableAutoTabOrder As Boolean = True
        Public Property DesignTimeCustomizationFormPositionAndSize As Rectangle
        Public Property ShowPropertyGrid As Boolean
    End Class

    ''' <summary>Any item of a layout: its place, caption and visibility.</summary>
    Public Class BaseLayoutItem
        Inherits Component
        Implements ISupportInitialize

        Private _visibility As LayoutVisibility
        Private _text As String = ""
        Private _textVisible As Boolean = True
        Private _location As Point, _size As Size
        Public Property Name As String
        Public Property CustomizationFormText As String
        Public Property TextSize As Size
        Public Property TextToControlDistance As Integer = 5
        Public Property TextLocation As Locations
        Public Property TextAlignMode As Object
        Public Property AllowHotTrack As Boolean
        Public Property MinSize As Size
        Public Property MaxSize As Size
        Public Property SizeConstraintsType As SizeConstraintsType
        Public Property Padding As Utils.Padding
        Public Property BestFitWeight As Integer
        Public Property Image As Image
        Private _enabled As Boolean = True
        Public Property Tag As Object
        Public ReadOnly Property AppearanceItemCaption As New AppearanceObject()
        Public Property Parent As LayoutControlGroup

        Public Property Text As String
            Get
                Return _text
            End Get
            Set(value As String)
                _text = value : Changed()
            End Set
        End Property

        Public Property TextVisible As Boolean
            Get
                Return _textVisible
            End Get
            Set(value As Boolean)
                _textVisible = value : Changed()
            End Set
        End Property

        ''' <summary>Enables or disables the controls of the item (of all items of a group).</summary>
        Public Property Enabled As Boolean
            Get
                Return _enabled
            End Get
            Set(value As Boolean)
                _enabled = value
                Dim c = TryCast(Me, LayoutControlItem)?.Control
                If c IsNot Nothing Then c.Enabled = value
                For Each i In If(TryCast(Me, LayoutControlGroup)?.Items, Enumerable.Empty(Of BaseLayoutItem)())
                    i.Enabled = value
                Next
            End Set
        End Property

        Public Property Visibility As LayoutVisibility
            Get
                Return _visibility
            End Get
            Set(value As LayoutVisibility)
                _visibility = value : Changed()
            End Set
        End Property

        Public Property Location As Point
            Get
                Return _location
            End Get
            Set(value As Point)
                _location = value : Changed()
            End Set
        End Property

        Public Property Size As Size
            Get
                Return _size
            End Get
            Set(value As Size)
                _size = value : Changed()
            End Set
        End Property

        Public Property Width As Integer
            Get
                Return _size.Width
            End Get
            Set(value As Integer)
                Size = New Size(value, _size.Height)
            End Set
        End Property

        Public Property Height As Integer
            Get
                Return _size.Height
            End Get
            Set(value As Integer)
                Size = New Size(_size.Width, value)
            End Set
        End Property

        Public ReadOnly Property Owner As LayoutControl
            Get
                Dim g As BaseLayoutItem = Me
                Do While g.Parent IsNot Nothing
                    g = g.Parent
                Loop
                Return TryCast(g, LayoutControlGroup)?.OwnerControl
            End Get
        End Property

        ''' <summary>Whether the item and all its groups are shown.</summary>
        Public Overridable ReadOnly Property IsVisible As Boolean
            Get
                If _visibility = LayoutVisibility.Never OrElse _visibility = LayoutVisibility.OnlyInCustomization Then Return False
                Return Parent Is Nothing OrElse Parent.IsVisible AndAlso Parent.ShowsItems
            End Get
        End Property

        Protected Sub Changed()
            Owner?.PerformLayout()
        End Sub

        ''' <summary>Places the item beside another one, in that one's group.</summary>
        Public Sub Move(target As BaseLayoutItem, type As InsertType)
            Parent?.Items.Remove(Me)
            target.Parent?.Items.Add(Me)
            Select Case type
                Case InsertType.Right : _location = New Point(target.Location.X + target.Width, target.Location.Y)
                Case InsertType.Left : _location = New Point(target.Location.X - Width, target.Location.Y)
                Case InsertType.Bottom : _location = New Point(target.Location.X, target.Location.Y + target.Height)
                Case Else : _location = New Point(target.Location.X, target.Location.Y - Height)
            End Select
            Changed()
        End Sub

        ''' <summary>
        ''' In DevExpress, hiding an item to customization moves it into the control's hidden items;
        ''' this stub only changes its visibility, so HiddenItems stays as it was.
        ''' </summary>
        Public Sub HideToCustomization()
            Visibility = LayoutVisibility.OnlyInCustomization
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

    ''' <summary>An item showing a control with its caption.</summary>
    Public Class LayoutControlItem
        Inherits BaseLayoutItem
        Private _control As Control
        Public Property ControlAlignment As ContentAlignment
        Public Property FillControlToClientArea As Boolean = True
        Public ReadOnly Property DataBindings As New ControlBindingsCollection(New XtraEditors.BaseControl())

        Public Property Control As Control
            Get
                Return _control
            End Get
            Set(value As Control)
                _control = value : Changed()
            End Set
        End Property
    End Class

    Public Class EmptySpaceItem
        Inherits BaseLayoutItem
    End Class

    Public Class SplitterItem
        Inherits BaseLayoutItem
    End Class

    Public Class SimpleSeparator
        Inherits BaseLayoutItem
    End Class

    Public Class SimpleLabelItem
        Inherits LayoutControlItem
    End Class

    Public Class LayoutItemCollection
        Inherits Collection(Of BaseLayoutItem)
        Private ReadOnly _group As LayoutControlGroup
        Friend Sub New(group As LayoutControlGroup)
            _group = group
        End Sub
        Public Sub AddRange(items As IEnumerable(Of BaseLayoutItem))
            For Each i In items
                Add(i)
            Next
        End Sub
        Protected Overrides Sub InsertItem(index As Integer, item As BaseLayoutItem)
            item.Parent = _group
            MyBase.InsertItem(index, item)
            _group.Owner?.PerformLayout()
        End Sub
        Protected Overrides Sub RemoveItem(index As Integer)
            Item(index).Parent = Nothing
            MyBase.RemoveItem(index)
            _group.Owner?.PerformLayout()
        End Sub
    End Class

    ''' <summary>A group of items; its items' places are relative to it.</summary>
    Public Class LayoutControlGroup
        Inherits BaseLayoutItem
        Private _expanded As Boolean = True
        Friend OwnerControl As LayoutControl
        Public Property GroupBordersVisible As Boolean = True
        Public Property EnableIndentsWithoutBorders As DefaultBoolean
        Public Property AllowDrawBackground As Boolean = True
        Public Property ExpandButtonVisible As Boolean
        Public Property ExpandOnDoubleClick As Boolean
        Public Property CaptionImage As Image
        Public Property PageEnabled As Boolean = True
        Public ReadOnly Property OptionsItemText As New LayoutOptions()

        Public Sub New()
            Items = New LayoutItemCollection(Me)
        End Sub

        Public ReadOnly Property Items As LayoutItemCollection

        Public Property Expanded As Boolean
            Get
                Return _expanded
            End Get
            Set(value As Boolean)
                _expanded = value : Changed()
            End Set
        End Property

        Friend Overridable ReadOnly Property ShowsItems As Boolean
            Get
                Return _expanded
            End Get
        End Property

        Public Function AddItem() As LayoutControlItem
            Dim item As New LayoutControlItem()
            Items.Add(item)
            Return item
        End Function
    End Class

    Public Class LayoutTabPageChangedEventArgs
        Inherits EventArgs
        Public Sub New(page As LayoutControlGroup, prevPage As LayoutControlGroup)
            Me.Page = page : Me.PrevPage = prevPage
        End Sub
        Public ReadOnly Property Page As LayoutControlGroup
        Public ReadOnly Property PrevPage As LayoutControlGroup
    End Class

    Public Delegate Sub LayoutTabPageChangedEventHandler(sender As Object, e As LayoutTabPageChangedEventArgs)

    ''' <summary>A group of pages of which one is shown, chosen by tabs.</summary>
    Public Class TabbedControlGroup
        Inherits LayoutControlGroup
        Private _selected As Integer
        Public Event SelectedPageChanged As LayoutTabPageChangedEventHandler

        Public ReadOnly Property TabPages As New TabPageCollection(Me)

        Public ReadOnly Property SelectedTabPageName As String
            Get
                Return SelectedTabPage?.Name
            End Get
        End Property

        Public Property SelectedTabPageIndex As Integer
            Get
                Return _selected
            End Get
            Set(value As Integer)
                If value = _selected Then Return
                Dim prev = SelectedTabPage
                _selected = value
                Changed()
                If value >= 0 AndAlso value < Items.Count Then RaiseEvent SelectedPageChanged(Me, New LayoutTabPageChangedEventArgs(SelectedTabPage, prev))
            End Set
        End Property

        Public Property SelectedTabPage As LayoutControlGroup
            Get
                Return If(_selected >= 0 AndAlso _selected < Items.Count, TryCast(Items(_selected), LayoutControlGroup), Nothing)
            End Get
            Set(value As LayoutControlGroup)
                If Items.Contains(value) Then SelectedTabPageIndex = Items.IndexOf(value)
            End Set
        End Property
    End Class

    ''' <summary>The pages of a tabbed group (its items).</summary>
    Public Class TabPageCollection
        Private ReadOnly _group As TabbedControlGroup
        Friend Sub New(group As TabbedControlGroup)
            _group = group
        End Sub
        Default Public ReadOnly Property Item(index As Integer) As LayoutControlGroup
            Get
                Return TryCast(_group.Items(index), LayoutControlGroup)
            End Get
        End Property
        Public ReadOnly Property Count As Integer
            Get
                Return _group.Items.Count
            End Get
        End Property
        Public Sub AddRange(pages As IEnumerable(Of BaseLayoutItem))
            _group.Items.AddRange(pages)
        End Sub
    End Class

    Public Class LayoutFocusHelper
        Public Sub FocusElement(element As Object, visible As Boolean)
            If TypeOf element Is LayoutControlItem Then element = DirectCast(element, LayoutControlItem).Control
            TryCast(element, Control)?.Focus()
        End Sub
    End Class

    ''' <summary>The control holding the layout: places the items' controls with their captions, hides those of hidden items.</summary>
    Public Class LayoutControl
        Inherits ContainerControl
        Implements ISupportInitialize

        Private _root As LayoutControlGroup
        Private ReadOnly _captions As New Dictionary(Of BaseLayoutItem, Label)
        Private ReadOnly _tabs As New Dictionary(Of TabbedControlGroup, TabControl)
        Private _syncingTabs As Boolean
        Public ReadOnly Property OptionsView As New LayoutOptions()
        Public ReadOnly Property OptionsFocus As New LayoutOptions()
        Public ReadOnly Property OptionsItemText As New LayoutOptions()
        Public ReadOnly Property OptionsCustomizationForm As New LayoutOptions()
        Public ReadOnly Property FocusHelper As New LayoutFocusHelper()
        Public ReadOnly Property HiddenItems As New List(Of BaseLayoutItem)
        Public Property AllowCustomizationMenu As Boolean = True

        Public Sub New()
            AutoScroll = True
            Root = New LayoutControlGroup() With {.GroupBordersVisible = False, .TextVisible = False}
        End Sub

        Public Property Root As LayoutControlGroup
            Get
                Return _root
            End Get
            Set(value As LayoutControlGroup)
                If _root IsNot Nothing Then _root.OwnerControl = Nothing
                _root = value
                If value IsNot Nothing Then value.OwnerControl = Me
                PerformLayout()
            End Set
        End Property

        Public Sub BeginUpdate()
            SuspendLayout()
        End Sub

        Public Sub EndUpdate()
            ResumeLayout(True)
        End Sub

        ''' <summary>
        ''' DevExpress resizes the items to fit their contents here; this stub only lays the control
        ''' out again, so item sizes stay as they were.
        ''' </summary>
        Public Sub BestFit()
            PerformLayout()
        End Sub

        ''' <summary>
        ''' Restoring from a stream does nothing in this stub, whereas DevExpress reads back a
        ''' layout that the control saved to that stream.
        ''' </summary>
        Public Sub RestoreLayoutFromStream(stream As IO.Stream)
        End Sub

        Private Iterator Function AllItems(group As LayoutControlGroup) As IEnumerable(Of BaseLayoutItem)
            For Each i In group.Items
                Yield i
                If TypeOf i Is LayoutControlGroup Then
                    For Each c In AllItems(DirectCast(i, LayoutControlGroup))
                        Yield c
                    Next
                End If
            Next
        End Function

        ''' <summary>Keeps each named item's visibility, place and size in the file the grid views use for the key.</summary>
        Public Sub SaveLayoutToRegistry(key As String)
            ' DevExpress keeps this layout under a key of the Windows registry; this stub writes a
            ' text file instead, with one tab-separated line per named item, and
            ' RestoreLayoutFromRegistry reads that same file back.
            IO.File.WriteAllLines(XtraGrid.Views.Base.ColumnView.LayoutFile(key & Name), AllItems(_root).Where(Function(i) Not String.IsNullOrEmpty(i.Name)).Select(Function(i) String.Join(vbTab, i.Name, CInt(i.Visibility), i.Location.X, i.Location.Y, i.Width, i.Height)))
        End Sub

        Public Sub RestoreLayoutFromRegistry(key As String)
            Dim file = XtraGrid.Views.Base.ColumnView.LayoutFile(key & Name)
            If Not IO.File.Exists(file) Then Return
            Dim items = AllItems(_root).ToList()
            SuspendLayout()
            For Each parts In IO.File.ReadAllLines(file).Select(Function(l) l.Split(ControlChars.Tab)).Where(Function(p) p.Length = 6)
                Dim item = items.FirstOrDefault(Function(i) i.Name = parts(0))
                If item Is Nothing Then Continue For
                item.Visibility = CType(CInt(parts(1)), LayoutVisibility)
                item.Location = New Point(CInt(parts(2)), CInt(parts(3)))
                item.Size = New Size(CInt(parts(4)), CInt(parts(5)))
            Next
            ResumeLayout(True)
        End Sub

        Public Event HideCustomization As EventHandler

        Private ReadOnly _wrappers As New Dictionary(Of Type, Type)

        Public Sub RegisterCustomPropertyGridWrapper(itemType As Type, wrapperType As Type)
            _wrappers(itemType) = wrapperType
        End Sub

        ''' <summary>
        ''' Shows a list of the items to show or hide, beside the layout (callers then wait for HideCustomization); the
        ''' selected item's properties through the wrapper registered for its type.
        ''' </summary>
        Public Sub ShowCustomizationForm()
            ' DevExpress opens its own customization form, with a tree of the layout and a list of
            ' hidden items; this stub lists only control items, leaves groups out, and sets each
            ' unchecked item to OnlyInCustomization when the form closes.
            Dim items As New List(Of BaseLayoutItem)
            Dim walk As Action(Of LayoutControlGroup) = Sub(g)
                                                            For Each i In g.Items
                                                                If TypeOf i Is LayoutControlGroup Then walk(DirectCast(i, LayoutControlGroup)) Else If TypeOf i Is LayoutControlItem Then items.Add(i)
                                                            Next
                                                        End Sub
            walk(_root)
            Dim f As New Form() With {.FormBorderStyle = FormBorderStyle.SizableToolWindow, .StartPosition = FormStartPosition.CenterParent, .Size = New Size(260, 360)}
            Dim list As New CheckedListBox() With {.Dock = DockStyle.Fill, .CheckOnClick = True}
            For Each i In items
                list.Items.Add(If(String.IsNullOrEmpty(i.Text), If(i.Name, ""), i.Text), i.Visibility = LayoutVisibility.Always)
            Next
            f.Controls.Add(list)
            If _wrappers.Count > 0 Then
                Dim props As New PropertyGrid() With {.Dock = DockStyle.Right, .Width = 260}
                f.Width += props.Width
                f.Controls.Add(props)
                AddHandler list.SelectedIndexChanged,
                    Sub()
                        Dim wrapperType As Type = Nothing
                        Dim item = If(list.SelectedIndex >= 0, items(list.SelectedIndex), Nothing)
                        If item Is Nothing OrElse Not _wrappers.TryGetValue(item.GetType(), wrapperType) Then props.SelectedObject = Nothing : Return
                        Dim w = CType(Activator.CreateInstance(wrapperType), BasePropertyGridObjectWrapper)
                        w.WrappedObject = item
                        props.SelectedObject = w
                    End Sub
            End If
            AddHandler f.FormClosed, Sub()
                                         For n = 0 To items.Count - 1
                                             items(n).Visibility = If(list.GetItemChecked(n), LayoutVisibility.Always, LayoutVisibility.OnlyInCustomization)
                                         Next
                                         RaiseEvent HideCustomization(Me, EventArgs.Empty)
                                     End Sub
            f.Show()
        End Sub

        Protected Overrides Sub OnLayout(e As LayoutEventArgs)
            MyBase.OnLayout(e)
            If _root IsNot Nothing Then Arrange(_root, New Point(AutoScrollPosition.X + 10, AutoScrollPosition.Y + 10), True)
        End Sub

        Private Sub Arrange(item As BaseLayoutItem, origin As Point, shown As Boolean)
            shown = shown AndAlso item.Visibility <> LayoutVisibility.Never AndAlso item.Visibility <> LayoutVisibility.OnlyInCustomization AndAlso Not HiddenItems.Contains(item)
            Dim r As New Rectangle(origin + CType(item.Location, Size), item.Size)
            If TypeOf item Is TabbedControlGroup Then
                Dim tg = DirectCast(item, TabbedControlGroup)
                Dim strip = TabStrip(tg)
                strip.Visible = shown
                strip.Bounds = New Rectangle(r.X, r.Y, Math.Max(r.Width, 50), 24)
                For i = 0 To tg.Items.Count - 1
                    Arrange(tg.Items(i), New Point(r.X + 12, r.Y + 34), shown AndAlso i = tg.SelectedTabPageIndex)
                Next
            ElseIf TypeOf item Is LayoutControlGroup Then
                Dim g = DirectCast(item, LayoutControlGroup)
                Dim inner = r.Location
                If g IsNot _root AndAlso g.GroupBordersVisible AndAlso Not TypeOf g.Parent Is TabbedControlGroup Then inner += New Size(10, If(g.TextVisible, 30, 10))
                ShowCaption(item, shown AndAlso g IsNot _root AndAlso g.GroupBordersVisible AndAlso g.TextVisible AndAlso Not TypeOf g.Parent Is TabbedControlGroup, New Rectangle(r.X + 4, r.Y + 4, Math.Max(r.Width - 8, 10), 20))
                For Each child In g.Items.ToList()
                    Arrange(child, inner, shown AndAlso g.Expanded)
                Next
            ElseIf TypeOf item Is SimpleLabelItem Then
                ShowCaption(item, shown, r)
            ElseIf TypeOf item Is LayoutControlItem Then
                Dim c = DirectCast(item, LayoutControlItem).Control
                If c Is Nothing Then Return
                If c.Parent Is Nothing Then Controls.Add(c)
                r.Inflate(-2, -2)
                Dim capW = 0, capH = 0
                If item.TextVisible AndAlso item.Text <> "" Then
                    If item.TextLocation = Locations.Top Then
                        capH = Math.Max(item.TextSize.Height, Font.Height + 2)
                    Else
                        capW = If(item.TextSize.Width > 0, item.TextSize.Width, TextRenderer.MeasureText(item.Text, Font).Width) + item.TextToControlDistance
                    End If
                End If
                ShowCaption(item, shown AndAlso (capW > 0 OrElse capH > 0), New Rectangle(r.X, r.Y, If(capW > 0, capW, r.Width), If(capH > 0, capH, Math.Min(r.Height, 20))))
                c.Visible = shown
                If shown Then c.Bounds = New Rectangle(r.X + capW, r.Y + capH, Math.Max(r.Width - capW, 10), Math.Max(r.Height - capH, 10))
            Else
                ShowCaption(item, False, r)
            End If
        End Sub

        Private Sub ShowCaption(item As BaseLayoutItem, shown As Boolean, bounds As Rectangle)
            Dim label As Label = Nothing
            If Not _captions.TryGetValue(item, label) Then
                If Not shown Then Return
                label = New Label() With {.AutoEllipsis = True, .TextAlign = ContentAlignment.MiddleLeft}
                _captions(item) = label
                Controls.Add(label)
            End If
            label.Text = item.Text
            label.Visible = shown
            label.Bounds = bounds
        End Sub

        ''' <summary>The tabs of a tabbed group: one for each of its pages that is not hidden.</summary>
        Private Function TabStrip(group As TabbedControlGroup) As TabControl
            Dim strip As TabControl = Nothing
            If Not _tabs.TryGetValue(group, strip) Then
                strip = New TabControl()
                _tabs(group) = strip
                Controls.Add(strip)
                AddHandler strip.SelectedIndexChanged, Sub() If Not _syncingTabs AndAlso strip.SelectedTab IsNot Nothing Then group.SelectedTabPage = CType(strip.SelectedTab.Tag, LayoutControlGroup)
                AddHandler strip.Selecting, Sub(s, e) e.Cancel = Not _syncingTabs AndAlso e.TabPage IsNot Nothing AndAlso Not CType(e.TabPage.Tag, LayoutControlGroup).PageEnabled
            End If
            _syncingTabs = True
            Dim pages = group.Items.OfType(Of LayoutControlGroup)().Where(Function(p) p.Visibility = LayoutVisibility.Always OrElse p.Visibility = LayoutVisibility.OnlyInRuntime).ToList()
            Do While strip.TabPages.Count > pages.Count
                strip.TabPages.RemoveAt(strip.TabPages.Count - 1)
            Loop
            For i = 0 To pages.Count - 1
                If i >= strip.TabPages.Count Then strip.TabPages.Add("")
                strip.TabPages(i).Text = pages(i).Text
                strip.TabPages(i).Tag = pages(i)
            Next
            Dim selected = pages.IndexOf(group.SelectedTabPage)
            If selected >= 0 AndAlso strip.SelectedIndex <> selected Then strip.SelectedIndex = selected
            _syncingTabs = False
            Return strip
        End Function

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
            PerformLayout()
        End Sub
    End Class

    ''' <summary>Base of the property wrappers shown by the layout customization.</summary>
    Public MustInherit Class BasePropertyGridObjectWrapper
        Public Property WrappedObject As Object
        Public MustOverride Function Clone() As BasePropertyGridObjectWrapper
    End Class
End Namespace

Namespace DevExpress.XtraLayout.Customization
    Public Class UserCustomizationForm
        Inherits Form
    End Class
End Namespace

Namespace DevExpress.XtraLayout.Customization.Controls
    Public Enum TreeViewRoles
        LayoutTree
        HiddenItems
    End Enum

    Public Class ButtonsPanel
        Inherits Panel
    End Class

    Public Class CustomizationPropertyGrid
        Inherits PropertyGrid
    End Class

    Public Class HiddenItemsList
        Inherits ListBox
        Implements ISupportInitialize
        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub
        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

    Public Class LayoutTreeView
        Inherits TreeView
        Public Property Role As TreeViewRoles
        Public Property ShowHiddenItemsInTreeView As Boolean
    End Class
End Namespace

Namespace DevExpress.XtraDataLayout
    ''' <summary>A layout control bound to a data source.</summary>
    Public Class DataLayoutControl
        Inherits XtraLayout.LayoutControl
        Public Property DataSource As Object
    End Class
End Namespace
