' Stand-in: the program's hidden-string table is not part of this source. GetString returns the
' number it is given as text, so captions, messages and criteria built from it are placeholders.
' It holds no table and decodes nothing.
Friend NotInheritable Class ResourceStringResolver

    Public Shared Function GetString(id As Integer) As String
        Return id.ToString(Globalization.CultureInfo.InvariantCulture)
    End Function

End Class
