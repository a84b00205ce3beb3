''' <summary>
''' Pairs a code type with a code value, both plain strings stored as given, with no check that the
''' value suits the type.
''' </summary>
Public Class clsFE_CodiceArticolo

    Private _codiceValore As String
    Private _codiceTipo As String
    Property CodiceTipo() As String
        Get
            Return _codiceTipo
        End Get
        Set(ByVal value As String)
            _codiceTipo = value
        End Set
    End Property
    Property CodiceValore() As String
        Get
            Return _codiceValore
        End Get
        Set(ByVal value As String)
            _codiceValore = value
        End Set
    End Property
End Class
