''' <summary>
''' Pairs a linked document type id with its description.
''' </summary>
Public Class clsTipoDocCollegati

    Public Property idDocCollegato As Integer
    Public Property descrizione As String

    Public Sub New()

    End Sub
    Public Sub New(id As Integer, des As String)
        idDocCollegato = id
        descrizione = des
    End Sub
End Class
