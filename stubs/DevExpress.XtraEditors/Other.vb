' Stand-in for the DevExpress splash screen, tab, wizard, nav bar, image, office and zip helpers.

Namespace DevExpress.XtraSplashScreen
    ''' <summary>Splash form: the program's splash derives from it and handles commands sent to it.</summary>
    Public Class SplashScreen
        Inherits XtraEditors.XtraForm
        Public Sub New()
            FormBorderStyle = FormBorderStyle.None
            StartPosition = FormStartPosition.CenterScreen
            ShowInTaskbar = False
        End Sub
        Public Overridable Sub ProcessCommand(cmd As [Enum], arg As Object)
        End Sub
    End Class
    ''' <summary>Wait form with a caption and a description.</summary>
    Public Class WaitForm
        Inherits SplashScreen
        ''' <summary>
        ''' Sets only the window title here, and SetDescription below does nothing; the DevExpress
        ''' wait form shows its caption and description in labels on the form.
        ''' </summary>
        Public Overridable Sub SetCaption(caption As String)
            Text = caption
        End Sub
        Public Overridable Sub SetDescription(description As String)
        End Sub
    End Class

    ''' <summary>Shows one splash or wait form of a given type (on the calling thread) until CloseForm.</summary>
    Public Class SplashScreenManager
        Private Shared current As SplashScreenManager
        Private ReadOnly form As Form
        Private Sub New(form As Form)
            Me.form = form
        End Sub
        Public Shared ReadOnly Property [Default] As SplashScreenManager
            Get
                Return current
            End Get
        End Property
        ''' <summary>Any of ShowForm([parentForm,] formType[, useFadeIn, useFadeOut[, throwExceptionIfAlreadyOpened]]).</summary>
        Public Shared Sub ShowForm(ParamArray args() As Object)
            ' The fade flags and throwExceptionIfAlreadyOpened are ignored, and any open form is
            ' closed first; DevExpress runs the splash form on its own thread, fades it when asked
            ' and can throw if one is already open.
            Dim owner = args.OfType(Of Form)().FirstOrDefault()
            Dim type = args.OfType(Of Type)().First()
            CloseForm(False)
            Dim f = CType(Activator.CreateInstance(type), Form)
            current = New SplashScreenManager(f)
            If owner IsNot Nothing AndAlso owner.Visible Then
                f.StartPosition = FormStartPosition.CenterParent
                f.Show(owner)
            Else
                f.Show()
            End If
            Application.DoEvents()
        End Sub
        ''' <summary>
        ''' All arguments are ignored and the form closes at once; DevExpress takes options such as
        ''' a closing delay.
        ''' </summary>
        Public Shared Sub CloseForm(ParamArray args() As Object)
            If current Is Nothing Then Return
            Dim f = current.form
            current = Nothing
            If Not f.IsDisposed Then f.Close() : f.Dispose()
        End Sub
        Public Sub SendCommand(cmd As [Enum], arg As Object)
            Dim s = TryCast(form, SplashScreen)
            s?.ProcessCommand(cmd, arg)
            Application.DoEvents()
        End Sub
        Public Sub SetWaitFormCaption(caption As String)
            TryCast(form, WaitForm)?.SetCaption(caption)
            Application.DoEvents()
        End Sub
        Public Sub SetWaitFormDescription(description As String)
            TryCast(form, WaitForm)?.SetDescription(description)
            Application.DoEvents()
        End Sub
    End Class
End Namespace

