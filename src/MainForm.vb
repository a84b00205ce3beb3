' Form that loads its icon before designer initialization and, on Load outside design mode,
' maximizes itself when the auto-maximized flag is clear and AppPaths.IsOptionEnabled returns
' True. It also keeps an integer state code, starting at -1, behind a getter and setter.
Partial Public Class MainForm
    Friend Sub New()
        ' LoadFormIcon is overridable, so a subclass override runs here during base construction,
        ' before that subclass's own field initializers have run.
        Me.Icon = LoadFormIcon()

        ' This call is required by the Windows Form Designer.
        InitializeComponent()
    End Sub

    Private _InToll As Boolean = False
    Public Function IsAutoMaximized() As Boolean
        Return _InToll
    End Function
    Public Sub SetAutoMaximized(ByVal pLAV As Boolean)
        _InToll = pLAV
    End Sub


    Private _IDscontrino As Integer = -1
    Public Function GetStateCode() As Integer
        Return _IDscontrino
    End Function
    Public Sub SetStateCode(ByVal pId As Integer)
        _IDscontrino = pId
    End Sub


    Protected Friend Overridable Function LoadFormIcon() As System.Drawing.Icon
        Return Startup.CreateAppIcon()
    End Function

    Protected Friend Overridable Sub ApplyStartupState()
        If Not IsAutoMaximized() Then
            If AppPaths.IsOptionEnabled() Then
                Me.WindowState = FormWindowState.Maximized
            End If
        End If
    End Sub


    Private Sub frmStampaScontrino_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        If Me.DesignMode Then Return

        ApplyStartupState()
    End Sub

End Class
