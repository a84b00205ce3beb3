''' <summary>
''' Declares a public class; this declaration itself adds no members or behaviour.
''' </summary>
Public Class rptChiusuraTipiPagamento

End Class
