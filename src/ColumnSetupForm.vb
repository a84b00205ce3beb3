<Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public NotInheritable Class ColumnSetupForm
    Inherits MainForm

    'Richiesto da Progettazione Windows Form
    Private _components As System.ComponentModel.IContainer

    ''' <summary>
    ''' This is set only by the public constructor. Because the parameterless constructor is
    ''' private, any instance built from outside this class always goes through that assignment.
    ''' </summary>
    Private _articles As ArrayList = Nothing

    ''' <summary>
    ''' This is private so that outside code cannot create the dialog without its record list. It
    ''' stays available as the first step of the public constructor.
    ''' </summary>
    Private Sub New()
        ' The MainForm constructor runs first, so whatever the base form sets up exists before
        ' this form's own controls are created.
        MyBase.New()
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call.
    End Sub

    ''' <summary>
    ''' The grid binds directly to the caller's ArrayList. _articles holds the same reference, not a
    ''' copy. ArrayList raises no list-change notifications, so rows the caller adds or removes
    ''' after this point appear only once the grid is refreshed. Passing Nothing leaves the grid
    ''' with no data source.
    ''' </summary>
    Public Sub New(ByVal articles As ArrayList)
        ' This must stay the first statement. Besides being required by the language for
        ' constructor chaining, it runs InitializeComponent, and GetGridControl() below would
        ' otherwise reach controls that do not exist yet.
        Me.New()
        _articles = articles
        ' The data source is set after _articles is stored, so the field and the grid always refer
        ' to the same list.
        GetGridControl().DataSource = _articles
    End Sub

    'Form esegue l'override del metodo Dispose per pulire l'elenco dei componenti.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Contained components are released only when disposing is True, which happens when
        ' Dispose() is called explicitly. During finalization other managed objects may already be
        ' gone. _components can be Nothing, and calling Dispose on it would then throw.
        If disposing AndAlso _components IsNot Nothing Then
            _components.Dispose()
        End If
        ' This must run on every path, whether disposing is True or False and whether _components
        ' is Nothing or not. The base form releases its window handle and child controls here, and
        ' skipping it would leak them.
        MyBase.Dispose(disposing)
    End Sub

End Class
