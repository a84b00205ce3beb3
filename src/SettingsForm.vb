''' <summary>
''' Edits endpoint settings and an enabled flag: Load reads them from EndpointProvider and
''' ValueStore, and Save writes them back. The three private fields keep the host, secret and key as
''' they were loaded, so chkFields can tell whether the user changed them. TestButton sends the
''' unsaved credentials to the server and logs the outcome. SyncButton copies integer ids, keyed by
''' Guid, onto matching stored articles.
''' </summary>
Public NotInheritable Class SettingsForm
    ''' <summary>
    ''' These fields are set only in Load and are not refreshed by Save, so chkFields always
    ''' compares against the values from when the form opened.
    ''' </summary>
    Private s_AddressHost As String
    Private s_Password As String
    Private s_Username As String

    Public Sub New()
        InitializeComponent()
    End Sub

    Private Sub SettingsForm_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        TitleEdit.EditValue = EndpointProvider.GetTitle()
        DescriptionEdit.EditValue = EndpointProvider.GetDescription()
        CaptionEdit.EditValue = EndpointProvider.GetCaption()
        s_AddressHost = EndpointProvider.GetHost()
        s_Password = EndpointProvider.GetSecret()
        s_Username = EndpointProvider.GetKey()
        HostEdit.Text = s_AddressHost
        KeyEdit.Text = s_Username
        SecretEdit.Text = s_Password
        EnabledCheck.Checked = ValueStore.LoadBool(ResourceStringResolver.GetString(358706603), False)
    End Sub

    Private Sub SaveButton_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles SaveButton.Click
        ' chkFields already returns False for any empty box, so the second test is what blocks
        ' saving. When all boxes are filled but unchanged, chkFields is False and the second test
        ' is False too, so the values are still saved.
        If Not chkFields() AndAlso (String.IsNullOrEmpty(KeyEdit.Text) OrElse String.IsNullOrEmpty(SecretEdit.Text) OrElse String.IsNullOrEmpty(HostEdit.Text)) Then Return
        EndpointProvider.SetTitle(CStr(TitleEdit.EditValue))
        EndpointProvider.SetDescription(CStr(DescriptionEdit.EditValue))
        EndpointProvider.SetCaption(CStr(CaptionEdit.EditValue))
        EndpointProvider.SetHost(HostEdit.Text)
        EndpointProvider.SetKey(KeyEdit.Text)
        EndpointProvider.SetSecret(SecretEdit.Text)
        ValueStore.SaveBool(ResourceStringResolver.GetString(358706603), EnabledCheck.Checked)
        Me.DialogResult = System.Windows.Forms.DialogResult.OK
    End Sub

    ''' <summary>
    ''' Returns True only when key, secret and host are all filled and at least one is new, meaning
    ''' its loaded value was empty or differs from the box. For example, a loaded host "a" with box
    ''' "b" gives True, while three equal pairs give False.
    ''' </summary>
    Private Function chkFields() As Boolean
        If String.IsNullOrEmpty(KeyEdit.Text) Or
        String.IsNullOrEmpty(SecretEdit.Text) Or
        String.IsNullOrEmpty(HostEdit.Text) Then
            Return False
        End If

        If String.IsNullOrEmpty(s_AddressHost) Then Return True
        If s_AddressHost <> HostEdit.Text Then Return True

        If String.IsNullOrEmpty(s_Password) Then Return True
        If s_Password <> SecretEdit.Text Then Return True

        If String.IsNullOrWhiteSpace(s_Username) Then Return True
        If s_Username <> KeyEdit.Text Then Return True

        Return False
    End Function

    Private Sub TestButton_Click(sender As Object, e As EventArgs) Handles TestButton.Click
        Dim uWoo As New CaltevexCom.clsS_Impostazioni
        uWoo.wooClientKey = KeyEdit.Text
        uWoo.wooClientSecret = SecretEdit.Text
        uWoo.wooHost = HostEdit.Text
        Startup.WriteLogWithResult(ResourceStringResolver.GetString(358652164), CaltevexCom.clsWLog.LogLevel.Debug)
        ' The test uses the edit boxes rather than the stored values, so credentials can be
        ' checked before saving.
        Dim uRis As String = uWoo.sendToServer()
        Startup.WriteLogWithResult(ResourceStringResolver.GetString(358652283), CaltevexCom.clsWLog.LogLevel.Debug)

        Try
            ' A reply that fails to parse as JSON is logged at error level in the Catch instead of
            ' being raised.
            Dim xApp As CaltevexCom.clsRisultatoOperazione = Newtonsoft.Json.JsonConvert.DeserializeObject(Of CaltevexCom.clsRisultatoOperazione)(uRis)
            If xApp.portalResult = ResourceStringResolver.GetString(358653535) Then
                Startup.WriteLogWithResult(ResourceStringResolver.GetString(358970317), CaltevexCom.clsWLog.LogLevel.Info)
            End If

        Catch ex As Exception
            Startup.WriteLogWithResult(ResourceStringResolver.GetString(358970134), CaltevexCom.clsWLog.LogLevel.Error)
            If uRis.StartsWith(ResourceStringResolver.GetString(358653508)) Then
                Return
            End If
        End Try
    End Sub

    Private Sub SyncButton_Click(sender As Object, e As EventArgs) Handles SyncButton.Click
        Startup.GetMainForm().SetWaitDescription(ResourceStringResolver.GetString(358970127))

        Dim uWC As New GuidCountLoader

        Dim x_aprArt As Dictionary(Of Guid, Integer) = uWC.LoadGuidCounts()

        Startup.GetMainForm().SetWaitDescription(ResourceStringResolver.GetString(358652283))
        Using xSes As New DevExpress.Xpo.Session
            ' This command runs once, in the same session, before any article is updated.
            xSes.ExecuteNonQuery(ResourceStringResolver.GetString(358970222))
            For Each xEle In x_aprArt
                Dim AA As CALTEVEX.COM.dati.articolo = xSes.GetObjectByKey(Of CALTEVEX.COM.dati.articolo)(xEle.Key)
                ' Keys with no stored article are skipped.
                If AA IsNot Nothing Then
                    AA.idWC = xEle.Value
                    AA.Save()
                End If
            Next
        End Using
    End Sub

End Class
