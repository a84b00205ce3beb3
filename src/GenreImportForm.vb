' Shows imported genre rows in a grid and, when the button is clicked, checks them and copies each
' one into a new genere record saved through its own XPO Session. LoadGenres must run first,
' because validation and import both read the rows back from the grid's DataSource. The click
' handler records how many rows were saved and builds a message listing the failed descriptions.
' It then sets DialogResult, which the caller reads together with GetSavedCount and
' GetResultMessage.
Imports DevExpress.XtraEditors
Imports DevExpress.Xpo
Imports DevExpress.Xpo.DB
Imports DevExpress.Xpo.DB.Exceptions
Imports CALTEVEX.COM.dati
Imports CaltevexCom.memMaps

Partial Public NotInheritable Class GenreImportForm
    Inherits MainForm

    ''' <summary>
    ''' Collection bound to the grid by LoadGenres; the other methods read the rows back through
    ''' dgC.DataSource rather than this field.
    ''' </summary>
    Private dd As XPCollection(Of impGenere)
    ''' <summary>
    ''' Number of genere records saved by the last import; reset to zero at the start of each click.
    ''' </summary>
    Private iRiga As Integer
    Private msgErr As String

    Friend Sub LoadGenres(xp As XPCollection(Of impGenere))
        dd = xp

        dgC.DataSource = dd
        ' ForceInitialize builds the grid columns from the bound type, so the column lookups below
        ' can find them.
        dgC.ForceInitialize()

        Me.Text = "Importa Generi"

        'Hide the unwanted columns.
        dgV.Columns("gid").Visible = False
        dgV.Columns("idTag").Visible = False

    End Sub


    Private Function validaImportazione() As Boolean
        Dim dd As XPCollection(Of impGenere) = dgC.DataSource

        Dim DescrizioneVuote = From p In dd
                   Where String.IsNullOrEmpty(p.descrizione)
                  Select p.descrizione

        If DescrizioneVuote.Count > 0 Then
            DevExpress.XtraEditors.XtraMessageBox.Show("Non tutti i generi  sono stati importati, sono presenti delle descrizioni vuote.", "Esiste un problema con l'importazione", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Return False
        End If

        Dim abbreviazioneVuote = From p In dd
                   Where String.IsNullOrEmpty(p.abbreviazione)
                  Select p.descrizione

        If abbreviazioneVuote.Count > 0 Then
            DevExpress.XtraEditors.XtraMessageBox.Show("Non tutti i generi  sono stati importati, sono presenti delle abbreviazioni vuote.", "Esiste un problema con l'importazione", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Return False
        End If

        ' Runs only after the empty-abbreviation check has passed, so no abbreviazione is null
        ' here and reading Length is safe; a 9-character abbreviation fails, and its descrizione
        ' is joined into the message with ", ".
        Dim lenAbbBadevuote = From p In dd
                   Where p.abbreviazione.Length > 8
                  Select p.descrizione

        If lenAbbBadevuote.Count > 0 Then
            Dim dsc As String = Join(lenAbbBadevuote.ToArray(), ", ")
            DevExpress.XtraEditors.XtraMessageBox.Show(String.Format("Le abbreviazioni dei seguenti generi superano gli 8 caratteri: {0}", dsc), "Esiste un problema con l'importazione", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Return False
        End If

        Return True

    End Function

    Private Sub btnCtrlZ_Click(sender As Object, e As EventArgs) Handles btnCtrlZ.Click
        Dim strnghDaNotificare As New System.Text.StringBuilder
        iRiga = 0


        If Not validaImportazione() Then
            Return
        End If

        Dim scri As Boolean = False

        Using session As New Session

            ' Each row is handled on its own: a failure is caught, its descrizione is added to the
            ' list and the loop moves on to the next row.
            For Each r As impGenere In CType(dgC.DataSource, XPCollection(Of impGenere))

                Try

                    Dim g As New genere(session)
                    g.gid = r.gid
                    g.dataCreazione = DateTime.Now()
                    g.dataUltimaModifica = DateTime.Now()
                    g.descrizione = r.descrizione
                    g.abbreviazione = DateFormatter.Truncate(r.abbreviazione, 8)
                    g.Save()

                    iRiga = iRiga + 1
                Catch ecc As ConstraintViolationException
                    DevExpress.XtraEditors.XtraMessageBox.Show("Impossibile inserire il genere: " & r.descrizione &
                                                               ", esiste un genere con lo stesso nome o la stessa abbreviazione." &
                                                               "Verificare che la data sia nel giusto formato (Giorno/Mese/Anno)." &
                                                               "Se il licalizzativo è corretto provare un a cambiare il nome del genere oppure cancellare l'omonimo.", "Errore di sistema", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    ' The flag stops the source row from being saved below when its genere could
                    ' not be inserted.
                    scri = True
                    strnghDaNotificare.Append(r.descrizione() & ", ")
                Catch ex As Exception
                    ' Any other exception is recorded silently, with no message box.
                    strnghDaNotificare.Append(r.descrizione() & ", ")
                    scri = True
                End Try

                ' The source row is saved only when its genere was saved; scri is then reset so
                ' that one failure does not skip later rows.
                If Not scri Then
                    r.Save()
                End If
                scri = False
            Next

        End Using

        ' Each failed description ends with ", ", so failures on rows A and B give the prefix
        ' followed by "A, B, ".
        Me.msgErr = "Non è stato inserito nessun genere" & strnghDaNotificare.ToString()

        ' Setting DialogResult closes a modally shown form; any failed row makes the result Abort,
        ' even if other rows were saved.
        If strnghDaNotificare.ToString.Length > 0 Then
            Me.DialogResult = Windows.Forms.DialogResult.Abort
        Else
            Me.DialogResult = Windows.Forms.DialogResult.OK

        End If

    End Sub

    Public Function GetSavedCount() As Integer
        Return iRiga
    End Function

    Public Sub SetSavedCount(n As Integer)
        iRiga = n
    End Sub

    Public Function GetResultMessage() As String
        Return msgErr
    End Function

    Private Sub GenreImportForm_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        ' Closes the main form's wait form once this form is visible.
        Startup.GetMainForm().CloseWaitForm()

    End Sub
End Class
