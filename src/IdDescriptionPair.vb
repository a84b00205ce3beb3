''' <summary>
''' Pairs an identifier of type T0 with a description of type T1, both set by the constructor and
''' still writable afterwards. ToString joins a resource-string opening, one formatted label and
''' value segment for each property, and a closing brace.
''' </summary>
Friend NotInheritable Class IdDescriptionPair(Of T0, T1)

    Public Sub New(ByVal idValue As T0, ByVal descrizione As T1)
        MyBase.New()
        Me.Id = idValue
        Me.descrizione = descrizione
    End Sub


    Public Overrides Function ToString() As String
        Dim sb As New System.Text.StringBuilder(ResourceStringResolver.GetString(358619058))
        sb.AppendFormat(ResourceStringResolver.GetString(358619067), ResourceStringResolver.GetString(358618934), Id)
        sb.AppendFormat(ResourceStringResolver.GetString(358619035), ResourceStringResolver.GetString(358618943), descrizione)
        sb.Append("}"c)
        Return sb.ToString()
    End Function

    Public Property Id As T0

    Public Property descrizione As T1


End Class
