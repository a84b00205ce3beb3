' Stand-in for DevExpress.Data: the enums and summary event arguments that grids share.
Namespace DevExpress.Data
    Public Enum ColumnSortOrder
        None
        Ascending
        Descending
    End Enum

    Public Enum SummaryItemType
        Sum
        Min
        Max
        Count
        Average
        Custom
        None
    End Enum

    Public Enum UnboundColumnType
        Bound
        [Integer]
        [Decimal]
        DateTime
        [String]
        [Boolean]
        [Object]
    End Enum

    Public Enum CustomSummaryProcess
        Start
        Calculate
        Finalize
    End Enum

    ' Arguments of a custom summary: the grid calls it to start, once per row to calculate, and to finish.
    Public Class CustomSummaryEventArgs
        Inherits EventArgs
        Private ReadOnly _row As Func(Of String, Object)

        Public Sub New(summaryProcess As CustomSummaryProcess, fieldValue As Object, totalValue As Object, row As Func(Of String, Object))
            Me.SummaryProcess = summaryProcess
            Me.FieldValue = fieldValue
            Me.TotalValue = totalValue
            _row = row
        End Sub

        Public Property SummaryProcess As CustomSummaryProcess
        Public ReadOnly Property FieldValue As Object
        Public Property TotalValue As Object

        Public Function GetValue(fieldName As String) As Object
            Return _row?.Invoke(fieldName)
        End Function
    End Class
End Namespace
