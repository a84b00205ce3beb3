' A dialog for picking a customer from a lookup, along with a numeric code and a mode, which
' callers read back through the getters once it closes. Callers fill it beforehand with SetCode
' and SetSelectedClient. Pressing F8 opens a second picker, and the id it returns replaces the
' lookup value. OK closes the dialog with DialogResult.OK only when the validation provider
' passes.
Imports CALTEVEX.COM.dati
Imports DevExpress.Xpo
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraEditors.DXErrorProvider

Partial Public NotInheritable Class CustomerPickerForm
    Private selectedClient As cliente

    Public Sub New()

        ' Chiamata richiesta dalla finestra di progettazione.
        InitializeComponent()

        ' Aggiungere le istruzioni di inizializzazione dopo la chiamata a InitializeComponent().

    End Sub

    Private Sub avviso_cambio_Unita_di_misura_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

    End Sub

    Private Sub ShowSelectedClient()
        ' The client must not be Nothing, because its gid is read here.
        ClientLookUp.EditValue = selectedClient.gid
    End Sub

    Public Function GetCode() As Integer
        ' If EditValue is Nothing, CInt gives 0.
        Return CInt(CodeSpinEdit.EditValue)
    End Function

    Public Sub SetCode(ByVal a As Integer)
        CodeSpinEdit.EditValue = a
    End Sub

    Public Function GetSelectedClient() As cliente
        ' This reads the lookup's current value rather than selectedClient, so an F8 pick or a
        ' user edit is reflected.
        Return ViewHelpers.GetLookUpSourceRow(Of cliente)(ClientLookUp)
    End Function

    Public Sub SetSelectedClient(ByVal a As cliente)
        selectedClient = a
        ShowSelectedClient()
    End Sub

    Public Function GetMode() As String
        Return CStr(ModeRadioGroup.EditValue)
    End Function

    ''' <summary>
    ''' seleziona velocemente il cliente.
    ''' </summary>
    Private Sub Form_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown
        If e.KeyCode = Keys.F8 Then
            Using picker As New CustomerPickerForm2

                If picker.ShowDialog(Me) = DialogResult.OK Then
                    ' The lookup is changed only when the second picker returns OK, so cancelling
                    ' keeps the earlier value.
                    ClientLookUp.EditValue = picker.GetSelectedGuid()
                End If
            End Using

        End If
    End Sub

    Private Sub OkButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OkButton.Click
        Dim client As cliente = ViewHelpers.GetLookUpSourceRow(Of cliente)(ClientLookUp)
        If client Is Nothing Then
            ' Clearing an unmatched value leaves the lookup empty for the validation below.
            ClientLookUp.EditValue = Nothing
            XtraMessageBox.Show("Seleziona un cliente!", "Informazione", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            ClientLookUp.Focus()
        End If

        ' Validation still runs after the warning, and the dialog stays open unless it passes.
        If ValidationProvider.Validate Then Me.DialogResult = DialogResult.OK
    End Sub


End Class
