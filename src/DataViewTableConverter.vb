''' <summary>
''' Copies an XPDataView into a new DataTable, with one column per view property (same name and
''' value type) and one row per record.
''' </summary>
Public NotInheritable Class DataViewTableConverter
    Friend Shared Function ConvertToDataTable(ByRef dv As DevExpress.Xpo.XPDataView) As DataTable
        If dv Is Nothing Then Return Nothing
        ' A view with no properties returns Nothing, the same as a missing view, rather than an
        ' empty table.
        If dv.Properties.Count = 0 Then Return Nothing

        Dim dt As New DataTable("DataTable")
        For Each dvp As DevExpress.Xpo.DataViewProperty In dv.Properties
            dt.Columns.Add(dvp.Name, dvp.ValueType)
        Next
        Dim k As DevExpress.Xpo.DataViewProperty
        For Each dr As DevExpress.Xpo.DataViewRecord In dv
            Dim row As DataRow = dt.NewRow
            For Each k In dv.Properties
                ' Null record values are stored as DBNull.Value, the DataTable marker for a null
                ' field.
                If dr(k.Name) Is Nothing Then
                    row(k.Name) = DBNull.Value
                Else
                    row(k.Name) = dr(k.Name)
                End If
            Next
            dt.Rows.Add(row)
        Next

        Return dt
    End Function
End Class
