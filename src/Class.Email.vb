' Lets the user compose an email in a dialog prefilled with recipients, attachments and a subject,
' then builds and sends it through a Chilkat mailer. ShowComposeWithFile wraps one string and one
' file path into arrays and hands them to ShowComposeAndSend, which runs the whole flow. That flow
' fills and shows the form, creates the mailer, may append a borderless table to the body after a
' license check, turns the rich-edit body into the message, adds addresses and attachments, and
' sends. During the send, a wait form on the main form shows progress through MM_OnPercentDone.
Imports DevExpress.XtraEditors
Imports Chilkat
Imports DevExpress.XtraRichEdit.API.Native
Imports System.IO

Public NotInheritable Class MailDialogHelper2

    ''' <summary>
    ''' Mostra il fomr per l'invio email mediante uno dei metodi specificati ed invia il messaggio
    ''' </summary>
    ''' <param name="html"></param>
    ''' <param name="fileName"></param>
    ''' <remarks></remarks>
    Friend Shared Function ShowComposeWithFile(ByVal html As String, ByVal fileName As String) As Boolean
        ' The single html string becomes the only entry of the list that ShowComposeAndSend passes
        ' to AddRecipient, so it is prefilled as a recipient, not as body text.
        Dim arr(0) As String
        arr(0) = html

        ' The subject comes from the file name: a path such as "C:\out\Invoice42.pdf" gives the
        ' subject "Invoice42", and the full path is the only attachment.
        Return ShowComposeAndSend(arr, Path.GetFileNameWithoutExtension(fileName), New String() {fileName})

    End Function

    ''' <summary>
    ''' Each txtBody entry is added to the form as an attachment and each HTMLList entry as a
    ''' recipient. Returns True only after a successful send, and False on cancel, on a missing
    ''' mailer or on a failed send.
    ''' </summary>
    Friend Shared Function ShowComposeAndSend(ByVal HTMLList() As String, ByVal subj As String, ByVal txtBody() As String) As Boolean
        Using [oF] As New EmailComposeForm

            For Each tbody In txtBody
                [oF].AddAttachment(tbody)
            Next

            For Each tHtml In HTMLList
                [oF].AddRecipient(tHtml)
            Next

            [oF].SetSubject(subj)

            If [oF].ShowDialog(Startup.GetMainForm()) = DialogResult.OK Then
                Using MM As MailMan = MailSettings.CreateMailer()

                    ' A Nothing mailer ends the call with False and no message, even though the
                    ' user already confirmed the dialog.
                    If (MM Is Nothing) Then
                        Return False
                    End If
                    Using emailMsg As New Chilkat.Email()
                        Dim useTableCSS As Boolean = False
                        Try
                            Dim intCSS As LicenseStatus
                            Try
                                ' If the status lookup throws, the status becomes Invalid and the
                                ' table path is chosen.
                                intCSS = LicenseService.GetFeatureStatus(20UI, 14UI, True, False)
                            Catch
                                intCSS = LicenseStatus.Invalid
                                useTableCSS = True
                            End Try
                            ' useTableCSS ends True when the lookup throws, when the status is not
                            ' allowed, or when the clock check reports expiry. Only an allowed
                            ' status with an unexpired clock leaves it False. Any other exception
                            ' in this block is swallowed.
                            If AppPaths.IsStateAllowed(intCSS) Then
                                If AppPaths.IsClockExpired() Then
                                    useTableCSS = True
                                Else
                                    useTableCSS = False
                                End If
                            Else
                                useTableCSS = True
                            End If

                        Catch
                        End Try

                        Try

                            ' A new paragraph and a 1x1 fixed-width table go at the end of the
                            ' body. The resource HTML fills its only cell, and all four borders
                            ' are removed. BeginUpdate/EndUpdate batch these edits, and any
                            ' failure is ignored, so the message is then sent without the table.
                            If useTableCSS Then
                                With [oF].GetBodyEditor().Document
                                    .BeginUpdate()
                                    .AppendParagraph()

                                    Dim tbl As Table = .Tables.Add(.Range.End, 1, 1, AutoFitBehaviorType.FixedColumnWidth)

                                    .InsertHtmlText(tbl(0, 0).Range.Start, ResourceStringResolver.GetString(358662128))
                                    tbl.ForEachCell(Sub(cell, r, c)
                                                        cell.Borders.Left.LineStyle = TableBorderLineStyle.None
                                                        cell.Borders.Top.LineStyle = TableBorderLineStyle.None
                                                        cell.Borders.Right.LineStyle = TableBorderLineStyle.None
                                                        cell.Borders.Bottom.LineStyle = TableBorderLineStyle.None
                                                    End Sub
                                    )
                                    .EndUpdate()

                                End With
                            End If
                        Catch
                        End Try


                        Dim success As Boolean

                        ' The wait form stays open through building and is closed only by the
                        ' Finally around the send.
                        Startup.GetMainForm().ShowWaitForm()
                        Startup.GetMainForm().SetWaitDescription(ResourceStringResolver.GetString(358661969))
                        ' The builder reads the editor's current document, so the table must be
                        ' appended first. The subject is read from the editor, so the user's edits
                        ' replace subj.
                        Dim builder As New RichEditEmailBuilder([oF].GetBodyEditor(), emailMsg)
                        builder.BuildMessage()
                        emailMsg.Subject = [oF].GetSubjectEditor().Text
                        Try
                            ' The sender name comes from the current company cast to BASE_ALL_DESC
                            ' and the address from its email. If either step fails, an error
                            ' dialog appears but sending still goes ahead.
                            emailMsg.FromName = DirectCast(Startup.GetCurrentCompany(), CALTEVEX.COM.dati.BASE_ALL_DESC).descrizione
                            emailMsg.FromAddress = Startup.GetCurrentCompany().email
                        Catch ex As Exception
                            Dim log As New ErrorReporter(ResourceStringResolver.GetString(358661810), ex, ResourceStringResolver.GetString(358661767))
                            log.ShowErrorDialog(True)
                        End Try

                        For Each item As TokenEditToken In [oF].GetToTokenEdit().GetTokenList()
                            ' Each token's Value becomes an address with an empty display name;
                            ' the CC and BCC loops below do the same.
                            emailMsg.AddTo(String.Empty, item.Value.ToString)
                        Next
                        ' CC
                        For Each item As TokenEditToken In [oF].GetCcTokenEdit().GetTokenList()
                            emailMsg.AddCC(String.Empty, item.Value.ToString)
                        Next
                        ' BCC
                        For Each item As TokenEditToken In [oF].GetBccTokenEdit().GetTokenList()
                            emailMsg.AddBcc(String.Empty, item.Value.ToString)
                        Next
                        ' Allegati
                        For Each item As TokenEditToken In [oF].GetAttachmentsTokenEdit().GetTokenList()
                            Dim a As String = emailMsg.AddFileAttachment(item.Value.ToString)
                            ' AddFileAttachment returned Nothing, so the user sees LastErrorText.
                            ' The loop moves on, and the message is sent without that file.
                            If a Is Nothing Then
                                XtraMessageBox.Show(String.Format(ResourceStringResolver.GetString(358661693), ResourceStringResolver.GetString(358635765), emailMsg.LastErrorText), ResourceStringResolver.GetString(358640676), MessageBoxButtons.OK, MessageBoxIcon.Error)
                            End If
                        Next
                        emailMsg.ReturnReceipt = [oF].GetReturnReceipt()
                        If [oF].GetDeliveryNotification() Then
                            ' The delivery notification is set on the mailer, not on the message,
                            ' and only when the option is checked.
                            MM.DsnNotify = ResourceStringResolver.GetString(358661748)
                        End If
                        Try
                            Startup.GetMainForm().SetWaitDescription(ResourceStringResolver.GetString(358661736))
                            ' The handler is attached before SendEmail so that progress
                            ' percentages update the wait description during the send.
                            AddHandler MM.OnPercentDone, AddressOf MM_OnPercentDone
                            success = MM.SendEmail(emailMsg)
                        Catch ex As Exception
                            Dim log As New ErrorReporter(ResourceStringResolver.GetString(358631374), ex, ResourceStringResolver.GetString(358634157))
                            log.ShowErrorDialog(True)
                        Finally
                            ' CloseWaitForm runs even when SendEmail throws.
                            Startup.GetMainForm().CloseWaitForm()
                        End Try

                        ' success stays False when SendEmail threw, so that case shows the
                        ' exception dialog and then this one with the mailer's LastErrorText.
                        If success = False Then
                            Dim log As New ErrorReporter(ResourceStringResolver.GetString(358661711), Nothing, ResourceStringResolver.GetString(358634157))
                            log.SetDetails(MM.LastErrorText)
                            log.ShowErrorDialog(True)
                            Return False
                        End If
                        XtraMessageBox.Show(ResourceStringResolver.GetString(358661506), ResourceStringResolver.GetString(358661615), MessageBoxButtons.OK, MessageBoxIcon.Information)
                        Return True
                    End Using
                End Using
            End If
            ' Reached only when the dialog closes with something other than OK.
            Return False
        End Using
    End Function

    Private Shared Sub MM_OnPercentDone(ByVal sender As Object, ByVal e As PercentDoneEventArgs)
        ' The resource string is formatted with e.PercentDone, so a value of 40 fills its
        ' placeholder with 40.
        Startup.GetMainForm().SetWaitDescription(String.Format(ResourceStringResolver.GetString(358663833), e.PercentDone))
    End Sub

End Class
