' Stand-in for the DevExpress editors: forms, buttons, labels, panels, lists, message box and tile control (DevExpress.XtraEditors).

Namespace DevExpress.XtraEditors
    Public Enum ImageLocation
        [Default]
        TopCenter
        TopLeft
        TopRight
        MiddleCenter
        MiddleLeft
        MiddleRight
        BottomCenter
        BottomLeft
        BottomRight
    End Enum
    Public Enum ImageAlignToText
        None
        LeftTop
        LeftCenter
        LeftBottom
        RightTop
        RightCenter
        RightBottom
        TopLeft
        TopCenter
        TopRight
        BottomLeft
        BottomCenter
        BottomRight
    End Enum
    Public Enum LabelAutoSizeMode
        [Default]
        None
        Horizontal
        Vertical
    End Enum
    Public Enum DropDownArrowStyle
        [Default]
        Show
        SplitButton
        Hide
    End Enum
    Public Enum ScrollUIMode
        [Default]
        Desktop
        Touch
        Fluent
    End Enum

    ''' <summary>Form with the DevExpress look settings.</summary>
    Public Class XtraForm
        Inherits Form
        Public ReadOnly Property Appearance As New AppearanceObject
        Public ReadOnly Property LookAndFeel As New LookAndFeel.UserLookAndFeel
        Public Property HtmlText As String
    End Class

    ''' <summary>User control with the DevExpress look settings.</summary>
    Public Class XtraUserControl
        Inherits UserControl
        Public ReadOnly Property Appearance As New AppearanceObject
        Public ReadOnly Property LookAndFeel As New LookAndFeel.UserLookAndFeel
    End Class

    ''' <summary>Message box: shows MessageBox and returns the user's answer.</summary>
    Public NotInheritable Class XtraMessageBox
        Public Shared Property AllowHtmlText As Boolean
        ''' <summary>Any of Show([owner,] text[, caption[, buttons[, icon[, defaultButton]]]][, allowHtml]).</summary>
        Public Shared Function Show(ParamArray args() As Object) As DialogResult
            Dim owner = TryCast(args.FirstOrDefault(), IWin32Window)
            Dim rest = If(owner Is Nothing, args, args.Skip(1).ToArray())
            Dim text = If(rest.Length > 0, Convert.ToString(rest(0)), "")
            Dim caption = If(rest.Length > 1 AndAlso TypeOf rest(1) Is String, CStr(rest(1)), "")
            Dim buttons = rest.OfType(Of MessageBoxButtons).DefaultIfEmpty(MessageBoxButtons.OK).First()
            Dim icon = rest.OfType(Of MessageBoxIcon).DefaultIfEmpty(MessageBoxIcon.None).First()
            Dim def = rest.OfType(Of MessageBoxDefaultButton).DefaultIfEmpty(MessageBoxDefaultButton.Button1).First()
            Return If(owner Is Nothing, MessageBox.Show(text, caption, buttons, icon, def), MessageBox.Show(owner, text, caption, buttons, icon, def))
        End Function
    End Class

    ''' <summary>Panel with a DevExpress border setting.</summary>
    Public Class PanelControl
        Inherits Panel
        Implements ISupportInitialize
        Public Shadows Property BorderStyle As BorderStyles
        Public ReadOnly Property Appearance As New AppearanceObject
        Public ReadOnly Property LookAndFeel As New LookAndFeel.UserLookAndFeel
        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub
        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class
    ''' <summary>Label with DevExpress appearance settings.</summary>
    Public Class LabelControl
        Inherits Label
        Implements ISupportInitialize
        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub
        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
        Public ReadOnly Property Appearance As New AppearanceObject
        Public Property StyleController As Object
        Public Shadows Property AutoSizeMode As LabelAutoSizeMode
        ''' <summary>
        ''' In this stub, setting this to True changes nothing: the inherited WinForms Label shows
        ''' any HTML tags as plain text, whereas the DevExpress label renders them as formatting.
        ''' </summary>
        Public Property AllowHtmlString As Boolean
        Public Property AllowHtmlTextInToolTip As DefaultBoolean
        Public Property ImageAlignToText As ImageAlignToText
        Public Property IndentBetweenImageAndText As Integer
        Public Property ShowLineShadow As Boolean
        Public Property ToolTip As String
        Public Property SuperTip As SuperToolTip
        Public ReadOnly Property LookAndFeel As New LookAndFeel.UserLookAndFeel
    End Class

    ''' <summary>Push button (a WinForms Button inside); a DialogResult closes the form with it.</summary>
    Public Class SimpleButton
        Inherits BaseControl
        Implements IButtonControl
        Protected ReadOnly Inner As New Button With {.Dock = DockStyle.Fill, .UseVisualStyleBackColor = True}
        Public ReadOnly Property Appearance As New AppearanceObject
        Public Property ButtonStyle As BorderStyles
        Public Property AllowFocus As Boolean = True
        Public Property PaintStyle As Integer
        Public Sub New()
            Controls.Add(Inner)
            Size = New Size(75, 23)
            AddHandler Inner.Click, Sub(s, e) OnClick(e)
            AddHandler Inner.KeyDown, Sub(s, e) OnKeyDown(e)
            AddHandler Inner.MouseDown, Sub(s, e) OnMouseDown(e)
        End Sub
        Public Property Image As Image
            Get
                Return Inner.Image
            End Get
            Set(value As Image)
                Inner.Image = value
            End Set
        End Property
        Private _loc As ImageLocation
        Public Property ImageLocation As ImageLocation
            Get
                Return _loc
            End Get
            Set(value As ImageLocation)
                _loc = value
                ' Only TopCenter, MiddleRight and MiddleCenter get their own layout here; every
                ' other value, such as BottomCenter or MiddleLeft, puts the image before the text,
                ' unlike DevExpress, which places the image where the value names.
                Inner.TextImageRelation = If(value = ImageLocation.TopCenter, TextImageRelation.ImageAboveText, If(value = ImageLocation.MiddleRight, TextImageRelation.TextBeforeImage, If(value = ImageLocation.MiddleCenter, TextImageRelation.Overlay, TextImageRelation.ImageBeforeText)))
            End Set
        End Property
        ''' <summary>
        ''' ImageIndex and ImageList are stored but never read in this stub, so no image from a list
        ''' is shown; DevExpress draws the ImageList image at ImageIndex.
        ''' </summary>
        Public Property ImageIndex As Integer = -1
        Public Property ImageList As Object
        Public Overrides Property Text As String
            Get
                Return Inner.Text
            End Get
            Set(value As String)
                Inner.Text = value : MyBase.Text = value
            End Set
        End Property
        Public Property DialogResult As DialogResult Implements IButtonControl.DialogResult
        Public Sub NotifyDefault(value As Boolean) Implements IButtonControl.NotifyDefault
        End Sub
        Public Sub PerformClick() Implements IButtonControl.PerformClick
            If CanSelect OrElse Enabled Then OnClick(EventArgs.Empty)
        End Sub
        Protected Overrides Sub OnClick(e As EventArgs)
            Dim f = FindForm()
            If f IsNot Nothing AndAlso DialogResult <> DialogResult.None Then f.DialogResult = DialogResult
            MyBase.OnClick(e)
        End Sub
        Protected Overrides Sub OnGotFocus(e As EventArgs)
            MyBase.OnGotFocus(e) : Inner.Focus()
        End Sub
    End Class

    ''' <summary>Toggle button; buttons of one GroupIndex (>= 0) act as radio buttons.</summary>
    Public Class CheckButton
        Inherits SimpleButton
        Private _checked As Boolean
        Public Property GroupIndex As Integer = -1
        Public Event CheckedChanged As EventHandler
        Public Property Checked As Boolean
            Get
                Return _checked
            End Get
            Set(value As Boolean)
                If value = _checked Then Return
                _checked = value
                Inner.BackColor = If(value, SystemColors.ControlDark, SystemColors.Control)
                If value AndAlso GroupIndex >= 0 AndAlso Parent IsNot Nothing Then
                    For Each other In Parent.Controls.OfType(Of CheckButton)().Where(Function(b) b IsNot Me AndAlso b.GroupIndex = GroupIndex)
                        other.Checked = False
                    Next
                End If
                RaiseEvent CheckedChanged(Me, EventArgs.Empty)
            End Set
        End Property
        Protected Overrides Sub OnClick(e As EventArgs)
            If GroupIndex < 0 OrElse Not Checked Then Checked = Not Checked
            MyBase.OnClick(e)
        End Sub
    End Class

    ''' <summary>Button that shows its DropDownControl (a context menu or a pop-up menu with ShowPopup) when clicked.</summary>
    Public Class DropDownButton
        Inherits SimpleButton
        Public Property DropDownControl As Object
        Public Property DropDownArrowStyle As DropDownArrowStyle
        Protected Overrides Sub OnClick(e As EventArgs)
            MyBase.OnClick(e)
            If DropDownArrowStyle <> DropDownArrowStyle.SplitButton Then ShowDropDown()
        End Sub
        Public Sub ShowDropDown()
            Dim menu = TryCast(DropDownControl, ContextMenuStrip)
            If menu IsNot Nothing Then
                menu.Show(Me, New Point(0, Height))
            ElseIf DropDownControl IsNot Nothing Then
                DropDownControl.ShowPopup(PointToScreen(New Point(0, Height)))
            End If
        End Sub
        Public Sub HideDropDown()
            Dim menu = TryCast(DropDownControl, ContextMenuStrip)
            If menu IsNot Nothing Then
                menu.Close()
            ElseIf DropDownControl IsNot Nothing Then
                DropDownControl.HidePopup()
            End If
        End Sub
    End Class

    ''' <summary>Search box: FindDelay after typing, its text becomes the find filter of the Client (a grid).</summary>
    Public Class SearchControl
        Inherits ButtonEdit
        Private WithEvents timer As New Timer
        Public Sub New()
            AddHandler EditValueChanged, Sub(s, e)
                                             timer.Stop()
                                             If Properties.AllowAutoApply Then timer.Interval = Math.Max(1, Properties.FindDelay) : timer.Start()
                                         End Sub
        End Sub
        Protected Overrides Function CreateRepositoryItem() As Repository.RepositoryItem
            Return New Repository.RepositoryItemSearchControl()
        End Function
        <DesignerSerializationVisibility(DesignerSerializationVisibility.Content)> Public Shadows ReadOnly Property Properties As Repository.RepositoryItemSearchControl
            Get
                Return CType(MyBase.Properties, Repository.RepositoryItemSearchControl)
            End Get
        End Property
        Public Property Client As Object
            Get
                Return Properties.Client
            End Get
            Set(value As Object)
                Properties.Client = value
            End Set
        End Property
        Private Sub timer_Tick(sender As Object, e As EventArgs) Handles timer.Tick
            timer.Stop() : ApplyFind()
        End Sub
        ''' <summary>Applies the text as the find filter of the client grid's main view.</summary>
        Public Sub ApplyFind()
            If Client Is Nothing Then Return
            Try
                Client.MainView.ApplyFindFilter(Convert.ToString(EditValue))
            Catch ex As MissingMemberException
            End Try
        End Sub
        Public Sub ClearFilter()
            EditValue = Nothing : ApplyFind()
        End Sub
    End Class

    ''' <summary>List box with the DevExpress settings.</summary>
    Public Class ListBoxControl
        Inherits ListBox
        Implements ISupportInitialize
        Public Property StyleController As Object
        Public ReadOnly Property Appearance As New AppearanceObject
        Public Property MenuManager As Object
        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub
        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class
    Public Class ImageListBoxControl
        Inherits ListBoxControl
        Public Property ImageList As Object
    End Class
    ''' <summary>Checked list box with the DevExpress settings.</summary>
    Public Class CheckedListBoxControl
        Inherits CheckedListBox
        Implements ISupportInitialize
        Public Property StyleController As Object
        Public ReadOnly Property Appearance As New AppearanceObject
        Public Property MenuManager As Object
        Public Property CheckStyle As CheckStyles
        Public Shadows Property DataSource As Object
            Get
                Return MyBase.DataSource
            End Get
            Set(value As Object)
                MyBase.DataSource = value
            End Set
        End Property
        Public Shadows Property DisplayMember As String
            Get
                Return MyBase.DisplayMember
            End Get
            Set(value As String)
                MyBase.DisplayMember = value
            End Set
        End Property
        Public Shadows Property ValueMember As String
            Get
                Return MyBase.ValueMember
            End Get
            Set(value As String)
                MyBase.ValueMember = value
            End Set
        End Property
        ''' <summary>Items given as CheckedListBoxItem keep their check state both ways.</summary>
        Protected Overrides Sub OnHandleCreated(e As EventArgs)
            MyBase.OnHandleCreated(e)
            For i = 0 To Items.Count - 1
                Dim it = TryCast(Items(i), CheckedListBoxItem)
                If it IsNot Nothing Then SetItemCheckState(i, it.CheckState)
            Next
        End Sub
        Protected Overrides Sub OnItemCheck(e As ItemCheckEventArgs)
            MyBase.OnItemCheck(e)
            Dim it = TryCast(Items(e.Index), CheckedListBoxItem)
            If it IsNot Nothing Then it.CheckState = e.NewValue
        End Sub
        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub
        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

    ''' <summary>Global editor settings without effect (DPI awareness, fonts, scrolling).</summary>
    Public NotInheritable Class WindowsFormsSettings
        Public Shared Property AllowPixelScrolling As DefaultBoolean
        Public Shared Property ScrollUIMode As ScrollUIMode
        Public Shared Property DefaultFont As Font = Control.DefaultFont
        Public Shared Property DefaultMenuFont As Font = Control.DefaultFont
        ''' <summary>
        ''' In this stub the method does nothing; in DevExpress it makes the application DPI-aware.
        ''' </summary>
        Public Shared Sub SetDPIAware()
        End Sub
        Public Shared Sub EnableFormSkins()
        End Sub
    End Class

    ''' <summary>A token of a token editor.</summary>
    Public Class TokenEditToken
        Public Sub New()
        End Sub
        Public Sub New(value As Object, Optional description As String = Nothing)
            Me.Value = value : Me.Description = If(description, Convert.ToString(value))
        End Sub
        Public Property Value As Object
        Public Property Description As String
    End Class

    ''' <summary>Criteria editor: the criteria are typed as text; FilterCriteria holds what was set or typed.</summary>
    Public Class FilterControl
        Inherits TextBox
        Private _criteria As Data.Filtering.CriteriaOperator
        Public Property SourceControl As Object
        Public Event BeforeShowValueEditor As Filtering.ShowValueEditorEventHandler
        Public Property FilterCriteria As Data.Filtering.CriteriaOperator
            Get
                Return If(_criteria IsNot Nothing AndAlso _criteria.ToString() = Text, _criteria, If(Text = "", Nothing, Data.Filtering.CriteriaOperator.Parse(Text)))
            End Get
            Set(value As Data.Filtering.CriteriaOperator)
                _criteria = value : Text = If(value?.ToString(), "")
            End Set
        End Property
        ''' <summary>
        ''' In this stub the body is empty, and nothing ever raises BeforeShowValueEditor; in
        ''' DevExpress, ApplyFilter applies FilterCriteria to the SourceControl.
        ''' </summary>
        Public Sub ApplyFilter()
        End Sub
    End Class
