Namespace Global.CALTEVEX.COM.dati
    Public Class banca
        Inherits BASE_ALL_DESC

        Public Sub New(session As Session)
            MyBase.New(session)
        End Sub

        Public Property ABI As String
        Public Property localita As String

        ''' <summary>
        ''' codice is a read-only alias for ABI, so queries can filter by either name; no extra
        ''' column is stored.
        ''' </summary>
        <PersistentAlias("ABI")> Public ReadOnly Property codice As String
        Public Property cab As String
        Public Property note As String
        ''' <summary>
        ''' gidConto is a bare Guid, not a reference.
        ''' </summary>
        Public Property gidConto As Guid
    End Class
End Namespace
