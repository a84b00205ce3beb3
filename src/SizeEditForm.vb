''' <summary>
''' Dialog for adding or editing a single taglia record. The constructor binds the form to the
''' record's session and adds the record to the size collection. It sets the caption, icon and date
''' captions depending on whether the record already has an identity. ConfirmDialog validates the
''' input. It then either lets the supplied callback decide whether to confirm, or inserts a new
''' record with a fresh gid and timestamps. A validation handler proposes the next sort order for
''' new records once a parent is chosen.
''' </summary>
Public NotInheritable Class SizeEditForm

    Friend Sub New(ByVal tgt As CALTEVEX.COM.dati.taglia, ByVal Callback As ToolbarForm.RecordCheckHandler, Optional tgSistema As CALTEVEX.COM.dati.tgSistema = Nothing)

        ' This call is required by the designer.
        InitializeComponent()
        ' Add any initialization after the InitializeComponent() call.

        DataSession = tgt.Session
        ' Kept so ConfirmDialog and the validation handler act on the same record instance.
        mTaglia = tgt
        Validator = Callback

        SizeCollection.Session = DataSession
        SizeCollection.Add(tgt)

        ' An empty gid marks a new record, so both date captions show the current time.
        If tgt.gid = Guid.Empty Then
            Text = My.Resources.nc_stAggiungi
            SetDateCaptions(DateTime.Now, DateTime.Now)
            Icon = DevExpress.Utils.ResourceImageHelper.CreateIconFromResourcesEx(My.Resources.nc_16_Commessa_Aggiungi_Icona_Stringa, GetType(ToolbarForm).Assembly)
        Else
            Text = My.Resources.nc_stModifica
            SetDateCaptions(tgt.dataCreazione, tgt.dataUltimaModifica)
            Icon = DevExpress.Utils.ResourceImageHelper.CreateIconFromResourcesEx(My.Resources.nc_16_Commessa_Icona_Stringa, GetType(ToolbarForm).Assembly)
        End If

        ' When no tgSistema is passed, mTgSistema keeps its Nothing default.
        If Not tgSistema Is Nothing Then
            mTgSistema = tgSistema
        End If

    End Sub

    Dim mTaglia As CALTEVEX.COM.dati.taglia
    Dim mTgSistema As CALTEVEX.COM.dati.tgSistema = Nothing

    Protected Friend Overrides Sub ConfirmDialog()

        '1) devo controllare se attivare il controllo errori
        'se il controllo fallisce return
        If ValidationProvider.Validate = False Then
            Return
        End If
        '2) Controllare se sto aggiungendo o modificando
        'se sto modificando chiamo il delegato e passo la costante (che ritorno) dell'oggetto che vado a usare
        If Validator IsNot Nothing Then
            Dim viaDelegato As Boolean = False
            Validator(mTaglia, viaDelegato)

            ' The base confirm runs only when the callback sets the flag to True; otherwise the
            ' dialog stays open and nothing is saved here.
            If viaDelegato = True Then
                MyBase.ConfirmDialog()
                Return
            End If

        Else
            'se sto aggiungendo in 

            If Not mTaglia.gid = Nothing Then
                Throw New Exception(My.Resources.ERROR_MORE_ONE_OF_TRUTH_IN_LOCAL_VAR)
            Else
                Try
                    With mTaglia
                        .gid = Guid.NewGuid()
                        .dataCreazione = DateTime.Now
                        .dataUltimaModifica = DateTime.Now
                        'save new object
                        .Save()
                    End With
                    DialogResult = DialogResult.OK
                Catch ex As Exception
                    ' Resetting gid to empty keeps the record counted as new, so a later confirm
                    ' retries the insert instead of hitting the exception above.
                    mTaglia.gid = Guid.Empty
                    Dim reporter As New ErrorReporter(My.Resources.ERROR_OCCURED_NO_SAVE_NO_LOG, ex, My.Resources.ERR)
                    reporter.ShowErrorDialog(True)
                End Try

            End If
        End If

    End Sub

    Private Sub ClosePadre(sender As Object, e As EventArgs) Handles Me.Shown
        CodeEdit.Focus()
    End Sub

    Private Sub DateEdit1_Validated(sender As Object, e As System.EventArgs) Handles CodeEdit.Validated, ParentLookUp.Validated

        ' Runs after either the code or the parent editor validates, but only for a new record
        ' whose ordinamento is still 0 and whose parent value is neither Nothing nor DBNull.
        If mTaglia.gid = Guid.Empty Then
            If mTaglia.ordinamento = 0 Then
                If Not ParentLookUp.EditValue Is Nothing Then
                    If Not ParentLookUp.EditValue Is System.DBNull.Value Then
                        OrderSpin.Text = TagliaService.GetNextSortOrder(ParentLookUp.EditValue)
                    End If
                End If
            End If
        End If

    End Sub

End Class
