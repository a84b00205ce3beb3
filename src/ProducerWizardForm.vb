' Lets the user pick an inventory scope on a wizard page and, for one particular choice, a
' producer. The radio group's selection enables or disables the producer lookup. Page validation
' stops the wizard from advancing until a choice is made, and until a producer is picked when that
' choice is the single-producer option. After the page is passed, callers read the result through
' GetChoiceValue and GetSelectedProducerId.
Partial Public NotInheritable Class ProducerWizardForm

    Public Sub New()
        MyBase.New()

        'Chiamata richiesta da Progettazione Windows Form.
        InitializeComponent()

        'Aggiungere il codice di inizializzazione dopo la chiamata a InitializeComponent

    End Sub

    Private Sub ChoiceGroup_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles ChoiceGroup.SelectedIndexChanged
        Dim radio As DevExpress.XtraEditors.RadioGroup = CType(sender, DevExpress.XtraEditors.RadioGroup)
        Dim value As Object = radio.EditValue
        ' The same resource string is checked in validation and in GetChoiceValue, so the lookup
        ' is enabled exactly for the option that maps to SingleProducer.
        If (value.ToString = ResourceStringResolver.GetString(358647485)) Then
            ProducerLookUp.Enabled = True
        Else
            ProducerLookUp.Enabled = False
        End If
    End Sub

    Private Sub SelectPage_PageValidating(ByVal sender As Object, ByVal e As Global.DevExpress.XtraWizard.WizardPageValidatingEventArgs) Handles SelectPage.PageValidating
        If ChoiceGroup.EditValue Is Nothing Then
            DevExpress.XtraEditors.XtraMessageBox.Show(ResourceStringResolver.GetString(358890967), ResourceStringResolver.GetString(358815109), MessageBoxButtons.OK, MessageBoxIcon.Warning)
            ' Setting Valid to False keeps the wizard on this page.
            e.Valid = False
            Exit Sub
        End If

        If CStr(ChoiceGroup.EditValue) = ResourceStringResolver.GetString(358647485) Then

            If ProducerLookUp.EditValue Is Nothing Then
                DevExpress.XtraEditors.XtraMessageBox.Show(ResourceStringResolver.GetString(358890787), ResourceStringResolver.GetString(358854334), MessageBoxButtons.OK, MessageBoxIcon.Warning)
                e.Valid = False
                Exit Sub
            End If
        End If
    End Sub

    Public Function GetChoiceValue() As InventoryOperations.InventoryScope
        Dim value As Object = ChoiceGroup.EditValue
        If value = ResourceStringResolver.GetString(358647485) Then
            Return InventoryOperations.InventoryScope.SingleProducer
        Else
            ' Any value other than the single-producer string yields AllProducers.
            Return InventoryOperations.InventoryScope.AllProducers
        End If
    End Function

    Public Function GetSelectedProducerId() As Nullable(Of Guid)
        Dim value As Object = ProducerLookUp.EditValue
        ' Returns Nothing when no producer is selected; otherwise the lookup value is converted to
        ' a nullable Guid.
        If value Is Nothing Then Return Nothing
        Return CType(value, Nullable(Of System.Guid))
    End Function

End Class
