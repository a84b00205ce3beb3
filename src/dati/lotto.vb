Namespace Global.CALTEVEX.COM.dati
    ''' <summary>
    ''' Holds a stock lot of an article, with loaded and unloaded quantities, expiry, printing
    ''' state, events text and a deposit code. Stock levels are computed from carico and scarico
    ''' rather than stored.
    ''' </summary>
    Public Class lotto
        Inherits BASE_ALL

        Public Sub New(session As Session)
            MyBase.New(session)
        End Sub

        <Association("articolo-lotti")>
        Public Property idArticolo As articolo
        Public Property idLotto As String
        Public Property dataScadenza As Date
        Public Property carico As Decimal
        Public Property scarico As Decimal

        ''' <summary>
        ''' Computed in memory and never stored. For example, carico 10 and scarico 3 give 7, and it
        ''' goes negative when scarico exceeds carico.
        ''' </summary>
        <NonPersistent>
        Public ReadOnly Property esistenza As Decimal
            Get
                Return carico - scarico
            End Get
        End Property

        ''' <summary>
        ''' Returns esistenza unchanged, so the two figures always agree.
        ''' </summary>
        <NonPersistent>
        Public ReadOnly Property disponibilita As Decimal
            Get
                Return esistenza
            End Get
        End Property

        ''' <summary>
        ''' Aliases idLotto, the lot code string, not the object's key.
        ''' </summary>
        <PersistentAlias("idLotto")> Public ReadOnly Property lotto As String
        Public Property stampato As Boolean
        Public Property stampaUltima As Date
        Public Property eventi As String

        Public Property idDeposito As String
    End Class
End Namespace
