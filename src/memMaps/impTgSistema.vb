' Persists one staged row with a gid and a short sigla, both written through SetPropertyValue so
' the XPO session sees each change.
Imports DevExpress.Xpo
Namespace memMaps
    Public Class impTgSistema
        Inherits DevExpress.Xpo.XPObject
        Public Sub New(session As DevExpress.Xpo.Session)
            MyBase.New(session)
        End Sub
        Private fgid As Guid
        Public Property gid As Guid
            Get
                Return fgid
            End Get
            Set(value As Guid)
                SetPropertyValue(ResourceStringResolver.GetString(358619135), fgid, value)
            End Set
        End Property
        Private fsigla As String
        ''' <summary>
        ''' Size(8) makes the column eight characters wide; the setter does not trim, so longer
        ''' values don't fit the column.
        ''' </summary>
        <Size(8)> _
        Public Property sigla As String
            Get
                Return fsigla
            End Get
            Set(value As String)
                SetPropertyValue(ResourceStringResolver.GetString(358684836), fsigla, value)
            End Set
        End Property
        Public Overrides Sub AfterConstruction()
            MyBase.AfterConstruction()
        End Sub
    End Class
End Namespace