End Namespace

Namespace DevExpress.XtraEditors.Filtering
    Public Class ShowValueEditorEventArgs
        Inherits EventArgs
        Public Property CurrentNode As Object
        Public Property Editor As Object
    End Class
    Public Delegate Sub ShowValueEditorEventHandler(sender As Object, e As ShowValueEditorEventArgs)
End Namespace

Namespace DevExpress.XtraEditors.ViewInfo
    Public Class EditorButtonObjectInfoArgs
        Public Sub New(button As EditorButton)
            Me.Button = button
        End Sub
        Public ReadOnly Property Button As EditorButton
        Public Property Bounds As Rectangle
    End Class
    ''' <summary>The buttons of a ButtonEdit as drawn on the right.</summary>
    Public Class ButtonEditViewInfo
        Public Sub New(edit As ButtonEdit)
            Me.Edit = edit
        End Sub
        Public ReadOnly Property Edit As ButtonEdit
        Public Function RightButtons() As List(Of EditorButtonObjectInfoArgs)
            Return Edit.Properties.Buttons.Where(Function(b) Not b.IsLeft).Select(Function(b) New EditorButtonObjectInfoArgs(b)).ToList()
        End Function
    End Class
End Namespace

Namespace DevExpress.XtraEditors.ButtonPanel
    ''' <summary>A button of a button panel.</summary>
    Public Interface IBaseButton
    End Interface
End Namespace
