' Lets the user review imported season rows in a grid and then write each one as a new stagione
' record. LoadCollections binds the rows and must run before the import button is used, because
' validation and import both read the grid's DataSource. The import first checks that every row
' has a descrizione, then creates one stagione per row in a single Session, logging each failure
' as HTML text separated by <br>. The caller reads the success count and the log through the
' getters once the dialog closes.
Imports DevExpress.Xpo
Imports DevExpress.Xpo.DB.Exceptions
Imports DevExpress.XtraEditors
Imports CALTEVEX.COM.dati
Imports System.Linq

Imports CaltevexCom.memMaps

Public NotInheritable Class SeasonImportForm
    Inherits MainForm
    Dim numStagioniImportate As Integer
    Dim messaggioTornato As String
    Dim collezioni As XPCollection(Of impCollezione)
    Public Sub New()

        InitializeComponent()

    End Sub

    ''' <summary>
    ''' Keeps the rows in collezioni and binds them to the grid, hiding the id and codice columns so
    ''' that only the other fields are shown.
    ''' </summary>
    Friend Sub LoadCollections(listacollezioni As XPCollection(Of impCollezione))
        collezioni = listacollezioni
        GridControl.DataSource = listacollezioni
        GridControl.ForceInitialize()
        Me.Text = "Conferma"
        GridView.Columns("id").Visible = False
        GridView.Columns("codice").Visible = False

    End Sub

    ''' <summary>
    ''' Returns False and shows a warning when any row has a Nothing or empty descrizione. For
    ''' example, rows "A", "" and "B" give one match, so the import stops before anything is
    ''' written.
    ''' </summary>
    Private Function validaConferma() As Boolean
        Dim Cragionesociale As IEnumerable(Of String)
        Dim listaCollezione As XPCollection(Of impCollezione) = GridControl.DataSource

        Cragionesociale = From S As impCollezione In listaCollezione Where S.descrizione Is Nothing OrElse S.descrizione.Length < 1 Select S.descrizione
        If Cragionesociale.Count > 0 Then
            XtraMessageBox.Show("Sono presenti stagioni senza descrizione" & vbNewLine & "inserire la descrizione prima di continuare", "Dati insufficienti", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Return False
        Else
            Return True
        End If

    End Function

    Private Sub SimpleButton2_Click(sender As System.Object, e As System.EventArgs) Handles ImportButton.Click
        Dim esitoimportazione As New Text.StringBuilder
        Dim st As impCollezione
        ' Reset on every click, so a repeated import starts counting from zero.
        numStagioniImportate = 0
        If validaConferma() = False Then
            Exit Sub
        End If
        Dim esiste As Boolean = False
        Using uow As Session = New Session
            For Each st In CType(GridControl.DataSource, XPCollection(Of impCollezione))
                Try
                    Dim classecollezione As New CALTEVEX.COM.dati.stagione(uow)
                    classecollezione.gid = st.gid
                    classecollezione.dataCreazione = DateTime.Now
                    classecollezione.dataUltimaModifica = DateTime.Now
                    classecollezione.descrizione = st.descrizione
                    classecollezione.Save()
                    ' The count grows only after Save returns, so a row that throws is never
                    ' counted.
                    numStagioniImportate = numStagioniImportate + 1
                Catch esistccc As ConstraintViolationException
                    XtraMessageBox.Show("il codice:" & st.descrizione & " già esiste!" & vbNewLine & "Lei Annullerà tutte le modifiche e non verranno salvati i dati", "Codice esistente", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    esiste = True
                    esitoimportazione.Append(st.descrizione & " già presente nel database. <br>")
                Catch ex As Exception

                    esitoimportazione.Append(st.descrizione & " non importata: " & ex.Message & " <br>")
                    esiste = True
                End Try
                ' The source row is saved only when its stagione was created without error. esiste
                ' is then reset, so one failure does not skip the rows that follow.
                If esiste = False Then
                    st.Save()
                End If
                esiste = False
            Next
        End Using
        messaggioTornato = "Esito Importazione stagioni: <br>" & esitoimportazione.ToString
        ' Any text in the log means at least one row failed, so the dialog closes with Abort even
        ' when other rows were imported. For example, three rows with one duplicate give a count
        ' of 2 and Abort.
        If esitoimportazione.ToString.Length > 0 Then
            Me.DialogResult = Windows.Forms.DialogResult.Abort
        Else
            Me.DialogResult = Windows.Forms.DialogResult.OK
        End If
    End Sub

    ''' <summary>
    ''' Read by the caller after the dialog closes, together with GetResultMessage.
    ''' </summary>
    Public Function GetImportedCount() As Integer
        Return numStagioniImportate
    End Function

    Public Sub SetImportedCount(i As Integer)
        numStagioniImportate = i
    End Sub

    Public Function GetResultMessage() As String
        Return messaggioTornato
    End Function

    ''' <summary>
    ''' Closes the main form's wait form once this form is visible.
    ''' </summary>
    Private Sub CollezioniSelect_Shown(sender As System.Object, e As System.EventArgs) Handles Me.Shown
        Startup.GetMainForm().CloseWaitForm()
    End Sub

End Class
