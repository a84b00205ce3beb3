''' <summary>Asks by which field the stock valuation pivot groups its articles.</summary>
Public Class ExportOptionsDialog
    Inherits SimpleDialog

    Private ReadOnly FieldCombo As New ComboBox With {.DropDownStyle = ComboBoxStyle.DropDownList, .DisplayMember = "Value"}

    Public Sub New()
        Text = "Raggruppa per"
        FieldCombo.Items.Add(New KeyValuePair(Of String, String)("ids", "Categoria merceologica"))
        FieldCombo.Items.Add(New KeyValuePair(Of String, String)("produttore", "Produttore"))
        FieldCombo.SelectedIndex = 0
        AddRow("Campo", FieldCombo)
        ClientSize = New Size(380, 120)
    End Sub

    ''' <summary>The field name the pivot groups by.</summary>
    Public Function sceltaTag() As String
        Return CType(FieldCombo.SelectedItem, KeyValuePair(Of String, String)).Key
    End Function
End Class
