' Stand-in for the DevExpress utilities (DevExpress.Utils and sub-namespaces): formats, appearance and tool-tip settings.

Namespace DevExpress.Utils
    Public Enum DefaultBoolean
        [True] = 0
        [False] = 1
        [Default] = 2
    End Enum
    Public Enum FormatType
        None
        Numeric
        DateTime
        Custom
    End Enum
    Public Enum HorzAlignment
        [Default]
        Near
        Center
        Far
    End Enum
    Public Enum VertAlignment
        [Default]
        Top
        Center
        Bottom
    End Enum
    Public Enum WordWrap
        [Default]
        Wrap
        NoWrap
    End Enum
    Public Enum Locations
        [Default]
        Top
        Bottom
        Left
        Right
    End Enum

    ''' <summary>Display/edit format: FormatString applied to the value.</summary>
    Public Class FormatInfo
        Public Property FormatType As FormatType
        Public Property FormatString As String = ""
        Public Function GetDisplayText(value As Object) As String
            If value Is Nothing OrElse value Is DBNull.Value Then Return ""
            Dim fs = If(FormatString, "")
            If fs = "" OrElse FormatType = FormatType.None Then Return Convert.ToString(value)
            Try
                Return If(fs.Contains("{"), String.Format(fs, value), String.Format("{0:" & fs & "}", value))
            Catch ex As FormatException
                Return Convert.ToString(value)
            End Try
        End Function
    End Class

    Public Class AppearanceOptions
        Public Property UseFont As Boolean
        Public Property UseForeColor As Boolean
        Public Property UseBackColor As Boolean
        Public Property UseBorderColor As Boolean
        Public Property UseTextOptions As Boolean
        Public Property UseImage As Boolean
    End Class
    Public Class TextOptions
        Public Property HAlignment As HorzAlignment
        Public Property VAlignment As VertAlignment
        Public Property WordWrap As WordWrap
    End Class
    ''' <summary>Look settings (no effect on drawing).</summary>
    Public Class AppearanceObject
        Public Property Font As Font = Control.DefaultFont
        Public Property ForeColor As Color
        Public Property BackColor As Color
        Public Property BackColor2 As Color
        Public Property BorderColor As Color
        Public Property GradientMode As Drawing2D.LinearGradientMode
        Public Property Image As Image
        Public Property ImageAlign As ContentAlignment
        Public Property FontStyleDelta As FontStyle
        Public Property FontSizeDelta As Integer
        Public ReadOnly Property Options As New AppearanceOptions
        Public ReadOnly Property TextOptions As New TextOptions
        ''' <summary>
        ''' Copies only Font, ForeColor, BackColor and Image; DevExpress's Assign copies every
        ''' appearance setting, so BackColor2, BorderColor, GradientMode, Options and TextOptions
        ''' keep their old values here.
        ''' </summary>
        Public Sub Assign(source As AppearanceObject)
            Font = source.Font : ForeColor = source.ForeColor : BackColor = source.BackColor : Image = source.Image
        End Sub
    End Class
    Public Class SerializableAppearanceObject
        Inherits AppearanceObject
    End Class

    Public Class KeyShortcut
        Public Sub New(key As Keys)
            Me.Key = key
        End Sub
        Public ReadOnly Property Key As Keys
    End Class

    Public Class BaseToolTipItem
        Public Property Text As String
        Public Property Image As Image
        Public Property LeftIndent As Integer
        Public Property AllowHtmlText As DefaultBoolean = DefaultBoolean.Default
        Public ReadOnly Property Appearance As New AppearanceObject
    End Class
    Public Class ToolTipItem
        Inherits BaseToolTipItem
    End Class
    Public Class ToolTipTitleItem
        Inherits BaseToolTipItem
    End Class
    Public Class ToolTipSeparatorItem
        Inherits BaseToolTipItem
    End Class
    ''' <summary>Rich tool tip: its items' texts joined.</summary>
    Public Class SuperToolTip
        Public ReadOnly Property Items As New List(Of BaseToolTipItem)
        Public Property AllowHtmlText As DefaultBoolean = DefaultBoolean.Default
        Public Overrides Function ToString() As String
            Return String.Join(Environment.NewLine, Items.Where(Function(i) Not String.IsNullOrEmpty(i.Text)).Select(Function(i) i.Text))
        End Function
    End Class

    Public Class DXMouseEventArgs
        Inherits MouseEventArgs
        Public Sub New(button As MouseButtons, clicks As Integer, x As Integer, y As Integer, delta As Integer)
            MyBase.New(button, clicks, x, y, delta)
        End Sub
        Public Property Handled As Boolean
        Public Shared Function GetMouseArgs(e As MouseEventArgs) As DXMouseEventArgs
            Return If(TryCast(e, DXMouseEventArgs), New DXMouseEventArgs(e.Button, e.Clicks, e.X, e.Y, e.Delta))
        End Function
    End Class

    Public NotInheritable Class Guard
        Public Shared Sub ArgumentNotNull(value As Object, name As String)
            If value Is Nothing Then Throw New ArgumentNullException(name)
        End Sub
    End Class

    ''' <summary>Images kept in an ImageList.</summary>
    Public Class ImageCollection
        Inherits Component
        Implements ISupportInitialize
        Private ReadOnly list As New ImageList With {.ColorDepth = ColorDepth.Depth32Bit}
        Public Sub New()
        End Sub
        Public Sub New(container As IContainer)
            container?.Add(Me)
        End Sub
        Public ReadOnly Property Images As ImageList.ImageCollection
            Get
                Return list.Images
            End Get
        End Property
        Public Property ImageSize As Size
            Get
                Return list.ImageSize
            End Get
            Set(value As Size)
                list.ImageSize = value
            End Set
        End Property
        Private _stream As Object
        ''' <summary>The designer's stored images: a streamer's images join the list.</summary>
        Public Property ImageStream As Object
            Get
                Return _stream
            End Get
            Set(value As Object)
                _stream = value
                If TypeOf value Is ImageCollectionStreamer Then list.Images.AddRange(DirectCast(value, ImageCollectionStreamer).Images)
            End Set
        End Property
        ''' <summary>
        ''' galleryName and index are ignored and the image is appended under name (a null image
        ''' adds nothing), where DevExpress inserts it at the given index.
        ''' </summary>
        Public Sub InsertGalleryImage(name As String, galleryName As String, image As Image, index As Integer)
            If image IsNot Nothing Then list.Images.Add(name, image)
        End Sub
        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub
        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
        Public Shared Widening Operator CType(c As ImageCollection) As ImageList
            Return c?.list
        End Operator
    End Class
    ''' <summary>An image collection's images, as a designer's resources keep them (serialized).</summary>
    <Serializable>
    Public Class ImageCollectionStreamer
        Friend ReadOnly Images As Image()
        Public Sub New(owner As Object)
            Images = If(TryCast(owner, ImageCollection)?.Images.Cast(Of Image)().ToArray(), New Image() {})
        End Sub
    End Class

    Public NotInheritable Class ResourceImageHelper
        Public Shared Function CreateIconFromResourcesEx(name As String, asm As Reflection.Assembly) As Icon
            Using s = asm?.GetManifestResourceStream(name)
                Return If(s Is Nothing, Nothing, New Icon(s))
            End Using
        End Function
    End Class


    Public Class PeekFormButton
        Implements XtraEditors.ButtonPanel.IBaseButton
    End Class

    Public Class FlyoutPanelOptions
        Public Property AnchorType As Win.PopupToolWindowAnchor
        Public Property CloseOnOuterClick As Boolean
        Public Property Location As Point
    End Class
    Public Class FlyoutPanelButtonOptions
        Public Property ButtonPanelContentAlignment As ContentAlignment
        Public ReadOnly Property Buttons As New List(Of XtraEditors.ButtonPanel.IBaseButton)
    End Class
    ''' <summary>Panel shown as a pop-up beside its owner control.</summary>
    Public Class FlyoutPanel
        Inherits Panel
        Implements ISupportInitialize
        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub
        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
        Public Property OwnerControl As Control
        Public ReadOnly Property Options As New FlyoutPanelOptions
        Public ReadOnly Property OptionsButtonPanel As New FlyoutPanelButtonOptions
        Private host As ToolStripDropDown
        Public Sub New()
            Visible = False
        End Sub
        Public Function ShowBeakForm(Optional immediate As Boolean = False) As Boolean
            Return ShowPopup(immediate)
        End Function
        Public Function ShowBeakForm(location As Point, Optional immediate As Boolean = False) As Boolean
            Return ShowPopup(immediate, location)
        End Function
        ''' <summary>Shows the panel in a drop-down under the owner control (or at the given screen point).</summary>
        Public Function ShowPopup(Optional immediate As Boolean = False, Optional at As Point? = Nothing) As Boolean
            If host Is Nothing Then
                host = New ToolStripDropDown With {.AutoClose = Options.CloseOnOuterClick, .Padding = Padding.Empty}
                host.Items.Add(New ToolStripControlHost(Me) With {.AutoSize = False, .Size = Size, .Margin = Padding.Empty})
            End If
            Visible = True
            If at.HasValue Then
                host.Show(at.Value)
            ElseIf OwnerControl IsNot Nothing Then
                host.Show(OwnerControl, New Point(0, OwnerControl.Height))
            Else
                host.Show(Cursor.Position)
            End If
            Return True
        End Function
        Public Function HideBeakForm(Optional immediate As Boolean = False) As Boolean
            Return HidePopup(immediate)
        End Function
        Public Function HidePopup(Optional immediate As Boolean = False) As Boolean
            host?.Close()
            Return True
        End Function
    End Class
    Public Class FlyoutPanelControl
        Inherits Panel
        Implements ISupportInitialize
        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub
        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
        Public Property FlyoutPanel As FlyoutPanel
    End Class
End Namespace

Namespace DevExpress.Utils.Drawing
    Public Enum ImageLayoutMode
        [Default]
        Stretch
        ZoomInside
        ZoomOutside
        MiddleCenter
    End Enum
End Namespace

Namespace DevExpress.Utils.Win
    Public Enum PopupToolWindowAnchor
        Manual
        Top
        Bottom
        Left
        Right
        Center
        TopRight
        TopLeft
    End Enum
End Namespace
