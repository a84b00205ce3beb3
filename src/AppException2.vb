''' <summary>
''' Exception type that only carries a caller-supplied message to the base Exception.
''' </summary>
Public Class AppException2
    Inherits Exception

    Public Sub New(ByVal message As String)
        MyBase.New(message)
    End Sub

End Class
