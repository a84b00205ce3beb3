' Persists one staged row that keeps listinoXLS and listinoDB side by side, together with gid,
' idArticolo, descrizione and codFornitore, all written through SetPropertyValue.
Namespace memMaps
    Public Class tooMuch
        Inherits DevExpress.Xpo.XPObject
        Public Sub New(session As DevExpress.Xpo.Session)
            MyBase.New(session)
        End Sub
        Private fgid As Guid
        Public Property gid As Guid
            Get
                Return fgid
            End Get
            Set(value As Guid)
                SetPropertyValue(ResourceStringResolver.GetString(358619135), fgid, value)
            End Set
        End Property
        Private fidArticolo As String
        Public Property idArticolo As String
            Get
                Return fidArticolo
            End Get
            Set(value As String)
                SetPropertyValue(ResourceStringResolver.GetString(358619109), fidArticolo, value)
            End Set
        End Property
        Private fdescrizione As String
        Public Property descrizione As String
            Get
                Return fdescrizione
            End Get
            Set(value As String)
                SetPropertyValue(ResourceStringResolver.GetString(358618943), fdescrizione, value)
            End Set
        End Property
        Private fcodFornitore As String
        ''' <summary>
        ''' Same resolver id as codFornitore in impArticolo, modArt and newArt.
        ''' </summary>
        Public Property codFornitore As String
            Get
                Return fcodFornitore
            End Get
            Set(value As String)
                SetPropertyValue(ResourceStringResolver.GetString(358963178), fcodFornitore, value)
            End Set
        End Property
        Private flistinoXLS As String
        ''' <summary>
        ''' Held as String, unlike the Decimal prices elsewhere, so a value is kept exactly as text:
        ''' '12,50' and '12.50' stay different strings, and comparing the two columns as numbers
        ''' needs parsing first.
        ''' </summary>
        Public Property listinoXLS As String
            Get
                Return flistinoXLS
            End Get
            Set(value As String)
                SetPropertyValue(ResourceStringResolver.GetString(358963106), flistinoXLS, value)
            End Set
        End Property
        Private flistinoDB As String
        ''' <summary>
        ''' Same String type as listinoXLS, so the two can be compared directly as text; nothing
        ''' here computes or checks a difference between them.
        ''' </summary>
        Public Property listinoDB As String
            Get
                Return flistinoDB
            End Get
            Set(value As String)
                SetPropertyValue(ResourceStringResolver.GetString(358963087), flistinoDB, value)
            End Set
        End Property
        Public Overrides Sub AfterConstruction()
            MyBase.AfterConstruction()
        End Sub
    End Class
End Namespace
