' Extends the scheduler's appointment form controller so an appointment can carry a customer
' object in a custom field. It decides whether the form has changes by comparing that field on the
' edited copy against the source appointment. A shared document factory builds and saves document
' headers (docTes) from two kinds of editor forms. It looks up related records by key in the
' caller's session, and it also reads and writes a stored activation mode and checks whether a
' document's movements exist in the session.
Imports DevExpress.XtraScheduler.UI
Imports DevExpress.XtraScheduler
Imports DevExpress.XtraEditors
Imports CALTEVEX.COM.dati
Imports DevExpress.Xpo
Imports DevExpress.Data.Filtering

Public NotInheritable Class AppointmentClientController
    Inherits AppointmentFormController

    ''' <summary>
    ''' The base controller keeps the source appointment and an edited copy, and this class's
    ''' customer accessors work on one or the other.
    ''' </summary>
    Public Sub New(ByVal control As SchedulerControl, ByVal apt As Appointment)
        MyBase.New(control, apt)
    End Sub

#Region "#ClienteVariable"
    ''' <summary>
    ''' Reads and writes the edited copy, so form edits leave the source appointment untouched until
    ''' the base controller applies them; an absent field reads as Nothing.
    ''' </summary>
    Public Property cliente() As cliente
        Get
            If EditedAppointmentCopy.CustomFields(ResourceStringResolver.GetString(358634560)) IsNot Nothing Then
                Return CType(EditedAppointmentCopy.CustomFields(ResourceStringResolver.GetString(358634560)), cliente)
            Else
                Return Nothing
            End If
        End Get
        Set(ByVal value As cliente)
            EditedAppointmentCopy.CustomFields(ResourceStringResolver.GetString(358634560)) = value
        End Set
    End Property

    Private Function clienteForm() As cliente
        ' Reads the original value from the source appointment; the cast fails if that field holds
        ' something other than a cliente.
        Return CType(SourceAppointment.CustomFields(ResourceStringResolver.GetString(358634560)), cliente)
    End Function

    Private Sub clienteForm(ByVal value As cliente)
        ' Writes straight onto the source appointment, bypassing the edited copy.
        SourceAppointment.CustomFields(ResourceStringResolver.GetString(358634560)) = value
    End Sub
#End Region

#Region "#IsAppointmentChanged"

    ''' <summary>
    ''' Modifica modificata
    ''' </summary>
    ''' <returns>TRUE o FALSE</returns>
    Public Overrides Function IsAppointmentChanged() As Boolean
        '#Controlliamo se c'è modificato qualcosa di base
        If MyBase.IsAppointmentChanged() = True Then
            ' Base changes such as subject or times win first, so the customer checks run only
            ' when nothing standard changed.
            Return True
        End If

        '#Controlliamo se l'utente era
        If Me.cliente Is Nothing AndAlso Me.clienteForm IsNot Nothing Then
            ' The customer was removed in the form.
            Return True
        End If

        '#Se l'utente è diverso
        If Me.clienteForm Is Nothing AndAlso Me.cliente IsNot Nothing Then
            ' A customer was added where the source had none.
            Return True
        End If

        ' After the two checks above, if either side is Nothing both are, so this guard ensures
        ' the final line never dereferences Nothing; beyond it, two distinct cliente instances
        ' with equal gid count as unchanged.
        If Me.cliente Is Nothing AndAlso Me.clienteForm Is Nothing Then
            Return False
        End If

        '#Come ultima cosa, controliamo se l'utente è effettivamente lo stesso
        Return Me.cliente.gid <> Me.clienteForm.gid
    End Function
#End Region

End Class

Partial Public NotInheritable Class DocumentFactory

#Region "versione documento"

    Friend Shared Function GetStoredMode() As ActivationState
        ' A missing stored value yields the default 0, which casts to NotActive; any other stored
        ' integer casts without a range check.
        Return CType(ValueStore.LoadInt(ResourceStringResolver.GetString(358705590), 0), ActivationState)
    End Function

    Friend Shared Sub SaveStoredMode(value As ActivationState)
        ValueStore.SaveInt(ResourceStringResolver.GetString(358705590), value)
    End Sub
