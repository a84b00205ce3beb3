' Lets the user load a spreadsheet, map its header columns onto a fixed list of target fields, and
' run an import. Loading the document rebuilds an in-memory XPO data layer whose Session holds one
' selectable entry per header cell plus a sentinel entry at index -9, and one map per target
' field. The export button checks the maps, passes the spreadsheet and maps to ClientImporter,
' then offers to save rejected rows to a new workbook and shows the importer's report.
Imports DevExpress.Spreadsheet
Imports CaltevexCom.memMaps
Imports DevExpress.Xpo.DB
Imports DevExpress.XtraEditors
Imports DevExpress.Xpo

Public NotInheritable Class SpreadsheetImportForm

	Private nomef As String = String.Empty
	' XPO
	Private devXP As IDataLayer = Nothing
	Private elencoMaps As XPCollection(Of ClientFieldMap)
	Private nomideicamp As List(Of String)
	Private nomideimportaIn As List(Of String)


	''' <summary>
	''' InitializeComponent must run first because InizializzaSpreadSheet uses the spreadsheet
	''' control and the collections it creates.
	''' </summary>
	Public Sub New(ByVal nomeFile As String)
		InitializeComponent()
		Me.nomef = nomeFile
		InizializzaSpreadSheet()
		Me.elencoMaps = New XPCollection(Of ClientFieldMap)(Me.Session)
	End Sub

	Private Sub InizializzaSpreadSheet()
		Try
			' Loading raises DocumentLoaded, which runs ImportaNomeColonne; on failure
			' DialogResult becomes Abort, but the form is not closed here.
			Me.Spreadsheet.LoadDocument(nomef)
			Me.Spreadsheet.ActiveWorksheet.Columns.AutoFit(0, 20)
		Catch ex As Exception
			Dim reporter As ErrorReporter = New ErrorReporter("apertura del documento", ex, ResourceStringResolver.GetString(358634157))
			reporter.ShowErrorDialog(True)
			Me.DialogResult = System.Windows.Forms.DialogResult.Abort
		End Try
	End Sub


	''' <summary>
	''' Row 0 is read as the header, and the column count comes from the used range: with 5 used
	''' columns, entries get indice 0 to 4 after the sentinel.
	''' </summary>
	Private Sub ImportaNomeColonne(sender As Object, e As EventArgs) Handles Spreadsheet.DocumentLoaded
		Me.ResetdevXP()

		Dim range As DevExpress.Spreadsheet.Range = Me.Spreadsheet.ActiveWorksheet.GetUsedRange()
		Dim colCount As Integer = range.ColumnCount
		Dim r As Row = Me.Spreadsheet.ActiveWorksheet.Rows(0)

		Me.nomideicamp = New List(Of String)
		' ExportDoc treats the sentinel indice -9 as "no column chosen".
		Me.IniziaCampiDaImportare("corrispondenza automatica", -9)
		For i As Integer = 0 To colCount - 1
			nomideicamp.Add(r(i).Value.ToString)
			Me.IniziaCampiDaImportare(r(i).Value.ToString, i)
		Next
		Me.IniziaMaps()
	End Sub
	''' <summary>
	''' Saves the entry in the current Session and adds it to ImportFields, so it must run after
	''' ResetdevXP has rebound that collection.
	''' </summary>
	Private Sub IniziaCampiDaImportare(a As String, i As Integer)
		Dim c As campiDaImportare = New campiDaImportare(Me.Session)
		c.descrizione = a
		c.indice = i
		c.Save()
		Me.ImportFields.Add(c)

	End Sub

	''' <summary>
	''' A fresh InMemoryDataStore drops entries from any earlier load. A temporary session creates
	''' the schema for the assembly that contains ClientFieldMap. The old Session is then disposed
	''' and replaced, and both collections are pointed at the new one and reloaded.
	''' </summary>
	Private Sub ResetdevXP()
		Me.devXP = New SimpleDataLayer(New InMemoryDataStore())
		Dim s As DevExpress.Xpo.Session = New DevExpress.Xpo.Session(Me.devXP)
		Using s
			s.UpdateSchema(GetType(ClientFieldMap).Assembly)
			s.CreateObjectTypeRecords()
			Me.Session.Dispose()
			Me.Session = Nothing
			Me.Session = New DevExpress.Xpo.Session(Me.devXP)
			Me.Session.Connect()
			Me.Maps.Session = Me.Session
			Me.ImportFields.Session = Me.Session
			Me.Maps.Reload()
			Me.ImportFields.Reload()
		End Using

	End Sub

	''' <summary>
	''' Creates one ClientFieldMap per name, in list order; the user then fills in Source or
	''' valoreFisso for each.
	''' </summary>
	Private Sub IniziaMaps()
		Me.nomideimportaIn = New List(Of String)
		Dim lista() As String = {"codice", _
					 "produttore", _
					 "descrizione", _
					 "PVS", _
					 "PVP", _
					 "iva", _
					 "giacenza", _
					 "categoria", _
					 "tipo", _
					 "colore", _
					 "taglia", _
					 "rimborso Cinque per mille", _
					 "ecotassa", _
					 "ecotassa icona", _
					 "nome", _
					 "cognome", _
					 "Ragione Sociale"}
		Dim n As String
		Dim c As ClientFieldMap
		For Each n In lista
			c = New ClientFieldMap(Me.Session)
			Me.nomideimportaIn.Add(n)
			c.importaIn = n
			c.Save()
			Me.Maps.Add(c)
		Next

	End Sub

	Private Sub ExportDoc(sender As Object, e As EventArgs) Handles ExportButton.Click
		Dim range As DevExpress.Spreadsheet.Range = Me.Spreadsheet.ActiveWorksheet.GetUsedRange()
		Dim rowCount As Integer = range.RowCount

		' A map left on the -9 sentinel with a blank or whitespace fixed value stops the import
		' before any data is read. Maps whose Source is Nothing pass this check.
		For Each m As ClientFieldMap In Me.Maps
			If m.Source IsNot Nothing AndAlso
						m.Source.indice = -9 AndAlso
						String.IsNullOrWhiteSpace(m.valoreFisso) Then
				XtraMessageBox.Show("non hai indicato nè nome di colonna per il campo: " & m.importaIn, "correspondenza campi", MessageBoxButtons.OK, MessageBoxIcon.Warning)
				Return
			End If
		Next
		Dim importatore As New ClientImporter(Me.Spreadsheet, Me.Maps, Me)
		Try
			Startup.GetMainForm().ShowWaitForm()
			Startup.GetMainForm().SetWaitCaption("Sto leggendo il file")
			importatore.Import()
		Catch ex As Exception
			' The wait form is closed before the error dialog so the dialog is not hidden behind
			' it.
			Startup.GetMainForm().CloseWaitForm()
			Dim reporter As ErrorReporter = New ErrorReporter("Importazione da file non riuscita", ex, ResourceStringResolver.GetString(358634157))
			reporter.ShowErrorDialog(True)
			Return
		End Try
		Try
			Startup.GetMainForm().CloseWaitForm()
		Catch
		End Try
		Dim sbagliate As Integer = importatore.GetRejectedRows().Count
		If sbagliate <> 0 Then
			Dim msg As String = "ATTENZIONE" & Chr(10) & Chr(10)
			' Picks the plural text for more than one rejected row and the singular text for
			' exactly one.
			If sbagliate > 1 Then
				msg = msg & sbagliate & " righe non sono state importate" & Chr(10) & Chr(10)
			Else
				msg = msg & " una riga non è statà importata " & Chr(10) & Chr(10)
			End If
			msg = msg & "Vuoi salvare le riger non importate in un file?"
			If XtraMessageBox.Show(msg, "seguirannocorrezioni", MessageBoxButtons.YesNo, MessageBoxIcon.Error) = System.Windows.Forms.DialogResult.Yes Then
				Me.SaveDialog.Filter = "excel 2007|*.xlsx"
				Me.SaveDialog.FileName = "NON IMPORTATE"
				Me.SaveDialog.AddExtension = True
				Me.SaveDialog.DefaultExt = ".xlsx"
				If Me.SaveDialog.ShowDialog() = System.Windows.Forms.DialogResult.OK Then
					'crea un workbook nuovo
					Using newWBK As Workbook = New Workbook()
						newWBK.CreateNewDocument()
						Dim sh As Worksheet = newWBK.Worksheets.Item(0)
						' Rejected rows start at worksheet row 1, so row 0 stays empty, and values
						' are written as text. For example, two rejected rows of three cells fill
						' rows 1 to 2, columns 0 to 2.
						Dim ir As Integer = 1
						Dim ic As Integer = 0
						For Each r As Row In importatore.GetRejectedRows()
							For Each c As Cell In r
								Dim x As CellValue = c.Value
								Dim t As Cell = sh(ir, ic)
								sh(ir, ic).Value = x.ToString()
								ic = ic + 1
							Next
							ir = ir + 1
							ic = 0
						Next

						newWBK.SaveDocument(Me.SaveDialog.FileName, DevExpress.Spreadsheet.DocumentFormat.OpenXml)
						ViewHelpers.OpenFolder(Me.SaveDialog.FileName, True)
					End Using
				End If
			End If
		End If
		' Any exception from closing the wait form is ignored so the report is still shown.
		Try
			Startup.GetMainForm().CloseWaitForm()
		Catch
		End Try
		XtraMessageBox.Show(importatore.BuildReport(), "report", MessageBoxButtons.OK, MessageBoxIcon.Asterisk, DevExpress.Utils.DefaultBoolean.True)
		If (XtraMessageBox.Show("vuoi fare un'altra importazione?", "altra importazione", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.Yes) Then
			Me.Close()
		End If

	End Sub

	Private Sub SpreadsheetImportForm_Shown(sender As Object, e As EventArgs) Handles Me.Shown
		Startup.GetMainForm().CloseWaitForm()
	End Sub

	Private Sub CloseButton_Click(sender As Object, e As EventArgs) Handles CloseButton.Click
		If (XtraMessageBox.Show("vuoi chiudere senza fare nessuna importazione?", "altra importazione", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.Yes) Then
			Me.Close()
		End If
	End Sub
End Class
