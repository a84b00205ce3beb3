' Persists one staged row through XPO with a Guid, an integer idCliente, a date and a set of text
' fields, each backed by a private field that only SetPropertyValue writes. The setters check no
' format, so values are stored exactly as assigned. elabora is the only property outside that
' pattern and is not tracked as a change.
Imports DevExpress.Xpo
Namespace memMaps
    Public Class impClienti
        Inherits DevExpress.Xpo.XPObject
        Public Sub New(session As DevExpress.Xpo.Session)
            MyBase.New(session)
        End Sub
        Private fgid As Guid
        ''' <summary>
        ''' Separate from idCliente and from the integer Oid that XPObject supplies; the three are
        ''' not tied together here.
        ''' </summary>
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
        Private fdescrizione1 As String
        ''' <summary>
        ''' A second text column beside descrizione, with its own resolver id; setting one never
        ''' alters the other.
        ''' </summary>
        Public Property descrizione1 As String
            Get
                Return fdescrizione1
            End Get
            Set(value As String)
                SetPropertyValue(ResourceStringResolver.GetString(358799844), fdescrizione1, value)
            End Set
        End Property
        Private ftessera As String
        Public Property tessera As String
            Get
                Return ftessera
            End Get
            Set(value As String)
                SetPropertyValue(ResourceStringResolver.GetString(358821768), ftessera, value)
            End Set
        End Property
        Private fiban As String
        ''' <summary>
        ''' Stored as given; spaces and letter case are not normalised, so the same value typed two
        ''' ways counts as two different values.
        ''' </summary>
        Public Property iban As String
            Get
                Return fiban
            End Get
            Set(value As String)
                SetPropertyValue(ResourceStringResolver.GetString(358969655), fiban, value)
            End Set
        End Property
        Private fnomeRiferimento As String
        Public Property nomeRiferimento As String
            Get
                Return fnomeRiferimento
            End Get
            Set(value As String)
                SetPropertyValue(ResourceStringResolver.GetString(358969658), fnomeRiferimento, value)
            End Set
        End Property
        Private fdataDiNascita As DateTime
        ''' <summary>
        ''' Non-nullable DateTime, so an unset value reads as DateTime.MinValue rather than Nothing,
        ''' and only that value distinguishes unset from a real date.
        ''' </summary>
        Public Property dataDiNascita() As DateTime
            Get
                Return fdataDiNascita
            End Get
            Set(value As DateTime)
                SetPropertyValue(ResourceStringResolver.GetString(358821882), fdataDiNascita, value)
            End Set
        End Property
        Private ftelefono As String
        ''' <summary>
        ''' telefono and cellulare below are independent strings; no format, such as digits only, is
        ''' enforced.
        ''' </summary>
        Public Property telefono As String
            Get
                Return ftelefono
            End Get
            Set(value As String)
                SetPropertyValue(ResourceStringResolver.GetString(358799665), ftelefono, value)
            End Set
        End Property
        Private fcellulare As String
        Public Property cellulare As String
            Get
                Return fcellulare
            End Get
            Set(value As String)
                SetPropertyValue(ResourceStringResolver.GetString(358799827), fcellulare, value)
            End Set
        End Property
        Private femail As String
        Public Property email As String
            Get
                Return femail
            End Get
            Set(value As String)
                SetPropertyValue(ResourceStringResolver.GetString(358695877), femail, value)
            End Set
        End Property
        Private fnote As String
        ''' <summary>
        ''' Size(-1) asks XPO for an unlimited-length column, so long text is not held to the
        ''' default 100-character string size.
        ''' </summary>
        <Size(-1)> _
        Public Property note As String
            Get
                Return fnote
            End Get
            Set(value As String)
                SetPropertyValue(ResourceStringResolver.GetString(358821374), fnote, value)
            End Set
        End Property
        Private findirizzo As String
        Public Property indirizzo As String
            Get
                Return findirizzo
            End Get
            Set(value As String)
                SetPropertyValue(ResourceStringResolver.GetString(358821477), findirizzo, value)
            End Set
        End Property
        Private fcap As String
        ''' <summary>
        ''' Text, so a value such as 00123 keeps its leading zeros.
        ''' </summary>
        Public Property cap As String
            Get
                Return fcap
            End Get
            Set(value As String)
                SetPropertyValue(ResourceStringResolver.GetString(358839916), fcap, value)
            End Set
        End Property
        Private fcity As String
        Public Property city As String
            Get
                Return fcity
            End Get
            Set(value As String)
                SetPropertyValue(ResourceStringResolver.GetString(358821765), fcity, value)
            End Set
        End Property
        Private fprovincia As String
        Public Property provincia As String
            Get
                Return fprovincia
            End Get
            Set(value As String)
                SetPropertyValue(ResourceStringResolver.GetString(358821287), fprovincia, value)
            End Set
        End Property
        Private fcf As String
        ''' <summary>
        ''' cf and piva below are separate strings with no check between them; either may be empty
        ''' while the other is set.
        ''' </summary>
        Public Property cf As String
            Get
                Return fcf
            End Get
            Set(value As String)
                SetPropertyValue(ResourceStringResolver.GetString(358839826), fcf, value)
            End Set
        End Property
        Private fpiva As String
        Public Property piva As String
            Get
                Return fpiva
            End Get
            Set(value As String)
                SetPropertyValue(ResourceStringResolver.GetString(358839856), fpiva, value)
            End Set
        End Property
        Private fidCliente As Int32
        ''' <summary>
        ''' Int32 defaults to 0 on a new object, so 0 can't be told apart from an id that was never
        ''' assigned.
        ''' </summary>
        Public Property idCliente As Int32
            Get
                Return fidCliente
            End Get
            Set(value As Int32)
                SetPropertyValue(ResourceStringResolver.GetString(358618925), fidCliente, value)
            End Set
        End Property
        Private fPEC As String
        ''' <summary>
        ''' Another unvalidated string, with its own resolver id distinct from email above.
        ''' </summary>
        Public Property PEC As String
            Get
                Return fPEC
            End Get
            Set(value As String)
                SetPropertyValue(ResourceStringResolver.GetString(358680865), fPEC, value)
            End Set
        End Property
        ''' <summary>
        ''' Runs only for newly created objects and adds no defaults, so all fields start at their
        ''' type defaults.
        ''' </summary>
        Public Overrides Sub AfterConstruction()
            MyBase.AfterConstruction()
        End Sub

        ''' <summary>
        ''' Auto-implemented, so assigning it skips SetPropertyValue and raises no change
        ''' notification; a change to it alone does not go through XPO's change tracking.
        ''' </summary>
        Public Property elabora As Boolean
    End Class
End Namespace
