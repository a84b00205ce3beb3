''' <summary>
''' Modal form that collects a password: the OK button sets DialogResult to OK only when
''' DxValidationProvider1 passes, so invalid input keeps the form open, and OttieniPassword runs
''' that validation again before returning the text of txtConferma.
''' </summary>
Public NotInheritable Class PasswordDialog

    ''' <summary>The password typed (the callers' names for it).</summary>
    Friend ReadOnly Property PasswordEdit As DevExpress.XtraEditors.TextEdit
        Get
            Return txtPassword
        End Get
    End Property

    ''' <summary>
    ''' Same txtPassword control as PasswordEdit, under a second name.
    ''' </summary>
    Friend ReadOnly Property TextEdit1 As DevExpress.XtraEditors.TextEdit
        Get
            Return txtPassword
        End Get
    End Property

    Public Sub New()

        ' Chiamata richiesta da Progettazione Windows Form.
        InitializeComponent()

    End Sub

    Private Sub btnOK_Click(sender As System.Object, e As System.EventArgs) Handles btnOK.Click
        If Me.DxValidationProvider1.Validate Then
            Me.DialogResult = Windows.Forms.DialogResult.OK
        End If
    End Sub

    Private Sub PasswordDialog_Shown(sender As Object, e As System.EventArgs) Handles Me.Shown
        Me.txtConferma.Focus()
    End Sub

    Friend Function OttieniPassword() As String
        ' Gives Nothing, not an empty string, when validation fails.
        Return If(Me.DxValidationProvider1.Validate, Me.txtConferma.Text, Nothing)
    End Function
End Class
