''' <summary>
''' Maps each eTIPO member to a display string from ResourceStringResolver and can return every
''' description as an array.
''' </summary>
Public NotInheritable Class ItemSourceHelper
    Friend Enum eTIPO As Integer
        ESTERNO = 0
        MAGAZZINO = 1
        SCONTO_SU_SPESA = 2
    End Enum


    Friend Shared Function GetDescription(tipo As eTIPO) As String
        Select Case tipo
            Case eTIPO.ESTERNO
                Return ResourceStringResolver.GetString(358679020)
            Case eTIPO.MAGAZZINO
                Return ResourceStringResolver.GetString(358678991)
            Case eTIPO.SCONTO_SU_SPESA
                Return ResourceStringResolver.GetString(358678819)
            ' An integer outside 0 to 2 cast to eTIPO lands here and gets the fallback string, not
            ' an error.
            Case Else
                Return ResourceStringResolver.GetString(358678813)
        End Select
    End Function

    Friend Shared Function GetAllDescriptions() As String()
        Dim lst As New List(Of String)()

        ' Enum.GetValues sorts by value, so with members 0 to 2 each description's array index
        ' equals its member's integer value.
        Dim values As Array = [Enum].GetValues(GetType(eTIPO))
        For Each value As Object In values
            lst.Add(GetDescription(CType(value, eTIPO)))
        Next
        Return lst.ToArray()
    End Function
End Class
