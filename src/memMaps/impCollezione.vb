Namespace memMaps
    ''' <summary>
    ''' Collection lookup. impArticolo.gidCollezione refers to it by gid, which nothing here
    ''' assigns.
    ''' </summary>
    Public Class impCollezione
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
                ' SetPropertyValue stores value in fgid and marks the object changed in its
                ' session. The property name it reports comes from a resource id that the gid
                ' setters of the other lookup classes also use.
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
        ''' <summary>
        ''' XPO calls this only for newly created objects, not loaded ones. Adding nothing here
        ''' leaves every field at its default until a caller assigns it.
        ''' </summary>
        Public Overrides Sub AfterConstruction()
            MyBase.AfterConstruction()
        End Sub

        ''' <summary>
        ''' Lets XPO criteria name id where gid is meant.
        ''' </summary>
        <DevExpress.Xpo.PersistentAlias("gid")> Public ReadOnly Property id As Guid
        ''' <summary>
        ''' An auto property, so a write skips SetPropertyValue and raises no change notification.
        ''' </summary>
        Public Property codice As String
    End Class
End Namespace