#End Region

#Region "addFatturaImmediata"

    ''' <summary>
    ''' Builds a new header in the given session, fills customer, company and workstation by key
    ''' lookups, and calls Save, so persistence follows whatever commit that session does.
    ''' </summary>
    Friend Shared Function CreateDocumentFromForm(ByVal formEditorDoc As PaymentForm5, _
                                        ByVal uow As DevExpress.Xpo.Session) As docTes

        Dim doc As New docTes(uow)

        doc.gid = System.Guid.NewGuid
        doc.dataCreazione = System.DateTime.Now
        doc.dataUltimaModifica = System.DateTime.Now


        ' GetObjectByKey returns Nothing when no customer has that key, leaving the document
        ' without a customer.
        doc.idCliente = uow.GetObjectByKey(Of CALTEVEX.COM.dati.cliente)(formEditorDoc.GetCustomerId())
        doc.dataDoc = formEditorDoc.GetDueDate()
        doc.tipoDoc = ResourceStringResolver.GetString(358639838)

        ' The document number is taken from the form's note editor text.
        doc.sNumDoc = formEditorDoc.GetNoteEdit().Text

        doc.idAzienda = uow.GetObjectByKey(Of Company)(Startup.GetCurrentCompany().gid)

        doc.totDocIvato = formEditorDoc.GetAmount()
        ' Both totals get the same amount, so no separate tax figure is computed here.
        doc.totDoc = formEditorDoc.GetAmount()

        ' The stored application id is parsed as a Guid; text that is not a valid Guid throws here
        ' before Save.
        doc.postazione = uow.GetObjectByKey(Of CALTEVEX.COM.dati.postazioni)(New Guid(AppPaths.LoadStoredAppId()))
        doc.noteInterne = formEditorDoc.GetNotesEdit().Text
        doc.mostraInScheda = True
        doc.Save()

        Return doc

    End Function
#End Region

#Region "addDDT"
    ''' <summary>
    ''' Same steps as CreateDocumentFromForm, but with another document type string and no document
    ''' number.
    ''' </summary>
    Friend Shared Function CreateDocumentFromEditor(ByVal formEditorDoc As MovementEditForm, _
                                        ByVal uow As DevExpress.Xpo.Session) As docTes

        Dim doc As New docTes(uow)

        doc.gid = System.Guid.NewGuid
        doc.dataCreazione = System.DateTime.Now
        doc.dataUltimaModifica = System.DateTime.Now

        doc.idCliente = uow.GetObjectByKey(Of CALTEVEX.COM.dati.cliente)(formEditorDoc.GetCustomerId())
        doc.dataDoc = formEditorDoc.GetDate()
        doc.tipoDoc = ResourceStringResolver.GetString(358647485)

        doc.idAzienda = uow.GetObjectByKey(Of Company)(Startup.GetCurrentCompany().gid)

        doc.totDocIvato = formEditorDoc.GetAmount()
        doc.totDoc = formEditorDoc.GetAmount()


        doc.postazione = uow.GetObjectByKey(Of CALTEVEX.COM.dati.postazioni)(New Guid(AppPaths.LoadStoredAppId()))
        doc.noteInterne = formEditorDoc.NotesEdit().Text
        doc.mostraInScheda = True
        doc.Save()

        Return doc

    End Function
#End Region

    Friend Shared Function HasLinkedMovements(ByVal doc As docTes) As Boolean
        For Each item As movimento In doc.movimenti
            ' Returns True at the first movement that a session query finds; an empty movements
            ' collection gives False.
            Dim obj As movimento = doc.Session.FindObject(Of movimento)(New BinaryOperator(ResourceStringResolver.GetString(358669999), item.gid))
            If obj IsNot Nothing Then
                Return True
            End If
        Next

        Return False
    End Function

    ' Stored as an Integer; 0, the unset value, is NotActive.
    Public Enum ActivationState
        NotActive = 0
        ''' <summary>
        ''' Implicitly 1 and 2; values are stored as integers, so reordering members changes the
        ''' meaning of saved settings.
        ''' </summary>
        nessun_pagamento
        non_pagati
    End Enum
End Class
