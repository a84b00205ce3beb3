' Writes receipt and report commands as text lines, built from resource strings, into one file
' whose path comes from a setting combined with the stored folder. The path is fixed when the
' object is built, and every public print method opens the file for overwrite, so each call
' replaces the previous content. The fiscal receipt is written in this order: opening, item rows,
' customer code, loyalty summary, optional barcode, closing and payment lines. Shared helpers read
' and write the path and print-mode settings that the constructor and PrintXReport depend on.
Imports CALTEVEX.COM.dati
Imports DevExpress.Xpo
Imports System.Threading

''' <summary>
''' Gestione VIICom
''' </summary>
Public NotInheritable Class ReceiptPrinter6
	Inherits ReceiptPrinterBase
	''' <summary>
	''' Nome del file di cui fare la stampa
	''' </summary>
	Private _fileName As String = String.Empty
	''' <summary>
	''' The path is resolved only here, so a later SaveReceiptPath call does not affect an instance
	''' that already exists; only a new instance picks up the new path.
	''' </summary>
	Public Sub New()
		' Path.Combine returns the setting unchanged when it is already a rooted path, so the
		' stored folder applies only to relative values.
		_fileName = IO.Path.Combine(AppPaths.GetStoredFolder(), ReadReceiptPath())
	End Sub

	''' <summary>
	''' Scontrino fiscale
	''' </summary>
	Friend Sub PrintFiscalReceipt(ByVal DocumentoFiscale As docTes, ByVal CodiceFiscaleCliente As String, ByVal TipoPagamento As DocumentBuilder.PaymentType, ByVal ScontoPrescontrino As clsDatiPagamento, ByVal clsPagamenti As List(Of CaltevexCom.clsPagamentoScontrino))

		' inserimento degli articoli
		DocumentoFiscale.docRigs.Sorting.Add(New SortProperty(ResourceStringResolver.GetString(358646766), DevExpress.Xpo.DB.SortingDirection.Ascending))
		' Append is False, so the file is truncated and holds only this receipt when the method
		' ends.
		Using sw As New IO.StreamWriter(_fileName, False)

			' apertura
			sw.WriteLine(ResourceStringResolver.GetString(358669198))

			' articoli
			For Each rg As docRig In DocumentoFiscale.docRigs
				' Rows flagged NOScontrino produce no output at all.
				If rg.NOScontrino = True Then Continue For
				' Each row has its own handler, so a row that throws is reported and the loop goes
				' on with the next row.
				Try
					' richiesta di prezzo
					If rg.idArticolo Is Nothing Then
						' A row without an article is a price request: only its description is
						' written, with no quantity, price or department.
						sw.WriteLine(String.Format(ResourceStringResolver.GetString(358669285), DateFormatter.ToPrintable(rg.desCassa)))
						Continue For
					End If
					' Both sides of And are evaluated. Example: Qta 2, listinoNettoIvato 10.00 and
					' listinoIvato 8.50 give an item line at 10.00 and a discount line of 3.00;
					' with the setting off, the item is written at 8.50 instead.
					If ctlEmissioneDocumento.LoadPrintDiscountLine() AndAlso (rg.Qta > 0 And rg.listinoNettoIvato - rg.listinoIvato > 0) Then
						' stampo l'articolo al prezzo pieno e poi lo sconto
						sw.WriteLine(String.Format(ResourceStringResolver.GetString(358669251), rg.desCassa, rg.Qta.ToString(ResourceStringResolver.GetString(358669706)), rg.listinoNettoIvato.ToString(ResourceStringResolver.GetString(358669822)), rg.idDipartimento.idDipartimento))
						' The discount is the per-unit difference times the quantity, charged to
						' the row's department.
						sw.WriteLine(String.Format(ResourceStringResolver.GetString(358669098), ((rg.listinoNettoIvato - rg.listinoIvato) * rg.Qta).ToString(ResourceStringResolver.GetString(358669822)), rg.idDipartimento.idDipartimento))
					Else
						Dim s As String = String.Empty
						' Negative quantities use a separate template with the absolute value, so
						' Qta -1 prints 1; a zero quantity takes the positive template.
						If rg.Qta < 0 Then
							s = String.Format(ResourceStringResolver.GetString(358669176), rg.desCassa, Math.Abs(rg.Qta).ToString(ResourceStringResolver.GetString(358669706)), rg.listinoIvato.ToString(ResourceStringResolver.GetString(358669822)), rg.idDipartimento.idDipartimento)
						Else
							s = String.Format(ResourceStringResolver.GetString(358669251), rg.desCassa, rg.Qta.ToString(ResourceStringResolver.GetString(358669706)), rg.listinoIvato.ToString(ResourceStringResolver.GetString(358669822)), rg.idDipartimento.idDipartimento)
						End If
						sw.WriteLine(s)
					End If
				Catch ex As Exception
					Dim excHand As New ErrorReporter(ResourceStringResolver.GetString(358646535), ex, ResourceStringResolver.GetString(358634157))
					excHand.ShowErrorDialog(False)
				End Try
			Next

			' codice fiscale cliente
			If Not String.IsNullOrWhiteSpace(CodiceFiscaleCliente) Then
				' Values longer than 11 characters get one header line and values of 11 or fewer
				' get the other; blank or whitespace-only codes print nothing.
				If CodiceFiscaleCliente.Length > 11 Then
					sw.WriteLine(ResourceStringResolver.GetString(358669121))
				Else
					sw.WriteLine(ResourceStringResolver.GetString(358668946))
				End If
				' The code is written exactly as passed, without trimming.
				sw.WriteLine(String.Format(ResourceStringResolver.GetString(358669029), CodiceFiscaleCliente))
			End If

			' stampo eventuale sconto a pie di scontrino
			If ScontoPrescontrino IsNot Nothing AndAlso ScontoPrescontrino.IsFidelityEnabled() Then
				' The loyalty block is written only when a payment-data object is passed and it
				' reports fidelity as enabled.
				sw.WriteLine(ResourceStringResolver.GetString(358668995))
				sw.WriteLine(String.Format(ResourceStringResolver.GetString(358668834), LoyaltyPoints.GetPrimarySetting()))
				' Labels are padded to this width so the values line up in a column; a label that
				' is already longer keeps its length.
				Dim m As Integer = LoyaltyPoints.GetMaxSettingLength()
				sw.WriteLine(String.Format(ResourceStringResolver.GetString(358668800), LoyaltyPoints.GetSecondarySetting().PadRight(m), ScontoPrescontrino.GetPreviousBalance()))
				sw.WriteLine(String.Format(ResourceStringResolver.GetString(358668800), LoyaltyPoints.GetTertiarySetting().PadRight(m), ScontoPrescontrino.GetEarnedPoints()))
				' Redeemed and coupon lines appear only when their value is positive; previous,
				' earned and current balances are always written.
				If ScontoPrescontrino.GetRedeemedPoints() > 0 Then
					sw.WriteLine(String.Format(ResourceStringResolver.GetString(358668800), LoyaltyPoints.GetQuaternarySetting().PadRight(m), ScontoPrescontrino.GetRedeemedPoints()))
				End If
				If ScontoPrescontrino.GetCouponPoints() > 0 Then
					sw.WriteLine(String.Format(ResourceStringResolver.GetString(358668800), LoyaltyPoints.GetQuinarySetting().PadRight(m), ScontoPrescontrino.GetCouponPoints()))
				End If
				sw.WriteLine(String.Format(ResourceStringResolver.GetString(358668800), LoyaltyPoints.GetSenarySetting().PadRight(m), ScontoPrescontrino.GetCurrentBalance()))
			End If

			' stampa barcode se richiesto
			If ctlEmissioneDocumento.scontrino_StampaBarcode Then
				Dim BarcodeCliente As String = String.Empty
				Try
					' A barcode failure is reported but does not stop the receipt; BarcodeCliente
					' stays empty if GenerateEan throws.
					BarcodeCliente = DocumentBuilder.GenerateEan(DocumentoFiscale)
					' An empty or whitespace result writes no barcode line and raises no error.
					If Not String.IsNullOrWhiteSpace(BarcodeCliente) Then
						sw.WriteLine(ResourceStringResolver.GetString(358668905) & BarcodeCliente)
					End If
				Catch ex As Exception
					Dim reporter As New ErrorReporter(ResourceStringResolver.GetString(358668710), ex, ResourceStringResolver.GetString(358668687))
					reporter.SetDetails(ResourceStringResolver.GetString(358668754) & BarcodeCliente)
					reporter.ShowErrorDialog(True)
				End Try
			End If

			' chiusura
			sw.WriteLine(ResourceStringResolver.GetString(358668606))

			' pagamento
			For Each pg As CaltevexCom.clsPagamentoScontrino In clsPagamenti
				' Each payment entry adds at most one line, chosen by the entry's own type.
				Select Case pg.eTipoPagamento
					Case DocumentBuilder.PaymentType.eCASH
						sw.WriteLine(String.Format(ResourceStringResolver.GetString(358668565), pg.importo))
					' eBANCOMAT and eCCREDITO share one template that includes the amount.
					Case DocumentBuilder.PaymentType.eBANCOMAT, DocumentBuilder.PaymentType.eCCREDITO
						sw.WriteLine(String.Format(ResourceStringResolver.GetString(358668666), pg.importo))
					Case DocumentBuilder.PaymentType.eADEBITO
						' eADEBITO writes a fixed line with no amount.
						sw.WriteLine(ResourceStringResolver.GetString(358668612))
					Case DocumentBuilder.PaymentType.eASSEGNO, DocumentBuilder.PaymentType.eBONIFICO
						' The label comes from the entry's own payment type.
						sw.WriteLine(String.Format(ResourceStringResolver.GetString(358668439), pg.importo, ViewHelpers.PaymentTypeToText(pg.eTipoPagamento)))
					' eGIFT_CARD, ePAGAMENTO_MISTO and eRESTO add no line, and neither does any
					' type not listed here.
					Case DocumentBuilder.PaymentType.eGIFT_CARD
					Case DocumentBuilder.PaymentType.ePAGAMENTO_MISTO
					Case DocumentBuilder.PaymentType.eRESTO
				End Select
			Next

			' flush su file
			sw.Flush()
			sw.Close()

		End Using
	End Sub

	''' <summary>
	''' Serie certa
	''' </summary>
	Public Sub PrintBlankReceipt()
		' Overwrites the file with two fixed command lines.
		Using sw As New IO.StreamWriter(_fileName, False)
			sw.WriteLine(ResourceStringResolver.GetString(358668531))
			sw.WriteLine(ResourceStringResolver.GetString(358668524))
			sw.Flush()
			sw.Close()
		End Using
	End Sub

	''' <summary>
	''' Report X
	''' </summary>
	Public Sub PrintXReport()
		Using sw As New IO.StreamWriter(_fileName, False)
			sw.WriteLine(ResourceStringResolver.GetString(358668507))
			' Mode 0 selects one command and any other stored value selects the second;
			' SavePrintMode accepts only 0 and 1, but a value stored by other means also takes the
			' second branch.
			If ReadPrintMode() = 0 Then
				sw.WriteLine(ResourceStringResolver.GetString(358668337))
			Else
				sw.WriteLine(ResourceStringResolver.GetString(358668330))
			End If
			sw.Flush()
			sw.Close()
		End Using
	End Sub

	''' <summary>
	''' Azzeramento
	''' </summary>
	Public Sub PrintNoticeReceipt()
		Using sw As New IO.StreamWriter(_fileName, False)
			' Starts with the same resource line as PrintXReport, followed by a different command.
			sw.WriteLine(ResourceStringResolver.GetString(358668507))
			sw.WriteLine(ResourceStringResolver.GetString(358668290))
			sw.Flush()
			sw.Close()
		End Using
	End Sub


	''' <summary>
	''' Scontrino regalo
	''' </summary>
	Public Sub PrintGiftReceipts(ByVal DocumentoFiscale As docTes)
		' ordinamento lista
		DocumentoFiscale.docRigs.Sorting.Add(New SortProperty(ResourceStringResolver.GetString(358646766), DevExpress.Xpo.DB.SortingDirection.Ascending))

		' stampa scontrino regalo
		If ctlEmissioneDocumento.UnoScontrinoRegaloPerOgniArticolo Then
			' stampa con una invocazione per articolo
			For Each rg As docRig In DocumentoFiscale.docRigs
				' richiesta di prezzo
				If rg.idArticolo Is Nothing Then Continue For
				' The pause of LoadDefaultLimit milliseconds comes before every article's file, so
				' with three articles and a limit of 500 the calling thread waits 1.5 seconds in
				' total.
				Threading.Thread.Sleep(ctlEmissioneDocumento.LoadDefaultLimit())
				' stampo articolo
				Using sw As New IO.StreamWriter(_fileName, False)
					' Each article gets its own complete file with header and footer, which
					' replaces the previous article's file; rows without an article were already
					' skipped and get no file.
					sw.WriteLine(ResourceStringResolver.GetString(358668415))
					sw.WriteLine(ResourceStringResolver.GetString(358668374))
					Try
						If rg.idArticolo Is Nothing Then
							' richiesta di prezzo
							sw.WriteLine(String.Format(ResourceStringResolver.GetString(358668366), rg.desCassa))
						Else
							sw.WriteLine(String.Format(ResourceStringResolver.GetString(358664100), rg.idArt, rg.desCassa))
						End If
					Catch ex As Exception
						Dim excHand As New ErrorReporter(ResourceStringResolver.GetString(358664070), ex, ResourceStringResolver.GetString(358664181))
						excHand.ShowErrorDialog(False)
						' On failure the barcode and footer are skipped, the Using still disposes
						' the writer, and the next article overwrites the partial file.
						Continue For
					End Try
					If ctlEmissioneDocumento.scontrinoRegalo_StampaBarcode Then
						Dim SCB As String = String.Empty
						Try
							' The barcode is generated from the whole document, not from the row,
							' so every per-article file requests it for the same document.
							SCB = DocumentBuilder.GenerateEan(DocumentoFiscale)
							If Not String.IsNullOrWhiteSpace(SCB) Then
								sw.WriteLine(ResourceStringResolver.GetString(358668905) & SCB)
							End If
						Catch ex As Exception
							Dim reporter As New ErrorReporter(ResourceStringResolver.GetString(358663974), ex, ResourceStringResolver.GetString(358668687))
							reporter.SetDetails(ResourceStringResolver.GetString(358668754) & SCB)
							reporter.ShowErrorDialog(True)
						End Try
					End If
					sw.WriteLine(ResourceStringResolver.GetString(358664051))
					sw.Flush()
					sw.Close()
				End Using
			Next
		Else
			' una sola invocazione per tutto lo scontrino

			Threading.Thread.Sleep(ctlEmissioneDocumento.LoadDefaultLimit())
			' Stampo articolo
			Using sw As New IO.StreamWriter(_fileName, False)
				' One file holds every row, and unlike the fiscal receipt, rows flagged
				' NOScontrino are included.
				sw.WriteLine(ResourceStringResolver.GetString(358668415))
				sw.WriteLine(ResourceStringResolver.GetString(358668374))
				For Each rg As docRig In DocumentoFiscale.docRigs
					Try
						' In this mode price-request rows are printed with their description,
						' while per-article mode gives them no file.
						If rg.idArticolo Is Nothing Then
							' richiesta di prezzo
							sw.WriteLine(String.Format(ResourceStringResolver.GetString(358668366), rg.desCassa))
							Continue For
						Else
							sw.WriteLine(String.Format(ResourceStringResolver.GetString(358664100), rg.idArt, rg.desCassa))
						End If
					Catch ex As Exception
						' A failing row is reported and the loop continues, and the footer is
						' still written afterwards.
						Dim excHand As New ErrorReporter(ResourceStringResolver.GetString(358664070), ex, ResourceStringResolver.GetString(358664181))
						excHand.ShowErrorDialog(False)
					End Try
				Next
				If ctlEmissioneDocumento.scontrinoRegalo_StampaBarcode Then
					Dim SCB As String = String.Empty
					Try
						SCB = DocumentBuilder.GenerateEan(DocumentoFiscale)
						If Not String.IsNullOrWhiteSpace(SCB) Then
							sw.WriteLine(ResourceStringResolver.GetString(358668905) & SCB)
						End If
					Catch ex As Exception
						Dim reporter As New ErrorReporter(ResourceStringResolver.GetString(358663974), ex, ResourceStringResolver.GetString(358668687))
						reporter.SetDetails(ResourceStringResolver.GetString(358668754) & SCB)
						reporter.ShowErrorDialog(True)
					End Try
				End If
				sw.WriteLine(ResourceStringResolver.GetString(358664051))
				sw.Flush()
				sw.Close()
			End Using
		End If
	End Sub

	''' <summary>
	''' Pagamento in contanti
	''' </summary>
	Public Sub PrintPlaceholder(ByVal DocumentoFiscale As docTes)

	End Sub

	''' <summary>
	''' Nome del file di comunicazione
	''' </summary>
	Friend Shared Function ReadReceiptPath() As String
		' Reads the path under the same key and third argument that SaveReceiptPath writes.
		Dim CurrentSettings As CaltevexCom.DNSettings = SettingsProvider.GetSettings()
		Dim os As String = CurrentSettings.getValue(ResourceStringResolver.GetString(358664045), ResourceStringResolver.GetString(358664024), ResourceStringResolver.GetString(358660329))
		CurrentSettings = Nothing
		Return os
	End Function

	''' <summary>
	''' Scrive il percorso dei file di comunicazione
	''' </summary>
	Friend Shared Sub SaveReceiptPath(ByVal value As String)
		Dim CurrentSettings As CaltevexCom.DNSettings = SettingsProvider.GetSettings()
		CurrentSettings.setValue(ResourceStringResolver.GetString(358664045), value, ResourceStringResolver.GetString(358660329))
		CurrentSettings = Nothing
	End Sub

	''' <summary>
	''' Legge la modalità di stampa
	''' </summary>
	Friend Shared Function ReadPrintMode() As Int16
		Dim CurrentSettings As CaltevexCom.DNSettings = SettingsProvider.GetSettings()
		' CShort throws if the stored value is not numeric or lies outside the Int16 range.
		Dim os As Int16 = CShort(CurrentSettings.getValue(ResourceStringResolver.GetString(358664010), 0, ResourceStringResolver.GetString(358660329)))
		CurrentSettings = Nothing
		Return os
	End Function

	''' <summary>
	''' Scrive la modalità di stampa
	''' </summary>
	Friend Shared Sub SavePrintMode(ByVal value As Int16)
		' Only 0 and 1 are stored; for example, 2 shows an error dialog and returns without
		' touching the settings.
		Dim AcceptableValues() As Int16 = New Int16() {0, 1}
		If Not AcceptableValues.Contains(value) Then
			Dim reporter As New ErrorReporter(ResourceStringResolver.GetString(358669336), Nothing, ResourceStringResolver.GetString(358669409))
			reporter.SetDetails(ResourceStringResolver.GetString(358669206) & value)
			reporter.ShowErrorDialog(True)
			Return
		End If
		Dim CurrentSettings As CaltevexCom.DNSettings = SettingsProvider.GetSettings()
		' The value is stored as text and converted back with CShort by ReadPrintMode.
		CurrentSettings.setValue(ResourceStringResolver.GetString(358664010), CStr(value), ResourceStringResolver.GetString(358660329))
		CurrentSettings = Nothing
	End Sub

End Class
