' Holds a changeable pair of generic values, exposed as Key and idArticolo, and writes both out as
' a single line of text.
Imports System.Text

Friend NotInheritable Class Pair5(Of T0, T1)

#Region "Fields"

    Private _key As T0
    Private _idArticolo As T1

#End Region


#Region "Constructors"

    Public Sub New(ByVal key As T0, ByVal id As T1)
        Me._key = key
        Me._idArticolo = id
    End Sub


#End Region

#Region "Methods"

    ''' <summary>
    ''' Wraps two name=value entries, each ending in a semicolon, in braces. The key is labelled gid
    ''' rather than Key, so a key of 7 and an idArticolo of 12 give {gid=7;idArticolo=12;}. A
    ''' Nothing value prints as an empty string, as in gid=;.
    ''' </summary>
    Public Overrides Function ToString() As String
        'first  the start
        Dim stringBuilder As New StringBuilder("{")
        'then the properties
        stringBuilder.AppendFormat("{0}={1};", "gid", Me._key)
        stringBuilder.AppendFormat("{0}={1};", "idArticolo", Me._idArticolo)
        'then end it
        stringBuilder.Append("}"c)
        'return it to String
        Return stringBuilder.ToString()
    End Function

#End Region

#Region "Properties"

    Public Property Key() As T0
        Get
            Return Me._key
        End Get
        Set(ByVal value As T0)
            Me._key = value
        End Set
    End Property

    Public Property idArticolo() As T1
        Get
            Return Me._idArticolo
        End Get
        Set(ByVal value As T1)
            Me._idArticolo = value
        End Set
    End Property

#End Region


End Class
