' Edits one cliente record in a dialog that shares the record's session. The constructor binds the
' record, keeps the code field read-only and rejects records whose gid is empty. Confirming first
' validates the form, then calls the supplied callback with the record and a flag that starts
' False. The dialog closes only when the callback sets that flag to True.
Imports CALTEVEX.COM.dati

Imports DevExpress.XtraEditors
Imports DevExpress.Data.Filtering
Imports CALTEVEX.com

Partial Public NotInheritable Class ClientEditForm

    Private ReadOnly cliente As cliente

    Friend Sub New(ByVal cliente As cliente, ByVal callBackAggiorna As RecordCheckHandler)
        InitializeComponent()

        ' The collection gets the record's session before the record is added to it below.
        Clients.Session = cliente.Session
        Me.cliente = cliente

        DataSession = cliente.Session
        Validator = callBackAggiorna

        Me.Clients.Add(cliente)

        'evito di dover digitare una campo non numerico
        Me.CodeEdit.Enabled = False

        ' An empty gid aborts construction, so such a record never reaches the dialog.
        If (cliente.gid = Guid.Empty) Then
            Text = "T_9207"
            Throw New System.Exception("T_9211")
        End If

        SetDateCaptions(cliente.dataCreazione, cliente.dataUltimaModifica)

        Me.Text = "T_9205" & Me.cliente.descrizione

    End Sub


    Private Sub selfLoad(ByVal a As Object, ByVal e As System.EventArgs) Handles Me.Load
        If (Me.cliente.gid = Guid.Empty) Then
            Throw New System.Exception("T_9211")
        End If
    End Sub


    Private Sub selfShown(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Shown


        ' BeginInvoke queues the focus change so it runs after the Shown handler has returned.
        BeginInvoke(New MethodInvoker(AddressOf selfInvoke))

    End Sub

    Protected Friend Overrides Sub ConfirmDialog()

        If Not ValidationProvider.Validate Then

            Exit Sub

        Else

            ' With no callback set, confirming throws instead of closing.
            If Not Validator Is Nothing Then

                Dim chiudi As Boolean = False
                ' eseguo il gettone 
                Validator(cliente, chiudi)
                ' e mi attendo una risposta per chiudere
                If (chiudi) Then MyBase.ConfirmDialog()
            Else
                Throw New System.Exception("T_9211")
            End If

        End If

    End Sub

    Private Sub selfInvoke()
        LayoutControl.FocusHelper.FocusElement(Me.DescriptionItem, True)
    End Sub
End Class
