''' <summary>
''' Holds four independent strings, each read and written through its own Get/Set method pair
''' instead of properties. Each setter overwrites its field without validation or conversion. Each
''' getter returns the last stored value, or Nothing if that setter was never called. No field
''' depends on another, so calls may come in any order.
''' </summary>
Public NotInheritable Class TextHolder

    Private _Id_licenza As String
    Private _nome_LIC As String
    Private _TipoLicenza As String
    Private _Data_scadenza As String

    Public Function GetFirstText() As String
        Return _Id_licenza
    End Function

    Public Sub SetFirstText(ByVal a As String)
        _Id_licenza = a
    End Sub

    Public Function GetSecondText() As String
        Return _nome_LIC
    End Function

    Public Sub SetSecondText(ByVal a As String)
        _nome_LIC = a
    End Sub

    Public Function GetThirdText() As String
        Return _TipoLicenza
    End Function

    Public Sub SetThirdText(ByVal a As String)
        _TipoLicenza = a
    End Sub

    Public Function GetFourthText() As String
        Return _Data_scadenza
    End Function

    Public Sub SetFourthText(ByVal a As String)
        _Data_scadenza = a
    End Sub
End Class
