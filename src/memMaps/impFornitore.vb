Namespace memMaps
    ''' <summary>
    ''' Staged supplier. idFornitore is a non-nullable Integer here, while newArt.idFornitore is
    ''' nullable, so a missing supplier id reads as 0 here.
    ''' </summary>
    Public Class impFornitore
        Inherits DevExpress.Xpo.XPObject
        Public Sub New(session As DevExpress.Xpo.Session)
            MyBase.New(session)
        End Sub
        Private fidFornitore As Integer
        Public Property idFornitore As Integer
            Get
                Return fidFornitore
            End Get
            Set(value As Integer)
                ' The resource id here differs from those of the gid and descrizione setters. The
                ' change still goes through SetPropertyValue so the session tracks it.
                SetPropertyValue(ResourceStringResolver.GetString(358632925), fidFornitore, value)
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
        Private fgid As Guid
        Public Property gid As Guid
            Get
                Return fgid
            End Get
            Set(value As Guid)
                ' gid sits beside the integer idFornitore, so a supplier carries two keys, and
                ' nothing here keeps them in step.
                SetPropertyValue(ResourceStringResolver.GetString(358619135), fgid, value)
            End Set
        End Property
        ''' <summary>
        ''' This runs for new objects only. Nothing is set here, so idFornitore starts at 0 and gid
        ''' at its default.
        ''' </summary>
        Public Overrides Sub AfterConstruction()
            MyBase.AfterConstruction()
        End Sub

        ''' <summary>
        ''' batchCode mirrors idFornitore for XPO criteria, so a query on batchCode compares
        ''' supplier ids.
        ''' </summary>
        <DevExpress.Xpo.PersistentAlias("idFornitore")> Public ReadOnly Property batchCode As Integer
        ''' <summary>
        ''' rowhandle and idmaster are auto properties, so writes to them bypass SetPropertyValue
        ''' and raise no change notification.
        ''' </summary>
        Public Property rowhandle As Integer
        Public Property idmaster As String
    End Class
End Namespace
