' Persists one staged row with gidSistema, sistema, ordinamento, gid and descrizione, each set
' through SetPropertyValue so the XPO session tracks it.
Namespace memMaps
    Public Class impTaglia
        Inherits DevExpress.Xpo.XPObject

        ' The grid column of gidSistema, and the staging table's name, as the import form names them.
        Public Const sGidSistema As String = "gidSistema"
        ''' <summary>
        ''' Both constants repeat names found in code, the property gidSistema and the class itself;
        ''' a rename of either must be mirrored here, since the compiler won't catch the mismatch.
        ''' </summary>
        Public Const nomeTabella As String = "impTaglia"
        Public Sub New(session As DevExpress.Xpo.Session)
            MyBase.New(session)
        End Sub
        Private fgidSistema As Guid
        ''' <summary>
        ''' Plain Guid, not an XPO reference to impTgSistema, so XPO neither loads that row nor
        ''' checks that it exists; sistema below is an independent text.
        ''' </summary>
        Public Property gidSistema() As Guid
            Get
                Return fgidSistema
            End Get
            Set(value As Guid)
                SetPropertyValue(ResourceStringResolver.GetString(358869180), fgidSistema, value)
            End Set
        End Property
        Private fsistema As String
        Public Property sistema() As String
            Get
                Return fsistema
            End Get
            Set(value As String)
                SetPropertyValue(ResourceStringResolver.GetString(358884650), fsistema, value)
            End Set
        End Property
        Private fordinamento As Integer
        ''' <summary>
        ''' Integer ordering value with no uniqueness or range check, so two rows may share a
        ''' position and negatives are accepted.
        ''' </summary>
        Public Property ordinamento() As Integer
            Get
                Return fordinamento
            End Get
            Set(value As Integer)
                SetPropertyValue(ResourceStringResolver.GetString(358723692), fordinamento, value)
            End Set
        End Property
        Private fgid As Guid
        Public Property gid As Guid
            Get
                Return fgid
            End Get
            Set(value As Guid)
                SetPropertyValue(ResourceStringResolver.GetString(358619135), fgid, value)
            End Set
        End Property
        Private fdescrizione As String
        Public Property descrizione As String
            Get
                Return fdescrizione
            End Get
            Set(value As String)
                SetPropertyValue(ResourceStringResolver.GetString(358618943), fdescrizione, value)
            End Set
        End Property
        Public Overrides Sub AfterConstruction()
            MyBase.AfterConstruction()
        End Sub
    End Class
End Namespace
