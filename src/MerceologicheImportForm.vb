' A dialog that shows a collection of staged merceologiche rows in a grid, can give them
' consecutive IDs, and on confirmation copies each row into a new CALTEVEX.COM.dati.Merceologiche
' record saved through a fresh XPO session. The caller binds the collection with BindMerceologiche
' after construction, then reads GetResultMessage and GetImportedCount once the dialog closes.
' DialogResult is Abort if any row failed and OK otherwise, and each row that saved is flagged
' importato in the staged data.
Imports DevExpress.Xpo
Imports System.Text

Public NotInheritable Class MerceologicheImportForm
    Inherits MainForm

    Private importedCount As Integer
    Private resultMessage As String
    ''' <summary>
    ''' The value -1 means no starting ID, because BindMerceologiche renumbers rows only when this
    ''' is above zero.
    ''' </summary>
    Private nextIdMerceologica As Integer = -1
    Private merceologiche As XPCollection(Of CaltevexCom.memMaps.impMerceologiche)

    Public Sub New()
        MyBase.New()
        Call InitializeComponent()
    End Sub

    ''' <summary>
    ''' Stores the first ID to assign, which takes effect only when BindMerceologiche is called
    ''' after this constructor.
    ''' </summary>
    Public Sub New(ByVal V_ID_STR_MERCEOLOGICA As Integer)
        MyBase.New()
        Try
            Call InitializeComponent()
            nextIdMerceologica = V_ID_STR_MERCEOLOGICA
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Sub

    Friend Sub BindMerceologiche(ByVal ss As XPCollection(Of CaltevexCom.memMaps.impMerceologiche))
        Try
            merceologiche = ss
        Catch ex As Exception
            MsgBox(ex.Message)
            MsgBox(ex.StackTrace)
        End Try


        GridControl1.DataSource = ss
        GridControl1.ForceInitialize()

        Try
            GridView1.Columns("gid").Visible = False
            GridView1.Columns("ctrlUnique").Visible = False
            GridView1.Columns("importato").Visible = False
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try


        ' Rows get consecutive IDs from the starting value, so a start of 10 with three rows gives
        ' 10, 11 and 12. Each row is saved at once, then the description column is made read-only
        ' and the collection is reloaded.
        If nextIdMerceologica > 0 Then


            For Each item As CaltevexCom.memMaps.impMerceologiche In merceologiche
                item.idMerceologica = nextIdMerceologica
                nextIdMerceologica = nextIdMerceologica + 1
                item.Save()
            Next

            GridView1.Columns("descrizione").OptionsColumn.ReadOnly = True

            merceologiche.Reload()


        End If

    End Sub

    Private Sub btnCreate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCreate.Click


        Dim lSB As New StringBuilder
        importedCount = 0

        ' Returns before anything is saved if any row lacks an ID.
        If Not ValidateIdMerceologiche() Then
            Exit Sub
        End If

        Dim lError As Boolean = False

        Using lSession As New Session()
            ' Each row is saved on its own, so a failure records that row's description and the
            ' loop goes on to the next row.
            For Each lItem As CaltevexCom.memMaps.impMerceologiche In GridControl1.DataSource
                Try

                    Dim lObj As New CALTEVEX.COM.dati.Merceologiche(lSession)
                    lObj.gid = lItem.gid
                    lObj.dataCreazione = Date.Now
                    lObj.dataUltimaModifica = Date.Now
                    lObj.descrizione = lItem.descrizione
                    lObj.idMerceologica = lItem.idMerceologica
                    lObj.Save()
                    importedCount = importedCount + 1
                Catch cve As DevExpress.Xpo.DB.Exceptions.ConstraintViolationException
                    DevExpress.XtraEditors.XtraMessageBox.Show("ID merceologica: " & lItem.descrizione & " duplicato", "Errore", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    lError = True
                    lSB.Append(lItem.descrizione & vbNewLine)
                Catch ex As Exception
                    lSB.Append(lItem.descrizione & vbNewLine)
                    lError = True
                End Try

                ' Only rows whose save succeeded are flagged as imported. lError is then reset so
                ' that one failure does not mark later rows as failed.
                If lError = False Then
                    lItem.importato = True
                    lItem.Save()
                End If

                lError = False
            Next

            ProducerSyncService.SaveProducerCountConstant(lSession)
        End Using

        ' The heading is built even when lSB is empty, so a fully successful run still returns the
        ' heading text with no names under it.
        resultMessage = vbNewLine & vbNewLine & "Merceologiche non importate:" & vbNewLine & vbNewLine & lSB.ToString

        If lSB.ToString.Length > 0 Then
            DialogResult = DialogResult.Abort
        Else
            DialogResult = DialogResult.OK
        End If
    End Sub

    Private Function ValidateIdMerceologiche() As Boolean
        Dim lObj As XPCollection(Of CaltevexCom.memMaps.impMerceologiche)
        lObj = GridControl1.DataSource

        ' Selects the descriptions of rows with a null ID. lMsg is built from them, but only its
        ' length decides the result.
        Dim lIdMerceologica = From lst As CaltevexCom.memMaps.impMerceologiche In lObj Where lst.idMerceologica Is Nothing Select lst.descrizione

        Dim lMsg As String = String.Empty

        For Each item In lIdMerceologica
            lMsg = lMsg & item & vbNewLine
        Next

        If lMsg.Length > 0 Then

            DevExpress.XtraEditors.XtraMessageBox.Show("ID merceologica mancante" & vbNewLine & vbNewLine & "Indicare un ID merceologica valido", "Errore", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)

            Return False
        Else

            Return True
        End If

    End Function

    Friend Function GetResultMessage() As String
        Return resultMessage
    End Function

    Public Function GetImportedCount() As Integer
        Return importedCount
    End Function

    Public Sub SetImportedCount(ByVal inp As Integer)
        importedCount = inp
    End Sub

    Private Sub MerceologicheImportForm_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Shown

        ' Closes the main form's wait form once this dialog is visible.
        Startup.GetMainForm().CloseWaitForm()

    End Sub
End Class
