' Stand-in for the DevExpress look-and-feel and skin settings (DevExpress.LookAndFeel, .Skins, .UserSkins): settings without effect.
Namespace DevExpress.LookAndFeel
    Public Enum LookAndFeelStyle
        Flat
        UltraFlat
        Style3D
        Office2003
        WindowsXP
        Skin
    End Enum
    Public Class UserLookAndFeel
        Public Shared ReadOnly Property [Default] As New UserLookAndFeel
        Public Property SkinName As String = ""
        Public Property Style As LookAndFeelStyle = LookAndFeelStyle.Skin
        Public Property TouchScaleFactor As Single = 1
        Public Sub SetSkinStyle(skinName As String, Optional paletteName As String = Nothing)
            Me.SkinName = skinName
        End Sub
    End Class
End Namespace

Namespace DevExpress.Skins
    Public NotInheritable Class SkinManager
        ''' <summary>
        ''' Empty here, so nothing changes; in DevExpress, EnableFormSkins makes form title bars and
        ''' borders follow the skin.
        ''' </summary>
        Public Shared Sub EnableFormSkins()
        End Sub
    End Class
End Namespace

Namespace DevExpress.UserSkins
    Public NotInheritable Class BonusSkins
        Public Shared Sub Register()
        End Sub
    End Class
End Namespace
