' Stand-in for the DevExpress editors: repository items, the editor settings shared by editors and grid columns (DevExpress.XtraEditors.Repository).

Namespace DevExpress.XtraEditors.Repository
    ''' <summary>Settings and events of an editor; an editor raises its events here too.</summary>
    Public Class RepositoryItem
        Inherits Component
        Implements ISupportInitialize
        Private _readOnly As Boolean
        Public Property Name As String
        Public Property AutoHeight As Boolean = True
        Public Property Enabled As Boolean = True
        Public Property AllowFocused As Boolean = True
        Public Property Tag As Object
        Public Property NullText As String = ""
        Public Property BorderStyle As BorderStyles
        Public Property AllowHtmlDraw As DefaultBoolean = DefaultBoolean.Default
        Public Property EditValueChangedFiringMode As EditValueChangedFiringMode
        Public Property EditValueChangedDelay As Integer
        Public ReadOnly Property Appearance As New AppearanceObject
        Public ReadOnly Property AppearanceDropDown As New AppearanceObject
        Public ReadOnly Property DisplayFormat As New FormatInfo
        Public ReadOnly Property EditFormat As New FormatInfo
        Public ReadOnly Property LookAndFeel As New LookAndFeel.UserLookAndFeel
        ''' <summary>The editor that owns these settings (Nothing for a grid column's item).</summary>
        Public Property OwnerEdit As BaseEdit
        Public Property [ReadOnly] As Boolean
            Get
                Return _readOnly
            End Get
            Set(value As Boolean)
                _readOnly = value : OnPropertiesChanged()
            End Set
        End Property

        Public Event PropertiesChanged As EventHandler
        Public Event EditValueChanged As EventHandler
        Public Event EditValueChanging As ChangingEventHandler
        Public Event ParseEditValue As ConvertEditValueEventHandler
        Public Event FormatEditValue As ConvertEditValueEventHandler
        Public Event KeyDown As KeyEventHandler
        Public Event KeyUp As KeyEventHandler
        Public Event KeyPress As KeyPressEventHandler
        Public Event Click As EventHandler
        Public Event DoubleClick As EventHandler
        Public Event Enter As EventHandler
        Public Event Leave As EventHandler
        Public Event Validating As CancelEventHandler

        Public Sub OnPropertiesChanged()
            RaiseEvent PropertiesChanged(Me, EventArgs.Empty)
        End Sub
        Public Sub RaiseEditValueChanged(sender As Object, e As EventArgs)
            RaiseEvent EditValueChanged(sender, e)
        End Sub
        Public Sub RaiseEditValueChanging(sender As Object, e As ChangingEventArgs)
            RaiseEvent EditValueChanging(sender, e)
        End Sub
        Public Sub RaiseParseEditValue(sender As Object, e As ConvertEditValueEventArgs)
            RaiseEvent ParseEditValue(sender, e)
        End Sub
        Public Sub RaiseKeyDown(sender As Object, e As KeyEventArgs)
            RaiseEvent KeyDown(sender, e)
        End Sub
        Public Sub RaiseKeyUp(sender As Object, e As KeyEventArgs)
            RaiseEvent KeyUp(sender, e)
        End Sub
        Public Sub RaiseKeyPress(sender As Object, e As KeyPressEventArgs)
            RaiseEvent KeyPress(sender, e)
        End Sub
        Public Sub RaiseClick(sender As Object, e As EventArgs)
            RaiseEvent Click(sender, e)
        End Sub
        Public Sub RaiseDoubleClick(sender As Object, e As EventArgs)
            RaiseEvent DoubleClick(sender, e)
        End Sub
        Public Sub RaiseEnter(sender As Object, e As EventArgs)
            RaiseEvent Enter(sender, e)
        End Sub
        Public Sub RaiseLeave(sender As Object, e As EventArgs)
            RaiseEvent Leave(sender, e)
        End Sub
        Public Sub RaiseValidating(sender As Object, e As CancelEventArgs)
            RaiseEvent Validating(sender, e)
        End Sub

        ''' <summary>Text shown for a value: FormatEditValue, else the format.</summary>
        Public Overridable Function GetDisplayText(value As Object) As String
            Dim fe As New ConvertEditValueEventArgs(value)
            RaiseEvent FormatEditValue(If(CObj(OwnerEdit), Me), fe)
            Return If(fe.Handled, Convert.ToString(fe.Value), FormatValue(fe.Value))
        End Function
        Protected Overridable Function FormatValue(value As Object) As String
            If value Is Nothing OrElse value Is DBNull.Value Then Return ""
            Return DisplayFormat.GetDisplayText(value)
        End Function
        ''' <summary>An editor of this kind that uses these settings.</summary>
        Public Overridable Function CreateEditor() As BaseEdit
            Return New TextEdit(Me)
        End Function
        ''' <summary>
        ''' BeginUpdate does nothing in this stub, so each property setter called between it and
        ''' EndUpdate still raises PropertiesChanged at once. In DevExpress, BeginUpdate holds back
        ''' change notifications until the matching EndUpdate. Here, EndUpdate only raises one more
        ''' PropertiesChanged on top of those already raised.
        ''' </summary>
        Public Sub BeginUpdate()
        End Sub
        Public Sub EndUpdate()
            OnPropertiesChanged()
        End Sub
        ''' <summary>True between BeginInit and EndInit: the designer's values raise no change events.</summary>
        Public ReadOnly Property IsLoading As Boolean
        Public Overridable Sub BeginInit() Implements ISupportInitialize.BeginInit
            _IsLoading = True
        End Sub
        Public Sub EndInit() Implements ISupportInitialize.EndInit
            _IsLoading = False
            OnPropertiesChanged()
        End Sub
    End Class

    Public Class RepositoryItemTextEdit
        Inherits RepositoryItem
        Public ReadOnly Property Mask As New Mask.MaskProperties
        Public Property MaxLength As Integer
        Public Property UseSystemPasswordChar As Boolean
        Public Property NullValuePrompt As String
        Public Property NullValuePromptShowForEmptyValue As Boolean
        Public Property ValidateOnEnterKey As Boolean
        Public Property HideSelection As Boolean = True
        Public Property AllowNullInput As DefaultBoolean = DefaultBoolean.Default
        Public Overrides Function CreateEditor() As BaseEdit
            Return New TextEdit(Me)
        End Function
        ''' <summary>A numeric or date mask shown as the display format when UseMaskAsDisplayFormat is set.</summary>
        Protected Overrides Function FormatValue(value As Object) As String
            If Mask.UseMaskAsDisplayFormat AndAlso Mask.EditMask <> "" AndAlso Mask.MaskType <> XtraEditors.Mask.MaskType.RegEx AndAlso TypeOf value Is IFormattable Then
                Try
                    Return CType(value, IFormattable).ToString(Mask.EditMask, Nothing)
                Catch ex As FormatException
                End Try
            End If
            Return MyBase.FormatValue(value)
        End Function
    End Class

    Public Class RepositoryItemButtonEdit
        Inherits RepositoryItemTextEdit
        Private _style As TextEditStyles
        Public Sub New()
            AddHandler Buttons.CollectionChanged, Sub(s, e) OnPropertiesChanged()
        End Sub
        Public ReadOnly Property Buttons As New EditorButtonCollection
        Public Property TextEditStyle As TextEditStyles
            Get
                Return _style
            End Get
            Set(value As TextEditStyles)
                _style = value : OnPropertiesChanged()
            End Set
        End Property
        Public Event ButtonClick As ButtonPressedEventHandler
        Public Event ButtonPressed As ButtonPressedEventHandler
        Public Sub RaiseButtonClick(sender As Object, e As ButtonPressedEventArgs)
            RaiseEvent ButtonClick(sender, e)
        End Sub
        Public Sub RaiseButtonPressed(sender As Object, e As ButtonPressedEventArgs)
            RaiseEvent ButtonPressed(sender, e)
        End Sub
        Public Overrides Function CreateEditor() As BaseEdit
            Return New ButtonEdit(Me)
        End Function
    End Class

    Public Class RepositoryItemPopupBase
        Inherits RepositoryItemButtonEdit
        Public Sub New()
            Buttons.Add(New EditorButton(ButtonPredefines.Combo))
        End Sub
        Public Overrides Sub BeginInit()
            MyBase.BeginInit()
            If Buttons.Count = 1 AndAlso Buttons(0).Kind = ButtonPredefines.Combo Then Buttons.Clear()
        End Sub
        Public Property PopupFormSize As Size
        Public Property ImmediatePopup As Boolean
        Public Event QueryPopUp As CancelEventHandler
        Public Event Popup As EventHandler
        Public Event Closed As EventHandler
        Public Sub RaiseQueryPopUp(sender As Object, e As CancelEventArgs)
            RaiseEvent QueryPopUp(sender, e)
        End Sub
        Public Sub RaisePopup(sender As Object, e As EventArgs)
            RaiseEvent Popup(sender, e)
        End Sub
        Public Sub RaiseCloseUp(sender As Object, e As EventArgs)
            RaiseEvent Closed(sender, e)
        End Sub
    End Class

    Public Class RepositoryItemComboBox
        Inherits RepositoryItemPopupBase
        Public Sub New()
            AddHandler Items.CollectionChanged, Sub(s, e) OnPropertiesChanged()
        End Sub
        Public ReadOnly Property Items As New ComboBoxItemCollection
        Public Property AutoComplete As Boolean = True
        Public Event SelectedIndexChanged As EventHandler
        Public Sub RaiseSelectedIndexChanged(sender As Object, e As EventArgs)
            RaiseEvent SelectedIndexChanged(sender, e)
        End Sub
        Public Overrides Function CreateEditor() As BaseEdit
            Return New ComboBoxEdit(Me)
        End Function
    End Class

    Public Class RepositoryItemImageComboBox
        Inherits RepositoryItemPopupBase
        Public Sub New()
            AddHandler Items.CollectionChanged, Sub(s, e) OnPropertiesChanged()
        End Sub
        Public ReadOnly Property Items As New ImageComboBoxItemCollection
        Public Property SmallImages As Object
        Public Property LargeImages As Object
        Public Property GlyphAlignment As HorzAlignment
        Public Event SelectedIndexChanged As EventHandler
        Public Sub RaiseSelectedIndexChanged(sender As Object, e As EventArgs)
            RaiseEvent SelectedIndexChanged(sender, e)
        End Sub
        Protected Overrides Function FormatValue(value As Object) As String
            Dim it = Items.GetItem(value)
            Return If(it IsNot Nothing, it.Description, MyBase.FormatValue(value))
        End Function
        Public Overrides Function CreateEditor() As BaseEdit
            Return New ImageComboBoxEdit(Me)
        End Function
    End Class

    Public Class RepositoryItemCheckedComboBoxEdit
        Inherits RepositoryItemPopupBase
        Public ReadOnly Property Items As New CheckedListBoxItemCollection
        Public Property SeparatorChar As Char = ","c
        Public Property DataSource As Object
        Public Property DisplayMember As String
        Public Property ValueMember As String
        Public Function GetItems() As CheckedListBoxItemCollection
            If DataSource IsNot Nothing AndAlso Items.Count = 0 Then
                For Each row In DataAccess.Rows(DataSource)
                    Items.Add(New CheckedListBoxItem(DataAccess.Value(row, ValueMember), Convert.ToString(DataAccess.Value(row, DisplayMember))))
                Next
            End If
            Return Items
        End Function
        Public Function GetCheckedItems() As Object
            Return String.Join(SeparatorChar & " ", GetItems().Where(Function(i) i.CheckState = CheckState.Checked).Select(Function(i) Convert.ToString(i.Value)))
        End Function
        Public Overrides Function CreateEditor() As BaseEdit
            Return New CheckedComboBoxEdit(Me)
        End Function
    End Class

    ''' <summary>Reads rows and their fields from a data source (DataTable, DataView, lists, collections).</summary>
    Public NotInheritable Class DataAccess
        Public Shared Function Rows(source As Object, Optional member As String = "") As List(Of Object)
            Dim result As New List(Of Object)
            If source Is Nothing Then Return result
            Dim list = TryCast(ListBindingHelper.GetList(source, If(member, "")), IEnumerable)
            If list Is Nothing Then list = TryCast(source, IEnumerable)
            If list IsNot Nothing Then
                For Each r In list : result.Add(r) : Next
            End If
            Return result
        End Function
        Public Shared Function Value(row As Object, member As String) As Object
            If row Is Nothing Then Return Nothing
            If String.IsNullOrEmpty(member) Then Return row
            Dim cur = row
            For Each part In member.Split("."c)
                If cur Is Nothing OrElse cur Is DBNull.Value Then Return Nothing
                Dim drv = TryCast(cur, DataRowView)
                If drv IsNot Nothing AndAlso drv.DataView.Table.Columns.Contains(part) Then
                    cur = drv(part) : Continue For
                End If
                Dim dr = TryCast(cur, DataRow)
                If dr IsNot Nothing AndAlso dr.Table.Columns.Contains(part) Then
                    cur = dr(part) : Continue For
                End If
                Dim p = TypeDescriptor.GetProperties(cur).Find(part, True)
                If p Is Nothing Then Return Nothing
                cur = p.GetValue(cur)
            Next
            Return cur
        End Function
        Public Shared Function SameValue(a As Object, b As Object) As Boolean
            If a Is DBNull.Value Then a = Nothing
            If b Is DBNull.Value Then b = Nothing
            If a Is Nothing OrElse b Is Nothing Then Return a Is b
            If Equals(a, b) Then Return True
            If TypeOf a Is Global.DevExpress.Xpo.PersistentBase OrElse TypeOf b Is Global.DevExpress.Xpo.PersistentBase Then Return False
            If IsNumeric(a) AndAlso IsNumeric(b) AndAlso Not TypeOf a Is String AndAlso Not TypeOf b Is String Then Return CDec(a) = CDec(b)
            Return Object.Equals(a.ToString(), b.ToString()) AndAlso (a.GetType() Is b.GetType() OrElse TypeOf a Is String OrElse TypeOf b Is String)
        End Function
    End Class

    ''' <summary>Lookup settings: rows of DataSource, the value member is the editor's value, the display member its text.</summary>
    Public Class RepositoryItemLookUpEditBase
        Inherits RepositoryItemPopupBase
        Private _source As Object, _display As String = "", _value As String = ""
        Public Property DataSource As Object
            Get
                Return _source
            End Get
            Set(v As Object)
                _source = v : OnPropertiesChanged()
            End Set
        End Property
        Public Property DisplayMember As String
            Get
                Return _display
            End Get
            Set(v As String)
                _display = If(v, "") : OnPropertiesChanged()
            End Set
        End Property
        Public Property ValueMember As String
            Get
                Return _value
            End Get
            Set(v As String)
                _value = If(v, "") : OnPropertiesChanged()
            End Set
        End Property
        Public Property SearchMode As SearchMode = SearchMode.AutoComplete
        Public Property AutoSearchColumnIndex As Integer
        Public Property PopupFilterMode As PopupFilterMode
        Public Event ProcessNewValue As ProcessNewValueEventHandler
        Public Sub RaiseProcessNewValue(sender As Object, e As ProcessNewValueEventArgs)
            RaiseEvent ProcessNewValue(sender, e)
        End Sub
        Public Function GetRows() As List(Of Object)
            Return DataAccess.Rows(DataSource)
        End Function
        Public Function GetKeyValue(row As Object) As Object
            Return DataAccess.Value(row, If(ValueMember = "", DisplayMember, ValueMember))
        End Function
        Public Function GetRowDisplayText(row As Object) As String
            Return Convert.ToString(DataAccess.Value(row, If(DisplayMember = "", ValueMember, DisplayMember)))
        End Function
        ''' <summary>The row whose key is keyValue; for a persistent object (a bound reference), the row that is it or has its key.</summary>
        Public Function GetDataSourceRowByKeyValue(keyValue As Object) As Object
            If keyValue Is Nothing OrElse keyValue Is DBNull.Value Then Return Nothing
            Dim rows = GetRows()
            If TypeOf keyValue Is Global.DevExpress.Xpo.PersistentBase Then
                If rows.Contains(keyValue) Then Return keyValue
                keyValue = GetKeyValue(keyValue)
                If keyValue Is Nothing Then Return Nothing
            End If
            Return rows.FirstOrDefault(Function(r) DataAccess.SameValue(GetKeyValue(r), keyValue))
        End Function
        Public Function GetDataSourceRowIndex(fieldName As String, value As Object) As Integer
            Return GetRows().FindIndex(Function(r) DataAccess.SameValue(DataAccess.Value(r, fieldName), value))
        End Function
        Public Function GetRowByKeyValue(keyValue As Object) As Object
            Return GetDataSourceRowByKeyValue(keyValue)
        End Function
        Public Function GetRowByDisplayText(text As String) As Object
            Return GetRows().FirstOrDefault(Function(r) String.Equals(GetRowDisplayText(r), text, StringComparison.CurrentCultureIgnoreCase))
        End Function
        Public Function GetKeyValueByDisplayText(text As String) As Object
            Dim row = GetRowByDisplayText(text)
            Return If(row Is Nothing, Nothing, GetKeyValue(row))
        End Function
        Protected Overrides Function FormatValue(value As Object) As String
            If value Is Nothing OrElse value Is DBNull.Value Then Return ""
            Dim row = GetDataSourceRowByKeyValue(value)
            Return If(row Is Nothing, "", GetRowDisplayText(row))
        End Function
    End Class

    Public Class RepositoryItemLookUpEdit
        Inherits RepositoryItemLookUpEditBase
        Public ReadOnly Property Columns As New LookUpColumnInfoCollection
        Public Property ShowFooter As Boolean = True
        Public Overrides Function CreateEditor() As BaseEdit
            Return New LookUpEdit(Me)
        End Function
    End Class

    Public Enum CalendarView
        [Default]
        Classic
        Vista
        TouchUI
        Fluent
    End Enum
    Public Class RepositoryItemDateEdit
        Inherits RepositoryItemPopupBase
        Public Sub New()
            DisplayFormat.FormatType = FormatType.DateTime : DisplayFormat.FormatString = "d"
            EditFormat.FormatType = FormatType.DateTime : EditFormat.FormatString = "d"
        End Sub
        Public ReadOnly Property CalendarTimeProperties As New RepositoryItemTimeEdit
        Public Property MinValue As Date
        Public Property MaxValue As Date
        Public Property VistaDisplayMode As DefaultBoolean = DefaultBoolean.Default
        Public Property CalendarTimeEditing As DefaultBoolean = DefaultBoolean.Default
        Public Property CalendarView As CalendarView
        Public Overrides Function CreateEditor() As BaseEdit
            Return New DateEdit(Me)
        End Function
    End Class

    Public Class RepositoryItemTimeEdit
        Inherits RepositoryItemButtonEdit
        Public Sub New()
            DisplayFormat.FormatType = FormatType.DateTime : DisplayFormat.FormatString = "T"
            EditFormat.FormatType = FormatType.DateTime : EditFormat.FormatString = "T"
        End Sub
        Public Overrides Function CreateEditor() As BaseEdit
            Return New TimeEdit(Me)
        End Function
    End Class

    Public Class RepositoryItemSpinEdit
        Inherits RepositoryItemButtonEdit
        Public Sub New()
            Buttons.Add(New EditorButton(ButtonPredefines.Combo))
        End Sub
        Public Overrides Sub BeginInit()
            MyBase.BeginInit()
            If Buttons.Count = 1 AndAlso Buttons(0).Kind = ButtonPredefines.Combo Then Buttons.Clear()
        End Sub
        Public Property Increment As Decimal = 1D
        Public Property MinValue As Decimal
        Public Property MaxValue As Decimal
        Public Property IsFloatValue As Boolean = True
        Public Property SpinStyle As SpinStyles
        Public Overrides Function CreateEditor() As BaseEdit
            Return New SpinEdit(Me)
        End Function
    End Class

    ''' <summary>Calculator edit settings: edited as a number, like a spin editor.</summary>
    Public Class RepositoryItemCalcEdit
        Inherits RepositoryItemSpinEdit
    End Class

    Public Class RepositoryItemMemoEdit
        Inherits RepositoryItemTextEdit
        Public Property WordWrap As Boolean = True
        Public Property ScrollBars As ScrollBars = ScrollBars.Vertical
        Public Overrides Function CreateEditor() As BaseEdit
            Return New MemoEdit(Me)
        End Function
    End Class
    Public Class RepositoryItemMemoExEdit
        Inherits RepositoryItemMemoEdit
        Public Property PopupFormSize As Size
        Public Overrides Function CreateEditor() As BaseEdit
            Return New MemoExEdit(Me)
        End Function
    End Class

    Public Class RepositoryItemCheckEdit
        Inherits RepositoryItem
        Private _caption As String = ""
        Public Property Caption As String
            Get
                Return _caption
            End Get
            Set(v As String)
                _caption = v : OnPropertiesChanged()
            End Set
        End Property
        Public Property ValueChecked As Object = True
        Public Property ValueUnchecked As Object = False
        Public Property ValueGrayed As Object
        Public Property AllowGrayed As Boolean
        Public Property CheckStyle As CheckStyles
        Public Property GlyphAlignment As HorzAlignment
        Public Property RadioGroupIndex As Integer = -1
        Public Event CheckedChanged As EventHandler
        Public Sub RaiseCheckedChanged(sender As Object, e As EventArgs)
            RaiseEvent CheckedChanged(sender, e)
        End Sub
        Protected Overrides Function FormatValue(value As Object) As String
            Return If(DataAccess.SameValue(value, ValueChecked), "True", "False")
        End Function
        Public Overrides Function CreateEditor() As BaseEdit
            Return New CheckEdit(Me)
        End Function
    End Class
    Public Class RepositoryItemToggleSwitch
        Inherits RepositoryItemCheckEdit
        Public Property OnText As String = "On"
        Public Property OffText As String = "Off"
        Public Property ShowText As Boolean = True
        Public Overrides Function CreateEditor() As BaseEdit
            Return New ToggleSwitch(Me)
        End Function
    End Class

    Public Class RepositoryItemRadioGroup
        Inherits RepositoryItem
        Private _columns As Integer
        Public Sub New()
            AddHandler Items.CollectionChanged, Sub(s, e) OnPropertiesChanged()
        End Sub
        Public ReadOnly Property Items As New RadioGroupItemCollection
        Public Property Columns As Integer
            Get
                Return _columns
            End Get
            Set(v As Integer)
                _columns = v : OnPropertiesChanged()
            End Set
        End Property
        Public Property GlyphAlignment As HorzAlignment
        Public Event SelectedIndexChanged As EventHandler
        Public Sub RaiseSelectedIndexChanged(sender As Object, e As EventArgs)
            RaiseEvent SelectedIndexChanged(sender, e)
        End Sub
        Protected Overrides Function FormatValue(value As Object) As String
            Dim i = Items.GetItemIndexByValue(value)
            Return If(i >= 0, Items(i).Description, MyBase.FormatValue(value))
        End Function
        Public Overrides Function CreateEditor() As BaseEdit
            Return New RadioGroup(Me)
        End Function
    End Class

    Public Class RepositoryItemHyperLinkEdit
        Inherits RepositoryItemButtonEdit
        Public Property SingleClick As Boolean
        Public Property StartLinkOnClickingEmptySpace As Boolean = True
        Public Property Caption As String
        Public Event OpenLink As OpenLinkEventHandler
        Public Sub RaiseOpenLink(sender As Object, e As OpenLinkEventArgs)
            RaiseEvent OpenLink(sender, e)
        End Sub
        Public Overrides Function CreateEditor() As BaseEdit
            Return New HyperLinkEdit(Me)
        End Function
    End Class

    Public Class RepositoryItemPictureEdit
        Inherits RepositoryItem
        Private _mode As PictureSizeMode
        Public Property ShowZoomSubMenu As DefaultBoolean
        Public Property SizeMode As PictureSizeMode
            Get
                Return _mode
            End Get
            Set(v As PictureSizeMode)
                _mode = v : OnPropertiesChanged()
            End Set
        End Property
        Public Property ShowMenu As Boolean = True
        Public Overrides Function CreateEditor() As BaseEdit
            Return New PictureEdit(Me)
        End Function
    End Class

    Public Class RepositoryItemTrackBar
        Inherits RepositoryItem
        Public Property Minimum As Integer
        Public Property Maximum As Integer = 10
        Public Overrides Function CreateEditor() As BaseEdit
            Return New TrackBarControl(Me)
        End Function
    End Class

    Public Class RepositoryItemColorEdit
        Inherits RepositoryItemPopupBase
        Public Property ColorAlignment As HorzAlignment
        Public Property StoreColorAsInteger As Boolean
        Public Overrides Function CreateEditor() As BaseEdit
            Return New ColorEdit(Me)
        End Function
    End Class
    Public Class RepositoryItemColorPickEdit
        Inherits RepositoryItemColorEdit
        Public Overrides Function CreateEditor() As BaseEdit
            Return New ColorPickEdit(Me)
        End Function
    End Class
    Public Class RepositoryItemFontEdit
        Inherits RepositoryItemComboBox
        Public Sub New()
            For Each f In FontFamily.Families : Items.Add(f.Name) : Next
        End Sub
    End Class
    Public Class RepositoryItemPopupGalleryEdit
        Inherits RepositoryItemPopupBase
    End Class
    Public Class RepositoryItemSparklineEdit
        Inherits RepositoryItem
        Public Property View As Object
    End Class

    Public Class RepositoryItemSearchControl
        Inherits RepositoryItemButtonEdit
        Public Sub New()
            Buttons.Clear()
        End Sub
        Public Property FindDelay As Integer = 1000
        Public Property Client As Object
        Public Property AllowAutoApply As Boolean = True
    End Class

    Public Class RepositoryItemTokenEdit
        Inherits RepositoryItemTextEdit
        Public ReadOnly Property Tokens As New List(Of TokenEditToken)
        Public Property EditValueSeparatorChar As Char = ","c
        Public Overrides Function CreateEditor() As BaseEdit
            Return New TokenEdit(Me)
        End Function
    End Class

    ''' <summary>Editor button that clears the editor.</summary>
    Public Class ClearButton
        Inherits EditorButton
        Public Sub New(ParamArray args() As Object)
            MyBase.New(ButtonPredefines.Clear)
            If args.Length > 0 AndAlso TypeOf args(0) Is ButtonPredefines Then Kind = CType(args(0), ButtonPredefines)
            TakeArgs(args.Where(Function(a) Not TypeOf a Is ButtonPredefines).ToArray())
        End Sub
    End Class
    ''' <summary>Editor button that starts a search.</summary>
    Public Class SearchButton
        Inherits EditorButton
        Public Sub New(ParamArray args() As Object)
            MyBase.New(ButtonPredefines.Search)
            If args.Length > 0 AndAlso TypeOf args(0) Is ButtonPredefines Then Kind = CType(args(0), ButtonPredefines)
            TakeArgs(args.Where(Function(a) Not TypeOf a Is ButtonPredefines).ToArray())
        End Sub
    End Class
End Namespace
