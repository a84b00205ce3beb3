' Holds two typed values and formats them as {gid=..., idLotto=...}.
Imports System.Text

Friend NotInheritable Class Pair4(Of T0, T1)

    Public Sub New(ByVal a As T0, ByVal e As T1)
        Id = a
        idLotto = e
    End Sub

    Public Overrides Function ToString() As String
        Dim builder As New StringBuilder("{")
        ' Id is printed under the label "gid".
        builder.AppendFormat("{0}={1}", "gid", Id)
        builder.AppendFormat(", {0}={1}", "idLotto", idLotto)
        builder.Append("}"c)
        Return builder.ToString()
    End Function

    Public Property Id() As T0
    Public Property idLotto() As T1

End Class
