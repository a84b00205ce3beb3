' This form shows a grid of client records to import and works in one of two modes. BindClients
' binds an XPO collection and leaves synchronous processing on, so the confirm button copies every
' grid row into a new client saved through one shared Session. BindClientList binds a plain list,
' turns that flag off and relabels the button, which then opens a print preview instead. Rows that
' fail to save are shown in a second instance of this form in list mode. The caller reads the
' result from DialogResult and GetImportedCount.
Imports DevExpress.Xpo

Partial Public NotInheritable Class ClientImportForm

    Inherits MainForm

#Region "Proprieta"
    ''' <summary>
    ''' Goes up by one for each client saved. The confirm click never resets it, so repeated runs
    ''' add up; SetImportedCount can seed or reset it.
    ''' </summary>
    Private contatoreNuoveFesta As Integer
    ''' <summary>
    ''' Holds a heading followed by the descriptions of the rows that failed, rebuilt at the end of
    ''' each conversion run.
    ''' </summary>
    Private messaggioReport As String
    Private festMem As XPCollection(Of CaltevexCom.memMaps.impClienti)
    ''' <summary>
    ''' Recreated on every confirm, it collects the rows whose save threw, and is then handed to the
    ''' child form.
    ''' </summary>
    Private listaDaSpostare As List(Of CaltevexCom.memMaps.impClienti)
    ''' <summary>
    ''' True means conversion mode. Only BindClientList sets it to False.
    ''' </summary>
    Private elaborazioneSincrona As Boolean = True
#End Region

    Friend Sub BindClients(ByVal clienti As XPCollection(Of CaltevexCom.memMaps.impClienti))
        festMem = clienti
        ClientsGrid.DataSource = clienti
        Me.Text = "Lista festività - anteprima"
        ' Hiding columns has to come after the data source is set, because the grid builds its
        ' columns from that source.
        pulisciGriglia()
    End Sub


    Friend Sub BindClientList(ByVal clienti As List(Of CaltevexCom.memMaps.impClienti))
        ClientsGrid.DataSource = clienti
        Me.Text = "Lista festività - da aggiungere"
        elaborazioneSincrona = False
        pulisciGriglia()
        ConfirmButton.Image = ImageResources.AddIcon
        ConfirmButton.Text = "Aggiungi"
    End Sub

    ''' <summary>
    ''' Each step sits in its own Try, so a missing column still lets the later steps run. Every
    ''' failure shows its own error dialog.
    ''' </summary>
    Private Sub pulisciGriglia()
        Try
            ClientsGrid.ForceInitialize()
        Catch

            Dim reporter As New ErrorReporter("Error in Grid Form Aliquote: ", Nothing, "")
            reporter.ShowErrorDialog(True)
        End Try
        Try
            ClientsView.Columns("GID").Visible = False
        Catch

            Dim reporter As New ErrorReporter("Error in Grid Form Aliquote: ", Nothing, "")
            reporter.ShowErrorDialog(True)
        End Try
        Try
            ClientsView.Columns("elabora").Visible = False
        Catch
            Dim reporter As New ErrorReporter("Error in Grid Form Aliquote: ", Nothing, "")
            reporter.ShowErrorDialog(True)
        End Try
    End Sub

    Private Sub ConfirmButton_Click(sender As Object, e As EventArgs) Handles ConfirmButton.Click

        'ATTENZIONE !!!!!!🌷
        'se elaborazioneSincrona è VERO allora è una griglia con elaborazioni interne
        'se elaborazioneSincrona è FALSO allora è una griglia che va presa da fuori :-)
        If Not elaborazioneSincrona Then
            If Not ClientsGrid.IsPrintingAvailable Then
                DevExpress.XtraEditors.XtraMessageBox.Show("The Printing Library is not found.", "Error", MessageBoxButtons.OK, MessageBoxIcon.Hand)
                Return
            End If
            Me.ClientsGrid.ShowRibbonPrintPreview()
        Else
            Dim strErrori As New Text.StringBuilder
            listaDaSpostare = New List(Of CaltevexCom.memMaps.impClienti)

            Using ss As Session = New Session
                Dim ProssLIvelloID As Integer
                Dim numeroArticoliDaImportare As Integer
                ' One client type is looked up by key in the same session and assigned to every
                ' new client.
                Dim tipoCli As CALTEVEX.COM.dati.tipoCliente = ss.GetObjectByKey(Of CALTEVEX.COM.dati.tipoCliente)(ColorGuidCatalog.GetFirstGuid())
                numeroArticoliDaImportare = Me.ClientsView.RowCount
                ' The progress form is shown only above 100 rows, yet the caption is still updated
                ' for every row.
                If numeroArticoliDaImportare > 100 Then
                    Startup.GetMainForm().ShowProgress()
                    Startup.GetMainForm().SetWaitCaption("CONVERSIONE DATI")
                End If
                ' This is a one-based position for the caption: with 250 rows it goes from
                ' "Converto 1 / 250" up to "Converto 250 / 250".
                ProssLIvelloID = 1
                Dim siglaPV As String = ReportCompanyData.GetSiglaPv()

                ' Iterating DataSource directly works for both the XPCollection and the List
                ' binding.
                For Each cliOldRecord As CaltevexCom.memMaps.impClienti In Me.ClientsGrid.DataSource
                    Startup.GetMainForm().SetWaitCaption(String.Format("Converto {0} / {1}", ProssLIvelloID, numeroArticoliDaImportare))
                    ProssLIvelloID += 1

                    Try
                        Dim ns As New CALTEVEX.COM.dati.cliente(ss)
                        ns.gid = cliOldRecord.gid
                        ns.idCliente = cliOldRecord.idCliente
                        ns.descrizione = cliOldRecord.descrizione
                        ns.descrizione2 = cliOldRecord.descrizione1
                        ns.tessera = cliOldRecord.tessera
                        ns.indirizzo = cliOldRecord.indirizzo
                        ns.CAP = cliOldRecord.cap
                        ns.city = cliOldRecord.city
                        ns.provincia = cliOldRecord.provincia
                        ns.CF = cliOldRecord.cf
                        ns.PIVA = cliOldRecord.piva
                        ns.IBAN = cliOldRecord.iban
                        ns.telefono = cliOldRecord.telefono
                        ns.email = cliOldRecord.email
                        ns.dataDiNascita = cliOldRecord.dataDiNascita
                        ns.mobile = cliOldRecord.cellulare
                        ns.nominativoDiRiferimento = cliOldRecord.nomeRiferimento
                        ' Both timestamps are set to the moment of import rather than copied from
                        ' the old record.
                        ns.dataCreazione = DateTime.Now
                        ns.dataUltimaModifica = DateTime.Now
                        ns.PEC = cliOldRecord.PEC
                        ns.note = cliOldRecord.note
                        ns.siglaPV = siglaPV
                        ns.idTipoCliente = tipoCli
                        ns.Save()
                        contatoreNuoveFesta += 1

                    Catch ex As DevExpress.Xpo.DB.Exceptions.ConstraintViolationException
                        ' The wait form is closed so the message box can be seen, then reopened so
                        ' the rest of the loop still shows progress.
                        Startup.GetMainForm().CloseWaitForm()
                        DevExpress.XtraEditors.XtraMessageBox.Show("Il cliente " & cliOldRecord.descrizione & " è già presente.", "Attenzione", MessageBoxButtons.OK, MessageBoxIcon.Hand)
                        Startup.GetMainForm().ShowProgress()
                        strErrori.Append(cliOldRecord.descrizione & "; ")
                        listaDaSpostare.Add(cliOldRecord)
                    Catch ex As Exception
                        ' Any other error is recorded without a message, and the loop moves on to
                        ' the next row.
                        strErrori.Append(cliOldRecord.descrizione & "; ")
                        listaDaSpostare.Add(cliOldRecord)
                        'scartato
                    End Try

                Next

                ' Called with the same session before it is disposed at the end of the Using
                ' block.
                AppHelpers.StoreConstant(ss)
            End Using
            If listaDaSpostare.Count > 0 Then
                ' The child form is bound in list mode, so its button only prints; its title is
                ' overridden after binding.
                Using frm As New ClientImportForm
                    frm.BindClientList(listaDaSpostare)
                    frm.Text = "Festività da convertire"
                    frm.ShowDialog(Me)
                End Using
            End If

            messaggioReport = "Festività da sistemare: " & vbCrLf & vbCrLf & strErrori.ToString
            ' Any failed row gives Abort, otherwise OK. Setting DialogResult closes this form when
            ' it is shown modally.
            If strErrori.ToString.Length > 0 Then
                Me.DialogResult = Windows.Forms.DialogResult.Abort
            Else
                Me.DialogResult = Windows.Forms.DialogResult.OK
            End If
        End If

    End Sub

    Public Function GetImportedCount() As Integer
        Return contatoreNuoveFesta
    End Function

    ''' <summary>
    ''' Lets the caller seed the counter, for example to carry a total across several imports.
    ''' </summary>
    Public Sub SetImportedCount(ByVal q As Integer)
        contatoreNuoveFesta = q
    End Sub

    Private Sub ClientImportForm_Shown(ByVal sender As Object, ByVal e As EventArgs) Handles Me.Shown
        'ricorda: questa form può essere usata anche come INSERIMENTO / VISUALIZZAZIONE!!!
        Try
            ' Closes a wait form that may still be open from the caller. Any error from this is
            ' ignored, since the form may be shown without one.
            Startup.GetMainForm().CloseWaitForm()
        Catch
            'no messaggio
        End Try

    End Sub

End Class
