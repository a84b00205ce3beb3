''' <summary>
''' Pairs an integer index with a description, both set by the constructor and changeable through
''' indice and descrizione. nome and riga are read-only aliases returning descrizione and indice, so
''' a change through either name shows in both.
''' </summary>
Friend Class colonna
    Public Sub New(id As Integer, s As String)
        _indice = id
        _descrizione = s
    End Sub
    Private _descrizione As String
    Private _indice As Integer


    Public Property indice As Integer
        Get
            Return _indice
        End Get
        Set(value As Integer)
            _indice = value
        End Set
    End Property
    Public Property descrizione As String
        Get
            Return _descrizione
        End Get
        Set(value As String)
            _descrizione = value
        End Set
    End Property

    Public ReadOnly Property nome As String
        Get
            Return descrizione
        End Get
    End Property
    Public ReadOnly Property riga As Integer
        Get
            Return indice
        End Get
    End Property
End Class
