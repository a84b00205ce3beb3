''' <summary>The deposit documents of a quote (date, number, kind, total), printed inside the quote.</summary>
Public Class rptPreventivoSubAcconti
    Inherits SimpleReport

    Public Sub New()
        MyBase.New("Acconti", "dataDoc", "numDoc", "tipoDoc", "totDocIvato")
    End Sub
End Class