Namespace DevExpress.XtraTab
    Public Class TabPageChangedEventArgs
        Inherits EventArgs
        Public Sub New(prevPage As XtraTabPage, page As XtraTabPage)
            Me.PrevPage = prevPage : Me.Page = page
        End Sub
        Public ReadOnly Property PrevPage As XtraTabPage
        Public ReadOnly Property Page As XtraTabPage
    End Class
    Public Delegate Sub TabPageChangedEventHandler(sender As Object, e As TabPageChangedEventArgs)

    ''' <summary>Tab control on TabControl.</summary>
    Public Class XtraTabControl
        Inherits TabControl
        Implements ISupportInitialize
        Private previous As XtraTabPage
        Public Event SelectedPageChanged As TabPageChangedEventHandler
        Public Property SelectedTabPage As XtraTabPage
            Get
                Return TryCast(SelectedTab, XtraTabPage)
            End Get
            Set(value As XtraTabPage)
                SelectedTab = value
            End Set
        End Property
        Public Property SelectedTabPageIndex As Integer
            Get
                Return SelectedIndex
            End Get
            Set(value As Integer)
                SelectedIndex = value
            End Set
        End Property
        Protected Overrides Sub OnSelectedIndexChanged(e As EventArgs)
            MyBase.OnSelectedIndexChanged(e)
            RaiseEvent SelectedPageChanged(Me, New TabPageChangedEventArgs(previous, SelectedTabPage))
            previous = SelectedTabPage
        End Sub
        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub
        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class
    Public Class XtraTabPage
        Inherits TabPage
        ''' <summary>
        ''' Image and Appearance are stored but never drawn here; DevExpress shows the image in the
        ''' tab header and applies the appearance to the page.
        ''' </summary>
        Public Property Image As Image
        Public ReadOnly Property Appearance As New Utils.AppearanceObject
    End Class
End Namespace

Namespace DevExpress.XtraWizard
    Public Enum Direction
        Forward
        Backward
    End Enum
    Public Class WizardPageValidatingEventArgs
        Inherits EventArgs
        Public Sub New(direction As Direction)
            Me.Direction = direction
        End Sub
        Public ReadOnly Property Direction As Direction
        Public Property Valid As Boolean = True
        Public Property ErrorText As String
    End Class
    Public Delegate Sub WizardPageValidatingEventHandler(sender As Object, e As WizardPageValidatingEventArgs)
    Public Class WizardPageChangingEventArgs
        Inherits CancelEventArgs
        Public Sub New(prevPage As BaseWizardPage, page As BaseWizardPage, direction As Direction)
            Me.PrevPage = prevPage : Me.Page = page : Me.Direction = direction
        End Sub
        Public ReadOnly Property PrevPage As BaseWizardPage
        Public Property Page As BaseWizardPage
        Public ReadOnly Property Direction As Direction
    End Class
    Public Delegate Sub WizardPageChangingEventHandler(sender As Object, e As WizardPageChangingEventArgs)
    Public Class WizardPageChangedEventArgs
        Inherits EventArgs
        Public Sub New(prevPage As BaseWizardPage, page As BaseWizardPage, direction As Direction)
            Me.PrevPage = prevPage : Me.Page = page : Me.Direction = direction
        End Sub
        Public ReadOnly Property PrevPage As BaseWizardPage
        Public ReadOnly Property Page As BaseWizardPage
        Public ReadOnly Property Direction As Direction
    End Class
    Public Delegate Sub WizardPageChangedEventHandler(sender As Object, e As WizardPageChangedEventArgs)
    Public Class WizardCommandButtonClickEventArgs
        Inherits EventArgs
        Public Sub New(page As BaseWizardPage)
            Me.Page = page
        End Sub
        Public ReadOnly Property Page As BaseWizardPage
        Public Property Handled As Boolean
    End Class
    Public Delegate Sub WizardCommandButtonClickEventHandler(sender As Object, e As WizardCommandButtonClickEventArgs)

    ''' <summary>A page of a wizard (a panel); PageInit when shown, PageValidating before it is left.</summary>
    Public Class BaseWizardPage
        Inherits Panel
        Public Event PageInit As EventHandler
        Public Event PageValidating As WizardPageValidatingEventHandler
        Private _allowNext As Boolean = True
        Public Property AllowNext As Boolean
            Get
                Return _allowNext
            End Get
            Set(value As Boolean)
                _allowNext = value : Wizard?.ShowPage()
            End Set
        End Property
        Public Property Wizard As WizardControl
        Friend Sub RaisePageInit()
            RaiseEvent PageInit(Me, EventArgs.Empty)
        End Sub
        Friend Function RaiseValidating(direction As Direction) As Boolean
            Dim e As New WizardPageValidatingEventArgs(direction)
            RaiseEvent PageValidating(Me, e)
            If Not e.Valid AndAlso Not String.IsNullOrEmpty(e.ErrorText) Then MessageBox.Show(FindForm(), e.ErrorText, Text, MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Return e.Valid
        End Function
    End Class
    Public Class WizardPage
        Inherits BaseWizardPage
        Public Property DescriptionText As String
    End Class
    Public Class WelcomeWizardPage
        Inherits BaseWizardPage
        Public Property IntroductionText As String
        Public Property ProceedText As String
    End Class
    Public Class CompletionWizardPage
        Inherits BaseWizardPage
        Public Property FinishText As String
        Public Property ProceedText As String
    End Class

    Public Class WizardPageCollection
        Inherits Collection(Of BaseWizardPage)
        Private ReadOnly owner As WizardControl
        Friend Sub New(owner As WizardControl)
            Me.owner = owner
        End Sub
        Public Sub AddRange(pages As IEnumerable(Of BaseWizardPage))
            For Each p In pages : Add(p) : Next
        End Sub
        Protected Overrides Sub InsertItem(index As Integer, item As BaseWizardPage)
            MyBase.InsertItem(index, item)
            item.Wizard = owner
            owner.ShowPage()
        End Sub
    End Class

    ''' <summary>Wizard: shows one page at a time with a header and Back/Next/Finish/Cancel buttons.</summary>
    Public Class WizardControl
        Inherits Control
        Implements ISupportInitialize
        Private ReadOnly header As New Label With {.Dock = DockStyle.Top, .Height = 48, .Font = New Font(DefaultFont.FontFamily, 11, FontStyle.Bold), .Padding = New Padding(8, 4, 8, 4)}
        Private ReadOnly bar As New FlowLayoutPanel With {.Dock = DockStyle.Bottom, .Height = 36, .FlowDirection = FlowDirection.RightToLeft}
        Private ReadOnly btnCancel As New Button With {.Text = "Cancel"}, btnNext As New Button With {.Text = "Next >"}, btnBack As New Button With {.Text = "< Back"}
        Private _selected As BaseWizardPage
        Public Event SelectedPageChanging As WizardPageChangingEventHandler
        Public Event SelectedPageChanged As WizardPageChangedEventHandler
        Public Event NextClick As WizardCommandButtonClickEventHandler
        Public Event PrevClick As WizardCommandButtonClickEventHandler
        Public Event FinishClick As CancelEventHandler
        Public Sub New()
            Pages = New WizardPageCollection(Me)
            bar.Controls.AddRange({btnCancel, btnNext, btnBack})
            MyBase.Controls.Add(header) : MyBase.Controls.Add(bar)
            AddHandler btnNext.Click, Sub(s, e) If IsLastPage Then Finish() Else GoNext()
            AddHandler btnBack.Click, Sub(s, e) GoBack()
            AddHandler btnCancel.Click, Sub(s, e) Cancel()
            Size = New Size(400, 300)
        End Sub
        Public ReadOnly Property Pages As WizardPageCollection
        Public Property NextText As String = "Next >"
        Public Property PreviousText As String = "< Back"
        Public Property CancelText As String = "Cancel"
        Public Property FinishText As String = "Finish"
        ''' <summary>
        ''' HeaderImage, Image, ImageLayout and Appearance are kept but never used by ShowPage,
        ''' while DevExpress draws them on the wizard's pages and header.
        ''' </summary>
        Public Property HeaderImage As Image
        Public Property Image As Image
        Public Property ImageLayout As ImageLayout
        Public Property UseCancelButton As Boolean = True
        Public ReadOnly Property Appearance As New Utils.AppearanceObject
        Public Property SelectedPage As BaseWizardPage
            Get
                Return If(_selected, Pages.FirstOrDefault())
            End Get
            Set(value As BaseWizardPage)
                ChangePage(value, If(Pages.IndexOf(value) >= Pages.IndexOf(SelectedPage), Direction.Forward, Direction.Backward))
            End Set
        End Property
        Public Property SelectedPageIndex As Integer
            Get
                Return Pages.IndexOf(SelectedPage)
            End Get
            Set(value As Integer)
                SelectedPage = Pages(value)
            End Set
        End Property
        Private ReadOnly Property IsLastPage As Boolean
            Get
                Return SelectedPageIndex >= Pages.Count - 1 OrElse TypeOf SelectedPage Is CompletionWizardPage
            End Get
        End Property
        Private Sub ChangePage(page As BaseWizardPage, direction As Direction)
            If page Is Nothing OrElse page Is _selected Then ShowPage() : Return
            Dim e As New WizardPageChangingEventArgs(_selected, page, direction)
            RaiseEvent SelectedPageChanging(Me, e)
            If e.Cancel OrElse e.Page Is Nothing Then Return
            Dim prev = _selected
            _selected = e.Page
            ShowPage()
            _selected.RaisePageInit()
            RaiseEvent SelectedPageChanged(Me, New WizardPageChangedEventArgs(prev, _selected, direction))
        End Sub
        ''' <summary>Shows the selected page and sets the header and the buttons for it.</summary>
        Friend Sub ShowPage()
            Dim sel = SelectedPage
            For Each p In Pages
                If p.Parent IsNot Me Then MyBase.Controls.Add(p)
                p.Dock = DockStyle.Fill
                p.Visible = p Is sel
            Next
            If sel Is Nothing Then Return
            sel.BringToFront()
            Dim detail = If(TryCast(sel, WizardPage)?.DescriptionText, If(TryCast(sel, WelcomeWizardPage)?.IntroductionText, TryCast(sel, CompletionWizardPage)?.FinishText))
            header.Text = sel.Text & If(String.IsNullOrEmpty(detail), "", Environment.NewLine & detail)
            btnBack.Text = PreviousText : btnCancel.Text = CancelText
            btnNext.Text = If(IsLastPage, FinishText, NextText)
            btnBack.Enabled = SelectedPageIndex > 0
            btnNext.Enabled = IsLastPage OrElse sel.AllowNext
            btnCancel.Visible = UseCancelButton
        End Sub
        Public Function GoNext() As Boolean
            Dim sel = SelectedPage
            If sel Is Nothing OrElse Not sel.RaiseValidating(Direction.Forward) Then Return False
            Dim e As New WizardCommandButtonClickEventArgs(sel)
            RaiseEvent NextClick(Me, e)
            If e.Handled OrElse SelectedPage IsNot sel Then Return True
            If SelectedPageIndex < Pages.Count - 1 Then ChangePage(Pages(SelectedPageIndex + 1), Direction.Forward)
            Return True
        End Function
        Public Function GoBack() As Boolean
            Dim sel = SelectedPage
            If sel Is Nothing Then Return False
            Dim e As New WizardCommandButtonClickEventArgs(sel)
            RaiseEvent PrevClick(Me, e)
            If e.Handled OrElse SelectedPage IsNot sel Then Return True
            If SelectedPageIndex > 0 Then ChangePage(Pages(SelectedPageIndex - 1), Direction.Backward)
            Return True
        End Function
        Public Sub Finish()
            If SelectedPage IsNot Nothing AndAlso Not SelectedPage.RaiseValidating(Direction.Forward) Then Return
            Dim e As New CancelEventArgs()
            RaiseEvent FinishClick(Me, e)
            If Not e.Cancel Then CloseForm(DialogResult.OK)
        End Sub
        Public Sub Cancel()
            CloseForm(DialogResult.Cancel)
        End Sub
        Private Sub CloseForm(result As DialogResult)
            Dim f = FindForm()
            If f Is Nothing Then Return
            If f.Modal Then f.DialogResult = result Else f.Close()
        End Sub
        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub
        Public Sub EndInit() Implements ISupportInitialize.EndInit
            ShowPage()
        End Sub
    End Class
End Namespace

Namespace DevExpress.XtraNavBar
    ''' <summary>Side bar of groups (designer fields only).</summary>
    Public Class NavBarControl
        Inherits FlowLayoutPanel
        Implements ISupportInitialize
        ''' <summary>
        ''' Groups are only held in this list and never shown; DevExpress draws each group as a
        ''' section of the bar that can be expanded or collapsed.
        ''' </summary>
        Public ReadOnly Property Groups As New List(Of NavBarGroup)
        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub
        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class
    Public Class NavBarGroup
        Inherits Component
        Public Property Caption As String
        Public Property Name As String
        Public Property Expanded As Boolean
    End Class
    Public Class NavBarGroupControlContainer
        Inherits Panel
    End Class
End Namespace

Namespace DevExpress.Images
    ''' <summary>Named stock images: a blank placeholder of the requested name.</summary>
    Public Class ImageResourceCache
        Public Shared ReadOnly Property [Default] As New ImageResourceCache
        Public Function GetImage(name As String) As Image
            ' Every name gives a new blank 16 by 16 bitmap; DevExpress returns the stock image
            ' stored under that name.
            Return New Bitmap(16, 16)
        End Function
    End Class
End Namespace

Namespace DevExpress.Office.Utils
    Public Enum OfficeImageFormat
        None
        Bmp
        Emf
        Exif
        Gif
        Icon
        Jpeg
        MemoryBmp
        Png
        Tiff
        Wmf
    End Enum
    ''' <summary>An image of a document and its format.</summary>
    Public Class OfficeImage
        Public Sub New(image As Image)
            NativeImage = image
        End Sub
        Public ReadOnly Property NativeImage As Image
        Public ReadOnly Property RawFormat As OfficeImageFormat
            Get
                Dim f = NativeImage?.RawFormat
                If f Is Nothing Then Return OfficeImageFormat.None
                If f.Equals(Imaging.ImageFormat.Png) Then Return OfficeImageFormat.Png
                If f.Equals(Imaging.ImageFormat.Jpeg) Then Return OfficeImageFormat.Jpeg
                If f.Equals(Imaging.ImageFormat.Gif) Then Return OfficeImageFormat.Gif
                If f.Equals(Imaging.ImageFormat.Bmp) Then Return OfficeImageFormat.Bmp
                If f.Equals(Imaging.ImageFormat.Exif) Then Return OfficeImageFormat.Exif
                If f.Equals(Imaging.ImageFormat.Tiff) Then Return OfficeImageFormat.Tiff
                ' Anything not matched above, metafiles and icons included, comes out as
                ' MemoryBmp, so Emf, Wmf and Icon are never returned here, though DevExpress
                ' reports them for such images.
                Return OfficeImageFormat.MemoryBmp
            End Get
        End Property
    End Class
End Namespace

Namespace DevExpress.Office.Services
    ''' <summary>Names the places where exported CSS and images go.</summary>
    Public Interface IUriProvider
        Function CreateCssUri(rootUri As String, styleText As String, relativeUri As String) As String
        Function CreateImageUri(rootUri As String, image As Utils.OfficeImage, relativeUri As String) As String
    End Interface
End Namespace

Namespace DevExpress.Compression
    ''' <summary>Zip archive written with System.IO.Compression.</summary>
    Public Class ZipArchive
        Implements IDisposable
        Private ReadOnly entries As New List(Of KeyValuePair(Of String, String))
        ''' <summary>Adds files under the given folder of the archive.</summary>
        Public Sub AddFiles(files As IEnumerable(Of String), Optional path As String = "")
            For Each f In files
                entries.Add(New KeyValuePair(Of String, String)(IO.Path.Combine(If(path, ""), IO.Path.GetFileName(f)).Replace("\"c, "/"c).TrimStart("/"c), f))
            Next
        End Sub
        Public Sub AddFile(file As String, Optional path As String = "")
            AddFiles({file}, path)
        End Sub
        Public Sub Save(fileName As String)
            Using zip = IO.Compression.ZipFile.Open(fileName, IO.Compression.ZipArchiveMode.Create)
                For Each e In entries
                    IO.Compression.ZipFileExtensions.CreateEntryFromFile(zip, e.Value, e.Key)
                Next
            End Using
        End Sub
        Public Sub Dispose() Implements IDisposable.Dispose
        End Sub
    End Class
End Namespace
