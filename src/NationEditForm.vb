' Edits one nazione record in a dialog whose collection shares the record's XPO session. On
' confirm, a new record whose description matches a stored one, ignoring case, is rejected.
' Otherwise the record goes to the Validator, or, when none is set, gets a new gid and dates and
' is saved directly. A gid of Guid.Empty marks an unsaved record.
Imports DevExpress.Xpo
Imports DevExpress.Data.Filtering
Imports DevExpress.XtraEditors

Partial Public Class NationEditForm

    Private ReadOnly sSezCamera As Global.CALTEVEX.COM.dati.nazione

    Friend Sub New(ByVal n As Global.CALTEVEX.COM.dati.nazione, ByVal initDelegate As ToolbarForm.RecordCheckHandler)
        InitializeComponent()
        Me.nazioneXPCollection.Session = n.Session
        Me.sSezCamera = n
        Me.DataSession = n.Session
        Me.Validator = initDelegate
        nazioneXPCollection.Add(n)

        ' A new record has no stored dates, so both captions show the current time.
        If n.gid = Guid.Empty Then
            Me.Text = Global.CaltevexCom.My.Resources.rm.NazioneGestione_Nuova_nazione
            Me.SetDateCaptions(Date.Now, Date.Now)
        Else
            Me.SetDateCaptions(n.dataCreazione, n.dataUltimaModifica)
            Me.Text = Global.CaltevexCom.My.Resources.rm.NazioneGestione_Modifica_nazione & Me.sSezCamera.descrizione
        End If
    End Sub

    Protected Friend Overrides Sub ConfirmDialog()
        If Not controlloValiditaRecord() Then Exit Sub
        If Me.Validator IsNot Nothing Then
            Dim forceSave As Boolean = False
            ' forceSave starts False, and the base confirm runs only if it is True after this
            ' call.
            Me.Validator(Me.sSezCamera, forceSave)
            If forceSave Then MyBase.ConfirmDialog()
        Else
            Dim n As Global.CALTEVEX.COM.dati.nazione = Me.sSezCamera
            ' With no Validator, only new records may be saved here; a record that already has a
            ' gid throws.
            If n.gid <> Guid.Empty Then
                Throw New Exception("deve essere una nazione nuova")
            Else
                Try
                    n.gid = System.Guid.NewGuid
                    n.dataCreazione = Date.Now
                    n.dataUltimaModifica = Date.Now
                    n.Save()
                    n = Nothing
                    Me.DialogResult = Windows.Forms.DialogResult.OK
                Catch
                    ' Clearing gid after a failed save keeps the record new, so a retry passes the
                    ' check above.
                    Me.sSezCamera.gid = Guid.Empty
                    DevExpress.XtraEditors.XtraMessageBox.Show(Global.CaltevexCom.My.Resources.rm.algoritmoRifNazione_GUID_della_nazione_non_trovato)
                End Try
            End If
        End If
    End Sub

    Private Function controlloValiditaRecord() As Boolean
        ' Only new records with a non-blank description are checked; all others pass.
        If Not String.IsNullOrWhiteSpace(Me.sSezCamera.descrizione) AndAlso _
           Me.sSezCamera.gid = Guid.Empty Then 'nuova nazione
            Dim uow As New Session
            Try
                Dim num As Object
                num = uow.Evaluate(Of Global.CALTEVEX.COM.dati.nazione)(CriteriaOperator.Parse("Count()"), _
                                        CriteriaOperator.Parse("UPPER(descrizione)=UPPER(?)", Me.sSezCamera.descrizione))
                ' For example, a stored "Italia" and a new "ITALIA" give a count of 1, so the
                ' message shows and False blocks the confirm.
                If Not num Is Nothing AndAlso Integer.Parse(num) > 0 Then
                    XtraMessageBox.Show(Global.CaltevexCom.My.Resources.rm.nazioneSalva_una_nazione_con_descrizione & Me.sSezCamera.descrizione & _
                        Global.CaltevexCom.My.Resources.rm.nazioneSalva_esiste_gia_nellArchiv, _
                        Global.CaltevexCom.My.Resources.rm.info_msgbox, _
                        MessageBoxButtons.OK, _
                        MessageBoxIcon.Exclamation)
                    Return False
                End If
            Finally
                uow.Dispose()
            End Try
        End If

        Return True
    End Function

End Class
