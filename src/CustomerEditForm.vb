''' <summary>
''' Dialog for editing one customer-type record. It is bound to that record's session and checked by
''' a caller-supplied callback when the user confirms.
''' </summary>
Public NotInheritable Class CustomerEditForm
    Inherits ToolbarForm

    Private ReadOnly _clienteFornitore As CALTEVEX.COM.dati.tipoCliente
    Friend Sub New(ByVal clienteFornitore As CALTEVEX.COM.dati.tipoCliente, ByVal callback As ToolbarForm.RecordCheckHandler)

        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call.

        TypeCollection.Session = clienteFornitore.Session

        _clienteFornitore = clienteFornitore

        DataSession = clienteFornitore.Session
        Validator = callback

        TypeCollection.Add(clienteFornitore)

        ' A record without an identifier is rejected, but only after it has been registered and
        ' the session has been set.
        If clienteFornitore.gid = Guid.Empty Then Throw New Exception(My.Resources.exceptionInvalidPassedObject)
        Text = My.Resources.tipiCliente

        SetDateCaptions(clienteFornitore.dataCreazione, clienteFornitore.dataUltimaModifica)

        ' When the stored display mode is chnegozio, the price list item is never shown.
        If SalesDiscounts.LoadDisplayMode() = SalesDiscounts.DisplayMode.chnegozio Then PriceListItem.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never

    End Sub

    Protected Friend Overrides Sub ConfirmDialog()

        If ValidationProvider.Validate = False Then Exit Sub

        If Not Validator Is Nothing Then
            Dim abort As Boolean = False
            ' The base confirmation runs only when the callback sets the flag to True; otherwise
            ' nothing further happens.
            Validator.Invoke(_clienteFornitore, abort)
            If abort Then
                MyBase.ConfirmDialog()
            End If
        Else
            Throw New Exception(My.Resources.exceptionCallbackNotDefined)
        End If

    End Sub

End Class
