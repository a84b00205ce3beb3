' Persists one importable field record, with descrizione and an integer indice, and exposes the
' ClientFieldMap rows that point at it as the many side of the shared association.
Imports DevExpress.Xpo
Namespace memMaps
    Public Class campiDaImportare
        Inherits DevExpress.Xpo.XPObject
        Public Sub New(session As DevExpress.Xpo.Session)
            MyBase.New(session)
        End Sub
        Private fdescrizione As String
        Public Property descrizione() As String
            Get
                Return fdescrizione
            End Get
            Set(value As String)
                SetPropertyValue(ResourceStringResolver.GetString(358618943), fdescrizione, value)
            End Set
        End Property
        Private findice As Integer
        ''' <summary>
        ''' Plain Integer with no uniqueness or range check here, so two records may hold the same
        ''' indice.
        ''' </summary>
        Public Property indice() As Integer
            Get
                Return findice
            End Get
            Set(value As Integer)
                SetPropertyValue(ResourceStringResolver.GetString(358868501), findice, value)
            End Set
        End Property
        <Association("mapReferencescampiDaImportare", GetType(ClientFieldMap))> _
        Public ReadOnly Property maps() As DevExpress.Xpo.XPCollection(Of ClientFieldMap)
            Get
                ' GetCollection returns the ClientFieldMap objects whose Source is this record;
                ' adding one to it sets that object's Source to this record.
                Return GetCollection(Of ClientFieldMap)(ResourceStringResolver.GetString(358970100))
            End Get
        End Property
        Public Overrides Sub AfterConstruction()
            MyBase.AfterConstruction()
        End Sub
    End Class
End Namespace
