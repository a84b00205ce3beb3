' Hosts one ctlEmissioneDocumento docked to fill the form and forwards most work to it. The
' document constructors first pick a cache file path in the company data folder, named after the
' original document id, and pass it to the control. F9, F8, F5 and F6 are forwarded to the hosted
' control. An alert popup can show an optional document-link button. The get and set methods
' expose the control's fields to callers, and ShowAppointment loads an appointment and brings the
' form forward.
Imports System.IO
Imports DevExpress.Xpo
Imports DevExpress.XtraBars.Alerter
Imports CALTEVEX.COM.dati

Public NotInheritable Class DocumentIssueForm
    Inherits MainForm

    ''' <summary>
    ''' Cache file path given to the control; the parameterless constructor leaves it Nothing until
    ''' SetFilePath is called.
    ''' </summary>
    Private tmpFileOrig As String
    Private chiamoUmlocal As ctlEmissioneDocumento

    ''' <summary>
    ''' Set only by AlertControl1_FormLoad, which runs only for alerts that show the link button;
    ''' CloseAlert uses it.
    ''' </summary>
    Private currentAlert As Form = Nothing
    Private hyperlinkClicked As String = String.Empty

    Public Sub New()
        InitializeComponent()
        ' An empty path means this control has no cache file.
        chiamoUmlocal = New ctlEmissioneDocumento(String.Empty)
        Me.Controls.Add(chiamoUmlocal)
        chiamoUmlocal.Dock = DockStyle.Fill
    End Sub
    Public Sub New(idDocOrig As Guid, ByVal tipoDoc As DocumentBuilder.eTipoDocumento, clienteGid As Guid)
        InitializeComponent()


        If Not Directory.Exists(AppPaths.GetCompanyDataPath()) Then Directory.CreateDirectory(AppPaths.GetCompanyDataPath())
        Dim myGuid As String = idDocOrig.ToString
        Dim tmpFourTestfile As String = IO.Path.Combine(AppPaths.GetCompanyDataPath(), myGuid)
        'Se esiste già il file di CACHE, cerco un alternativo xch devo copiarlo nuovamente (==risulta bloccato)
        If File.Exists(tmpFourTestfile) Then
            ' A stale cache file with this name is deleted so it can be copied again; if the
            ' delete fails because the file is locked, a random guid name is used instead, while
            ' the real id still reaches the control through gidOriginale.
            Try
                File.Delete(tmpFourTestfile)
            Catch
                myGuid = Guid.NewGuid.ToString
                tmpFourTestfile = IO.Path.Combine(AppPaths.GetCompanyDataPath(), myGuid)

            End Try
        End If
        Me.tmpFileOrig = tmpFourTestfile

        ' The control is built with the path, docked, then given the original id and type before
        ' LoadClient runs last.
        chiamoUmlocal = New ctlEmissioneDocumento(tmpFourTestfile)
        Me.Controls.Add(chiamoUmlocal)
        chiamoUmlocal.Dock = DockStyle.Fill
        chiamoUmlocal.gidOriginale = idDocOrig
        chiamoUmlocal.tipoDocumento = tipoDoc
        chiamoUmlocal.LoadClient(clienteGid)
    End Sub

    Public Sub New(ByVal doc As docTes)
        ' Derives the type and customer from the document and reuses the main constructor.
        Me.New(doc.gid, DocumentBuilder.GetDocumentType(doc), doc.idCliente.gid)
    End Sub


    Private Sub DocumentIssueForm_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        CloseAlert()
    End Sub

    Private Sub DocumentIssueForm_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.F9 Then
            'Nuovo = F9
            chiamoUmlocal.GetFirstButton().PerformClick()
        ElseIf e.KeyCode = Keys.F8 Then
            'cerca = F8
            If chiamoUmlocal.GetLayoutHost().ActiveControl IsNot Nothing AndAlso chiamoUmlocal.GetLayoutHost().ActiveControl.Parent.Name = "znoni" Then
                chiamoUmlocal.OpenCustomerLookup()
            Else
                chiamoUmlocal.ImportArticlesFromSelection(String.Empty)
            End If
        Else
            ' Any other key is checked for F5 and F6; all other keys do nothing.
            If e.KeyCode = Keys.F5 Then
                chiamoUmlocal.EditDefaultArticle()
            ElseIf e.KeyCode = Keys.F6 Then
                chiamoUmlocal.AddFidelityRedemption()
            End If
            Return
        End If
    End Sub

    Private Sub DocumentIssueForm_Shown(sender As Object, e As EventArgs) Handles MyBase.Shown
        If AppPaths.IsOptionEnabled() Then
            Me.WindowState = FormWindowState.Maximized
        End If

        chiamoUmlocal.FocusInputControl()
    End Sub

    ''' <summary>
    ''' imm is ByRef, so when the caller passes Nothing its variable also receives the default
    ''' image.
    ''' </summary>
    Friend Sub ShowAlert(ByRef titolo As String, ByRef messg As String, ByVal showLinkDocumento As Boolean, ByRef imm As Image)
        AlertControl1.AllowHtmlText = True
        'Impostazione Immagine del messaggio passato alla funzione
        If (imm Is Nothing) Then
            imm = ImageResources.uScegliImpostazioneIVA
        End If
        Dim info As AlertInfo = New AlertInfo(titolo, messg, imm)
        If showLinkDocumento Then
            ' The FormLoad handler is attached only for link alerts and removes itself on first
            ' load, so it runs once per such call. Buttons(0) is shown only in this case.
            AddHandler AlertControl1.FormLoad, AddressOf AlertControl1_FormLoad
            AlertControl1.Buttons(0).Visible = True
        Else
            AlertControl1.Buttons(0).Visible = False
        End If
        AlertControl1.Show(Me, info)

    End Sub

    Private Sub AlertControl1_FormLoad(sender As Object, e As AlertFormLoadEventArgs)
        currentAlert = e.AlertForm
        ' Pressing the pin button keeps the alert from hiding by itself, so it stays until closed.
        e.Buttons.PinButton.SetDown(True)
        RemoveHandler AlertControl1.FormLoad, AddressOf AlertControl1_FormLoad
    End Sub

    Friend Sub CloseAlert()
        If currentAlert IsNot Nothing Then
            currentAlert.Close()
        End If
    End Sub

    ''' <summary>
    ''' Clicking any alert button closes the alert captured at load.
    ''' </summary>
    Private Sub AlertControl1_ButtonClick(sender As Object, e As DevExpress.XtraBars.Alerter.AlertButtonClickEventArgs) Handles AlertControl1.ButtonClick
        CloseAlert()
    End Sub

    Public Function GetFilePath() As String
        Return tmpFileOrig
    End Function

    Public Sub SetFilePath(myFile As String)
        tmpFileOrig = myFile
    End Sub

    Public Function GetDataLayer() As DevExpress.Xpo.IDataLayer
        Return chiamoUmlocal.tmpDal
    End Function

    Public Function GetNoMoneyWarned() As Boolean
        Return chiamoUmlocal.noMoneyWarned
    End Function

    Public Sub SetNoMoneyWarned(tf As Boolean)
        chiamoUmlocal.noMoneyWarned = tf
    End Sub

    Public Function GetAccontoScontrinoId() As Guid
        Return chiamoUmlocal.gidAccontoScontrino
    End Function

    Public Sub SetAccontoScontrinoId(value As Guid)
        chiamoUmlocal.gidAccontoScontrino = value
    End Sub

    Public Function GetProcessingAcconto() As Guid
        Return chiamoUmlocal.processingAcconto
    End Function

    Public Sub SetProcessingAcconto(value As Guid)
        chiamoUmlocal.processingAcconto = value
    End Sub

    ''' <summary>
    ''' Reports whether the hosted control has any rows.
    ''' </summary>
    Public Function HasAcconto() As Boolean
        Return chiamoUmlocal.HasRows()
    End Function

    Friend Sub ShowCurrentAppointment()
        ' Does nothing when there is no current appointment.
        If Startup.GetCurrentAppointment() Is Nothing Then Return

        ShowAppointment(Startup.GetCurrentAppointment(), Nothing)
    End Sub

    Friend Sub ShowAppointment(currAppo As appuntamento, ByVal handler As IActivatable)
        chiamoUmlocal.LoadAppointment(currAppo, handler)
        If Me.WindowState = FormWindowState.Minimized Then
            ' Restoring from minimized uses the same option as the Shown handler: maximized if
            ' enabled, otherwise normal.
            Me.WindowState = If(AppPaths.IsOptionEnabled(), FormWindowState.Maximized, FormWindowState.Normal)
        End If
        Me.Activate()
        Me.BringToFront()
    End Sub

End Class
