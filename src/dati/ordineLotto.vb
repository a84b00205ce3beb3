Namespace Global.CALTEVEX.COM.dati
    ''' <summary>
    ''' Records a lot code and the quantity loaded for it against one order line, which owns the row
    ''' through ordineRig-ordineLotti.
    ''' </summary>
    Public Class ordineLotto
        Inherits BASE_ALL

        Public Sub New(session As Session)
            MyBase.New(session)
        End Sub

        Public Overrides Sub AfterConstruction()
            ' AfterConstruction runs only for newly created objects, not when loading, so each new
            ' row gets a fresh gid exactly once.
            MyBase.AfterConstruction() : gid = Guid.NewGuid()
        End Sub

        Public Property caricato As Decimal
        <Association("ordineRig-ordineLotti")>
        Public Property ordineRig As ordineRig
        Public Property idLotto As String
    End Class
End Namespace
