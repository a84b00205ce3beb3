' Edits a dati.vettore record and a country chosen from a lookup, with both bound collections
' sharing the record's Session. Confirmation either hands the record to the validator callback,
' which decides whether the base confirmation runs, or, with no validator, inserts it as a new
' record with a fresh key and timestamps. Typing an unknown country offers to create a nazione in
' a separate unit of work. That nazione is then reloaded into the form's session and assigned to
' the record, and WasCountryAdded reports that this happened.
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls
Imports CALTEVEX.COM

Public NotInheritable Class VettoreEditForm

    Private Modificato As Boolean = False
    Private ReadOnly oggetto As dati.vettore

    ''' <summary>
    ''' Both collections and DataSession use record.Session, so objects fetched later belong to the
    ''' same session as the record being edited.
    ''' </summary>
    Friend Sub New(ByVal record As dati.vettore, ByVal checkHandler As RecordCheckHandler)
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call.
        VettoreCollection.Session = record.Session
        CountryCollection.Session = record.Session
        oggetto = record

        DataSession = record.Session
        Validator = checkHandler


        VettoreCollection.Add(record)

        ' An empty gid marks an unsaved record, so both date captions show the current time.
        If record.gid = Guid.Empty Then
            Me.Text = My.Resources.AGGIUNTO
            SetDateCaptions(Date.Now, Date.Now)
        Else
            SetDateCaptions(record.dataCreazione, record.dataUltimaModifica)
            Me.Text = My.Resources.MODIFICA

        End If

    End Sub


    Protected Friend Overrides Sub ConfirmDialog()

        If Validator IsNot Nothing Then
            Dim param As Boolean = False
            Validator(oggetto, param)

            ' The base confirmation runs only if the validator leaves param True.
            If param Then
                MyBase.ConfirmDialog()
            End If

        Else

            ' Without a validator, only unsaved records are handled here, and one that already has
            ' a key raises an error.
            If oggetto.gid <> Guid.Empty Then Throw New Exception(My.Resources.ERR2265)

            Try
                With oggetto
                    .gid = Guid.NewGuid
                    .dataCreazione = Date.Now
                    .dataUltimaModifica = Date.Now
                    .Save()
                End With

                Me.DialogResult = Windows.Forms.DialogResult.OK

            Catch
                ' Restoring the empty key lets a retry pass the unsaved-record check again.
                oggetto.gid = Guid.Empty
                XtraMessageBox.Show(My.Resources.ERR1001)
            End Try

        End If


    End Sub

    Private Sub CountryEdit_ProcessNewValue(sender As Object, e As ProcessNewValueEventArgs) Handles CountryEdit.ProcessNewValue

        ' A blank entry clears the selection and creates nothing.
        If String.IsNullOrWhiteSpace(e.DisplayValue.ToString) Then
            CountryEdit.EditValue = Nothing
            Exit Sub
        End If

        If XtraMessageBox.Show(String.Format(My.Resources.CERT657, e.DisplayValue), My.Resources.WARNING, MessageBoxButtons.YesNo, MessageBoxIcon.Question) =
            Windows.Forms.DialogResult.Yes Then
            ' The new nation is committed in its own unit of work, independently of the form's
            ' session.
            Dim innestedUnit As New DevExpress.Xpo.UnitOfWork

            Using innestedUnit
                Dim nuovo As New dati.nazione(innestedUnit)
                nuovo.descrizione = e.DisplayValue.ToString
                Using f As New NationEditForm(nuovo, Nothing)

                    If f.ShowDialog = DialogResult.OK Then
                        Try
                            nuovo.Save()
                            innestedUnit.CommitChanges()
                            ' Fetching by key through DataSession gives an instance from the
                            ' record's session, which is the one assigned to idNazione.
                            Dim nuovoOggetto As dati.nazione = DataSession.GetObjectByKey(Of dati.nazione)(nuovo.gid)

                            If nuovoOggetto IsNot Nothing Then
                                CountryCollection.Add(nuovoOggetto)
                                CountryCollection.Reload()
                                CountryEdit.Text = nuovo.descrizione
                                CountryEdit.EditValue = nuovo.gid
                                oggetto.idNazione = nuovoOggetto

                                CountryEdit.ClosePopup()
                                Modificato = True
                                ' Setting DisplayValue and Handled tells the editor the typed text
                                ' has been resolved.
                                e.DisplayValue = nuovo.descrizione
                                e.Handled = True
                            End If

                        Catch ex As Exception
                            Dim errore As New ErrorReporter(My.Resources.ERR2632, ex, My.Resources.CAT3912)
                            errore.ShowErrorDialog(False)
                        End Try
                    End If

                End Using

            End Using
        End If


    End Sub

    ''' <summary>
    ''' True only after a country was created and assigned in this dialog.
    ''' </summary>
    Public Function WasCountryAdded() As Boolean
        Return Modificato
    End Function

End Class
