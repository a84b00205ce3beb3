' Shows one department record in a dialog, bound to that record's XPO session, in insert or edit
' mode. Confirming either defers to a caller-supplied check that decides whether the base confirm
' runs, or, with no check, assigns a new gid and timestamps and saves the record.
Imports DevExpress.Xpo
Imports DevExpress.XtraEditors
Imports DevExpress.XtraDataLayout

Public NotInheritable Class DepartmentForm
    Inherits ToolbarForm
    Private ReadOnly actual_dipartimento As CALTEVEX.COM.dati.Dipartimenti
    ''' <summary>
    ''' inizializza una nuova istanza della classe all'interno
    ''' </summary>
    Friend Sub New(ByVal corrente As CALTEVEX.COM.dati.Dipartimenti, ByVal callback As RecordCheckHandler)
        MyBase.New()
        InitializeComponent()
        Me.Departments.Session = corrente.Session
        Me.Departments.Session = corrente.Session

        Me.actual_dipartimento = corrente

        DataSession = corrente.Session
        Validator = callback

        Me.Departments.Add(corrente)
        ' An empty gid marks an unsaved record, so both date captions show the current time.
        If corrente.gid = Guid.Empty Then
            Me.Text = "Inserimento"
            Me.SetDateCaptions(Date.Now, Date.Now)
        Else

            Me.SetDateCaptions(corrente.dataCreazione, corrente.dataUltimaModifica)
            Me.Text = "Modifica"
        End If
        Try
            Dim dpl As DataLayoutControl = DirectCast(Me.Controls("DataLayoutControl1"), DataLayoutControl)
            dpl.OptionsView.HighlightFocusedItem = True
            dpl.OptionsView.AllowHotTrack = True
        Catch
        End Try
    End Sub

    Protected Friend Overrides Sub ConfirmDialog()

        If Validator IsNot Nothing Then

            Dim used_in_form As Boolean = False
            ' The callback sets used_in_form by reference; only True lets the base confirm run.
            Validator(actual_dipartimento, used_in_form)

            If used_in_form Then MyBase.ConfirmDialog()

        Else

            ' Without a callback only unsaved records are accepted.
            If Not actual_dipartimento.gid = Guid.Empty Then
                Throw New Exception("impossibile utilizzare il GID !")
            End If
            Try
                With actual_dipartimento
                    .gid = Guid.NewGuid
                    .dataCreazione = Date.Now

                    .dataUltimaModifica = Date.Now

                    .Save()
                End With
                Me.DialogResult = System.Windows.Forms.DialogResult.OK
            Catch ex As Exception
                ' Resetting gid lets a later confirm retry the insert instead of failing the gid
                ' check above.
                actual_dipartimento.gid = Guid.Empty
                Dim new_logger As New ErrorReporter("Dati non salvati!", ex, "salvataggio dati")
                new_logger.ShowErrorDialog(True)
            End Try
        End If

    End Sub

End Class
