' Turns a filter criterion into a map from property name to the constant it is compared with.
' ExtractPropertyValues unwraps a top-level GroupOperator and hands each operand, or the lone
' criterion, to AddPropertyValue. AddPropertyValue keeps only binary comparisons shaped as
' property on the left and value on the right. The comparison kind is ignored, and nested groups
' are not searched.
Imports DevExpress.Data.Filtering

Public NotInheritable Class CriteriaValueExtractor
    Private _Criteri As CriteriaOperator = Nothing


    Public Sub New(criteria As CriteriaOperator)
        _Criteri = criteria
    End Sub

    Friend Shared Function ExtractPropertyValues(criteria As CriteriaOperator) As Dictionary(Of String, Object)
        Dim lst As New Dictionary(Of String, Object)()
        ' And and Or groups are unwrapped alike, so operands of an Or land in the same map.
        Dim op As GroupOperator = TryCast(criteria, GroupOperator)
        If ReferenceEquals(op, Nothing) Then
            Call AddPropertyValue(lst, criteria)
        Else
            For Each operand As CriteriaOperator In op.Operands
                Call AddPropertyValue(lst, operand)
            Next
        End If
        Return lst
    End Function

    Friend Shared Sub AddPropertyValue(Lista As Dictionary(Of String, Object), X As CriteriaOperator)
        Dim op As BinaryOperator = TryCast(X, BinaryOperator)
        If ReferenceEquals(op, Nothing) Then
            Return
        End If
        ' A reversed comparison such as 5 = [Qty] fails this shape and adds nothing.
        Dim sxOP As OperandProperty = TryCast(op.LeftOperand, OperandProperty)
        Dim dxOP As OperandValue = TryCast(op.RightOperand, OperandValue)

        If Not ReferenceEquals(sxOP, Nothing) Then
            If ReferenceEquals(dxOP, Nothing) Then
                Return
            End If
            ' The first occurrence wins, so for [A] > 1 And [A] < 9 the map holds A -> 1.
            If Not Lista.ContainsKey(sxOP.PropertyName) Then
                Lista.Add(sxOP.PropertyName, dxOP.Value)
            End If
        End If

    End Sub
End Class
