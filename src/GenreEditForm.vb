''' <summary>
''' Edit dialog for one genere record, also declaring a small ErrorInfo data holder. The constructor
''' gives the record's session to the binding collection and the form, adds the record, and picks
''' captions from whether it already has a gid. ConfirmDialog checks the validation provider, then
''' either lets the check callback decide or assigns gid and dates and saves the record itself.
''' </summary>
Public NotInheritable Class GenreEditForm

    Private ReadOnly bndg As CALTEVEX.COM.dati.genere 'campo

    Friend Sub New(ByVal bndauto As CALTEVEX.COM.dati.genere, ByVal ect_richiamo As ToolbarForm.RecordCheckHandler)

        ' Chiamata richiesta da Progettazione Windows Form.
        InitializeComponent()
        GenereCollection.Session = bndauto.Session
        bndg = bndauto
        DataSession = bndauto.Session
        Validator = ect_richiamo

        Me.GenereCollection.Add(bndauto)


        ' An empty gid marks an unsaved record, so both date captions show the current time.
        If bndauto.gid = Guid.Empty Then
            Me.Text = "nuovo genere"
            SetDateCaptions(Date.Now, Date.Now)
        Else
            SetDateCaptions(bndauto.dataCreazione, bndauto.dataUltimaModifica)
            Me.Text = "modifica genere"
        End If

        'operazioni aggiuntive
        Try
            Dim dataLayout1 As DevExpress.XtraDataLayout.DataLayoutControl
            ' If the control is missing or of another type, the empty Catch skips only these
            ' display options.
            dataLayout1 = Me.Controls("dataLayout")
            dataLayout1.OptionsView.HighlightFocusedItem = True
            dataLayout1.OptionsView.AllowHotTrack = True

        Catch : End Try

        '    Inizializzazione dopo la chiamata a InitializeComponent().
    End Sub

    Protected Friend Overrides Sub ConfirmDialog()
        If Not Me.ValidationProvider.Validate() Then
            Exit Sub
        End If

        If Not Validator Is Nothing Then
            ' rc starts False, so the base confirmation runs only if the callback sets it to True.
            Dim rc As Boolean = False
            Validator.Invoke(bndg, rc)
            If rc Then MyBase.ConfirmDialog()
        Else
            'qui non dovrebbe mai passare perchè dovremmo andare sempre con il richiamo di salvataggio.....
            If bndg.gid <> Nothing Then Throw New Exception("genere già salvato...")

            'completo i campi
            Try
                With bndg
                    .gid = Guid.NewGuid
                    .dataCreazione = Date.Now
                    .dataUltimaModifica = Date.Now
                    .Save()
                End With
                Me.DialogResult = System.Windows.Forms.DialogResult.OK
            Catch ex As Exception
                ' Resetting gid lets a later confirm pass the already-saved check and generate a
                ' fresh gid.
                bndg.gid = Nothing
                Dim myerr As New ErrorReporter("errore", ex, "salvataggio genere")
                myerr.ShowErrorDialog(True)
            End Try

        End If
    End Sub

    Private Sub GenreEditForm_Shown(sender As Object, e As EventArgs) Handles MyBase.Shown
        ' Focus is set on Shown because a control cannot take focus before the form is visible.
        Me.NameEdit.Focus()
    End Sub
End Class

Public NotInheritable Class ErrorInfo
    Public Property code As String
    Public Property message As String
    Public Property data As ResourceState
End Class
