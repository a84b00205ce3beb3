''' <summary>
''' Shows an error to the user and lets them send a report with their name and mail: OK with
''' "Invia segnalazione" ticked sets Bottone to Send.
''' </summary>
Public Class ErrorForm
    Inherits SimpleDialog

    ''' <summary>
    ''' With AutoSize on and a maximum width of 440 and height of 0, long messages wrap at 440
    ''' pixels and the label grows downward without a height limit.
    ''' </summary>
    Private ReadOnly MessageLabel As New Label With {.AutoSize = True, .MaximumSize = New Size(440, 0)}
    ''' <summary>
    ''' Read-only, so the user can see the details but cannot change the text that CustomMessage
    ''' returns.
    ''' </summary>
    Private ReadOnly CustomMessageEdit As New DevExpress.XtraEditors.MemoEdit With {.[ReadOnly] = True, .Height = 90}
    Private ReadOnly NameEdit As New DevExpress.XtraEditors.TextEdit
    Private ReadOnly MailEdit As New DevExpress.XtraEditors.TextEdit
    Private ReadOnly SendCheck As New DevExpress.XtraEditors.CheckEdit With {.Text = "Invia segnalazione"}

    Public Sub New()
        Text = "Errore"
        AddRow("Errore", MessageLabel)
        AddRow("Dettagli", CustomMessageEdit)
        AddRow("Nome", NameEdit)
        AddRow("E-mail", MailEdit)
        AddRow("", SendCheck)
        ClientSize = New Size(560, 340)
    End Sub

    Public Property Message As String
        Get
            Return MessageLabel.Text
        End Get
        Set(ByVal value As String)
            MessageLabel.Text = value
        End Set
    End Property

    Public Property CustomMessage As String
        Get
            Return CustomMessageEdit.Text
        End Get
        Set(ByVal value As String)
            CustomMessageEdit.Text = value
        End Set
    End Property

    Public ReadOnly Property Bottone As ErrorReporter.ReportChoice
        Get
            ' Depends only on the check box, not on how the dialog was closed. An unticked box
            ' gives the value -1 cast to ReportChoice.
            Return If(SendCheck.Checked, ErrorReporter.ReportChoice.Send, CType(-1, ErrorReporter.ReportChoice))
        End Get
    End Property

    ''' <summary>
    ''' Nome and Mail return the typed text as it stands, without trimming or checks.
    ''' </summary>
    Public ReadOnly Property Nome As String
        Get
            Return NameEdit.Text
        End Get
    End Property

    Public ReadOnly Property Mail As String
        Get
            Return MailEdit.Text
        End Get
    End Property
End Class
