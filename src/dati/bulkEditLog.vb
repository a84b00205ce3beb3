Namespace Global.CALTEVEX.COM.dati
    Public Class bulkEditLog
        Inherits BASE_ALL

        Public Sub New(session As Session)
            MyBase.New(session)
        End Sub

        ''' <summary>
        ''' Links to its bulkEditOp by plain reference; the three price pairs keep the Ori value
        ''' beside the New one, e.g. webIvatoOri 10.00 and webIvatoNew 12.00.
        ''' </summary>
        Public Property bulkEditOp As bulkEditOp
        Public Property acquistoNettoOri As Decimal
        Public Property acquistoNettoNew As Decimal
        Public Property venditaIvatoOri As Decimal
        Public Property venditaIvatoNew As Decimal
        Public Property webIvatoOri As Decimal
        Public Property webIvatoNew As Decimal
    End Class
End Namespace
