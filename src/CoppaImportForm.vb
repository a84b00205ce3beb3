' Shows a collection of impCoppa records in a grid and, on import, turns each one into a new coppa
' object saved through its own XPO Session, copying gid and descrizione and stamping both dates
' with the current time. BindRecords must run first, because validation and import both read the
' grid's DataSource. Import stops if any record has an empty descrizione. Failed records are
' gathered into a message, and the DialogResult tells the caller whether every record went in; the
' caller then reads the count and message through the getters.
Partial Public NotInheritable Class CoppaImportForm
    Public Sub New()
        InitializeComponent()
    End Sub
    Private importedCount As Integer
    Private resultMessage As String
    Private records As DevExpress.Xpo.XPCollection(Of CaltevexCom.memMaps.impCoppa)
    Friend Sub BindRecords(ByVal az As DevExpress.Xpo.XPCollection(Of CaltevexCom.memMaps.impCoppa))
        records = az
        GridControl1.DataSource = az
        ' Forces the grid to build its columns now, so the Columns lookups below find them instead
        ' of failing on a grid that has not yet been laid out.
        GridControl1.ForceInitialize()
        Me.Text = ResourceStringResolver.GetString(358870127)
        GridView1.Columns(ResourceStringResolver.GetString(358619135)).Visible = False
        GridView1.Columns(ResourceStringResolver.GetString(358667947)).Visible = False
    End Sub
    Private Function ValidateDescriptions() As Boolean
        Dim utenti As DevExpress.Xpo.XPCollection(Of CaltevexCom.memMaps.impCoppa) = GridControl1.DataSource
        Dim ex As IEnumerable(Of String) = From k As CaltevexCom.memMaps.impCoppa In utenti _
                                            Where String.IsNullOrEmpty(k.descrizione) _
                                            Select k.descrizione
        ' Counts the records whose description is Nothing or empty; even one such record blocks
        ' the whole import.
        Dim conteggio As Integer = ex.Count
        If conteggio > 0 Then
            DevExpress.XtraEditors.XtraMessageBox.Show(ResourceStringResolver.GetString(358870416), ResourceStringResolver.GetString(358870499), MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Return False
        End If
        Return True
    End Function
    Private Sub btnImport_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnImport.Click
        Dim sb As New Text.StringBuilder
        ' Reset before validation, so a refused import reports zero rather than a count from an
        ' earlier click.
        importedCount = 0
        If ValidateDescriptions() = False Then
            Exit Sub
        End If
        Dim noInsert = False
        Using sessione As New DevExpress.Xpo.Session
            For Each x As CaltevexCom.memMaps.impCoppa In CType(GridControl1.DataSource, DevExpress.Xpo.XPCollection(Of CaltevexCom.memMaps.impCoppa))
                Try
                    Dim nuovaCoppa As New CALTEVEX.COM.dati.coppa(sessione)
                    nuovaCoppa.gid = x.gid
                    nuovaCoppa.dataCreazione = Now
                    nuovaCoppa.dataUltimaModifica = Now
                    nuovaCoppa.descrizione = x.descrizione
                    ' importedCount is only incremented once Save has returned without throwing.
                    nuovaCoppa.Save()
                    importedCount += 1
                Catch q As DevExpress.Xpo.DB.Exceptions.ConstraintViolationException
                    DevExpress.XtraEditors.XtraMessageBox.Show(ResourceStringResolver.GetString(358870094) & x.descrizione & ResourceStringResolver.GetString(358870273), ResourceStringResolver.GetString(358870007), MessageBoxButtons.OK, MessageBoxIcon.Error)
                    noInsert = True
                    sb.Append(x.descrizione & ResourceStringResolver.GetString(358870223))
                Catch ex As Exception
                    sb.Append(x.descrizione & ResourceStringResolver.GetString(358870223))
                    noInsert = True
                End Try
                ' The source impCoppa record is saved back only when its coppa insert succeeded.
                If noInsert = False Then
                    x.Save()
                End If
                ' Cleared for each record, so one failure does not stop later records from being
                ' saved.
                noInsert = False
            Next
        End Using
        resultMessage = ResourceStringResolver.GetString(358869972) & sb.ToString
        ' Validation has already ensured every description is non-empty, so any failure makes sb
        ' non-empty and the result Abort. For example, 3 records with 1 rejected give Abort and
        ' importedCount = 2.
        If sb.ToString.Length > 0 Then
            Me.DialogResult = Windows.Forms.DialogResult.Abort
        Else
            Me.DialogResult = Windows.Forms.DialogResult.OK
        End If
    End Sub
    Public Function GetImportedCount() As Integer
        Return importedCount
    End Function
    ''' <summary>
    ''' btnImport_Click resets this count to 0 on every click, so a value set here lasts only until
    ''' the next import.
    ''' </summary>
    Public Sub SetImportedCount(ByVal g As Integer)
        importedCount = g
    End Sub
    Public Function GetResultMessage() As String
        Return resultMessage
    End Function
    Private Sub CoppaImportForm_Shown(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Shown
        ' Closes the main form's wait form only once this dialog is actually on screen.
        Startup.GetMainForm().CloseWaitForm()
    End Sub
End Class
