' Shows imported impColore rows in a grid for review, then copies each one into a new colore
' record saved through a new XPO Session. LoadColors must run first, because validation and import
' both read the grid's DataSource. On import, any empty descrizione blocks the whole batch.
' Otherwise rows are saved one at a time, counting successes and collecting failure text.
' DialogResult is set to OK or Abort, and the caller then reads the count and message through the
' getters.
Imports System.Text
Imports DevExpress.XtraEditors
Imports DevExpress.Xpo
Imports CALTEVEX.COM.dati
Imports CaltevexCom.memMaps

Public NotInheritable Class ColorImportForm

    Private _collection As XPCollection(Of impColore)

    Public Sub New()
        'This call is the required by windows form designer.
        InitializeComponent()
    End Sub

    Friend Sub LoadColors(c As XPCollection(Of impColore))
        _collection = c
        GridControl.DataSource = c
        GridControl.ForceInitialize()
        MyBase.Text = "Colori"

        GridView.Columns("gid").Visible = False
        GridView.Columns("descrizione").Visible = True

    End Sub

    ''' <summary>
    ''' Returns False and warns when any row's descrizione is Nothing or empty.
    ''' </summary>
    Private Function CHECKPRIMA() As Boolean
        Dim col = CType(GridControl.DataSource, XPCollection(Of impColore))
        ' One empty or Nothing descrizione stops the whole import before any save.
        Dim x = From r In col.AsEnumerable()
                Where String.IsNullOrEmpty(r.descrizione)
                Select r.descrizione

        If x.Count > 0 Then
            XtraMessageBox.Show("Descrizione non valida", "Errore Columni", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Return False
        End If

        Return True
    End Function

    Private _contati As Integer
    Private _errMsg As String

    Private Sub ImportButton_Click(sender As Object, e As EventArgs) Handles ImportButton.Click
        Dim erroriString As New StringBuilder
        ' Reset on each click, so a repeated import counts only its own saves.
        _contati = 0

        If CHECKPRIMA() = False Then
            Exit Sub
        End If

        Dim isErr As Boolean = False
        Using sess As New Session
            ' Each row is saved on its own, so a failing row is recorded and the loop continues
            ' with the next.
            For Each item In CType(GridControl.DataSource, XPCollection(Of impColore))
                Try
                    Dim col As New colore(sess) With {
                        .gid = item.gid,
                        .dataCreazione = DateTime.Now,
                        .dataUltimaModifica = DateTime.Now,
                        .descrizione = item.descrizione
                    }
                    col.Save()
                    _contati += 1
                Catch ex As DevExpress.Xpo.DB.Exceptions.ConstraintViolationException
                    XtraMessageBox.Show("Descrizione esistente " + item.descrizione + "già presente nel db, provvedere a cambiare la descrizione duplicata", "Errore conclamato", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    isErr = True
                    erroriString.Append(item.descrizione + " (già presente)" + Environment.NewLine)
                Catch ex As Exception
                    erroriString.Append(item.descrizione + " (" + ex.Message + ")" + Environment.NewLine)
                    isErr = True
                End Try
                ' The source row is saved only when its colore saved without an exception.
                If isErr = False Then 'isErr solo da forzare a false
                    item.Save()
                End If
                ' Cleared so one failure does not block saving later source rows.
                isErr = False
            Next
        End Using
        ' Always carries the prefix, even when no row failed.
        _errMsg = "I colori seguenti non sono stati aggiunti : " + erroriString.ToString()
        ' With three rows where the second is a duplicate, _contati ends at 2, one line is listed
        ' and DialogResult is Abort.
        If erroriString.ToString.Length > 0 Then
            Me.DialogResult = DialogResult.Abort
        Else
            Me.DialogResult = DialogResult.OK
        End If
    End Sub

    Public Function GetImportedCount() As Integer
        Return _contati
    End Function

    Public Sub SetImportedCount(i As Integer)
        _contati = i
    End Sub

    Public Function GetResultMessage() As String
        Return _errMsg
    End Function

    Private Sub FrmMasterShown(sender As Object, e As EventArgs) Handles MyBase.Shown
        Startup.GetMainForm().CloseWaitForm()
    End Sub

End Class
