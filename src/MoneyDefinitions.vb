''' <summary>
''' Nests an Integer-backed enum whose two members carry the fixed values 0 and 1.
''' </summary>
Public NotInheritable Class MoneyDefinitions
    Public Enum MoneyKind As Integer
        BANCONOTA = 0
        MONETA = 1
    End Enum
End Class
