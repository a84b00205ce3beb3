Namespace Global.CALTEVEX.COM.dati
    Public Class sconto
        Inherits BASE_ALL

        Public Sub New(session As Session)
            MyBase.New(session)
        End Sub

        Public Property merceologica As Merceologiche
        ''' <summary>
        ''' XPO pairs the two ends of an association by this name, so changing it here without
        ''' changing the other end breaks the link to produttori.
        ''' </summary>
        <Association("produttori-sconti")>
        Public Property produttore As produttori
        ''' <summary>
        ''' Ten separate Integer columns, sconto1 to sconto10, with no link between them, and as
        ''' Integer none of them can store a value such as 12.5.
        ''' </summary>
        Public Property sconto1 As Integer
        Public Property sconto2 As Integer
        Public Property sconto3 As Integer
        Public Property sconto4 As Integer
        Public Property sconto5 As Integer
        Public Property sconto6 As Integer
        Public Property sconto7 As Integer
        Public Property sconto8 As Integer
        Public Property sconto9 As Integer
        Public Property sconto10 As Integer

        ''' <summary>
        ''' Each percentualeSconto property is a PersistentAlias of the sconto column with the same
        ''' number, so it has no column of its own, and a criterion or sort on percentualeSconto3
        ''' runs on sconto3.
        ''' </summary>
        <PersistentAlias("sconto1")> Public ReadOnly Property percentualeSconto1 As Integer
        <PersistentAlias("sconto2")> Public ReadOnly Property percentualeSconto2 As Integer
        <PersistentAlias("sconto3")> Public ReadOnly Property percentualeSconto3 As Integer
        <PersistentAlias("sconto4")> Public ReadOnly Property percentualeSconto4 As Integer
        <PersistentAlias("sconto5")> Public ReadOnly Property percentualeSconto5 As Integer
        <PersistentAlias("sconto6")> Public ReadOnly Property percentualeSconto6 As Integer
        <PersistentAlias("sconto7")> Public ReadOnly Property percentualeSconto7 As Integer
        <PersistentAlias("sconto8")> Public ReadOnly Property percentualeSconto8 As Integer
        <PersistentAlias("sconto9")> Public ReadOnly Property percentualeSconto9 As Integer
        <PersistentAlias("sconto10")> Public ReadOnly Property percentualeSconto10 As Integer
    End Class
End Namespace
