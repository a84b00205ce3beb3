' Builds and sends emails through a mailer from MailSettings and reports the outcome to the
' caller. SendEmailWithFiles builds a new message from a subject, a body and file paths, and
' returns an ImportSettings whose IsEnabled flag marks success and whose label texts describe any
' failure. SendEmailWithAttachment adds one file to a message the caller supplies and returns a
' Boolean. Both close the main form's wait form before each return, and both show an ErrorReporter
' dialog when sending fails.
Imports Chilkat
Imports DevExpress.XtraEditors
Imports System.Windows.Forms

Public NotInheritable Class EmailSender
  Friend Shared Function SendEmailWithFiles(ByVal a As String(), ByVal e As String, ByVal g As String) As ImportSettings
    Dim s As Boolean = False
    Using r = MailSettings.CreateMailer()
      Using w = New Email
        w.Subject = e
        w.FromAddress = Startup.GetCurrentCompany().email
        ' When the recipient setting contains the resolved marker string, it is split on commas
        ' and each piece is added untrimmed as its own To address; otherwise the whole setting
        ' becomes a single address.
        If AdvancedOptions.GetReportRecipient().Contains(ResourceStringResolver.GetString(358693353)) Then
          For Each recipient As String In AdvancedOptions.GetReportRecipient().Split(","c)
            w.AddTo(String.Empty, recipient)
          Next
        Else
          w.AddTo(String.Empty, AdvancedOptions.GetReportRecipient())
        End If
        w.AddPlainTextAlternativeBody(g)
        ' The same body text is used as the plain-text part and, after one string substitution, as
        ' the HTML part.
        w.AddHtmlAlternativeBody(g.Replace(ResourceStringResolver.GetString(358635765), ResourceStringResolver.GetString(358693329)))
        For Each filePath As String In a
          ' Blank paths are skipped. The first attachment that returns a blank result stops the
          ' send and returns a disabled result whose label names that path and the message's
          ' LastErrorText.
          If Not String.IsNullOrWhiteSpace(filePath) Then
            Dim attachResult As String = w.AddFileAttachment(filePath)
            If String.IsNullOrWhiteSpace(attachResult) Then
              Startup.GetMainForm().CloseWaitForm()
              Dim result As ImportSettings = New ImportSettings
              result.SetIsEnabled(False)
              result.SetDefaultLabel(ResourceStringResolver.GetString(358693314))
              result.SetLabelText(String.Format(ResourceStringResolver.GetString(358693239), filePath, ResourceStringResolver.GetString(358635765), w.LastErrorText))
              Return result
            End If
          End If
        Next
        s = r.SendEmail(w)
        ' On send failure, the mailer's LastErrorText and the current stack trace go to an error
        ' dialog, and the returned result carries that error text and the dialog title.
        If Not s Then
          Startup.GetMainForm().CloseWaitForm()
          Dim title As String = ResourceStringResolver.GetString(358661711)
          Dim reporter As ErrorReporter = New ErrorReporter(ResourceStringResolver.GetString(358693212), Nothing, title)
          reporter.SetDetails(r.LastErrorText)
          reporter.SetDetails(reporter.GetDetails() & ResourceStringResolver.GetString(358635765) & Environment.StackTrace.ToString())
          reporter.ShowErrorDialog(True)
          Dim failure As ImportSettings = New ImportSettings
          failure.SetIsEnabled(False)
          failure.SetLabelText(r.LastErrorText)
          failure.SetDefaultLabel(title)
          Return failure
        End If
        Startup.GetMainForm().CloseWaitForm()
        ' Success sets only IsEnabled; both labels stay at their defaults.
        Dim success As ImportSettings = New ImportSettings
        success.SetIsEnabled(True)
        Return success
      End Using
    End Using
  End Function

  ''' <summary>
  ''' The caller keeps ownership of e, which is not disposed here. A failed attachment shows an
  ''' error dialog naming the path and returns False without sending.
  ''' </summary>
  Friend Shared Function SendEmailWithAttachment(ByVal a As String, ByVal e As Email) As Boolean
    Dim s As Boolean = False
    Using g = MailSettings.CreateMailer()
      Dim r As String
      r = e.AddFileAttachment(a)
      If String.IsNullOrWhiteSpace(r) Then
        Startup.GetMainForm().CloseWaitForm()
        Dim reporter As ErrorReporter = New ErrorReporter(ResourceStringResolver.GetString(358693028), Nothing, ResourceStringResolver.GetString(358693022))
        reporter.SetDetails(ResourceStringResolver.GetString(358693057) & a)
        reporter.ShowErrorDialog(True)
        Return False
      End If
      ' Send failure is reported exactly as in SendEmailWithFiles, then returns False.
      s = g.SendEmail(e)
      If Not s Then
        Startup.GetMainForm().CloseWaitForm()
        Dim reporter As ErrorReporter = New ErrorReporter(ResourceStringResolver.GetString(358693212), Nothing, ResourceStringResolver.GetString(358661711))
        reporter.SetDetails(g.LastErrorText)
        reporter.SetDetails(reporter.GetDetails() & ResourceStringResolver.GetString(358635765) & Environment.StackTrace.ToString())
        reporter.ShowErrorDialog(True)
        Return False
      End If
      Startup.GetMainForm().CloseWaitForm()
      Return True
    End Using
  End Function

End Class
