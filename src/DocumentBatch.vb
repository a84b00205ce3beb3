' Holds a list of tmpDoc items, a current document and an active flag, each read and set through
' plain accessors with no checks between them.
Imports CaltevexCom.tmp

Public NotInheritable Class DocumentBatch
    Private documents As System.Collections.Generic.List(Of tmpDoc)
    Private currentDocument As tmpDoc
#Disable Warning BC42024 ' Variabile non utilizzata: 'amount'.
    Private amount As Decimal
#Enable Warning BC42024 ' Variabile non utilizzata: 'amount'.
    Private active As Boolean = False
    Sub New()
        documents = New System.Collections.Generic.List(Of tmpDoc)()
    End Sub

    ''' <summary>
    ''' Returns the batch's own list, so adding or removing items changes this batch.
    ''' </summary>
    Function GetDocuments() As System.Collections.Generic.List(Of tmpDoc)
        Return documents
    End Function

    ''' <summary>
    ''' Nothing until SetCurrentDocument runs, and it need not be in the list.
    ''' </summary>
    Function GetCurrentDocument() As tmpDoc
        Return currentDocument
    End Function

    Sub SetCurrentDocument(doc As tmpDoc)
        currentDocument = doc
    End Sub
    Function IsActive() As Boolean
        Return active
    End Function

    Sub SetActive(value As Boolean)
        active = value
    End Sub

End Class
