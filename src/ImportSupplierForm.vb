' Shows a collection of impFornitore rows in a grid, can renumber their idFornitore from a
' starting value, and on import copies each row into a new fornitore within one Session.
' BindSuppliers must run before the import button is used, because the import loop reads the
' grid's DataSource back as that collection. After the dialog closes, callers read DialogResult,
' GetImportedCount and GetResultMessage.
Imports DevExpress.XtraEditors
Imports DevExpress.Xpo
Imports CaltevexCom.memMaps
Imports System.Linq.Expressions
Imports CALTEVEX.COM.dati

Public NotInheritable Class ImportSupplierForm
	Inherits MainForm
	Sub New()
		MyBase.New()
		'This call is required by the designer.
		InitializeComponent()
	End Sub
	''' <summary>
	''' A non-negative starting id makes BindSuppliers renumber the rows.
	''' </summary>
	Sub New(ByVal intIniziale As Integer)
		MyBase.New()
		'This call is required by the designer.
		InitializeComponent()
		'Add any initialization after the InitializeComponent() call.
		Me.nextSupplierId = intIniziale
	End Sub
	Dim importedCount As Integer
	Dim resultMessage As String
	''' <summary>
	''' The default -1 leaves the incoming ids unchanged.
	''' </summary>
	Dim nextSupplierId As Integer = -1
	Dim suppliers As XPCollection(Of impFornitore)
	Friend Sub BindSuppliers(ByVal lista As XPCollection(Of impFornitore))
		Me.suppliers = lista
		Me.SuppliersGrid.DataSource = lista
		Me.SuppliersGrid.ForceInitialize()
		Me.Text = "Loading...Wait"

		Me.SuppliersView.Columns("rowhandle").Visible = False
		Me.SuppliersView.Columns("idmaster").Visible = False

		' For a start of 100, three rows get 100, 101 and 102, and each is saved. The collection
		' is then reloaded so the grid shows the stored values.
		If Me.nextSupplierId >= 0 Then
			For Each sotto As impFornitore In Me.suppliers
				sotto.idFornitore = Me.nextSupplierId
				Me.nextSupplierId += 1
				sotto.Save()
			Next
			Me.SuppliersView.Columns("batchCode").OptionsColumn.ReadOnly = True
			Me.suppliers.Reload()
		End If

    End Sub
    Private Sub btnNew_Click(sender As Object, e As EventArgs) Handles ImportButton.Click
        Dim msg As New System.Text.StringBuilder
        Me.importedCount = 0
        If Me.vali() = False Then Exit Sub
        Dim abort As Boolean = False
        Using sess As New Session
            ' A row that throws is listed in msg and the loop moves on to the next row.
            For Each voce As impFornitore In CType(Me.SuppliersGrid.DataSource, XPCollection(Of impFornitore))
                Try
                    Dim riga As New fornitore(sess)
                    riga.gid = voce.gid
                    riga.dataCreazione = Now()
                    riga.dataUltimaModifica = Now()
                    riga.descrizione = voce.descrizione

                    riga.idFornitore = voce.idFornitore
                    riga.Save()
                    Me.importedCount += 1
                Catch ex As DevExpress.Xpo.DB.Exceptions.ConstraintViolationException
                    DevExpress.XtraEditors.XtraMessageBox.Show("Il articleGroup " + voce.descrizione + " è già stato inserito.", "Errore", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    abort = True
                    msg.Append(voce.descrizione & ("; "))
                Catch ex As Exception
                    msg.Append(voce.descrizione & ("; "))
                    abort = True
                End Try
                ' The source row is saved only when its copy succeeded, and abort is reset so one
                ' failure does not affect later rows.
                If abort = False Then voce.Save()
                abort = False
            Next
            ' Runs once, after every row, on the same session.
            ProducerSyncService.SaveProducerCountConstant(sess)
        End Using

        Me.resultMessage = "Fornitore Importato con Successo. " & msg.ToString
        ' Any failed row makes the result Abort. Otherwise the result is OK.
        If msg.ToString.Length > 0 Then
            Me.DialogResult = DialogResult.Abort
        Else
            Me.DialogResult = DialogResult.OK
        End If
    End Sub
    Private Function vali() As Boolean

        Return True
    End Function
    Public Function GetImportedCount() As Integer
        Return Me.importedCount
    End Function
    Public Sub SetImportedCount(ByVal k As Integer)
        Me.importedCount = k
    End Sub
    Private Sub ImportSupplierForm_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        Startup.GetMainForm().CloseWaitForm()
    End Sub
    Public Function GetResultMessage() As String
        Return Me.resultMessage
    End Function

End Class
