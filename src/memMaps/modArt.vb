' Persists one staged row through XPO with gid, idArticolo, descrizione, two list prices,
' codFornitore, barCode and origine. modificato and cxDescrizione are criteria aliases over
' origine and descrizione, and bidId and gridId are auto-implemented, so only the
' SetPropertyValue-backed properties go through XPO change tracking.
Namespace memMaps
    Public Class modArt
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
        Private fidArticolo As String
        Public Property idArticolo As String
            Get
                Return fidArticolo
            End Get
            Set(value As String)
                SetPropertyValue(ResourceStringResolver.GetString(358619109), fidArticolo, value)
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
        Private flistino As Decimal
        ''' <summary>
        ''' listino and listinoIvato below are set independently; the class derives neither from the
        ''' other.
        ''' </summary>
        Public Property listino As Decimal
            Get
                Return flistino
            End Get
            Set(value As Decimal)
                SetPropertyValue(ResourceStringResolver.GetString(358730763), flistino, value)
            End Set
        End Property
        Private fcodFornitore As String
        Public Property codFornitore As String
            Get
                Return fcodFornitore
            End Get
            Set(value As String)
                SetPropertyValue(ResourceStringResolver.GetString(358963178), fcodFornitore, value)
            End Set
        End Property
        Private flistinoIvato As Decimal
        Public Property listinoIvato As Decimal
            Get
                Return flistinoIvato
            End Get
            Set(value As Decimal)
                SetPropertyValue(ResourceStringResolver.GetString(358730682), flistinoIvato, value)
            End Set
        End Property
        Private fbarCode As String
        Public Property barCode As String
            Get
                Return fbarCode
            End Get
            Set(value As String)
                SetPropertyValue(ResourceStringResolver.GetString(358632740), fbarCode, value)
            End Set
        End Property
        Private forigine As String
        ''' <summary>
        ''' origine feeds the modificato alias below, so its exact text decides that flag.
        ''' </summary>
        Public Property origine As String
            Get
                Return forigine
            End Get
            Set(value As String)
                SetPropertyValue(ResourceStringResolver.GetString(358969629), forigine, value)
            End Set
        End Property
        ''' <summary>
        ''' Sets no defaults, so origine starts as Nothing on a new object.
        ''' </summary>
        Public Overrides Sub AfterConstruction()
            MyBase.AfterConstruction()
        End Sub

        ''' <summary>
        ''' In criteria and sorting XPO evaluates this as origine compared with 'excel': a row whose
        ''' origine is 'excel' gives True, any other value gives False.
        ''' </summary>
        <DevExpress.Xpo.PersistentAlias("[origine] = 'excel'")> Public ReadOnly Property modificato As Boolean
        ''' <summary>
        ''' Alias of descrizione for criteria, letting a query refer to the same column under a
        ''' second name.
        ''' </summary>
        <DevExpress.Xpo.PersistentAlias("descrizione")> Public ReadOnly Property cxDescrizione As String
        ''' <summary>
        ''' bidId and gridId are auto-implemented, so assigning them raises no change notification.
        ''' </summary>
        Public Property bidId As String
        Public Property gridId As String
    End Class
End Namespace
