''' <summary>
''' Keys and descriptions of the sequence counters and constants the code names in pairs (one and two,
''' three and four, ...). Their texts are not in this source: as in StringConstants.vb, each holds its own name.
''' </summary>
Friend NotInheritable Class StringLookup
    Friend Shared Function FetchTextOne() As String
        Return "FetchTextOne"
    End Function
    Friend Shared Function FetchTextTwo() As String
        Return "FetchTextTwo"
    End Function
    Friend Shared Function FetchTextThree() As String
        Return "FetchTextThree"
    End Function
    Friend Shared Function FetchTextFour() As String
        Return "FetchTextFour"
    End Function
    Friend Shared Function FetchTextFive() As String
        Return "FetchTextFive"
    End Function
    Friend Shared Function FetchTextSix() As String
        Return "FetchTextSix"
    End Function
    Friend Shared Function FetchTextSeven() As String
        Return "FetchTextSeven"
    End Function
    Friend Shared Function FetchTextEight() As String
        Return "FetchTextEight"
    End Function
End Class
