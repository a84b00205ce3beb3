' Loads an appointment into the document control: it stores the appointment and source, sets the
' assignee, resets the document, resolves the customer, then adds one line per item that has an
' article.
Imports CALTEVEX.COM
Imports DevExpress.XtraReports.UI
Imports Newtonsoft.Json.Linq
Imports dn_crypt

Partial Public Class ctlEmissioneDocumento
    Inherits DevExpress.XtraEditors.XtraUserControl : Implements IActivatable

    ''' <summary>
    ''' A Nothing appointment only shows an error dialog and changes no state.
    ''' </summary>
    Friend Sub LoadAppointment(appointment As CALTEVEX.COM.dati.appuntamento, source As IActivatable)
        If appointment Is Nothing Then
            Dim reporter As New ErrorReporter(ResourceStringResolver.GetString(358745065), Nothing, ResourceStringResolver.GetString(358744886))
            reporter.ShowErrorDialog(True)
        Else
            _appointment = appointment
            DocumentSource = source
            SetAssigneeId(_appointment.resource.gid)
            ResetDocument()

            If Not appointment.cliente Is Nothing Then
                ' The customer is looked up again in the main session by the gid of the
                ' appointment's client, not taken directly from the appointment.
                _customer = GetMainSession().FindObject(Of CALTEVEX.COM.dati.cliente)(DevExpress.Data.Filtering.CriteriaOperator.Parse(ResourceStringResolver.GetString(358661595), New Object() {appointment.cliente.gid}))
                RefreshClientInfo()
            Else
                ClearClient()
            End If

            For Each item As CALTEVEX.COM.dati.appuntamentoArticoli In appointment.appuntamentoArticoli
                If Not item.articolo Is Nothing Then
                    ' CurrentQuantity is set just before each AddDocumentLine call, so that call
                    ' sees this item's qta.
                    CurrentQuantity = item.qta
                    AddDocumentLine(item.articolo, Nothing, Nothing)
                End If
            Next

            GetMainTextEdit().Focus()
        End If
    End Sub


#Region " STAMPA_SCONTRINO "

#End Region

#Region " STAMPA_FATTURA "

#End Region

#Region " NOTE DI CREDITO DEBITO TANI seg belo "




#End Region

#Region "PROMO"

#End Region

    ''' <summary>
    ''' The integer values run from 0 to 3 in the declared order.
    ''' </summary>
    Public Enum eSCONTRINO_PARLANTE As Integer
        MAI = 0
        SU_RICHIESTA = 1
        SE_CLIENTE_REGISTRATO = 2
        SEMPRE = 3
    End Enum

#Region " ONCLOSING "

#End Region

End Class
