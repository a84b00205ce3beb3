' Stand-in for the DevExpress editors: editor buttons, items, event arguments and enums (DevExpress.XtraEditors.Controls, .Mask).

Namespace DevExpress.XtraEditors.Controls
    ''' <summary>
    ''' Enums, item classes, collections and event arguments for the editors in Editors.vb. An
    ''' editor keeps an EditorButtonCollection or one of the NotifyingCollection lists in its
    ''' settings and redraws when CollectionChanged fires. EditorButtonCollection renumbers every
    ''' button's Index on each change. NotifyingCollection holds its event back between BeginUpdate
    ''' and the matching EndUpdate, so AddRange raises it once. The image-combo and radio item
    ''' lookups also match two values whose ToString texts are equal.
    ''' </summary>
    Public Enum ButtonPredefines
        Glyph = 0
        Close = 1
        Right = 2
        Left = 3
        Up = 4
        Down = 5
        Ok = 6
        Plus = 7
        Minus = 8
        Undo = 9
        Redo = 10
        Delete = 11
        Combo = 12
        Ellipsis = 13
        DropDown = 14
        SpinUp = 15
        SpinDown = 16
        SpinRight = 17
        SpinLeft = 18
        Search = 19
        Clear = 20
        Separator = 21
        ClearText = 22
    End Enum
    Public Enum TextEditStyles
        Standard
        HideTextEditor
        DisableTextEditor
    End Enum
    Public Enum BorderStyles
        [Default]
        NoBorder
        Simple
        Flat
        HotFlat
        UltraFlat
        Style3D
        Office2003
    End Enum
    Public Enum EditValueChangedFiringMode
        [Default]
        Buffered
    End Enum
    Public Enum ExceptionMode
        [Default]
        DisplayError
        ThrowException
        NoAction
        Ignore
    End Enum
    Public Enum CheckStyles
        Standard
        Radio
    End Enum
    Public Enum PictureSizeMode
        Clip
        Stretch
        Zoom
        StretchHorizontal
        StretchVertical
        Squeeze
    End Enum
    Public Enum SearchMode
        OnlyInPopup
        AutoComplete
        AutoFilter
        AutoSearch
    End Enum
    Public Enum SpinStyles
        Vertical
        Horizontal
    End Enum
    Public Enum FilterButtonShowMode
        [Default]
        Button
        SmartTag
    End Enum

    ''' <summary>A button of a ButtonEdit.</summary>
    Public Class EditorButton
        Public Sub New()
            Me.New(ButtonPredefines.Ellipsis)
        End Sub
        ''' <summary>Designer forms: (kind, caption, width, enabled, visible, isLeft, imageLocation, image, shortcut, appearance, toolTip, tag, ...).</summary>
        Public Sub New(kind As ButtonPredefines, ParamArray args() As Object)
            Me.Kind = kind
            TakeArgs(args)
        End Sub
        Protected Sub TakeArgs(args() As Object)
            Dim texts = args.OfType(Of String)().ToList()
            If texts.Count > 0 Then Caption = texts(0)
            If texts.Count > 1 Then ToolTip = texts(1)
            Image = args.OfType(Of Image)().FirstOrDefault()
            Dim ints = args.OfType(Of Integer)().ToList()
            If ints.Count > 0 Then Width = ints(0)
            Dim bools = args.OfType(Of Boolean)().ToList()
            If bools.Count > 0 Then Enabled = bools(0)
            If bools.Count > 1 Then Visible = bools(1)
            If bools.Count > 2 AndAlso args.Length > 5 AndAlso TypeOf args(4) Is Boolean Then IsLeft = CBool(args(4))
            For Each a In args.OfType(Of ImageLocation)() : ImageLocation = a : Next
            For Each a In args.OfType(Of KeyShortcut)() : Shortcut = a : Next
        End Sub
        Public Property Kind As ButtonPredefines
        Public Property Caption As String = ""
        Public Property Width As Integer = -1
        Public Property Enabled As Boolean = True
        Public Property Visible As Boolean = True
        Public Property IsLeft As Boolean
        Public Property Image As Image
        Public Property ImageLocation As ImageLocation
        Public Property Shortcut As KeyShortcut
        Public Property ToolTip As String
        Public Property SuperTip As SuperToolTip
        Public Property Tag As Object
        Public ReadOnly Property Appearance As New AppearanceObject
        Public Property Index As Integer
    End Class

    ''' <summary>Buttons of an editor; the editor redraws them when the list changes.</summary>
    Public Class EditorButtonCollection
        Inherits Collection(Of EditorButton)
        Public Event CollectionChanged As EventHandler
        Public Sub AddRange(buttons As IEnumerable(Of EditorButton))
            For Each b In buttons : Add(b) : Next
        End Sub
        Protected Overrides Sub InsertItem(index As Integer, item As EditorButton)
            MyBase.InsertItem(index, item) : Changed()
        End Sub
        Protected Overrides Sub RemoveItem(index As Integer)
            MyBase.RemoveItem(index) : Changed()
        End Sub
        Protected Overrides Sub ClearItems()
            MyBase.ClearItems() : Changed()
        End Sub
        Protected Overrides Sub SetItem(index As Integer, item As EditorButton)
            MyBase.SetItem(index, item) : Changed()
        End Sub
        Public Sub Changed()
            For i = 0 To Count - 1 : Me(i).Index = i : Next
            RaiseEvent CollectionChanged(Me, EventArgs.Empty)
        End Sub
    End Class

    ''' <summary>Item list that reports its changes (combo items, radio items, image combo items...).</summary>
    Public Class NotifyingCollection(Of T)
        Inherits Collection(Of T)
        Public Event CollectionChanged As EventHandler
        Private updating As Integer
        Public Sub AddRange(items As IEnumerable)
            BeginUpdate()
            For Each i In items : Add(CType(i, T)) : Next
            EndUpdate()
        End Sub
        Public Sub BeginUpdate()
            updating += 1
        End Sub
        Public Sub EndUpdate()
            updating -= 1 : Changed()
        End Sub
        Protected Overrides Sub InsertItem(index As Integer, item As T)
            MyBase.InsertItem(index, item) : Changed()
        End Sub
        Protected Overrides Sub RemoveItem(index As Integer)
            MyBase.RemoveItem(index) : Changed()
        End Sub
        Protected Overrides Sub ClearItems()
            MyBase.ClearItems() : Changed()
        End Sub
        Protected Overrides Sub SetItem(index As Integer, item As T)
            MyBase.SetItem(index, item) : Changed()
        End Sub
        Private Sub Changed()
            If updating <= 0 Then RaiseEvent CollectionChanged(Me, EventArgs.Empty)
        End Sub
    End Class
    Public Class ComboBoxItemCollection
        Inherits NotifyingCollection(Of Object)
    End Class

    Public Class ImageComboBoxItem
        Public Sub New()
        End Sub
        Public Sub New(value As Object)
            Me.New(Convert.ToString(value), value)
        End Sub
        Public Sub New(description As String, value As Object, Optional imageIndex As Integer = -1)
            Me.Description = description : Me.Value = value : Me.ImageIndex = imageIndex
        End Sub
        Public Property Description As String
        Public Property Value As Object
        Public Property ImageIndex As Integer = -1
        Public Overrides Function ToString() As String
            Return Description
        End Function
    End Class
    Public Class ImageComboBoxItemCollection
        Inherits NotifyingCollection(Of ImageComboBoxItem)
        Public Overloads Sub Add(description As String, value As Object, imageIndex As Integer)
            Add(New ImageComboBoxItem(description, value, imageIndex))
        End Sub
        Public Function GetItem(value As Object) As ImageComboBoxItem
            Return Me.FirstOrDefault(Function(i) Equals(i.Value, value) OrElse (i.Value IsNot Nothing AndAlso value IsNot Nothing AndAlso i.Value.ToString() = value.ToString()))
        End Function
    End Class

    Public Class RadioGroupItem
        Public Sub New()
        End Sub
        Public Sub New(value As Object, description As String, Optional enabled As Boolean = True)
            Me.Value = value : Me.Description = description : Me.Enabled = enabled
        End Sub
        Public Property Value As Object
        Public Property Description As String
        Public Property Enabled As Boolean = True
        Public Property Tag As Object
    End Class
    Public Class RadioGroupItemCollection
        Inherits NotifyingCollection(Of RadioGroupItem)
        Public Function GetItemIndexByValue(value As Object) As Integer
            For i = 0 To Count - 1
                If Equals(Me(i).Value, value) OrElse (Me(i).Value IsNot Nothing AndAlso value IsNot Nothing AndAlso Me(i).Value.ToString() = value.ToString()) Then Return i
            Next
            Return -1
        End Function
    End Class

    Public Class CheckedListBoxItem
        Public Sub New()
        End Sub
        Public Sub New(value As Object, Optional isChecked As Boolean = False)
            Me.Value = value : CheckState = If(isChecked, CheckState.Checked, CheckState.Unchecked)
        End Sub
        Public Sub New(value As Object, description As String, Optional state As CheckState = CheckState.Unchecked)
            Me.Value = value : Me.Description = description : CheckState = state
        End Sub
        Public Property Value As Object
        Public Property Description As String
        Public Property CheckState As CheckState
        Public Property Enabled As Boolean = True
        Public Property Tag As Object
        Public Overrides Function ToString() As String
            Return If(Description, Convert.ToString(Value))
        End Function
    End Class
    Public Class CheckedListBoxItemCollection
        Inherits NotifyingCollection(Of CheckedListBoxItem)
        Public Overloads Sub Add(value As Object, Optional isChecked As Boolean = False)
            Add(New CheckedListBoxItem(value, isChecked))
        End Sub
        Public Overloads Sub Add(value As Object, description As String)
            Add(New CheckedListBoxItem(value, description))
        End Sub
        Public Function GetCheckedValues() As List(Of Object)
            Return Me.Where(Function(i) i.CheckState = CheckState.Checked).Select(Function(i) i.Value).ToList()
        End Function
    End Class

    Public Class LookUpColumnInfo
        Public Sub New()
        End Sub
        Public Sub New(fieldName As String, Optional caption As String = Nothing, Optional width As Integer = 20)
            Me.FieldName = fieldName : Me.Caption = If(caption, fieldName) : Me.Width = width
        End Sub
        Public Sub New(fieldName As String, width As Integer)
            Me.New(fieldName, fieldName, width)
        End Sub
        Public Sub New(fieldName As String, width As Integer, caption As String)
            Me.New(fieldName, caption, width)
        End Sub
        Public Sub New(fieldName As String, caption As String, width As Integer, formatType As FormatType, formatString As String, visible As Boolean, alignment As HorzAlignment, ParamArray more() As Object)
            Me.New(fieldName, caption, width)
            Me.FormatType = formatType : Me.FormatString = formatString : Me.Visible = visible : Me.Alignment = alignment
        End Sub
        Public Property FieldName As String
        Public Property Caption As String
        Public Property Width As Integer = 20
        Public Property Visible As Boolean = True
        Public Property FormatString As String
        Public Property FormatType As FormatType
        Public Property Alignment As HorzAlignment
    End Class
    Public Class LookUpColumnInfoCollection
        Inherits NotifyingCollection(Of LookUpColumnInfo)
        Default Public Overloads ReadOnly Property Item(fieldName As String) As LookUpColumnInfo
            Get
                Return Me.FirstOrDefault(Function(c) String.Equals(c.FieldName, fieldName, StringComparison.OrdinalIgnoreCase))
            End Get
        End Property
    End Class

    Public Class ButtonPressedEventArgs
        Inherits EventArgs
        Public Sub New(button As EditorButton)
            Me.Button = button
        End Sub
        Public ReadOnly Property Button As EditorButton
    End Class
    Public Delegate Sub ButtonPressedEventHandler(sender As Object, e As ButtonPressedEventArgs)

    Public Class ConvertEditValueEventArgs
        Inherits EventArgs
        Public Sub New(value As Object)
            Me.Value = value
        End Sub
        Public Property Value As Object
        Public Property Handled As Boolean
    End Class
    Public Delegate Sub ConvertEditValueEventHandler(sender As Object, e As ConvertEditValueEventArgs)

    Public Class ChangingEventArgs
        Inherits CancelEventArgs
        Public Sub New(oldValue As Object, newValue As Object)
            Me.OldValue = oldValue : Me.NewValue = newValue
        End Sub
        Public ReadOnly Property OldValue As Object
        Public Property NewValue As Object
    End Class
    Public Delegate Sub ChangingEventHandler(sender As Object, e As ChangingEventArgs)

    Public Class ProcessNewValueEventArgs
        Inherits EventArgs
        Public Sub New(displayValue As Object)
            Me.DisplayValue = displayValue
        End Sub
        Public Property DisplayValue As Object
        Public Property Handled As Boolean
    End Class
    Public Delegate Sub ProcessNewValueEventHandler(sender As Object, e As ProcessNewValueEventArgs)

    Public Class OpenLinkEventArgs
        Inherits EventArgs
        Public Sub New(link As Object)
            EditValue = link
        End Sub
        Public Property EditValue As Object
        Public Property Handled As Boolean
    End Class
    Public Delegate Sub OpenLinkEventHandler(sender As Object, e As OpenLinkEventArgs)

    Public Class BaseContainerValidateEditorEventArgs
        Inherits EventArgs
        Public Sub New(value As Object)
            Me.Value = value
        End Sub
        Public Property Value As Object
        Public Property Valid As Boolean = True
        Public Property ErrorText As String
    End Class
    Public Delegate Sub BaseContainerValidateEditorEventHandler(sender As Object, e As BaseContainerValidateEditorEventArgs)

    Public Class InvalidValueExceptionEventArgs
        Inherits EventArgs
        Public Sub New(errorText As String, value As Object, Optional exception As Exception = Nothing)
            Me.ErrorText = errorText : Me.Value = value : Me.Exception = exception
        End Sub
        Public Property ErrorText As String
        Public Property Value As Object
        Public Property Exception As Exception
        Public Property ExceptionMode As ExceptionMode = ExceptionMode.DisplayError
        Public Property WindowCaption As String
    End Class
    Public Delegate Sub InvalidValueExceptionEventHandler(sender As Object, e As InvalidValueExceptionEventArgs)
End Namespace

Namespace DevExpress.XtraEditors.Mask
    Public Enum MaskType
        None
        DateTime
        DateTimeAdvancingCaret
        Numeric
        RegEx
        Regular
        Simple
        Custom
    End Enum
    ''' <summary>Input mask settings; Numeric masks make the editor's value a number.</summary>
    Public Class MaskProperties
        Public Property MaskType As MaskType
        Public Property EditMask As String = ""
        Public Property UseMaskAsDisplayFormat As Boolean
        ''' <summary>
        ''' BeginUpdate and EndUpdate do nothing in this stub, and no change notification is ever
        ''' raised, so MaskType and EditMask are just stored as they are set; in DevExpress the pair
        ''' defers the mask's change notification until EndUpdate.
        ''' </summary>
        Public Sub BeginUpdate()
        End Sub
        Public Sub EndUpdate()
        End Sub
    End Class
End Namespace
