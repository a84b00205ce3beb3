' Collects an exception and its context into a text report, shows it in an error dialog, and can
' post the report RSA-encrypted over HTTP. The constructor captures the exception, a short type
' name, and the application title and version. populateErrorMailBody writes the shared
' mainMessageP, which must be filled before sendErrorWEBadditionalToOnlyErrorMsg runs, because
' that method returns False on a blank body. ShowErrorDialog asks the user before sending, while
' SendReport sends with no dialog at all. A schema-correction exception turns the dialog into a
' restart notice.
Imports System.Text

Partial Public NotInheritable Class ErrorReporter

	''' <summary>The user's choice in the error window.</summary>
	Public Enum ReportChoice
		''' <summary>
		''' Send is the only value; ShowErrorDialog compares the form's chosen button against it to
		''' decide whether to post the report.
		''' </summary>
		Send
	End Enum
	''' <summary>
	''' Optional user text set through SetDetails; it is added under a "user msg:" heading only when
	''' it is not blank.
	''' </summary>
	Private detailsLog As String
	Private exP As Exception
	Private exTFN As String
	Private funcNamePrefix As String
	Private customMessage As String
	Private ReadOnly AppCompany As String
	Private ReadOnly AppName As String = String.Empty
	Private ReadOnly AppVersion As System.Version
	''' <summary>
	''' Report body shared by populateErrorMailBody, SendReport and the sender; it stays empty until
	''' populateErrorMailBody runs.
	''' </summary>
	Private mainMessageP As String = String.Empty

	''' <summary>
	''' These options keep the constructor from being inlined, so it stays a distinct frame in stack
	''' traces.
	''' </summary>
	<System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.NoInlining Or System.Runtime.CompilerServices.MethodImplOptions.NoOptimization)>
	Public Sub New(ByVal funcNamePrefixP As String, ByVal exceptionP As Exception, Optional customMessage As String = "Si è verificato un errore durante l'esecuzione dell'azione richiesta")
		funcNamePrefix = funcNamePrefixP
		Me.customMessage = customMessage
		exP = exceptionP
		If exP IsNot Nothing Then
			' Replace removes every "System." and "DevExpress." occurrence, so
			' System.IO.IOException becomes IO.IOException; "-----" marks a missing exception.
			exTFN = exP.GetType().ToString().Replace("System.", String.Empty).Replace("DevExpress.", String.Empty)
		Else
			exTFN = "-----"
		End If
		' Title and version come from the login form's Info, so that form must be reachable
		' whenever a reporter is constructed.
		AppName = AppStartupHelpers.GetLoginForm().Info.Title
		AppVersion = AppStartupHelpers.GetLoginForm().Info.Version
		AppCompany = "ixlavo"
	End Sub


	Public Function ShowErrorDialog(dueBottoni As Boolean) As System.Windows.Forms.DialogResult
		Dim uscitaWF As DialogResult = DialogResult.Abort
		If exP IsNot Nothing Then
			' Matches this exact type only, not subclasses: it resets the DBUPDATE setting, tells
			' the user to restart, and returns Abort without showing the error form or sending
			' anything.
			If exP.GetType() Is GetType(DevExpress.Xpo.DB.Exceptions.SchemaCorrectionNeededException) Then
				Dim DNset = SettingsProvider.GetSettings()
				DNset.setValue("UTENTIXPO", "DBUPDATE", "False")
				DevExpress.XtraEditors.XtraMessageBox.Show("L'applicazione è stata aggiornata." & vbCrLf & vbCrLf & "E' necessario riavviare l'applicazione per completare l'aggiornamento del database.", "Applicazione aggiornata", MessageBoxButtons.OK, MessageBoxIcon.Error)
				Return DialogResult.Abort
			End If
		End If
		' The body is built before the dialog opens, so a Send choice has content to post.
		populateErrorMailBody()
		' The log window, if any, is taken out of topmost and closed before the modal error form
		' opens.
		If Startup.GetLogWindow() IsNot Nothing Then
			Startup.GetLogWindow().TopMost = False
			Startup.GetLogWindow().Close()
		End If
		Using errorDialog As New ErrorForm
			errorDialog.Message = funcNamePrefix
			' When dueBottoni is False, the caller's message is replaced by a notice that the
			' retry button is unavailable and the program must be restarted.
			If dueBottoni Then
				errorDialog.CustomMessage = customMessage
			Else
				errorDialog.CustomMessage = String.Format("Il pulsante 'Tenta' non è disponibile.{0}{0}Per risolvere il problema e' necessario chiudere ed aprire il programma.", vbCrLf)
			End If
			uscitaWF = errorDialog.ShowDialog()
			' A report is posted only when the dialog returns OK and the chosen button is Send;
			' the dialog result is returned to the caller either way.
			If uscitaWF = DialogResult.OK Then
				If errorDialog.Bottone = ReportChoice.Send Then
					sendErrorWEBadditionalToOnlyErrorMsg(errorDialog.Nome, errorDialog.Mail)
				End If
			End If
		End Using
		Return uscitaWF
	End Function
	''' <summary>
	''' Sends without user interaction: it builds the body, wraps it through a resource format
	''' string, and posts it with no name or e-mail.
	''' </summary>
	Public Sub SendReport()
		populateErrorMailBody()
		mainMessageP = String.Format(ResourceStringResolver.GetString(358663537), ResourceStringResolver.GetString(358635765), mainMessageP)
		sendErrorWEBadditionalToOnlyErrorMsg(String.Empty, String.Empty)
	End Sub
	Private Sub populateErrorMailBody()
		Dim st As New StringBuilder
		st.AppendLine("Log Data: " & DateTime.Now)
		st.AppendLine("utent: " & FixedDateSource.GetFixedDate())
		st.AppendLine(funcNamePrefix)
		st.AppendLine(customMessage)
		If exP IsNot Nothing Then
			st.AppendLine(exP.Message)
			st.AppendLine("ISSUE:")
			st.AppendLine(exP.ToString())
			st.AppendLine("-------------------------------------------")
			st.AppendLine(FormatException(exP))
		Else
			st.AppendLine("No Exception Available")
		End If
		If Not String.IsNullOrWhiteSpace(detailsLog) Then
			st.AppendLine("user msg:")
			st.AppendLine(detailsLog)
		End If
		mainMessageP = st.ToString()
	End Sub
	Private Function sendErrorWEBadditionalToOnlyErrorMsg(nome As String, mail As String) As Boolean
		' A blank body means there is nothing to send, so no request is made.
		If String.IsNullOrWhiteSpace(mainMessageP) Then Return False
		Dim regKey = String.Empty
		Try
			' A failure reading the registration key is ignored; the key stays empty and is still
			' encrypted and sent.
			regKey = LicenseService.GetRegKey()
		Catch : End Try
		AppPaths.LoadStoredAppId()
		Try
			Using myHttp1 As New Chilkat.Http()
			Using rsa As Chilkat.Rsa = RsaKeyFactory.BuildPublicRsa()
				' Without a public key nothing can be encrypted, so the send is abandoned.
				If rsa Is Nothing Then
					Return False
				End If

				Using req As New Chilkat.HttpRequest()
					' Every field is encrypted with the same public key; NOME and MAIL are added
					' only when they are not blank.
					req.AddParam("regKey", rsa.EncryptStringENC(regKey, False))
					req.AddParam("ERRBDY", rsa.EncryptStringENC(mainMessageP, False))
					req.AddParam("app", rsa.EncryptStringENC(AppName, False))
					req.AddParam("userCmp", rsa.EncryptStringENC(VersionStore.BuildVersionString(), False))
					req.AddParam("reg", rsa.EncryptStringENC(AppPaths.LoadStoredAppId(), False))
					req.AddParam("appCmp", rsa.EncryptStringENC(AppCompany, False))
					If Not String.IsNullOrWhiteSpace(nome) Then
						req.AddParam("NOME", rsa.EncryptStringENC(nome, False))
					End If
					If Not String.IsNullOrWhiteSpace(mail) Then
						req.AddParam("MAIL", rsa.EncryptStringENC(mail, False))
					End If
					Using resp = myHttp1.PostUrlEncoded("https://errors.example/App/Api/Errors/SendErr.aspx", req)
						' Any response object counts as success, whatever its status or body.
						If resp Is Nothing Then Return False
						Dim sBod As String = resp.BodyStr
						Return True
					End Using
				End Using
			End Using
			End Using
		Catch
			' Any exception during encryption or transport becomes False, so reporting never
			' throws to the caller.
			Return False
		End Try
	End Function
	Public Function FormatException(exj As Exception) As String
		' The HRESULT is formatted with "#", so -2146233088 prints as is, while zero prints as an
		' empty string.
		Dim tn As Integer = Runtime.InteropServices.Marshal.GetHRForException(exj)
		Dim title As String = exj.GetType().ToString() + ": " + tn.ToString("#") + "  ISSUE: " + exj.Message + Environment.NewLine _
		  + exj.StackTrace + Environment.NewLine

		Dim trace As New StackTrace(exj, True)
		Dim frames As StackFrame() = trace.GetFrames()
		For Each sf As StackFrame In frames
			If sf.GetFileLineNumber() > 0 Then
				title &= " -> Riga: " & sf.GetFileLineNumber() & "  nel file " & IO.Path.GetFileName(sf.GetFileName()) & Environment.NewLine
			End If
		Next

		Return title
	End Function
	Private Sub fillVirtualFolderFiles()
		Dim st As New StringBuilder
		st.AppendLine("Versione app: " & AppVersion.ToString() & " in uso all'utente")
		st.AppendLine("Log Data: " + DateTime.Now.ToString())
		st.AppendLine()
		st.AppendLine(exP.Message)
		st.AppendLine("ISSUE:")
		st.AppendLine(exP.StackTrace)
	End Sub

	Public Function GetTitle() As String
		Return funcNamePrefix
	End Function

	Public Sub SetTitle(value As String)
		funcNamePrefix = value
	End Sub

	Public Function GetCapturedException() As Exception
		Return exP
	End Function

	''' <summary>
	''' Replacing the exception later does not update the short type name computed in the
	''' constructor.
	''' </summary>
	Public Sub SetCapturedException(value As Exception)
		exP = value
	End Sub

	Public Function GetDetails() As String
		Return detailsLog
	End Function

	Public Sub SetDetails(value As String)
		detailsLog = value
	End Sub

End Class
