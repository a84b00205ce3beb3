' Edits a repair's status: the constructor preloads the lookup from the repair's current status
' and shows its code, OK sets DialogResult only after validation passes, and callers read or set
' the chosen status id through the two accessors.
Imports CALTEVEX.COM.dati
Imports System.Windows.Forms
Imports CALTEVEX.COM

Public NotInheritable Class RepairStatusDialog
    Inherits MainForm
    Private xr As dati.riparazione
    Friend Sub New(ByVal xi As dati.riparazione)
        InitializeComponent()
        ' The lookup stays blank when the repair has no status or that status holds no inner
        ' value.
        If xi.stato IsNot Nothing _
        AndAlso xi.stato.stato IsNot Nothing Then StatusLookUp.EditValue = DirectCast(xi.stato.stato, dati.BASE_ALL).gid
        CodeEdit.Text = xi.codice
        xr = xi
    End Sub
    Private Sub btnOk(ByVal sender As Object, ByVal e As System.EventArgs) Handles OkButton.Click
        If Not ValidationProvider.Validate() Then
            MessageBox.Show("Controllare gli errori", "Verifica", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Return
        End If
        Me.DialogResult = DialogResult.OK
    End Sub
    Friend Function GetSelectedStatusId() As Guid
        Dim x = StatusLookUp.EditValue
        ' Nothing in a Guid function becomes Guid.Empty, so an empty lookup reads as Guid.Empty.
        If x Is Nothing Then Return Nothing
        Return DirectCast(x, Guid)
    End Function
    Friend Sub SetSelectedStatusId(ByVal xiValue As Guid)
        StatusLookUp.EditValue = xiValue
    End Sub
End Class
