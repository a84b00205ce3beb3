' Hosts a RepairPanel for one repair job and forwards each panel request, together with that job,
' to a RepairsControl.
Partial Public NotInheritable Class RepairForm

    Friend Sub New()

        ' Chiamata richiesta dalla finestra di progettazione.
        InitializeComponent()

        ' Aggiungere le istruzioni di inizializzazione dopo la chiamata a InitializeComponent().
        RepairPanel.ConfirmButton.Enabled = False
    End Sub
    Dim _dispidriparazione As RepairsControl = Nothing
    Dim _JobRiparazione As CALTEVEX.COM.dati.riparazione = Nothing

    Friend Sub New(ByVal _addfinestra As RepairsControl, ByVal _JobRiparazione As CALTEVEX.COM.dati.riparazione)

        ' Chains to the parameterless constructor so the controls exist first; used alone, that
        ' constructor leaves _dispidriparazione Nothing, yet the handlers dereference it.
        Me.New()


        _dispidriparazione = _addfinestra
        Me._JobRiparazione = _JobRiparazione
    End Sub

    Private Sub RepairPanel_CloseRequested() Handles RepairPanel.CloseRequested
        ' ShowRepairTotals is called on the type rather than the stored instance, and the form
        ' stays hidden until it returns.
        Me.Hide()
        RepairsControl.ShowRepairTotals(Me._JobRiparazione)
        Me.Show()

    End Sub
    Private Sub RepairPanel_RefreshRequested() Handles RepairPanel.RefreshRequested

        _dispidriparazione.PrintRepairLabels(Me._JobRiparazione)

    End Sub

    Private Sub RepairPanel_ValueSelected(ByVal value As String) Handles RepairPanel.ValueSelected

        _dispidriparazione.PrintRepairReport(Me._JobRiparazione, value)

    End Sub

    Private Sub RepairPanel_ActionRequested() Handles RepairPanel.ActionRequested

        _dispidriparazione.PrintRepairCard(Me._JobRiparazione)

    End Sub


    Private Sub RepairForm_Load(sender As Object, e As EventArgs) Handles MyBase.Load

    End Sub

    Private Sub RepairPanel_Load(sender As Object, e As EventArgs) Handles RepairPanel.Load


    End Sub

    Private Sub RepairPanel_ExportRequested() Handles RepairPanel.ExportRequested
        _dispidriparazione.SendRepairNotification(Me._JobRiparazione)
    End Sub
End Class
