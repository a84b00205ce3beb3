<Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public NotInheritable Class ExclusionDialog
    Inherits MainForm

    ''' <summary>
    ''' This is the container whose contents are released in Dispose. Components added to it are
    ''' disposed with the dialog. Controls placed on the layouts are not in it and are released by
    ''' the form's own control tree.
    ''' </summary>
    Private Components As System.ComponentModel.IContainer

    ''' <summary>
    ''' This is stored exactly as passed to the constructor, with no check for Nothing. The dialog
    ''' keeps a reference to the caller's store, so the store's lifetime belongs to the caller.
    ''' </summary>
    Private _context As PermissionStore
    Private _entries As List(Of ModuleMessage)

    ''' <summary>
    ''' InitializeComponent runs before _context is assigned. Any handler that fires while the
    ''' controls are being built therefore sees _context as Nothing, so such handlers must not rely
    ''' on it.
    ''' </summary>
    Public Sub New(ByVal context As PermissionStore)

        ' Chiamata richiesta da Progettazione win form.
        InitializeComponent()

        ' Aggiungere le eventuali istruzioni di inizializzazione dopo la chiamata a InitializeComponent().

        _context = context


    End Sub

    'Form esegue l'override del metodo Dispose per pulire l'elenco dei componenti.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' When disposing is False the call comes from the finalizer, and other managed objects
        ' must not be touched then. Components can also be Nothing when no designer component
        ' needed a container, so both checks are required.
        If disposing AndAlso Components IsNot Nothing Then
            Components.Dispose()
        End If
        ' The base call runs on every path, whether or not Components existed, so the inherited
        ' form still releases its own handles. Dropping it would leak them.
        MyBase.Dispose(disposing)
    End Sub

End Class
