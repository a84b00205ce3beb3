' Stand-in for the DevExpress editors: the value editors on WinForms controls (DevExpress.XtraEditors).

Namespace DevExpress.XtraEditors
    Public Enum PopupFilterMode
        [Default]
        StartsWith
        Contains
    End Enum

    ''' <summary>A control with the common DevExpress settings (style, tool tips, look and feel).</summary>
    <TypeDescriptionProvider(GetType(Xpo.PlaceholderPropertiesProvider))>
    Public Class BaseControl
        Inherits Control
        Public Property StyleController As Object
        Public Property ToolTip As String
        Public Property SuperTip As SuperToolTip
        Public Property AllowHtmlTextInToolTip As DefaultBoolean = DefaultBoolean.Default
        Public Property MenuManager As Object
        Public ReadOnly Property LookAndFeel As New LookAndFeel.UserLookAndFeel
    End Class

    ''' <summary>Base of the editors: EditValue, Properties (its repository item), change and validation events.</summary>
    Public Class BaseEdit
        Inherits BaseControl
        Implements ISupportInitialize
        Private _props As RepositoryItem
        Private _value As Object
        Private _errorText As String = ""
        Private Shared ReadOnly errors As New ErrorProvider With {.BlinkStyle = ErrorBlinkStyle.NeverBlink}
        Public Event EditValueChanged As EventHandler
        Public Event EditValueChanging As ChangingEventHandler
        Public Event ParseEditValue As ConvertEditValueEventHandler
        Public Event FormatEditValue As ConvertEditValueEventHandler
        Public Event Modified As EventHandler

        ''' <summary>An editor that uses the given settings (a new repository item when Nothing).</summary>
        Public Sub New(Optional item As RepositoryItem = Nothing)
            _props = If(item, CreateRepositoryItem())
            If item Is Nothing Then _props.OwnerEdit = Me
            AddHandler _props.PropertiesChanged, Sub(s, e) OnPropertiesChanged()
            Size = New Size(100, 20)
        End Sub
        Protected Overridable Function CreateRepositoryItem() As RepositoryItem
            Return New RepositoryItem()
        End Function
        <DesignerSerializationVisibility(DesignerSerializationVisibility.Content)>
        Public ReadOnly Property Properties As RepositoryItem
            Get
                Return _props
            End Get
        End Property
        Public Property EnterMoveNextControl As Boolean
        Public Property IsModified As Boolean
        Public Property [ReadOnly] As Boolean
            Get
                Return _props.ReadOnly
            End Get
            Set(value As Boolean)
                _props.ReadOnly = value
            End Set
        End Property
        Public Property ErrorText As String
            Get
                Return _errorText
            End Get
            Set(value As String)
                _errorText = If(value, "")
                errors.SetError(Me, _errorText)
            End Set
        End Property

        Public Overridable Property EditValue As Object
            Get
                Return _value
            End Get
            Set(value As Object)
                SetEditValue(value)
            End Set
        End Property
        ''' <summary>Changes the value: EditValueChanging (may cancel), then EditValueChanged; none while the settings initialize.</summary>
        Protected Sub SetEditValue(value As Object)
            If DataAccess.SameValue(value, _value) AndAlso (value Is Nothing) = (_value Is Nothing) Then
                _value = value : RefreshDisplay() : Return
            End If
            If _props.IsLoading Then _value = value : RefreshDisplay() : Return
            Dim e As New ChangingEventArgs(_value, value)
            RaiseEvent EditValueChanging(Me, e)
            _props.RaiseEditValueChanging(Me, e)
            If e.Cancel Then RefreshDisplay() : Return
            _value = e.NewValue
            IsModified = True
            RefreshDisplay()
            OnEditValueChanged()
        End Sub
        Protected Overridable Sub OnEditValueChanged()
            RaiseEvent EditValueChanged(Me, EventArgs.Empty)
            _props.RaiseEditValueChanged(Me, EventArgs.Empty)
            RaiseEvent Modified(Me, EventArgs.Empty)
        End Sub
        ''' <summary>Text shown for the current value.</summary>
        Public Overridable Function GetDisplayText(value As Object) As String
            Dim fe As New ConvertEditValueEventArgs(value)
            RaiseEvent FormatEditValue(Me, fe)
            Return If(fe.Handled, Convert.ToString(fe.Value), _props.GetDisplayText(value))
        End Function
        ''' <summary>The value for a text the user typed: ParseEditValue, then the editor's own parsing.</summary>
        Protected Function ParseText(text As String) As Object
            Dim e As New ConvertEditValueEventArgs(text)
            RaiseEvent ParseEditValue(Me, e)
            _props.RaiseParseEditValue(Me, e)
            If e.Handled Then Return e.Value
            Try
                Return ConvertText(text)
            Catch ex As Exception When TypeOf ex Is FormatException OrElse TypeOf ex Is OverflowException OrElse TypeOf ex Is InvalidCastException
                Return EditValue
            End Try
        End Function
        Protected Overridable Function ConvertText(text As String) As Object
            Return text
        End Function
        Protected Overridable Sub RefreshDisplay()
            Invalidate()
        End Sub
        Protected Overridable Sub OnPropertiesChanged()
            RefreshDisplay()
        End Sub
        ''' <summary>Takes the typed text as the value and raises Validating; False when it is refused.</summary>
        Public Overridable Function DoValidate() As Boolean
            CommitText()
            Dim e As New CancelEventArgs()
            OnValidating(e)
            Return Not e.Cancel
        End Function
        Protected Overridable Sub CommitText()
        End Sub
        Protected Overrides Sub OnValidating(e As CancelEventArgs)
            CommitText()
            MyBase.OnValidating(e)
            _props.RaiseValidating(Me, e)
        End Sub
        Protected Overrides Sub OnEnter(e As EventArgs)
            MyBase.OnEnter(e) : _props.RaiseEnter(Me, e)
        End Sub
        Protected Overrides Sub OnLeave(e As EventArgs)
            MyBase.OnLeave(e) : _props.RaiseLeave(Me, e)
        End Sub
        ''' <summary>Hooks an inner control's keys and clicks to this editor's and its Properties' events.</summary>
        Protected Sub Forward(inner As Control)
            AddHandler inner.KeyDown, Sub(s, e)
                                          If e.KeyCode = Keys.Enter Then CommitText()
                                          OnKeyDown(e)
                                          If e.KeyCode = Keys.Enter AndAlso EnterMoveNextControl AndAlso Not e.Handled Then
                                              FindForm()?.SelectNextControl(Me, True, True, True, True) : e.Handled = True
                                          End If
                                      End Sub
            AddHandler inner.KeyUp, Sub(s, e) OnKeyUp(e)
            AddHandler inner.KeyPress, Sub(s, e) OnKeyPress(e)
            AddHandler inner.Click, Sub(s, e) OnClick(e)
            AddHandler inner.DoubleClick, Sub(s, e) OnDoubleClick(e)
            AddHandler inner.MouseDown, Sub(s, e) OnMouseDown(e)
            AddHandler inner.MouseUp, Sub(s, e) OnMouseUp(e)
        End Sub
        Protected Overrides Sub OnKeyDown(e As KeyEventArgs)
            MyBase.OnKeyDown(e) : _props.RaiseKeyDown(Me, e)
        End Sub
        Protected Overrides Sub OnKeyUp(e As KeyEventArgs)
            MyBase.OnKeyUp(e) : _props.RaiseKeyUp(Me, e)
        End Sub
        Protected Overrides Sub OnKeyPress(e As KeyPressEventArgs)
            MyBase.OnKeyPress(e) : _props.RaiseKeyPress(Me, e)
        End Sub
        Protected Overrides Sub OnClick(e As EventArgs)
            MyBase.OnClick(e) : _props.RaiseClick(Me, e)
        End Sub
        Protected Overrides Sub OnDoubleClick(e As EventArgs)
            MyBase.OnDoubleClick(e) : _props.RaiseDoubleClick(Me, e)
        End Sub
        Public Overridable Sub SelectAll()
        End Sub
        Public Overridable Sub Reset()
            EditValue = Nothing
        End Sub
        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub
        Public Sub EndInit() Implements ISupportInitialize.EndInit
            RefreshDisplay()
        End Sub
    End Class

    Public Class TextBoxMaskBox
        Inherits TextBox
    End Class

    ''' <summary>Text editor on a TextBox (MaskBox); numeric masks make the value a Decimal.</summary>
    Public Class TextEdit
        Inherits BaseEdit
        Private syncing As Boolean
        Public ReadOnly Property MaskBox As New TextBoxMaskBox With {.Dock = DockStyle.Fill, .BorderStyle = BorderStyle.FixedSingle}
        Public Sub New(Optional item As RepositoryItem = Nothing)
            MyBase.New(item)
            Controls.Add(MaskBox)
            Forward(MaskBox)
            AddHandler MaskBox.TextChanged, AddressOf MaskBoxTextChanged
            AddHandler MaskBox.Enter, Sub(s, e) If Not syncing Then ShowText(True)
            AddHandler MaskBox.Leave, Sub(s, e) CommitText()
            ApplyProperties()
        End Sub
        Protected Overrides Function CreateRepositoryItem() As RepositoryItem
            Return New RepositoryItemTextEdit()
        End Function
        <DesignerSerializationVisibility(DesignerSerializationVisibility.Content)> Public Shadows ReadOnly Property Properties As RepositoryItemTextEdit
            Get
                Return CType(MyBase.Properties, RepositoryItemTextEdit)
            End Get
        End Property
        ''' <summary>Whether typing changes the value at once (else when the editor is left).</summary>
        Protected Overridable ReadOnly Property CommitWhileTyping As Boolean
            Get
                Return True
            End Get
        End Property
        Private Sub MaskBoxTextChanged(sender As Object, e As EventArgs)
            If syncing Then Return
            MyBase.OnTextChanged(e)
            If CommitWhileTyping Then
                syncing = True
                Try
                    SetEditValue(ParseText(MaskBox.Text))
                Finally
                    syncing = False
                End Try
            End If
        End Sub
        Protected Overrides Sub CommitText()
            If syncing OrElse MaskBox.ReadOnly AndAlso Not CommitWhileTyping Then Return
            Dim shown = GetDisplayText(EditValue)
            If MaskBox.Text <> shown AndAlso MaskBox.Text <> GetEditText(EditValue) Then
                syncing = True
                Try
                    SetEditValue(ParseText(MaskBox.Text))
                Finally
                    syncing = False
                End Try
            End If
            ShowText(False)
        End Sub
        Protected Overrides Function ConvertText(text As String) As Object
            Dim p = TryCast(MyBase.Properties, RepositoryItemTextEdit)
            If p IsNot Nothing AndAlso p.Mask.MaskType = Mask.MaskType.Numeric Then
                If text.Trim() = "" Then Return Nothing
                Return Decimal.Parse(text, Globalization.NumberStyles.Any)
            End If
            Return text
        End Function
        Protected Function GetEditText(value As Object) As String
            If value Is Nothing OrElse value Is DBNull.Value Then Return ""
            Dim p = MyBase.Properties
            Return If(p.EditFormat.FormatString <> "", p.EditFormat.GetDisplayText(value), GetDisplayText(value))
        End Function
        Private Sub ShowText(editing As Boolean)
            Dim t = If(editing, GetEditText(EditValue), GetDisplayText(EditValue))
            If MaskBox.Text = t Then Return
            syncing = True
            Try
                MaskBox.Text = t
            Finally
                syncing = False
            End Try
        End Sub
        Protected Overrides Sub RefreshDisplay()
            If MaskBox Is Nothing OrElse syncing Then Return
            ShowText(MaskBox.Focused)
        End Sub
        Protected Overrides Sub OnPropertiesChanged()
            ApplyProperties()
            MyBase.OnPropertiesChanged()
        End Sub
        Protected Overridable Sub ApplyProperties()
            If MaskBox Is Nothing Then Return
            Dim p = TryCast(MyBase.Properties, RepositoryItemTextEdit)
            MaskBox.ReadOnly = MyBase.Properties.ReadOnly
            If p Is Nothing Then Return
            MaskBox.MaxLength = If(p.MaxLength > 0, p.MaxLength, 32767)
            MaskBox.UseSystemPasswordChar = p.UseSystemPasswordChar
        End Sub
        Public Overrides Property Text As String
            Get
                Return If(MaskBox Is Nothing, MyBase.Text, MaskBox.Text)
            End Get
            Set(value As String)
                If MaskBox Is Nothing Then MyBase.Text = value : Return
                MaskBox.Text = value
                If Not CommitWhileTyping Then CommitText()
            End Set
        End Property
        Public Property SelectionStart As Integer
            Get
                Return MaskBox.SelectionStart
            End Get
            Set(value As Integer)
                MaskBox.SelectionStart = value
            End Set
        End Property
        Public Property SelectionLength As Integer
            Get
                Return MaskBox.SelectionLength
            End Get
            Set(value As Integer)
                MaskBox.SelectionLength = value
            End Set
        End Property
        Public Property SelectedText As String
            Get
                Return MaskBox.SelectedText
            End Get
            Set(value As String)
                MaskBox.SelectedText = value
            End Set
        End Property
        Public Overrides Sub SelectAll()
            MaskBox.SelectAll()
        End Sub
        Protected Overrides Sub OnGotFocus(e As EventArgs)
            MyBase.OnGotFocus(e) : MaskBox.Focus()
        End Sub
    End Class

    ''' <summary>Text editor with buttons; a click raises ButtonPressed and ButtonClick.</summary>
    Public Class ButtonEdit
        Inherits TextEdit
        Private ReadOnly buttonControls As New List(Of Control)
        Public Event ButtonClick As ButtonPressedEventHandler
        Public Event ButtonPressed As ButtonPressedEventHandler
        Public Sub New(Optional item As RepositoryItem = Nothing)
            MyBase.New(item)
            ApplyProperties()
        End Sub
        Protected Overrides Function CreateRepositoryItem() As RepositoryItem
            Return New RepositoryItemButtonEdit()
        End Function
        <DesignerSerializationVisibility(DesignerSerializationVisibility.Content)> Public Shadows ReadOnly Property Properties As RepositoryItemButtonEdit
            Get
                Return CType(MyBase.Properties, RepositoryItemButtonEdit)
            End Get
        End Property
        Protected Overrides Sub ApplyProperties()
            MyBase.ApplyProperties()
            Dim p = TryCast(MyBase.Properties, RepositoryItemButtonEdit)
            If p Is Nothing OrElse MaskBox Is Nothing OrElse buttonControls Is Nothing Then Return
            For Each c In buttonControls : Controls.Remove(c) : c.Dispose() : Next
            buttonControls.Clear()
            For Each b In p.Buttons.Where(Function(x) x.Visible).Reverse()
                For Each c In CreateButtonControls(b)
                    c.Dock = If(b.IsLeft, DockStyle.Left, DockStyle.Right)
                    c.Width = If(b.Width > 0, b.Width, If(b.Caption <> "", TextRenderer.MeasureText(b.Caption, Font).Width + 10, 20))
                    c.Enabled = b.Enabled
                    buttonControls.Add(c) : Controls.Add(c)
                Next
            Next
            MaskBox.Visible = p.TextEditStyle <> TextEditStyles.HideTextEditor
            If p.TextEditStyle = TextEditStyles.DisableTextEditor Then MaskBox.ReadOnly = True
        End Sub
        Protected Overridable Function CreateButtonControls(b As EditorButton) As IEnumerable(Of Control)
            Return {MakeButton(b.Caption, b.Image, Sub() PressButton(b), b.Kind)}
        End Function
        Protected Function MakeButton(caption As String, image As Image, action As Action, Optional kind As ButtonPredefines = ButtonPredefines.Glyph) As Button
            Dim glyph = If(caption <> "" OrElse image IsNot Nothing, "", GlyphText(kind))
            Dim btn As New Button With {.Text = caption, .Image = image, .FlatStyle = FlatStyle.Flat, .TabStop = False, .Margin = Padding.Empty}
            btn.FlatAppearance.BorderSize = 0
            ' Mono draws no caption on a button lower than its font's line and margins (an editor's, a grid row's): the glyph is painted.
            If glyph <> "" Then AddHandler btn.Paint, Sub(s, e) TextRenderer.DrawText(e.Graphics, glyph, btn.Font, btn.ClientRectangle, btn.ForeColor, TextFormatFlags.HorizontalCenter Or TextFormatFlags.VerticalCenter)
            AddHandler btn.Click, Sub(s, e) action()
            Return btn
        End Function
        Private Shared Function GlyphText(kind As ButtonPredefines) As String
            Select Case kind
                Case ButtonPredefines.Combo, ButtonPredefines.DropDown, ButtonPredefines.Down, ButtonPredefines.SpinDown : Return "v"
                Case ButtonPredefines.Up, ButtonPredefines.SpinUp : Return "^"
                Case ButtonPredefines.Ellipsis : Return "..."
                Case ButtonPredefines.Delete, ButtonPredefines.Close, ButtonPredefines.Clear, ButtonPredefines.ClearText : Return "x"
                Case ButtonPredefines.Plus : Return "+"
                Case ButtonPredefines.Minus : Return "-"
                Case ButtonPredefines.Right, ButtonPredefines.SpinRight : Return ">"
                Case ButtonPredefines.Left, ButtonPredefines.SpinLeft : Return "<"
                Case ButtonPredefines.OK : Return "ok"
                Case ButtonPredefines.Search : Return "?"
                Case Else : Return ""
            End Select
        End Function
        ''' <summary>What a click on a button does: ButtonPressed, then ButtonClick.</summary>
        Public Overridable Sub PressButton(button As EditorButton)
            If Not Enabled Then Return
            Dim e As New ButtonPressedEventArgs(button)
            RaiseEvent ButtonPressed(Me, e)
            Properties.RaiseButtonPressed(Me, e)
            RaiseEvent ButtonClick(Me, e)
            Properties.RaiseButtonClick(Me, e)
        End Sub
        Public Sub PerformClick(button As EditorButton)
            PressButton(button)
        End Sub
    End Class

    ''' <summary>Button editor with a drop-down (the Combo button opens it).</summary>
    Public Class PopupBaseEdit
        Inherits ButtonEdit
        Private dropDown As ToolStripDropDown
        Public Event QueryPopUp As CancelEventHandler
        Public Event Popup As EventHandler
        Public Event Closed As EventHandler
        Public Sub New(Optional item As RepositoryItem = Nothing)
            MyBase.New(item)
            AddHandler MaskBox.MouseUp, Sub(s, e) If Properties.TextEditStyle = TextEditStyles.DisableTextEditor OrElse Properties.ImmediatePopup Then ShowPopup()
        End Sub
        Protected Overrides Function CreateRepositoryItem() As RepositoryItem
            Return New RepositoryItemPopupBase()
        End Function
        <DesignerSerializationVisibility(DesignerSerializationVisibility.Content)> Public Shadows ReadOnly Property Properties As RepositoryItemPopupBase
            Get
                Return CType(MyBase.Properties, RepositoryItemPopupBase)
            End Get
        End Property
        Public ReadOnly Property IsPopupOpen As Boolean
            Get
                Return dropDown IsNot Nothing AndAlso dropDown.Visible
            End Get
        End Property
        Public Overrides Sub PressButton(button As EditorButton)
            If button.Kind = ButtonPredefines.Combo OrElse button.Kind = ButtonPredefines.DropDown Then
                If IsPopupOpen Then ClosePopup() Else ShowPopup()
            Else
                MyBase.PressButton(button)
            End If
        End Sub
        ''' <summary>The control shown in the drop-down (Nothing: no drop-down).</summary>
        Protected Overridable Function CreatePopupControl() As Control
            Return Nothing
        End Function
        Public Sub ShowPopup()
            If [ReadOnly] OrElse Not Enabled Then Return
            Dim q As New CancelEventArgs()
            RaiseEvent QueryPopUp(Me, q)
            Properties.RaiseQueryPopUp(Me, q)
            If q.Cancel Then Return
            Dim content = CreatePopupControl()
            If content Is Nothing Then Return
            Dim sz = Properties.PopupFormSize
            content.Size = New Size(If(sz.Width > 0, sz.Width, Math.Max(Width, content.Width)), If(sz.Height > 0, sz.Height, content.Height))
            dropDown = New ToolStripDropDown With {.Padding = Padding.Empty}
            dropDown.Items.Add(New ToolStripControlHost(content) With {.AutoSize = False, .Size = content.Size, .Margin = Padding.Empty, .Padding = Padding.Empty})
            AddHandler dropDown.Closed, Sub(s, e)
                                            RaiseEvent Closed(Me, EventArgs.Empty)
                                            Properties.RaiseCloseUp(Me, EventArgs.Empty)
                                        End Sub
            dropDown.Show(Me, New Point(0, Height))
            content.Focus()
            RaiseEvent Popup(Me, EventArgs.Empty)
            Properties.RaisePopup(Me, EventArgs.Empty)
        End Sub
        Public Sub ClosePopup()
            dropDown?.Close()
        End Sub
        ''' <summary>A list drop-down: picking an entry calls pick with its index.</summary>
        Protected Function ListPopup(entries As IEnumerable(Of String), selected As Integer, pick As Action(Of Integer)) As Control
            Dim list As New ListBox With {.IntegralHeight = False, .BorderStyle = BorderStyle.None}
            list.Items.AddRange(entries.Cast(Of Object).ToArray())
            list.Height = Math.Max(20, Math.Min(list.Items.Count, 10) * list.ItemHeight + 4)
            If selected < list.Items.Count Then list.SelectedIndex = selected
            Dim choose = Sub()
                             If list.SelectedIndex >= 0 Then pick(list.SelectedIndex)
                             ClosePopup()
                         End Sub
            AddHandler list.Click, Sub(s, e) choose()
            AddHandler list.KeyDown, Sub(s, e)
                                         If e.KeyCode = Keys.Enter Then choose()
                                         If e.KeyCode = Keys.Escape Then ClosePopup()
                                     End Sub
            Return list
        End Function
        Protected Overrides Sub OnKeyDown(e As KeyEventArgs)
            MyBase.OnKeyDown(e)
            If Not e.Handled AndAlso (e.KeyCode = Keys.F4 OrElse (e.Alt AndAlso e.KeyCode = Keys.Down)) Then ShowPopup() : e.Handled = True
        End Sub
    End Class

    ''' <summary>Combo box: the value is the chosen item (or the typed text).</summary>
    Public Class ComboBoxEdit
        Inherits PopupBaseEdit
        Public Event SelectedIndexChanged As EventHandler
        Public Sub New(Optional item As RepositoryItem = Nothing)
            MyBase.New(item)
        End Sub
        Protected Overrides Function CreateRepositoryItem() As RepositoryItem
            Return New RepositoryItemComboBox()
        End Function
        <DesignerSerializationVisibility(DesignerSerializationVisibility.Content)> Public Shadows ReadOnly Property Properties As RepositoryItemComboBox
            Get
                Return CType(MyBase.Properties, RepositoryItemComboBox)
            End Get
        End Property
        Public Property SelectedIndex As Integer
            Get
                Dim items = Properties.Items
                For i = 0 To items.Count - 1
                    If DataAccess.SameValue(items(i), EditValue) Then Return i
                Next
                Return -1
            End Get
            Set(value As Integer)
                EditValue = If(value >= 0 AndAlso value < Properties.Items.Count, Properties.Items(value), Nothing)
            End Set
        End Property
        Protected Overrides Sub OnEditValueChanged()
            MyBase.OnEditValueChanged()
            RaiseEvent SelectedIndexChanged(Me, EventArgs.Empty)
            Properties.RaiseSelectedIndexChanged(Me, EventArgs.Empty)
        End Sub
        Protected Overrides Function CreatePopupControl() As Control
            Return ListPopup(Properties.Items.Select(Function(i) GetDisplayText(i)), SelectedIndex, Sub(i) SelectedIndex = i)
        End Function
        Protected Overrides Function ConvertText(text As String) As Object
            Dim found = Properties.Items.FirstOrDefault(Function(i) GetDisplayText(i) = text)
            Return If(found, text)
        End Function
    End Class

    ''' <summary>Combo box of described values: the value is the chosen item's Value.</summary>
    Public Class ImageComboBoxEdit
        Inherits PopupBaseEdit
        Public Event SelectedIndexChanged As EventHandler
        Public Sub New(Optional item As RepositoryItem = Nothing)
            MyBase.New(item)
        End Sub
        Protected Overrides Function CreateRepositoryItem() As RepositoryItem
            Return New RepositoryItemImageComboBox()
        End Function
        <DesignerSerializationVisibility(DesignerSerializationVisibility.Content)> Public Shadows ReadOnly Property Properties As RepositoryItemImageComboBox
            Get
                Return CType(MyBase.Properties, RepositoryItemImageComboBox)
            End Get
        End Property
        Protected Overrides ReadOnly Property CommitWhileTyping As Boolean
            Get
                Return False
            End Get
        End Property
        Public Property SelectedIndex As Integer
            Get
                Return Properties.Items.IndexOf(Properties.Items.GetItem(EditValue))
            End Get
            Set(value As Integer)
                EditValue = If(value >= 0 AndAlso value < Properties.Items.Count, Properties.Items(value).Value, Nothing)
            End Set
        End Property
        Protected Overrides Sub OnEditValueChanged()
            MyBase.OnEditValueChanged()
            RaiseEvent SelectedIndexChanged(Me, EventArgs.Empty)
            Properties.RaiseSelectedIndexChanged(Me, EventArgs.Empty)
        End Sub
        Protected Overrides Function CreatePopupControl() As Control
            Return ListPopup(Properties.Items.Select(Function(i) i.Description), SelectedIndex, Sub(i) SelectedIndex = i)
        End Function
        Protected Overrides Function ConvertText(text As String) As Object
            Dim found = Properties.Items.FirstOrDefault(Function(i) i.Description = text)
            Return If(found Is Nothing, EditValue, found.Value)
        End Function
    End Class

    ''' <summary>Combo of check boxes: the value is the checked items' values joined by the separator.</summary>
    Public Class CheckedComboBoxEdit
        Inherits PopupBaseEdit
        Public Sub New(Optional item As RepositoryItem = Nothing)
            MyBase.New(item)
        End Sub
        Protected Overrides Function CreateRepositoryItem() As RepositoryItem
            Return New RepositoryItemCheckedComboBoxEdit()
        End Function
        <DesignerSerializationVisibility(DesignerSerializationVisibility.Content)> Public Shadows ReadOnly Property Properties As RepositoryItemCheckedComboBoxEdit
            Get
                Return CType(MyBase.Properties, RepositoryItemCheckedComboBoxEdit)
            End Get
        End Property
        Protected Overrides ReadOnly Property CommitWhileTyping As Boolean
            Get
                Return False
            End Get
        End Property
        Protected Overrides Function CreatePopupControl() As Control
            Dim list As New CheckedListBox With {.CheckOnClick = True, .IntegralHeight = False, .BorderStyle = BorderStyle.None}
            Dim items = Properties.GetItems()
            For Each it In items : list.Items.Add(it, it.CheckState = CheckState.Checked) : Next
            list.Height = Math.Max(20, Math.Min(items.Count, 10) * list.ItemHeight + 4)
            AddHandler list.ItemCheck, Sub(s, e)
                                           items(e.Index).CheckState = e.NewValue
                                           EditValue = Properties.GetCheckedItems()
                                       End Sub
            Return list
        End Function
        Public Overrides Property EditValue As Object
            Get
                Return MyBase.EditValue
            End Get
            Set(value As Object)
                Dim parts = Convert.ToString(value).Split(Properties.SeparatorChar).Select(Function(x) x.Trim()).ToList()
                For Each it In Properties.GetItems()
                    it.CheckState = If(parts.Contains(Convert.ToString(it.Value)), CheckState.Checked, CheckState.Unchecked)
                Next
                MyBase.EditValue = value
            End Set
        End Property
    End Class

    ''' <summary>Lookup: the user picks a row of Properties.DataSource; EditValue is its ValueMember (the row itself for a reference), the text its DisplayMember.</summary>
    Public Class LookUpEditBase
        Inherits PopupBaseEdit
        Public Event ProcessNewValue As ProcessNewValueEventHandler
        Public Sub New(Optional item As RepositoryItem = Nothing)
            MyBase.New(item)
        End Sub
        Protected Overrides Function CreateRepositoryItem() As RepositoryItem
            Return New RepositoryItemLookUpEdit()
        End Function
        <DesignerSerializationVisibility(DesignerSerializationVisibility.Content)> Public Shadows ReadOnly Property Properties As RepositoryItemLookUpEditBase
            Get
                Return CType(MyBase.Properties, RepositoryItemLookUpEditBase)
            End Get
        End Property
        Protected Overrides ReadOnly Property CommitWhileTyping As Boolean
            Get
                Return False
            End Get
        End Property
        Public Function GetSelectedDataRow() As Object
            Return Properties.GetDataSourceRowByKeyValue(EditValue)
        End Function
        Public Property ItemIndex As Integer
            Get
                Dim row = GetSelectedDataRow()
                Return If(row Is Nothing, -1, Properties.GetRows().IndexOf(row))
            End Get
            Set(value As Integer)
                Dim rows = Properties.GetRows()
                EditValue = If(value >= 0 AndAlso value < rows.Count, RowValue(rows(value)), Nothing)
            End Set
        End Property
        ''' <summary>The value for a picked row: the row itself when the value is a reference (the editor holds a persistent object, or its
        ''' EditValue is bound to a property of a persistent class), else the row's ValueMember.</summary>
        Protected Function RowValue(row As Object) As Object
            Return If(TypeOf EditValue Is Global.DevExpress.Xpo.PersistentBase OrElse BoundToReference(), row, Properties.GetKeyValue(row))
        End Function
        Private Function BoundToReference() As Boolean
            Dim b = DataBindings("EditValue")
            Dim p = If(b?.BindingManagerBase Is Nothing, Nothing, b.BindingManagerBase.GetItemProperties().Find(b.BindingMemberInfo.BindingField, True))
            Return p IsNot Nothing AndAlso GetType(Global.DevExpress.Xpo.PersistentBase).IsAssignableFrom(p.PropertyType)
        End Function
        ''' <summary>A row's key given to an editor bound to a reference (as code sets a picked record's gid) is that row, as a picked row is.</summary>
        Public Overrides Property EditValue As Object
            Get
                Return MyBase.EditValue
            End Get
            Set(value As Object)
                If value IsNot Nothing AndAlso Not TypeOf value Is Global.DevExpress.Xpo.PersistentBase AndAlso BoundToReference() Then
                    value = If(Properties.GetDataSourceRowByKeyValue(value), value)
                End If
                MyBase.EditValue = value
            End Set
        End Property
        ''' <summary>Typed text: the row shown with it, else ProcessNewValue decides.</summary>
        Protected Overrides Function ConvertText(text As String) As Object
            If text.Trim() = "" Then Return Nothing
            Dim row = Properties.GetRowByDisplayText(text)
            If row IsNot Nothing Then Return RowValue(row)
            Dim e As New ProcessNewValueEventArgs(text)
            RaiseEvent ProcessNewValue(Me, e)
            Properties.RaiseProcessNewValue(Me, e)
            If Not e.Handled Then Return EditValue
            row = Properties.GetRowByDisplayText(Convert.ToString(e.DisplayValue))
            Return If(row IsNot Nothing, RowValue(row), e.DisplayValue)
        End Function
        ''' <summary>Columns of the drop-down: (field, caption).</summary>
        Protected Overridable Function PopupColumns() As List(Of KeyValuePair(Of String, String))
            Dim d = If(Properties.DisplayMember = "", Properties.ValueMember, Properties.DisplayMember)
            Return New List(Of KeyValuePair(Of String, String)) From {New KeyValuePair(Of String, String)(d, d)}
        End Function
        Protected Overridable ReadOnly Property ShowSearchBox As Boolean
            Get
                Return False
            End Get
        End Property
        Protected Overrides Function CreatePopupControl() As Control
            Dim rows = Properties.GetRows(), current = Properties.GetDataSourceRowByKeyValue(EditValue)
            Dim cols = PopupColumns()
            Dim panel As New Panel With {.Height = 200}
            Dim list As New ListView With {.View = View.Details, .FullRowSelect = True, .HideSelection = False, .MultiSelect = False, .Dock = DockStyle.Fill, .HeaderStyle = If(cols.Count > 1, ColumnHeaderStyle.Nonclickable, ColumnHeaderStyle.None)}
            For Each c In cols : list.Columns.Add(c.Value, Math.Max(60, (Math.Max(Width, 200) - 20) \ cols.Count)) : Next
            Dim fill = Sub(filter As String)
                           list.BeginUpdate() : list.Items.Clear()
                           For Each r In rows
                               Dim texts = cols.Select(Function(c) Convert.ToString(DataAccess.Value(r, c.Key))).ToArray()
                               If filter <> "" AndAlso Not texts.Any(Function(t) t.IndexOf(filter, StringComparison.CurrentCultureIgnoreCase) >= 0) Then Continue For
                               Dim it = list.Items.Add(New ListViewItem(texts) With {.Tag = r})
                               If current IsNot Nothing AndAlso DataAccess.SameValue(Properties.GetKeyValue(r), Properties.GetKeyValue(current)) Then it.Selected = True
                           Next
                           list.EndUpdate()
                       End Sub
            Dim choose = Sub()
                             If list.SelectedItems.Count > 0 Then EditValue = RowValue(list.SelectedItems(0).Tag)
                             ClosePopup()
                         End Sub
            AddHandler list.Click, Sub(s, e) choose()
            AddHandler list.KeyDown, Sub(s, e)
                                         If e.KeyCode = Keys.Enter Then choose()
                                         If e.KeyCode = Keys.Escape Then ClosePopup()
                                     End Sub
            panel.Controls.Add(list)
            If ShowSearchBox Then
                Dim search As New TextBox With {.Dock = DockStyle.Top}
                AddHandler search.TextChanged, Sub(s, e) fill(search.Text)
                panel.Controls.Add(search)
            End If
            fill("")
            Return panel
        End Function
    End Class

    Public Class LookUpEdit
        Inherits LookUpEditBase
        Public Sub New(Optional item As RepositoryItem = Nothing)
            MyBase.New(item)
        End Sub
        Protected Overrides Function CreateRepositoryItem() As RepositoryItem
            Return New RepositoryItemLookUpEdit()
        End Function
        <DesignerSerializationVisibility(DesignerSerializationVisibility.Content)> Public Shadows ReadOnly Property Properties As RepositoryItemLookUpEdit
            Get
                Return CType(MyBase.Properties, RepositoryItemLookUpEdit)
            End Get
        End Property
        Protected Overrides Function PopupColumns() As List(Of KeyValuePair(Of String, String))
            Dim cols = Properties.Columns.Where(Function(c) c.Visible).Select(Function(c) New KeyValuePair(Of String, String)(c.FieldName, If(c.Caption, c.FieldName))).ToList()
            Return If(cols.Count > 0, cols, MyBase.PopupColumns())
        End Function
    End Class

    ''' <summary>Date editor: the value is a Date (or Nothing), picked on a MonthCalendar or typed.</summary>
    Public Class DateEdit
        Inherits PopupBaseEdit
        Public Sub New(Optional item As RepositoryItem = Nothing)
            MyBase.New(item)
        End Sub
        Protected Overrides Function CreateRepositoryItem() As RepositoryItem
            Return New RepositoryItemDateEdit()
        End Function
        <DesignerSerializationVisibility(DesignerSerializationVisibility.Content)> Public Shadows ReadOnly Property Properties As RepositoryItemDateEdit
            Get
                Return CType(MyBase.Properties, RepositoryItemDateEdit)
            End Get
        End Property
        Protected Overrides ReadOnly Property CommitWhileTyping As Boolean
            Get
                Return False
            End Get
        End Property
        Public Property DateTime As Date
            Get
                Return If(TypeOf EditValue Is Date, CDate(EditValue), Date.MinValue)
            End Get
            Set(value As Date)
                EditValue = value
            End Set
        End Property
        Protected Overrides Function ConvertText(text As String) As Object
            If text.Trim() = "" Then Return Nothing
            Dim d As Date
            If Properties.Mask.EditMask <> "" AndAlso Date.TryParseExact(text.Trim(), Properties.Mask.EditMask, Nothing, Globalization.DateTimeStyles.None, d) Then Return d
            Return Date.Parse(text)
        End Function
        Protected Overrides Function CreatePopupControl() As Control
            Dim cal As New MonthCalendar With {.MaxSelectionCount = 1}
            If TypeOf EditValue Is Date Then cal.SetDate(CDate(EditValue))
            If Properties.MinValue > Date.MinValue Then cal.MinDate = Properties.MinValue
            If Properties.MaxValue > Date.MinValue Then cal.MaxDate = Properties.MaxValue
            AddHandler cal.DateSelected, Sub(s, e)
                                             EditValue = e.Start.Date.Add(If(TypeOf EditValue Is Date, CDate(EditValue).TimeOfDay, TimeSpan.Zero))
                                             ClosePopup()
                                         End Sub
            cal.Size = cal.PreferredSize
            Return cal
        End Function
    End Class

    ''' <summary>Time editor: the value is a Date whose time is typed.</summary>
    Public Class TimeEdit
        Inherits ButtonEdit
        Public Sub New(Optional item As RepositoryItem = Nothing)
            MyBase.New(item)
        End Sub
        Protected Overrides Function CreateRepositoryItem() As RepositoryItem
            Return New RepositoryItemTimeEdit()
        End Function
        <DesignerSerializationVisibility(DesignerSerializationVisibility.Content)> Public Shadows ReadOnly Property Properties As RepositoryItemTimeEdit
            Get
                Return CType(MyBase.Properties, RepositoryItemTimeEdit)
            End Get
        End Property
        Protected Overrides ReadOnly Property CommitWhileTyping As Boolean
            Get
                Return False
            End Get
        End Property
        Public Property Time As Date
            Get
                Return If(TypeOf EditValue Is Date, CDate(EditValue), Date.MinValue)
            End Get
            Set(value As Date)
                EditValue = value
            End Set
        End Property
        ''' <summary>
        ''' Typed time text goes through Date.Parse in the current culture, and no mask or format
        ''' from Properties is used; a text that fails to parse leaves the previous value, through
        ''' ParseText. This stub also gives TimeEdit no spin buttons and no Up/Down stepping, both
        ''' of which the DevExpress TimeEdit has.
        ''' </summary>
        Protected Overrides Function ConvertText(text As String) As Object
            If text.Trim() = "" Then Return Nothing
            Return Date.Parse(text)
        End Function
    End Class

    ''' <summary>Numeric editor: the value is a Decimal; arrows, wheel and spin buttons step it by Increment.</summary>
    Public Class SpinEdit
        Inherits ButtonEdit
        Public Sub New(Optional item As RepositoryItem = Nothing)
            MyBase.New(item)
            If EditValue Is Nothing Then SetEditValue(0D)
        End Sub
        Protected Overrides Function CreateRepositoryItem() As RepositoryItem
            Return New RepositoryItemSpinEdit()
        End Function
        <DesignerSerializationVisibility(DesignerSerializationVisibility.Content)> Public Shadows ReadOnly Property Properties As RepositoryItemSpinEdit
            Get
                Return CType(MyBase.Properties, RepositoryItemSpinEdit)
            End Get
        End Property
        Public Property Value As Decimal
            Get
                Return If(EditValue Is Nothing OrElse EditValue Is DBNull.Value OrElse Not IsNumeric(EditValue), 0D, CDec(EditValue))
            End Get
            Set(v As Decimal)
                EditValue = v
            End Set
        End Property
        Public Overrides Property EditValue As Object
            Get
                Return MyBase.EditValue
            End Get
            Set(v As Object)
                If v IsNot Nothing AndAlso v IsNot DBNull.Value AndAlso IsNumeric(v) Then v = Limit(CDec(v))
                MyBase.EditValue = v
            End Set
        End Property
        Private Function Limit(v As Decimal) As Decimal
            Dim p = Properties
            If Not p.IsFloatValue Then v = Math.Round(v)
            If p.MaxValue > p.MinValue Then v = Math.Min(p.MaxValue, Math.Max(p.MinValue, v))
            Return v
        End Function
        Protected Overrides Function ConvertText(text As String) As Object
            If text.Trim() = "" Then Return If(Properties.AllowNullInput = DefaultBoolean.True, Nothing, CObj(0D))
            Return Limit(Decimal.Parse(text, Globalization.NumberStyles.Any))
        End Function
        Public Sub Spin(up As Boolean)
            If [ReadOnly] OrElse Not Enabled Then Return
            EditValue = Value + If(up, Properties.Increment, -Properties.Increment)
        End Sub
        Protected Overrides Function CreateButtonControls(b As EditorButton) As IEnumerable(Of Control)
            If b.Kind <> ButtonPredefines.Combo Then Return MyBase.CreateButtonControls(b)
            Return {MakeButton("", Nothing, Sub() Spin(False), ButtonPredefines.SpinDown), MakeButton("", Nothing, Sub() Spin(True), ButtonPredefines.SpinUp)}
        End Function
        Protected Overrides Sub OnKeyDown(e As KeyEventArgs)
            MyBase.OnKeyDown(e)
            If e.Handled Then Return
            If e.KeyCode = Keys.Up Then Spin(True) : e.Handled = True
            If e.KeyCode = Keys.Down Then Spin(False) : e.Handled = True
        End Sub
        Protected Overrides Sub OnMouseWheel(e As MouseEventArgs)
            MyBase.OnMouseWheel(e)
            If Focused Then Spin(e.Delta > 0)
        End Sub
    End Class

    ''' <summary>Multi-line text editor.</summary>
    Public Class MemoEdit
        Inherits TextEdit
        Public Sub New(Optional item As RepositoryItem = Nothing)
            MyBase.New(item)
            MaskBox.Multiline = True : MaskBox.AcceptsReturn = True
            Size = New Size(100, 96)
        End Sub
        Protected Overrides Function CreateRepositoryItem() As RepositoryItem
            Return New RepositoryItemMemoEdit()
        End Function
        <DesignerSerializationVisibility(DesignerSerializationVisibility.Content)> Public Shadows ReadOnly Property Properties As RepositoryItemMemoEdit
            Get
                Return CType(MyBase.Properties, RepositoryItemMemoEdit)
            End Get
        End Property
        Protected Overrides Sub ApplyProperties()
            MyBase.ApplyProperties()
            Dim p = TryCast(MyBase.Properties, RepositoryItemMemoEdit)
            If p Is Nothing OrElse MaskBox Is Nothing Then Return
            MaskBox.WordWrap = p.WordWrap : MaskBox.ScrollBars = p.ScrollBars
        End Sub
        Public ReadOnly Property Lines As String()
            Get
                Return MaskBox.Lines
            End Get
        End Property
    End Class
    ''' <summary>
    ''' In this stub MemoExEdit is only MemoEdit's multi-line box with its own repository item type;
    ''' the DevExpress MemoExEdit is a one-line popup editor that shows the text in a drop-down memo
    ''' window.
    ''' </summary>
    Public Class MemoExEdit
        Inherits MemoEdit
        Public Sub New(Optional item As RepositoryItem = Nothing)
            MyBase.New(item)
        End Sub
        Protected Overrides Function CreateRepositoryItem() As RepositoryItem
            Return New RepositoryItemMemoExEdit()
        End Function
        <DesignerSerializationVisibility(DesignerSerializationVisibility.Content)> Public Shadows ReadOnly Property Properties As RepositoryItemMemoExEdit
            Get
                Return CType(MyBase.Properties, RepositoryItemMemoExEdit)
            End Get
        End Property
    End Class

    ''' <summary>Link editor: a click (or double click) raises OpenLink, then starts the link unless handled.</summary>
    Public Class HyperLinkEdit
        Inherits ButtonEdit
        Public Event OpenLink As OpenLinkEventHandler
        Public Sub New(Optional item As RepositoryItem = Nothing)
            MyBase.New(item)
            MaskBox.ForeColor = Color.Blue
            MaskBox.Font = New Font(MaskBox.Font, FontStyle.Underline)
            MaskBox.Cursor = Cursors.Hand
            AddHandler MaskBox.Click, Sub(s, e) If Properties.SingleClick Then ShowBrowser()
            AddHandler MaskBox.DoubleClick, Sub(s, e) If Not Properties.SingleClick Then ShowBrowser()
        End Sub
        Protected Overrides Function CreateRepositoryItem() As RepositoryItem
            Return New RepositoryItemHyperLinkEdit()
        End Function
        <DesignerSerializationVisibility(DesignerSerializationVisibility.Content)> Public Shadows ReadOnly Property Properties As RepositoryItemHyperLinkEdit
            Get
                Return CType(MyBase.Properties, RepositoryItemHyperLinkEdit)
            End Get
        End Property
        Public Sub ShowBrowser()
            Dim e As New OpenLinkEventArgs(EditValue)
            RaiseEvent OpenLink(Me, e)
            Properties.RaiseOpenLink(Me, e)
            If Not e.Handled AndAlso e.EditValue IsNot Nothing AndAlso Convert.ToString(e.EditValue) <> "" Then Diagnostics.Process.Start(Convert.ToString(e.EditValue))
        End Sub
    End Class

    ''' <summary>Check box editor: the value is ValueChecked/ValueUnchecked (True/False).</summary>
    Public Class CheckEdit
        Inherits BaseEdit
        Protected ReadOnly Box As New CheckBox With {.Dock = DockStyle.Fill}
        Private syncing As Boolean
        Public Event CheckedChanged As EventHandler
        Public Sub New(Optional item As RepositoryItem = Nothing)
            MyBase.New(item)
            Controls.Add(Box)
            Forward(Box)
            AddHandler Box.CheckStateChanged, Sub(s, e)
                                                  If syncing Then Return
                                                  EditValue = If(Box.CheckState = CheckState.Checked, Properties.ValueChecked, If(Box.CheckState = CheckState.Indeterminate, Properties.ValueGrayed, Properties.ValueUnchecked))
                                              End Sub
            SetEditValue(Properties.ValueUnchecked)
            OnPropertiesChanged()
        End Sub
        Protected Overrides Function CreateRepositoryItem() As RepositoryItem
            Return New RepositoryItemCheckEdit()
        End Function
        <DesignerSerializationVisibility(DesignerSerializationVisibility.Content)> Public Shadows ReadOnly Property Properties As RepositoryItemCheckEdit
            Get
                Return CType(MyBase.Properties, RepositoryItemCheckEdit)
            End Get
        End Property
        Public Property CheckState As CheckState
            Get
                If DataAccess.SameValue(EditValue, Properties.ValueChecked) Then Return CheckState.Checked
                If Properties.AllowGrayed AndAlso (EditValue Is Nothing OrElse DataAccess.SameValue(EditValue, Properties.ValueGrayed)) Then Return CheckState.Indeterminate
                Return CheckState.Unchecked
            End Get
            Set(value As CheckState)
                EditValue = If(value = CheckState.Checked, Properties.ValueChecked, If(value = CheckState.Indeterminate, Properties.ValueGrayed, Properties.ValueUnchecked))
            End Set
        End Property
        Public Property Checked As Boolean
            Get
                Return CheckState = CheckState.Checked
            End Get
            Set(value As Boolean)
                CheckState = If(value, CheckState.Checked, CheckState.Unchecked)
            End Set
        End Property
        ''' <summary>A radio-style check that gets checked unchecks the others of its RadioGroupIndex in the same container.</summary>
        Protected Overrides Sub OnEditValueChanged()
            RefreshDisplay()
            If Checked AndAlso Properties.RadioGroupIndex >= 0 AndAlso Parent IsNot Nothing Then
                For Each other In Parent.Controls.OfType(Of CheckEdit)()
                    If other IsNot Me AndAlso other.Properties.RadioGroupIndex = Properties.RadioGroupIndex Then other.Checked = False
                Next
            End If
            MyBase.OnEditValueChanged()
            RaiseEvent CheckedChanged(Me, EventArgs.Empty)
            Properties.RaiseCheckedChanged(Me, EventArgs.Empty)
        End Sub
        Protected Overrides Sub RefreshDisplay()
            If Box Is Nothing Then Return
            syncing = True
            Box.ThreeState = Properties.AllowGrayed
            Box.CheckState = CheckState
            Box.Text = CaptionText()
            Box.AutoCheck = Not Properties.ReadOnly
            syncing = False
        End Sub
        Protected Overridable Function CaptionText() As String
            Return Properties.Caption
        End Function
        Public Overrides Property Text As String
            Get
                Return Properties.Caption
            End Get
            Set(value As String)
                Properties.Caption = value
            End Set
        End Property
    End Class

    ''' <summary>On/off switch (a check box showing OnText/OffText).</summary>
    Public Class ToggleSwitch
        Inherits CheckEdit
        Public Sub New(Optional item As RepositoryItem = Nothing)
            MyBase.New(item)
            Box.Appearance = Appearance.Button
            Box.TextAlign = ContentAlignment.MiddleCenter
        End Sub
        Protected Overrides Function CreateRepositoryItem() As RepositoryItem
            Return New RepositoryItemToggleSwitch()
        End Function
        <DesignerSerializationVisibility(DesignerSerializationVisibility.Content)> Public Shadows ReadOnly Property Properties As RepositoryItemToggleSwitch
            Get
                Return CType(MyBase.Properties, RepositoryItemToggleSwitch)
            End Get
        End Property
        Public Property IsOn As Boolean
            Get
                Return Checked
            End Get
            Set(value As Boolean)
                Checked = value
            End Set
        End Property
        Protected Overrides Function CaptionText() As String
            Dim p = TryCast(MyBase.Properties, RepositoryItemToggleSwitch)
            If p Is Nothing OrElse Not p.ShowText Then Return ""
            Return If(Checked, p.OnText, p.OffText)
        End Function
        Protected Overrides Sub OnEditValueChanged()
            MyBase.OnEditValueChanged()
        End Sub
    End Class

    ''' <summary>Radio buttons made from Properties.Items: the value is the checked item's Value.</summary>
    Public Class RadioGroup
        Inherits BaseEdit
        Private ReadOnly buttons As New List(Of RadioButton)
        Private syncing As Boolean
        Public Event SelectedIndexChanged As EventHandler
        Public Sub New(Optional item As RepositoryItem = Nothing)
            MyBase.New(item)
            Size = New Size(100, 96)
            OnPropertiesChanged()
        End Sub
        Protected Overrides Function CreateRepositoryItem() As RepositoryItem
            Return New RepositoryItemRadioGroup()
        End Function
        <DesignerSerializationVisibility(DesignerSerializationVisibility.Content)> Public Shadows ReadOnly Property Properties As RepositoryItemRadioGroup
            Get
                Return CType(MyBase.Properties, RepositoryItemRadioGroup)
            End Get
        End Property
        Public Property SelectedIndex As Integer
            Get
                Return Properties.Items.GetItemIndexByValue(EditValue)
            End Get
            Set(value As Integer)
                EditValue = If(value >= 0 AndAlso value < Properties.Items.Count, Properties.Items(value).Value, Nothing)
            End Set
        End Property
        Protected Overrides Sub OnPropertiesChanged()
            If buttons Is Nothing Then Return
            For Each b In buttons : Controls.Remove(b) : b.Dispose() : Next
            buttons.Clear()
            For i = 0 To Properties.Items.Count - 1
                Dim it = Properties.Items(i), index = i
                Dim rb As New RadioButton With {.Text = it.Description, .Enabled = it.Enabled, .AutoCheck = False}
                AddHandler rb.Click, Sub(s, e) If Not [ReadOnly] Then SelectedIndex = index
                Forward(rb)
                buttons.Add(rb) : Controls.Add(rb)
            Next
            LayoutButtons() : RefreshDisplay()
        End Sub
        Private Sub LayoutButtons()
            If buttons Is Nothing OrElse buttons.Count = 0 Then Return
            Dim cols = If(Properties.Columns > 0, Properties.Columns, 1)
            Dim rows = CInt(Math.Ceiling(buttons.Count / cols))
            Dim w = Math.Max(1, ClientSize.Width \ cols), h = Math.Max(1, ClientSize.Height \ rows)
            For i = 0 To buttons.Count - 1
                buttons(i).Bounds = New Rectangle((i Mod cols) * w, (i \ cols) * h, w, h)
            Next
        End Sub
        Protected Overrides Sub OnResize(e As EventArgs)
            MyBase.OnResize(e) : LayoutButtons()
        End Sub
        Protected Overrides Sub RefreshDisplay()
            If buttons Is Nothing Then Return
            Dim sel = SelectedIndex
            For i = 0 To buttons.Count - 1 : buttons(i).Checked = (i = sel) : Next
        End Sub
        Protected Overrides Sub OnEditValueChanged()
            MyBase.OnEditValueChanged()
            RaiseEvent SelectedIndexChanged(Me, EventArgs.Empty)
            Properties.RaiseSelectedIndexChanged(Me, EventArgs.Empty)
        End Sub
    End Class

    ''' <summary>Picture editor on a PictureBox: the value is an Image or its bytes.</summary>
    Public Class PictureEdit
        Inherits BaseEdit
        Private ReadOnly box As New PictureBox With {.Dock = DockStyle.Fill}
        Public Sub New(Optional item As RepositoryItem = Nothing)
            MyBase.New(item)
            Controls.Add(box)
            Forward(box)
            OnPropertiesChanged()
        End Sub
        Protected Overrides Function CreateRepositoryItem() As RepositoryItem
            Return New RepositoryItemPictureEdit()
        End Function
        <DesignerSerializationVisibility(DesignerSerializationVisibility.Content)> Public Shadows ReadOnly Property Properties As RepositoryItemPictureEdit
            Get
                Return CType(MyBase.Properties, RepositoryItemPictureEdit)
            End Get
        End Property
        Public Property Image As Image
            Get
                Return box.Image
            End Get
            Set(value As Image)
                EditValue = value
            End Set
        End Property
        ''' <summary>Shows the image of a file, read at once (the file stays free); an unreadable file shows none.</summary>
        Public Sub LoadAsync(url As String)
            Try
                Image = Image.FromStream(New IO.MemoryStream(IO.File.ReadAllBytes(url)))
            Catch ex As Exception When TypeOf ex Is IO.IOException OrElse TypeOf ex Is ArgumentException OrElse TypeOf ex Is UnauthorizedAccessException
                Image = Nothing
            End Try
        End Sub
        Protected Overrides Sub RefreshDisplay()
            If box Is Nothing Then Return
            Dim v = EditValue
            If TypeOf v Is Byte() Then
                Try
                    v = Image.FromStream(New IO.MemoryStream(CType(v, Byte())))
                Catch ex As ArgumentException
                    v = Nothing
                End Try
            End If
            box.Image = TryCast(v, Image)
            Select Case Properties.SizeMode
                Case PictureSizeMode.Stretch, PictureSizeMode.StretchHorizontal, PictureSizeMode.StretchVertical : box.SizeMode = PictureBoxSizeMode.StretchImage
                Case PictureSizeMode.Zoom, PictureSizeMode.Squeeze : box.SizeMode = PictureBoxSizeMode.Zoom
                Case Else : box.SizeMode = PictureBoxSizeMode.CenterImage
            End Select
        End Sub
        ''' <summary>Lets the user choose a picture file.</summary>
        Public Sub LoadImage()
            Using d As New OpenFileDialog With {.Filter = "Images|*.bmp;*.jpg;*.jpeg;*.png;*.gif|*.*|*.*"}
                If d.ShowDialog(Me) = DialogResult.OK Then EditValue = Image.FromStream(New IO.MemoryStream(IO.File.ReadAllBytes(d.FileName)))
            End Using
        End Sub
        ''' <summary>
        ''' Here Properties.ShowMenu only lets a double click open the file dialog. In DevExpress it
        ''' turns on the right-click menu for loading, saving, cutting, copying and pasting the
        ''' picture, and this stub has no such menu.
        ''' </summary>
        Protected Overrides Sub OnDoubleClick(e As EventArgs)
            MyBase.OnDoubleClick(e)
            If Properties.ShowMenu AndAlso Not [ReadOnly] Then LoadImage()
        End Sub
    End Class

    ''' <summary>Slider on a TrackBar: the value is an Integer.</summary>
    Public Class TrackBarControl
        Inherits BaseEdit
        Private ReadOnly bar As New TrackBar With {.Dock = DockStyle.Fill}
        Public Sub New(Optional item As RepositoryItem = Nothing)
            MyBase.New(item)
            Controls.Add(bar)
            AddHandler bar.ValueChanged, Sub(s, e) EditValue = bar.Value
            Size = New Size(100, 45)
            SetEditValue(0)
        End Sub
        Protected Overrides Function CreateRepositoryItem() As RepositoryItem
            Return New RepositoryItemTrackBar()
        End Function
        <DesignerSerializationVisibility(DesignerSerializationVisibility.Content)> Public Shadows ReadOnly Property Properties As RepositoryItemTrackBar
            Get
                Return CType(MyBase.Properties, RepositoryItemTrackBar)
            End Get
        End Property
        Public Property Value As Integer
            Get
                Return If(IsNumeric(EditValue), CInt(EditValue), 0)
            End Get
            Set(v As Integer)
                EditValue = v
            End Set
        End Property
        Protected Overrides Sub RefreshDisplay()
            If bar Is Nothing Then Return
            Dim p = Properties
            bar.Minimum = Math.Min(p.Minimum, p.Maximum) : bar.Maximum = Math.Max(p.Minimum, p.Maximum)
            bar.Value = Math.Min(bar.Maximum, Math.Max(bar.Minimum, Value))
        End Sub
    End Class

    ''' <summary>Colour editor: the value is a Color, chosen in a ColorDialog.</summary>
    Public Class ColorEdit
        Inherits PopupBaseEdit
        Public Sub New(Optional item As RepositoryItem = Nothing)
            MyBase.New(item)
        End Sub
        Protected Overrides Function CreateRepositoryItem() As RepositoryItem
            Return New RepositoryItemColorEdit()
        End Function
        <DesignerSerializationVisibility(DesignerSerializationVisibility.Content)> Public Shadows ReadOnly Property Properties As RepositoryItemColorEdit
            Get
                Return CType(MyBase.Properties, RepositoryItemColorEdit)
            End Get
        End Property
        Protected Overrides ReadOnly Property CommitWhileTyping As Boolean
            Get
                Return False
            End Get
        End Property
        Public Property Color As Color
            Get
                If TypeOf EditValue Is Color Then Return CType(EditValue, Color)
                If TypeOf EditValue Is Integer Then Return Color.FromArgb(CInt(EditValue))
                Return Color.Empty
            End Get
            Set(value As Color)
                EditValue = If(Properties.StoreColorAsInteger, CObj(value.ToArgb()), value)
            End Set
        End Property
        ''' <summary>
        ''' The Combo button opens a modal ColorDialog here instead of the drop-down colour palette
        ''' of the DevExpress ColorEdit. Because ShowPopup is bypassed, QueryPopUp, Popup and Closed
        ''' are not raised for it, and a cancelled dialog leaves the colour unchanged.
        ''' </summary>
        Public Overrides Sub PressButton(button As EditorButton)
            If button.Kind <> ButtonPredefines.Combo Then MyBase.PressButton(button) : Return
            If [ReadOnly] Then Return
            Using d As New ColorDialog With {.Color = Color, .FullOpen = True}
                If d.ShowDialog(Me) = DialogResult.OK Then Color = d.Color
            End Using
        End Sub
        Protected Overrides Function ConvertText(text As String) As Object
            If text.Trim() = "" Then Return Nothing
            Dim c = ColorTranslator.FromHtml(text)
            Return If(Properties.StoreColorAsInteger, CObj(c.ToArgb()), c)
        End Function
        Public Overrides Function GetDisplayText(value As Object) As String
            If TypeOf value Is Integer Then value = Color.FromArgb(CInt(value))
            Return If(TypeOf value Is Color, ColorTranslator.ToHtml(CType(value, Color)), MyBase.GetDisplayText(value))
        End Function
        Protected Overrides Sub RefreshDisplay()
            MyBase.RefreshDisplay()
            If MaskBox IsNot Nothing AndAlso Not Color.IsEmpty Then MaskBox.BackColor = Color.FromArgb(255, Color)
        End Sub
    End Class
    Public Class ColorPickEdit
        Inherits ColorEdit
        Public Sub New(Optional item As RepositoryItem = Nothing)
            MyBase.New(item)
        End Sub
        Protected Overrides Function CreateRepositoryItem() As RepositoryItem
            Return New RepositoryItemColorPickEdit()
        End Function
        <DesignerSerializationVisibility(DesignerSerializationVisibility.Content)> Public Shadows ReadOnly Property Properties As RepositoryItemColorPickEdit
            Get
                Return CType(MyBase.Properties, RepositoryItemColorPickEdit)
            End Get
        End Property
    End Class

    ''' <summary>Token editor: the tokens are typed as text separated by the separator char; EditValue is that text.</summary>
    Public Class TokenEdit
        Inherits TextEdit
        Public Sub New(Optional item As RepositoryItem = Nothing)
            MyBase.New(item)
        End Sub
        Protected Overrides Function CreateRepositoryItem() As RepositoryItem
            Return New RepositoryItemTokenEdit()
        End Function
        <DesignerSerializationVisibility(DesignerSerializationVisibility.Content)> Public Shadows ReadOnly Property Properties As RepositoryItemTokenEdit
            Get
                Return CType(MyBase.Properties, RepositoryItemTokenEdit)
            End Get
        End Property
        Public Function GetTokenList() As List(Of TokenEditToken)
            Return Convert.ToString(EditValue).Split({Properties.EditValueSeparatorChar, ";"c}, StringSplitOptions.RemoveEmptyEntries).Select(Function(t) t.Trim()).Where(Function(t) t <> "").Select(Function(t) If(Properties.Tokens.FirstOrDefault(Function(k) Convert.ToString(k.Value) = t), New TokenEditToken(t))).ToList()
        End Function
    End Class
End Namespace
