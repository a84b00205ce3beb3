''' <summary>
''' Declares a public class with no members, fields, methods or behavior of its own.
''' </summary>
Public Class AffiliationsReport

End Class
