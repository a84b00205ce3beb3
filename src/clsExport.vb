''' <summary>
''' Export result: a return code, a description and a list of FAmetadata entries.
''' </summary>
Public Class clsExport
    Private _description As String
    Private _returnCode As String
    ''' <summary>
    ''' Stays Nothing until assigned, since no constructor creates the list; callers must set it
    ''' before adding entries.
    ''' </summary>
    Private _message As List(Of FAmetadata)
    Property returnCode() As String
        Get
            Return _returnCode
        End Get
        Set(ByVal value As String)
            _returnCode = value
        End Set
    End Property
    Property description() As String
        Get
            Return _description
        End Get
        Set(ByVal value As String)
            _description = value
        End Set
    End Property
    Property message() As List(Of FAmetadata)
        Get
            Return _message
        End Get
        Set(ByVal value As List(Of FAmetadata))
            _message = value
        End Set
    End Property
End Class
