''' <summary>
''' A nonTrovato entry that also carries an error message; the row number and article id go to the
''' base constructor.
''' </summary>
Public Class clsErrore
    Inherits nonTrovato
    Private _errore As String

    Sub New(ByVal nRiga As Integer, ByVal idArticolo As String, ByVal errore As String)
        MyBase.New(nRiga, idArticolo)
        _errore = errore

    End Sub

    Property errore() As String
        Get
            Return _errore
        End Get
        Set(ByVal value As String)
            _errore = value
        End Set
    End Property
End Class
