Partial Public NotInheritable Class DiscountEditForm
    Private ReadOnly currentDiscount As CALTEVEX.COM.dati.sconto

    Friend Sub New(ByVal record As CALTEVEX.COM.dati.sconto, ByVal checkHandler As RecordCheckHandler)
        Me.InitializeComponent()
        Me.Discounts.Session = record.Session
        Me.Discounts.Session = record.Session

        currentDiscount = record

        DataSession = record.Session
        Validator = checkHandler

        '''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
        'Aggiungo in un colpo solo tutte le classi di cui faccio l'Edit
        '''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
        Me.Discounts.Add(record)

        ' An empty gid marks a record that has never been saved.
        If record.gid = Guid.Empty Then
            '-----------------------------------------------------------------
            'siamo qua quando vogliamo inserire NUOVA classe
            'FORM NUOVA CLASSE
            '-----------------------------------------------------------------
            Me.Text = ResourceStringResolver.GetString(358925670)

            'In questo caso ho quindi la possibilità di inserire la data
            'che di default è messa a oggi
            SetDateCaptions(DateTime.Now, DateTime.Now)

            Me.CategoryLookup.Enabled = True
            Me.CategoryLookup.Properties.NullText = ResourceStringResolver.GetString(358925637)
        Else
            '-----------------------------------------------------------------
            'Siamo qua quando vogliamo MODIFICARE una classe
            'FORM UPDATE CLASSE
            '-----------------------------------------------------------------
            Me.SetDateCaptions(record.dataCreazione, record.dataUltimaModifica)
            Me.Text = ResourceStringResolver.GetString(358925460)

            ' When editing, producer and category are locked and only the percentages can change.
            Me.CategoryLookup.Enabled = False
            Me.ProducerLookup.Enabled = False
        End If
    End Sub

    Protected Friend Overrides Sub ConfirmDialog()
        '#####################################################
        'Questa sub OVVERRIDE serve per personalizzare la save
        '#####################################################

        If Not Me.ValidateInput() Then
            Return
        End If

        If Validator IsNot Nothing Then
            'se sono qua è perchè è stata sovrascritta la save di questa eEdit per inserire eventuali
            'dati modificabili relativamente alla classe che sto eseguendo. L'assegnazione dell'owner
            'AVVIENE DALLA FORM CHIAMANTE
            Dim accepted As Boolean = False

            ' accepted starts False. The base confirm runs only if it is True after the handler
            ' returns, so the form stays open otherwise.
            Validator.Invoke(currentDiscount, accepted)

            If accepted Then
                MyBase.ConfirmDialog()
            End If
        Else


            '*****************************************************************************
            'DA QUI IN POI GESTIONE STANDARD DI UN NUOVO INSERIMENTO O DI UN AGGIORNAMENTO
            '*****************************************************************************

            If currentDiscount.gid <> Guid.Empty Then
                Throw New Exception(ResourceStringResolver.GetString(358814727))
            End If

            Try

                With currentDiscount
                    ' A gid is assigned only here. A non-empty gid is what the constructor reads
                    ' as an existing record that opens in edit mode.
                    .gid = Guid.NewGuid
                    .dataCreazione = DateTime.Now
                    .dataUltimaModifica = DateTime.Now
                    .Save()

                End With


                ' Setting DialogResult closes the modal dialog with OK.
                DialogResult = Windows.Forms.DialogResult.OK

            Catch ex As Exception
                ' Putting the empty gid back keeps the record marked as new, so a retry takes the
                ' insert path again with fresh dates and a fresh gid.
                currentDiscount.gid = Guid.Empty
                DevExpress.XtraEditors.XtraMessageBox.Show(ResourceStringResolver.GetString(358649031))
            End Try

        End If
    End Sub

    Private Function ValidateInput() As Boolean
        If currentDiscount.gid = Guid.Empty AndAlso Me.CategoryLookup.EditValue Is Nothing Then
            DevExpress.XtraEditors.XtraMessageBox.Show(ResourceStringResolver.GetString(358924790),
                                                       ResourceStringResolver.GetString(358924763),
                                                       MessageBoxButtons.OK,
                                                       MessageBoxIcon.Exclamation)
            Return False
        End If

        ' A producer is required for both new and edited records.
        If currentDiscount.produttore Is Nothing Then
            DevExpress.XtraEditors.XtraMessageBox.Show(ResourceStringResolver.GetString(358854334),
                                                       ResourceStringResolver.GetString(358924763),
                                                       MessageBoxButtons.OK,
                                                       MessageBoxIcon.Exclamation)
            Return False
        End If

        'i campi sconti possono essere malamente compilati.
        'se sono abbastanza intelligente potrei accorgermene.
        'per esempio:

        'sconto superiore a 100? si rifiuta
        'sconto negativo? chiede conferma.


        For index As Integer = 1 To 10
            Try
                ' If no control with the built name exists, (0) throws. The Catch then reports the
                ' error and the loop goes on, so that field goes unchecked.
                Dim spin As DevExpress.XtraEditors.SpinEdit = TryCast(Me.DataLayout.Controls.Find(ResourceStringResolver.GetString(358890152) & index, True)(0), DevExpress.XtraEditors.SpinEdit)

                If (spin IsNot Nothing) Then
                    ' The spin's numeric value is checked, so its display format does not matter
                    ' and empty text reads as 0. For example, -5 stays -5 and 150 stays 150.
                    Dim value As Decimal = spin.Value

                    ' Exactly 100 passes. The first field over 100 stops the check and gets the
                    ' focus.
                    If value > 100 Then
                        DevExpress.XtraEditors.XtraMessageBox.Show(String.Format(ResourceStringResolver.GetString(358924592), index),
                                                                   ResourceStringResolver.GetString(358924561), MessageBoxButtons.OK,
                                                                   MessageBoxIcon.Exclamation)
                        spin.Focus()
                        Return False
                    End If

                    ' Answering Yes keeps the negative value and checking goes on with the next
                    ' field.
                    If value < 0 Then
                        Dim risp = DevExpress.XtraEditors.XtraMessageBox.Show(ResourceStringResolver.GetString(358924662),
                                                                              ResourceStringResolver.GetString(358924476),
                                                                              MessageBoxButtons.YesNo,
                                                                              MessageBoxIcon.Question)

                        If risp = Windows.Forms.DialogResult.No Then
                            spin.Focus()
                            Return False
                        End If
                    End If

                End If
            Catch ex As Exception
                Dim reporter As New ErrorReporter(ResourceStringResolver.GetString(358640676), ex, ResourceStringResolver.GetString(358649031))
                If AppPaths.IsDebugMode() Then Debugger.Break()
            End Try
        Next


        Return True
    End Function


End Class
