' A user control that shows one appointment with editable notes and turns its Enter, Wait and
' Cancel buttons into events carrying that appointment's gid, leaving the handling to subscribers.
' Each click handler reads the stored appointment, so Appointment is assigned before the buttons
' are used.
Imports CALTEVEX.COM.dati

Public Class AppointmentControl

    ReadOnly Property Notes() As String
        Get
            Return NotesMemo.Text
        End Get
    End Property

    ''' <summary>
    ''' All three events pass only the appointment's gid.
    ''' </summary>
    Public Delegate Sub WaitRequestedHandler(gidAppuntamento As System.Guid)
    Public Delegate Sub EnterSalonHandler(gidAppuntamento As System.Guid)
    Public Delegate Sub CancelRequestedHandler(gidAppuntamento As System.Guid)

    Public Event WaitRequested As WaitRequestedHandler
    Public Event EnterSalon As EnterSalonHandler
    Public Event CancelRequested As CancelRequestedHandler

    Private _Appuntamento As appuntamento

    Public Sub New()
        ' This call is required by the designer.
        InitializeComponent()
    End Sub

    Private Sub EnterButton_Click(sender As System.Object, e As System.EventArgs) Handles EnterButton.Click
        RaiseEvent EnterSalon(Me._Appuntamento.gid)
    End Sub

    Public Sub SetNotes(value As String)
        NotesMemo.Text = value
    End Sub

    ''' <summary>
    ''' The setter only ever disables buttons or changes Enter's caption and never restores them, so
    ''' a later assignment keeps states set earlier.
    ''' </summary>
    Property Appointment() As appuntamento
        Get
            Return _Appuntamento
        End Get
        Set(ByVal value As appuntamento)
            _Appuntamento = value

            If Not (_Appuntamento Is Nothing) Then
                If Not _Appuntamento.inAttesa Is Nothing Then
                    EnterButton.Enabled = False
                    ' A wait time of 14:30 makes the caption the current culture's short time,
                    ' such as "14:30".
                    EnterButton.Text = _Appuntamento.inAttesa.Value.ToShortTimeString
                End If

                If Not _Appuntamento.outSalone Is Nothing Then CancelButton.Enabled = False

                ' A no-show disables Cancel and Enter but leaves Wait enabled.
                If _Appuntamento.noShow Then
                    CancelButton.Enabled = False
                    EnterButton.Enabled = False
                End If
            End If

        End Set
    End Property

    Private Sub WaitButton_Click(sender As System.Object, e As System.EventArgs) Handles WaitButton.Click
        RaiseEvent WaitRequested(Me._Appuntamento.gid)
    End Sub

    Private Sub CancelButton_Click(sender As System.Object, e As System.EventArgs) Handles CancelButton.Click
        RaiseEvent CancelRequested(Me._Appuntamento.gid)
    End Sub
End Class
