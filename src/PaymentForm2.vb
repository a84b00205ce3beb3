' Collects a payment's settings in a dialog: the document type, the payment method, a VAT-code and
' a department lookup, and a pair of linked amount and percent fields. On load the two lookups get
' default records, and choosing the document type turns the payment-method controls on or off. The
' amount and percent fields recompute each other from a base amount set by the caller through
' SetBaseAmount, with the bEventsBlocked flag keeping one edit from bouncing back into the other.
' After OK, callers read the results through the getter functions.
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraEditors
Imports DevExpress.Data.Filtering
Imports CALTEVEX.COM.dati

Public NotInheritable Class PaymentForm2
    Inherits MainForm

    Sub New()
        InitializeComponent()
        ' The rule on the type combo is checked by DxValidationProvider1.Validate in bOK_Click, so
        ' the dialog cannot return OK until it passes.
        DxValidationProvider1.SetValidationRule(cbTipoDocumento, New ComboIndexRangeRule(2) With {.ErrorText = "selzionare un tipo di documento"})
    End Sub

    Private Sub PaymentForm2_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Each lookup defaults to the first record matching a criteria string read from resources;
        ' any failure, including no match, is swallowed and leaves that lookup empty.
        Try
            cbListino.EditValue = DirectCast(Xpo.FindObject(GetType(codiciIVA), CriteriaOperator.Parse(ResourceStringResolver.GetString(358661195), True)), codiciIVA).gid
        Catch ex As Exception
        End Try
        Try
            cbCliente.EditValue = DirectCast(Xpo.FindObject(GetType(Dipartimenti), CriteriaOperator.Parse(ResourceStringResolver.GetString(358661195), True)), Dipartimenti).gid
        Catch ex As Exception
        End Try

        ' Starting with no type selected makes the user pick one, and GetDocumentType throws until
        ' they do.
        cbTipoDocumento.SelectedIndex = -1

    End Sub

    Private Sub cbTipoDocumento_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbTipoDocumento.SelectedIndexChanged
        ' Only index 1, which GetDocumentType maps to SCONTRINO, enables the payment group and its
        ' three method controls.
        If cbTipoDocumento.SelectedIndex = 1 Then
            LayoutControlGroup1.Enabled = True
        Else
            LayoutControlGroup1.Enabled = False
        End If
        Bancomat.Enabled = LayoutControlGroup1.Enabled
        Contanti.Enabled = LayoutControlGroup1.Enabled
        CartaDiCredito.Enabled = LayoutControlGroup1.Enabled
    End Sub

    Private Sub bOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bOK.Click
        Dim validate As Boolean = DxValidationProvider1.Validate
        If Not validate Then
            XtraMessageBox.Show("La pagina contiene errori di immissione. Controllare i campi evidenziati")
            Return
        End If

        DialogResult = Windows.Forms.DialogResult.OK
    End Sub

    Public Function GetAmount() As Decimal
        Return textSpese.EditValue
    End Function

    Public Sub SetAmount(ByVal d As Decimal)
        textSpese.EditValue = d
    End Sub

    Public Function GetPercent() As Decimal
        Return textSconto.EditValue
    End Function

    Public Sub SetPercent(ByVal d As Decimal)
        textSconto.EditValue = d
    End Sub

    Friend Function GetDocumentType() As DocumentBuilder.eTipoDocumento
        ' The combo order has to match this mapping; any index outside 0 to 2, including -1,
        ' throws.
        Select Case cbTipoDocumento.SelectedIndex
            Case 0
                Return DocumentBuilder.eTipoDocumento.FATTURA
            Case 1
                Return DocumentBuilder.eTipoDocumento.SCONTRINO
            Case 2
                Return DocumentBuilder.eTipoDocumento.NON_FISCALE
            Case Else
                Throw New Exception("Nessun tipo di documento selezionato")
        End Select
    End Function

    Friend Function GetPaymentMethod() As DocumentBuilder.PaymentType
        ' Bancomat wins over credit card when both are checked, and cash is returned whenever
        ' neither is, even if Contanti is unchecked.
        If Bancomat.Checked Then Return DocumentBuilder.PaymentType.eBANCOMAT
        If CartaDiCredito.Checked Then Return DocumentBuilder.PaymentType.eCCREDITO
        Return DocumentBuilder.PaymentType.eCASH
    End Function

    Friend Function GetVatCodeId() As Guid
        Dim s As Object = cbListino.EditValue
        ' An empty lookup returns Nothing, which for a Guid is Guid.Empty.
        Return If(s Is Nothing, Nothing, DirectCast(s, Guid))
    End Function

    Friend Function GetDepartmentId() As Guid
        Dim s As Object = cbCliente.EditValue
        Return If(s Is Nothing, Nothing, DirectCast(s, Guid))
    End Function

    Dim _modello As Guid = Nothing
    Public Function GetSelectedGuid() As Guid
        Return _modello
    End Function
    Public Sub SetSelectedGuid(ByVal g As Guid)
        _modello = g
    End Sub

    ''' <summary>
    ''' The base amount that all amount and percent conversions below are computed from.
    ''' </summary>
    Dim _iva As Decimal = 0
    Public Function GetBaseAmount() As Decimal
        Return _iva
    End Function
    Public Sub SetBaseAmount(ByVal [Decimal] As Decimal)
        _iva = [Decimal]
    End Sub

    ''' <summary>
    ''' Set after textSpese rewrites the percent, so the next textSconto validation does not
    ''' recompute the amount from the derived percent.
    ''' </summary>
    Dim bEventsBlocked As Boolean = False
    Private Sub textSconto_Validated(ByVal sender As Object, ByVal e As System.EventArgs) Handles textSconto.Validated
        If bEventsBlocked Then
            bEventsBlocked = False
            Return
        End If
        If String.IsNullOrEmpty(textSconto.EditValue) Then Return
        ' With a base of 200 and a percent of 10, the amount becomes 200 * 10 / 100 = 20; a zero
        ' percent leaves the amount unchanged.
        If textSconto.EditValue > 0 Then
            textSpese.EditValue = (_iva * CDec(textSconto.EditValue)) / 100
        End If
    End Sub

    Private Sub textSpese_Validated(ByVal sender As Object, ByVal e As System.EventArgs) Handles textSpese.Validated
        If String.IsNullOrEmpty(textSpese.Text) Then Return
        If textSpese.EditValue > 0 Then
            textSconto.EditValue = (100 - PriceMath.ComputeDiscountPercent(_iva, CDec(textSpese.EditValue)))
            ' Set after the assignment, because changing textSconto's value runs
            ' textSconto_EditValueChanged, which clears the flag.
            bEventsBlocked = True
            cbTipoDocumento.Focus()
            ' BeginInvoke delays the layout focus move until the current focus change has
            ' finished.
            BeginInvoke(New MethodInvoker(Sub() LayoutControl1.FocusHelper.FocusElement(LayoutControlItem6, True)))
        End If
    End Sub

    Private Sub textSconto_EditValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles textSconto.EditValueChanged
        bEventsBlocked = False
    End Sub

    Private Sub LookupEdit_QueryPopUp(sender As System.Object, e As System.ComponentModel.CancelEventArgs) Handles cbCliente.QueryPopUp
        Dim l As LookUpEdit = DirectCast(sender, LookUpEdit)
        ' Keeps the popup's height but sizes its width to the editor, less 4 pixels.
        l.Properties.PopupFormSize = New Size(l.Width - 4, l.Properties.PopupFormSize.Height)
    End Sub

    Private Sub textSpese_ParseEditValue(ByVal sender As System.Object, ByVal e As DevExpress.XtraEditors.Controls.ConvertEditValueEventArgs) Handles textSconto.ParseEditValue, textSpese.ParseEditValue
        ' Both numeric fields share the same currency parsing.
        ViewHelpers.ParseCurrencyEdit(e)
    End Sub
End Class
