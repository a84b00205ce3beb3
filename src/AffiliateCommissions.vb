' Computes a commission for the customer who referred a document's buyer, stores it as an
' affiliazioniRisultato record and may notify that referrer by e-mail or by a message.
' RecordAffiliateCommission is the entry point: it reads the percentage and notification mode
' through the setting accessors below, saves the result in the document's Session, then calls
' NotifyAffiliate, which checks IsNotificationAllowed before choosing SendAffiliateEmail or
' SendAffiliateMessage. Every Read/Write pair loads the settings object afresh and uses one shared
' section key with its own value key, so a written value is seen by the next read.
' ResetAffiliateResults works in its own new Session.
Imports CALTEVEX.COM

Partial Public NotInheritable Class AffiliateCommissions
    ''' <summary>
    ''' Customers with no presentatoDa get nothing. Otherwise each row adds listinoIvato × Qta ×
    ''' perc / 100, rounded to two places away from zero for each row rather than on the total. With
    ''' the default 10 percent, a row at 12.345 with Qta 3 gives 37.035 × 10 / 100 = 3.7035, which
    ''' is added as 3.70.
    ''' </summary>
    Public Shared Sub RecordAffiliateCommission(ByVal xbto As dati.docTes)
        If xbto.idCliente.presentatoDa Is Nothing Then
            Exit Sub
        End If

        Dim tot As Decimal = 0
        Dim perc As Decimal = ReadDecimalSetting()
        For Each c As dati.docRig In xbto.docRigs
            'non considerare abbonamenti o pubblicita
            If ArticleStock.IsExcludedCode(c.idArt) AndAlso c.idArt <> ResourceStringResolver.GetString(358637885) Then Continue For
            tot += Math.Round((c.listinoIvato * c.Qta) * perc / 100, 2, MidpointRounding.AwayFromZero)
        Next
        Dim ris As dati.affiliazioniRisultato
        ' A zero or negative total creates no record and sends no notice, so a document made only
        ' of skipped rows leaves nothing behind.
        If tot > 0 Then
            ' The record is created in the document's own Session, so it shares the document's
            ' data layer. It links the referrer, the referred customer, the document and its date.
            ris = New dati.affiliazioniRisultato(xbto.Session)
            ris.cliente = xbto.idCliente.presentatoDa
            ris.documento = xbto
            ris.importo = tot
            ris.affiliato = xbto.idCliente
            ris.data = xbto.data
            ris.Save()

            ' The mode is read here to decide whether to notify at all. NotifyAffiliate reads it
            ' again to choose the channel.
            If ReadNotificationMode() <> NotificationMode.nessuno Then
                NotifyAffiliate(ris.cliente, tot)
            End If

        End If
    End Sub

    Public Shared Sub ResetAffiliateResults(xbto As dati.docTes)
        ' A fresh Session is used, not xbto.Session. The collection holds every
        ' affiliazioniRisultato matching the criterion, which takes the customer's gid as its
        ' parameter, and all of them are deleted and then saved.
        Using uow As New DevExpress.Xpo.Session
            Using colAffDoc = New DevExpress.Xpo.XPCollection(Of dati.affiliazioniRisultato)(uow, DevExpress.Data.Filtering.CriteriaOperator.Parse(ResourceStringResolver.GetString(358637867), xbto.idCliente.gid))
                'clear out collection
                uow.Delete(colAffDoc)
                uow.Save(colAffDoc)
            End Using
        End Using
    End Sub

    Public Shared Sub NotifyAffiliate(clieCr As dati.cliente, tot As Decimal)
        ' When the licence check fails, the user sees an information box and nothing is sent.
        If IsNotificationAllowed() = False Then
            DevExpress.XtraEditors.XtraMessageBox.Show(ResourceStringResolver.GetString(358637831), ResourceStringResolver.GetString(358637891), Windows.Forms.MessageBoxButtons.OK, Windows.Forms.MessageBoxIcon.Information)
            Exit Sub
        End If
        ' affiliazione sends e-mail. Any other value goes to the message path, including nessuno
        ' or an unlisted integer cast by ReadNotificationMode.
        Select Case ReadNotificationMode()
            Case NotificationMode.affiliazione
                SendAffiliateEmail(clieCr, tot)
            Case Else
                SendAffiliateMessage(clieCr, tot)
        End Select
    End Sub
    ''' <summary>
    ''' Returns True only when the LicenseService state passes AppPaths.IsStateAllowed and the clock
    ''' is not expired. Any exception, in the lookup or afterwards, yields False instead of
    ''' propagating.
    ''' </summary>
    Private Shared Function IsNotificationAllowed() As Boolean
        Try
            Dim q As LicenseStatus
            Try
                q = LicenseService.eao(20UI, 14UI, True, False)
            Catch ex As Exception
                Return False
            End Try
            If AppPaths.IsStateAllowed(q) Then
                If AppPaths.IsClockExpired() Then
                    Return False
                Else
                    Return True
                End If
            Else
                Return False
            End If
        Catch ex As Exception
            Return False
        End Try
    End Function

    Private Shared Sub SendAffiliateEmail(clieCr As dati.cliente, tot As Decimal)
        ' Each early exit shows a box and sends nothing. The exits are: the referrer has no
        ' address, the mail settings are not configured, or no Company record exists.
        If String.IsNullOrWhiteSpace(clieCr.email) Then
            DevExpress.XtraEditors.XtraMessageBox.Show(String.Format(ResourceStringResolver.GetString(358637757), clieCr.RagioneSociale), ResourceStringResolver.GetString(358637702), Windows.Forms.MessageBoxButtons.OK, Windows.Forms.MessageBoxIcon.Information)
            Exit Sub
        End If
        'load ditta
        If MailSettings.IsConfigured() = False Then
            DevExpress.XtraEditors.XtraMessageBox.Show(ResourceStringResolver.GetString(358637818)) 'perche ditta non configurata
            Exit Sub
        End If
        ' The sender name and address come from the first Company row loaded in the referrer's
        ' Session. An empty collection is reported through ErrorReporter.
        Dim lac As New DevExpress.Xpo.XPCollection(Of dati.Company)(clieCr.Session)
        If lac.Count < 1 Then
            Dim reporter As New ErrorReporter(ResourceStringResolver.GetString(358637591), Nothing, ResourceStringResolver.GetString(358637581))
            reporter.ShowErrorDialog(True)
            Exit Sub
        End If
        Using spsFe As Chilkat.MailMan = MailSettings.CreateMailer()
            Using msg As New Chilkat.Email
                msg.FromName = lac(0).descrizione
                msg.FromAddress = lac(0).email
                msg.Subject = ReadEmailSubject()
                ' String.Format puts the commission total at any {0} placeholder in the template.
                msg.Body = String.Format(ReadEmailBodyTemplate(), tot)
                msg.AddTo(clieCr.RagioneSociale, clieCr.email)
                ' SendEmail reports failure through its Boolean result. A failure only shows an
                ' error box and is neither retried nor recorded.
                Dim escSucc As Boolean = spsFe.SendEmail(msg)
                If escSucc = False Then
                    DevExpress.XtraEditors.XtraMessageBox.Show(ResourceStringResolver.GetString(358641580), ResourceStringResolver.GetString(358641661), Windows.Forms.MessageBoxButtons.OK, Windows.Forms.MessageBoxIcon.Error)
                End If
            End Using
        End Using
    End Sub
    Private Shared Sub SendAffiliateMessage(clieCr As dati.cliente, tot As Decimal)
        ' Builds a cliente-kind PostRequest whose filter key is the same formatted text as the
        ' e-mail body. It then adds one SmsMessage with the referrer's name and normalized mobile
        ' number.
        Dim lp As New PostRequest(PostRequest.RequestKind.cliente)
        lp.SetFilterKey(String.Format(ReadEmailBodyTemplate(), tot))

        Dim lcc As New SmsMessage
        lcc.SetRecipientName(clieCr.RagioneSociale)
        lcc.SetMobileNumber(PostRequest.NormalizeNumber(clieCr.mobile))
        lp.AddItem(lcc)
    End Sub

    ''' <summary>
    ''' Each reader follows the same pattern: fetch the settings, pass the initial value to getValue
    ''' with the value key and the shared section key, then drop the local reference. This one
    ''' starts from False.
    ''' </summary>
    Friend Shared Function ReadBoolSetting() As Boolean
        Dim cf As CaltevexCom.DNSettings = SettingsProvider.GetSettings()
        Dim value As Boolean = False
        value = cf.getValue(ResourceStringResolver.GetString(358641621), value, ResourceStringResolver.GetString(358641609))
        cf = Nothing
        Return value
    End Function
    ''' <summary>
    ''' Each writer stores its value as a string through CStr, under the same key its reader uses.
    ''' </summary>
    Friend Shared Sub WriteBoolSetting(va As Boolean)
        Dim cf As CaltevexCom.DNSettings = SettingsProvider.GetSettings()
        cf.setValue(ResourceStringResolver.GetString(358641621), CStr(va), ResourceStringResolver.GetString(358641609))
    End Sub

    ''' <summary>
    ''' Starts from 10, the percentage used by RecordAffiliateCommission. The value goes through
    ''' Double on the way to getValue and back, so it carries Double precision before CDec.
    ''' </summary>
    Friend Shared Function ReadDecimalSetting() As Decimal
        Dim cf As CaltevexCom.DNSettings = SettingsProvider.GetSettings()
        Dim value As Decimal = 10
        value = CDec(cf.getValue(ResourceStringResolver.GetString(358641444), CDbl(value), ResourceStringResolver.GetString(358641609)))
        cf = Nothing
        Return value
    End Function
    Friend Shared Sub WriteDecimalSetting(va As Decimal)
        Dim cf As CaltevexCom.DNSettings = SettingsProvider.GetSettings()
        cf.setValue(ResourceStringResolver.GetString(358641444), CStr(va), ResourceStringResolver.GetString(358641609))
    End Sub

    ''' <summary>
    ''' Starts from a resource string rather than a literal.
    ''' </summary>
    Friend Shared Function ReadStringSetting() As String
        Dim cf As CaltevexCom.DNSettings = SettingsProvider.GetSettings()
        Dim value As String = ResourceStringResolver.GetString(358641426)
        value = cf.getValue(ResourceStringResolver.GetString(358641418), value, ResourceStringResolver.GetString(358641609))
        cf = Nothing
        Return value
    End Function
    Friend Shared Sub WriteStringSetting(va As String)
        Dim cf As CaltevexCom.DNSettings = SettingsProvider.GetSettings()
        cf.setValue(ResourceStringResolver.GetString(358641418), va, ResourceStringResolver.GetString(358641609))
    End Sub

    ''' <summary>
    ''' Starts from 22.
    ''' </summary>
    Friend Shared Function ReadIntSetting() As Integer
        Dim cf As CaltevexCom.DNSettings = SettingsProvider.GetSettings()
        Dim value As Integer = 22
        value = cf.getValue(ResourceStringResolver.GetString(358618909), value, ResourceStringResolver.GetString(358641609))
        cf = Nothing
        Return value
    End Function
    Friend Shared Sub WriteIntSetting(va As Integer)
        Dim cf As CaltevexCom.DNSettings = SettingsProvider.GetSettings()
        cf.setValue(ResourceStringResolver.GetString(358618909), CStr(va), ResourceStringResolver.GetString(358641609))
    End Sub


    ''' <summary>
    ''' Starts from 1.
    ''' </summary>
    Friend Shared Function ReadSecondaryIntSetting() As Integer
        Dim cf As CaltevexCom.DNSettings = SettingsProvider.GetSettings()
        Dim value As Integer = 1
        value = cf.getValue(ResourceStringResolver.GetString(358618881), value, ResourceStringResolver.GetString(358641609))
        cf = Nothing
        Return value
    End Function
    Friend Shared Sub WriteSecondaryIntSetting(va As Integer)
        Dim cf As CaltevexCom.DNSettings = SettingsProvider.GetSettings()
        cf.setValue(ResourceStringResolver.GetString(358618881), CStr(va), ResourceStringResolver.GetString(358641609))
    End Sub

    ''' <summary>
    ''' The default template also comes from a resource string. Any {0} in it receives the
    ''' commission total.
    ''' </summary>
    Friend Shared Function ReadEmailBodyTemplate() As String
        Dim cf As CaltevexCom.DNSettings = SettingsProvider.GetSettings()
        Dim value As String = ResourceStringResolver.GetString(358641533)
        value = cf.getValue(ResourceStringResolver.GetString(358641340), value, ResourceStringResolver.GetString(358641609))
        cf = Nothing
        Return value
    End Function
    Friend Shared Sub WriteEmailBodyTemplate(va As String)
        Dim cf As CaltevexCom.DNSettings = SettingsProvider.GetSettings()
        cf.setValue(ResourceStringResolver.GetString(358641340), va, ResourceStringResolver.GetString(358641609))
    End Sub

    ''' <summary>
    ''' The default subject comes from a resource string.
    ''' </summary>
    Friend Shared Function ReadEmailSubject() As String
        Dim cf As CaltevexCom.DNSettings = SettingsProvider.GetSettings()
        Dim value As String = ResourceStringResolver.GetString(358641324)
        value = cf.getValue(ResourceStringResolver.GetString(358641281), value, ResourceStringResolver.GetString(358641609))
        cf = Nothing
        Return value
    End Function
    Friend Shared Sub WriteEmailSubject(va As String)
        Dim cf As CaltevexCom.DNSettings = SettingsProvider.GetSettings()
        cf.setValue(ResourceStringResolver.GetString(358641281), va, ResourceStringResolver.GetString(358641609))
    End Sub

    ''' <summary>
    ''' Stored as an integer: 0 maps to nessuno and 1 to affiliazione. The cast accepts other
    ''' integers without checking.
    ''' </summary>
    Friend Shared Function ReadNotificationMode() As NotificationMode
        Dim cf As CaltevexCom.DNSettings = SettingsProvider.GetSettings()
        Dim value As Integer = 0
        value = cf.getValue(ResourceStringResolver.GetString(358641395), value, ResourceStringResolver.GetString(358641609))
        cf = Nothing
        Return CType(value, NotificationMode)
    End Function
    ''' <summary>
    ''' Written as the enum's integer, so ReadNotificationMode can read it back as an Integer.
    ''' </summary>
    Friend Shared Sub WriteNotificationMode(va As NotificationMode)
        Dim cf As CaltevexCom.DNSettings = SettingsProvider.GetSettings()
        cf.setValue(ResourceStringResolver.GetString(358641395), CStr(CInt(va)), ResourceStringResolver.GetString(358641609))
    End Sub

    ''' <summary>
    ''' Values are 0 and 1 by declaration order. nessuno stops RecordAffiliateCommission from
    ''' notifying.
    ''' </summary>
    Public Enum NotificationMode
        nessuno
        affiliazione
    End Enum
End Class
