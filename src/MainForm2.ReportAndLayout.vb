' Handles desktop alerts, a background report that is mailed, tile navigation, and saving and
' restoring the tile and view layouts for the main form. RunReport checks the mail setup and
' starts a background worker. Its DoWork handler exports one or two PDF reports from persisted
' records, mails them and deletes them, and the completion handler shows any error or returned
' status. Every alert goes through one shared alerter, and the form of a pinned alert is kept so
' CloseAlert can close it later. The check state of the tiles drives a navigation panel whose
' buttons resize the checked tiles or store the tile layout under the stored application id. The
' customization handlers set a shared flag that SaveLayout reads and clears, so the view layout is
' stored only after the user has changed it.
Imports System.IO
Imports CALTEVEX.COM.dati
Imports DevExpress.XtraEditors.ButtonPanel
Imports DevExpress.XtraTreeList.Nodes
Imports DevExpress.XtraBars.Docking2010
Imports DevExpress.XtraBars.Docking2010.Views.WindowsUI
Imports DevExpress.XtraBars.Docking2010.Views
Imports DevExpress.XtraLayout
Imports DevExpress.XtraEditors
Imports DevExpress.XtraBars.Alerter
Imports DevExpress.XtraWizard

Partial Public NotInheritable Class MainForm2
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Completion handler that expects an Integer count in e.Result. A positive count raises an
    ''' alert and zero or less shows nothing. Any failure, such as a non-numeric result or a failed
    ''' worker whose Result rethrows its error, is swallowed by the empty Catch.
    ''' </summary>
    Private Sub ShowCompletionAlert(a As Object, e As System.ComponentModel.RunWorkerCompletedEventArgs)
        Try
            Dim dati_da_controllare As Integer = CInt(e.Result)
            If dati_da_controllare > 0 Then
                GetNotificationAlerter().AllowHtmlText = True
                Dim _info As AlertInfo
                Dim msg As String = String.Empty

                ' Example: a count of 1 picks the single-item text, while a count of 3 is
                ' formatted into the other template.
                If dati_da_controllare = 1 Then
                    msg = ResourceStringResolver.GetString(358636633)
                Else
                    msg = String.Format(ResourceStringResolver.GetString(358636451), dati_da_controllare)
                End If
                _info = New AlertInfo(ResourceStringResolver.GetString(358636424), msg, ImageResources.alert)
                GetNotificationAlerter().Show(Me, _info)
            End If
        Catch ex As Exception

        End Try
    End Sub

    Private Sub OnAlertButtonClick2(a As Object, e As DevExpress.XtraBars.Alerter.AlertButtonClickEventArgs)
        GetWindowsUIView().ActivateContainer(GetTileContainer2())
    End Sub

    ''' <summary>
    ''' Uses the information image when img is Nothing; because img is ByRef, the caller's variable
    ''' is set to that image too. With show_on_mouse_click, a one-shot FormLoad handler pins the
    ''' alert so it does not close on its own timer.
    ''' </summary>
    Friend Sub ShowAlert(ByRef brief As String, ByRef detail As String, show_on_mouse_click As Boolean, ByRef img As Image)
        GetNotificationAlerter().AllowHtmlText = True
        If img Is Nothing Then img = ImageResources.information
        Dim _info As AlertInfo = New AlertInfo(brief, detail, img)
        If show_on_mouse_click Then
            ' The handler is attached for each call and removed inside itself, so only the next
            ' alert form that loads is pinned and captured.
            AddHandler GetNotificationAlerter().FormLoad, AddressOf OnAlertFormLoad2
        End If
        ' Hides the first custom button of the shared alerter for this alert and for later ones,
        ' since the setting is not restored afterwards.
        GetNotificationAlerter().Buttons(0).Visible = False
        GetNotificationAlerter().Show(Me, _info)
    End Sub
    ''' <summary>
    ''' Keeps the loaded alert form in Form1 for CloseAlert, presses its pin button, then unhooks
    ''' itself so later alerts stay unpinned.
    ''' </summary>
    Private Sub OnAlertFormLoad2(a As Object, e As AlertFormLoadEventArgs)
        Form1 = e.AlertForm
        e.Buttons.PinButton.SetDown(True)
        RemoveHandler GetNotificationAlerter().FormLoad, AddressOf OnAlertFormLoad2
    End Sub
    ''' <summary>
    ''' Closes the last captured pinned alert form, if any was captured.
    ''' </summary>
    Friend Sub CloseAlert()
        If Not (Form1 Is Nothing) Then
            Form1.Close()
        End If
    End Sub
    ''' <summary>
    ''' Checks the report recipient and the mail settings before starting the worker; each failed
    ''' check shows an error dialog and returns without activating parentControl.
    ''' </summary>
    Friend Sub RunReport(ByVal parentControl As Form, ByVal dateFrom As Date?, ByVal dateTo As Date?)
        If String.IsNullOrWhiteSpace(AdvancedOptions.GetReportRecipient()) Then
            Dim _errorBox As New ErrorReporter(ResourceStringResolver.GetString(358636500), Nothing, ResourceStringResolver.GetString(358636342)) : _errorBox.ShowErrorDialog(True) : Return
        End If
        If Not MailSettings.IsConfigured() Then
            Dim _errorBox As New ErrorReporter(ResourceStringResolver.GetString(358636164), Nothing, ResourceStringResolver.GetString(358636264)) : _errorBox.ShowErrorDialog(True) : Return
        End If
        'Finché il lavoro non è finito, non fa partire nessun nuovo lavoro.
        If GetReportWorker().IsBusy Then
            'Non so che farmene qua
        Else
            ' Or evaluates both sides, and if either date is missing the worker gets no argument,
            ' so BuildReportWork reports on today only. With both dates, the pair reaches DoWork
            ' as a TimeRange. A request made while the worker is busy is dropped without notice.
            If Not dateFrom.HasValue Or Not dateTo.HasValue Then
                GetReportWorker().RunWorkerAsync()
            Else
                GetReportWorker().RunWorkerAsync(New TimeRange(dateFrom, dateTo))
            End If
        End If
        ' Runs whether or not the worker started, returning focus to the calling form.
        If parentControl IsNot Nothing Then
            parentControl.Activate()
        End If
    End Sub

    ''' <summary>
    ''' Runs on the worker thread. It picks the documents for today or for the TimeRange argument,
    ''' exports them to a PDF, adds a second PDF when today has exactly one chiusura record, mails
    ''' the files, then deletes them. e.Result is set only when the mail is sent, so an empty
    ''' selection or a missing PDF leaves it Nothing.
    ''' </summary>
    Private Sub BuildReportWork(a As Object, e As System.ComponentModel.DoWorkEventArgs)
        Dim xml_file_name As String = String.Empty
        Dim zz As String
        ' zz serves as the subject text and zz2 as the report title. Both default to today's date
        ' and are replaced only inside the TimeRange branch below.
        zz = ResourceStringResolver.GetString(358635908) & Today.ToShortDateString
        Dim zz2 As String
        zz2 = ResourceStringResolver.GetString(358635908) & Today.ToShortDateString
        ' One XPO Session serves every collection, query and data view below and is disposed only
        ' after the reports are exported.
        Using unit As New DevExpress.Xpo.Session
            Using lst = New DevExpress.Xpo.XPCollection(Of CALTEVEX.COM.dati.docTes)(unit)
                If e.Argument Is Nothing Then
                    lst.Criteria = DevExpress.Data.Filtering.CriteriaOperator.Parse(ResourceStringResolver.GetString(358636006), Today, ViewHelpers.PaymentTypeToText(DocumentBuilder.PaymentType.eFATTURATO))
                Else
                    Try
                        Dim _datiFiltro As TimeRange = CType(e.Argument, TimeRange)
                        lst.Criteria = DevExpress.Data.Filtering.CriteriaOperator.Parse(ResourceStringResolver.GetString(358635980), _datiFiltro.GetStartTime, _datiFiltro.GetEndTime, ViewHelpers.PaymentTypeToText(DocumentBuilder.PaymentType.eFATTURATO))
                        zz = String.Format(ResourceStringResolver.GetString(358635782), _datiFiltro.GetStartTime.ToShortDateString, _datiFiltro.GetEndTime.ToShortDateString)
                        zz2 = String.Format(ResourceStringResolver.GetString(358635886), _datiFiltro.GetStartTime.ToShortDateString, _datiFiltro.GetEndTime.ToShortDateString)
                    Catch
                        ' Any exception in the Try, from the cast or from building the criteria or
                        ' titles, falls back to today's filter. Titles already reassigned before
                        ' the failure keep the range text.
                        lst.Criteria = DevExpress.Data.Filtering.CriteriaOperator.Parse(ResourceStringResolver.GetString(358636006), Today, ViewHelpers.PaymentTypeToText(DocumentBuilder.PaymentType.eFATTURATO))
                    End Try
                End If
                lst.Load()
                ' With no matching documents, a mail with no attachments is still sent, and the
                ' method exits before setting e.Result, so OnReportWorkCompleted shows nothing.
                If lst.Count = 0 Then
                    xml_file_name = String.Format(ResourceStringResolver.GetString(358635849), Today.ToShortDateString, ResourceStringResolver.GetString(358635765), CType(Startup.GetCurrentCompany, CALTEVEX.COM.dati.BASE_ALL_DESC).descrizione, Startup.GetCurrentCompany.city)
                    EmailSender.SendEmailWithFiles(New String() {}, String.Format(ResourceStringResolver.GetString(358635770), zz, CType(Startup.GetCurrentCompany, CALTEVEX.COM.dati.BASE_ALL_DESC).descrizione), xml_file_name)
                    Exit Sub
                End If
                'Primo stampato
                Using rpt As New DocumentListReport
                    ' The report binds to the loaded collection, and its named parameter gets zz2
                    ' so the printed title matches the PDF Title.
                    rpt.DataSource = lst
                    rpt.Parameters(ResourceStringResolver.GetString(358635754)).Value = zz2
                    Dim meo As New DevExpress.XtraPrinting.PdfExportOptions
                    meo.DocumentOptions.Author = ResourceStringResolver.GetString(358615339)
                    meo.DocumentOptions.Title = zz2
                    meo.DocumentOptions.Subject = zz
                    ' The file name is a template formatted with today's date inside the data
                    ' folder, so two runs on the same day target the same file.
                    Dim fileName As String = Path.Combine(DataFolder2.GetDataFolder, String.Format(ResourceStringResolver.GetString(358635743), Today))
                    rpt.ExportToPdf(fileName, meo)

                    Dim exportedFilesList As New List(Of String)
                    exportedFilesList.Add(fileName)
                    'Secondo stampato
                    Using lstChiusura = New DevExpress.Xpo.XPCollection(Of CALTEVEX.COM.dati.chiusura)(unit, DevExpress.Data.Filtering.CriteriaOperator.Parse(ResourceStringResolver.GetString(358635554), Today))
                        If lstChiusura.Count = 1 Then
                            Using rpt2 As New CaltevexCom.rptChiusura
                                rpt2.DataSource = lstChiusura
                                Using lstVendite As New DevExpress.Xpo.XPDataView
                                    Dim xrpropnames() As String = {ResourceStringResolver.GetString(358635543), ResourceStringResolver.GetString(358635524), ResourceStringResolver.GetString(358635529)}
                                    ' The three values fill the three named query parameters in
                                    ' order: the stored application id as a Guid, today, and the
                                    ' end of today from DateFormatter.
                                    Dim args() As Object = {New Guid(AppPaths.LoadStoredAppId), Today, DateFormatter.GetEndOfDay(Today)}
                                    Dim sqm As String = ReceiptTexts.BuildGiftReceiptCompact

                                    ' The data view takes its columns from the xpCassa class info,
                                    ' then loads the raw query rows against them; the result feeds
                                    ' the xrTipoPagamento subreport.
                                    lstVendite.PopulateProperties(unit.GetClassInfo(Of CaltevexCom.xpCassa))
                                    lstVendite.LoadData(unit.ExecuteQuery(sqm, xrpropnames, args))
                                    CType(rpt2.xrTipoPagamento.ReportSource, DevExpress.XtraReports.UI.XtraReport).DataSource = lstVendite

                                    rpt2.XrPictureBox1.Image = ReportCompanyData.GetLogo
                                    Using NDC As New DevExpress.Xpo.XPCollection(Of CALTEVEX.COM.dati.movimentiDiCassa)(unit)
                                        ' The movimentiDiCassa subreport uses the same day window
                                        ' and application id as the query above, so both
                                        ' subreports cover only this application id and the
                                        ' current day.
                                        NDC.Criteria = DevExpress.Data.Filtering.CriteriaOperator.Parse(ResourceStringResolver.GetString(358635645), Today, DateFormatter.GetEndOfDay(Today), New Guid(AppPaths.LoadStoredAppId))
                                        NDC.Load()
                                        CType(rpt2.XrSubreport1.ReportSource, DevExpress.XtraReports.UI.XtraReport).DataSource = NDC
                                        Dim meo2 As New DevExpress.XtraPrinting.PdfExportOptions
                                        meo2.DocumentOptions.Author = ResourceStringResolver.GetString(358615339)
                                        meo2.DocumentOptions.Title = ResourceStringResolver.GetString(358635587)
                                        meo2.DocumentOptions.Subject = zz
                                        Dim fileName2 As String = Path.Combine(DataFolder2.GetDataFolder, String.Format(ResourceStringResolver.GetString(358631334), Today))
                                        rpt2.ExportToPdf(fileName2, meo2)
                                        exportedFilesList.Add(fileName2)
                                    End Using
                                End Using
                            End Using
                        End If
                    End Using

                    ' xml_file_name holds the text passed as the third argument of
                    ' SendEmailWithFiles, built from the current company's description and address
                    ' fields.
                    xml_file_name = String.Format(ResourceStringResolver.GetString(358631307), ResourceStringResolver.GetString(358635765), CType(Startup.GetCurrentCompany, CALTEVEX.COM.dati.BASE_ALL_DESC).descrizione, Startup.GetCurrentCompany.via, Startup.GetCurrentCompany.cap, Startup.GetCurrentCompany.city, Startup.GetCurrentCompany.prov)
                    ' The mail goes out only when the first PDF was written. Its return value
                    ' becomes e.Result, which OnReportWorkCompleted casts to ImportSettings.
                    If File.Exists(fileName) Then
                        e.Result = EmailSender.SendEmailWithFiles(exportedFilesList.ToArray, String.Format(ResourceStringResolver.GetString(358635770), zz, CType(Startup.GetCurrentCompany, CALTEVEX.COM.dati.BASE_ALL_DESC).descrizione), xml_file_name)
                    End If

                    ' The Try wraps the whole loop, so the first failed delete leaves the
                    ' remaining files on disk.
                    Try
                        For Each fl As String In exportedFilesList
                            File.Delete(fl)
                        Next
                    Catch
                        'Errore... non ci interessa
                    End Try

                End Using
            End Using
        End Using
    End Sub

    Private Sub OnReportWorkCompleted(a As Object, e As System.ComponentModel.RunWorkerCompletedEventArgs)
        ' A failed worker shows its error, since reading e.Result would throw it again.
        ' A Nothing result shows no dialog. A result of another type fails the cast, and the empty
        ' Catch hides that.
        If e.Error IsNot Nothing Then
            Dim _errDlg As ErrorReporter = New ErrorReporter(ResourceStringResolver.GetString(358631374), e.Error, ResourceStringResolver.GetString(358631190))
            _errDlg.ShowErrorDialog(True)
        ElseIf Not e.Result Is Nothing Then
            Try
                Dim elaborData As ImportSettings = CType(e.Result, ImportSettings)
                ' A result whose GetIsEnabled is False shows a dialog whose details join
                ' GetDefaultLabel, a resource string and GetLabelText; an enabled result shows
                ' nothing.
                If Not elaborData.GetIsEnabled Then
                    Dim _msgDlg As ErrorReporter = New ErrorReporter(ResourceStringResolver.GetString(358631374), Nothing, ResourceStringResolver.GetString(358631190))
                    _msgDlg.SetDetails(elaborData.GetDefaultLabel & ResourceStringResolver.GetString(358635765) & elaborData.GetLabelText)
                    _msgDlg.ShowErrorDialog(True)
                End If
            Catch : End Try
        End If
    End Sub
    ''' <summary>
    ''' The first tile opens its container only in the canada display mode; in any other mode the
    ''' click does nothing.
    ''' </summary>
    Private Sub OnFirstTileClick(a As Object, e As TileClickEventArgs)
        If SalesDiscounts.LoadDisplayMode = SalesDiscounts.DisplayMode.canada Then
            GetWindowsUIView().ActivateContainer(GetTileContainer3())
        End If
    End Sub

    ''' <summary>
    ''' This tile and the next two open their own containers without any mode check.
    ''' </summary>
    Private Sub OnSecondTileClick(a As Object, e As TileClickEventArgs)
        GetWindowsUIView().ActivateContainer(GetTileContainer6())
    End Sub

    Private Sub OnThirdTileClick(a As Object, e As TileClickEventArgs)
        GetWindowsUIView().ActivateContainer(GetTileContainer4())
    End Sub

    Private Sub OnFourthTileClick(a As Object, e As TileClickEventArgs)
        GetWindowsUIView().ActivateContainer(GetTileContainer5())
    End Sub

    Private Sub OnControlReleasing(a As Object, e As DevExpress.XtraBars.Docking2010.Views.ControlReleasingEventArgs)
        ' The event args are cast to DocumentCancelEventArgs to read the document Tag. For the
        ' document whose Tag matches the resource string, KeepControl False tells the view not to
        ' keep that control when the document is released.
        If CType(e, Views.DocumentCancelEventArgs).Document.Tag = ResourceStringResolver.GetString(358622101) Then

            e.KeepControl = False
        End If
    End Sub

    ''' <summary>
    ''' Lets the control in the active document refresh itself when it implements IActivatable. No
    ''' active document, no control, or a control without the interface means nothing happens.
    ''' </summary>
    Public Sub ActivateCurrentView()
        If GetWindowsUIView().ActiveDocument IsNot Nothing AndAlso GetWindowsUIView().ActiveDocument.Control IsNot Nothing Then
            Dim activatable As IActivatable = TryCast(GetWindowsUIView().ActiveDocument.Control, IActivatable)
            If activatable IsNot Nothing Then
                activatable.onActivate()
            End If

        End If
    End Sub

    ''' <summary>
    ''' Keeps a single ScheduleForm: an existing instance is made visible and activated. Otherwise a
    ''' new one is created and hooked so that closing it disposes it and clears the reference.
    ''' </summary>
    Friend Sub ShowScheduleForm()
        If GetScheduleForm() IsNot Nothing Then
            If Not GetScheduleForm().Visible Then GetScheduleForm().Visible = True
            GetScheduleForm().Activate()
        Else
            SetScheduleForm(New ScheduleForm)
            AddHandler GetScheduleForm().FormClosed, AddressOf OnScheduleFormClosed
            GetScheduleForm().Show()
        End If
    End Sub

    Private Sub OnScheduleFormClosed(a As Object, e As FormClosedEventArgs)
        Try
            ' Finally clears the reference even if Dispose throws, so the next ShowScheduleForm
            ' creates a fresh form.
            GetScheduleForm().Dispose()
        Finally
            SetScheduleForm(Nothing)
        End Try

    End Sub

    ''' <summary>
    ''' Rebuilds the checked-tile list from every group of tileC and remembers tileC so the save
    ''' button can store its layout. The navigation panel shows only while at least one tile is
    ''' checked.
    ''' </summary>
    Friend Sub RefreshCheckedTiles(ByRef tileC As TileControl)
        If _checkedTiles IsNot Nothing Then
            _checkedTiles.Clear()
        Else
            _checkedTiles = New List(Of TileItem)
        End If
        _tileControl = tileC
        For Each grp As TileGroup In tileC.Groups
            For Each itm As TileItem In grp.Items
                If itm.Checked Then
                    _checkedTiles.Add(itm)
                End If
            Next
        Next
        UpdateButtonCaptions()
        If _checkedTiles.Count = 0 Then
            GetNavigationPanel().Hide()
        Else
            GetNavigationPanel().Show()
        End If

    End Sub

    ''' <summary>
    ''' Sets the first navigation button from the mix of checked sizes. Example: one Wide and one
    ''' Default tile set hasBig and the mixed caption; only Default tiles give the second caption;
    ''' only Wide tiles give the third caption with the start image. Tiles of other sizes count as
    ''' neither, and when none is found the button keeps its previous caption and image.
    ''' </summary>
    Private Sub UpdateButtonCaptions()
        Dim hasBig As Boolean = False
        Dim foundBig As Boolean = False
        Dim foundSmall As Boolean = False

        For Each tile As TileItem In _checkedTiles
            If tile.ItemSize = TileItemSize.Wide Then
                foundBig = True
            ElseIf tile.ItemSize = TileItemSize.Default Then
                foundSmall = True
            End If
        Next

        'Devo già avere le info per decidere lo stato dei pulsanti
        hasBig = foundBig And foundSmall
        If hasBig Then
            GetNavigationPanel().Buttons(0).Properties.Caption = ResourceStringResolver.GetString(358631274)
            GetNavigationPanel().Buttons(0).Properties.Image = ImageResources.resizeAll
        ElseIf foundSmall Then
            GetNavigationPanel().Buttons(0).Properties.Caption = ResourceStringResolver.GetString(358631260)
            GetNavigationPanel().Buttons(0).Properties.Image = ImageResources.resizeAll
        ElseIf foundBig Then
            GetNavigationPanel().Buttons(0).Properties.Caption = ResourceStringResolver.GetString(358635196)
            GetNavigationPanel().Buttons(0).Properties.Image = ImageResources.resizeAllStart
        End If
    End Sub
    Private Sub OnButtonClick(a As Object, e As DevExpress.XtraBars.Docking2010.ButtonEventArgs)
        ' The Tag is upper-cased before it is compared with each resource string; a Tag that
        ' matches none of them does nothing.
        Dim _X As String = e.Button.Properties.Tag.ToString.ToUpper
        If _X = ResourceStringResolver.GetString(358635223) Then
            ' Deletes both stored layouts for this application id: the tile layout key written
            ' below and the view layout key used by SaveLayout and RestoreLayout.
            ValueStore.DeleteValueForStation(ResourceStringResolver.GetString(358631246), New Guid(AppPaths.LoadStoredAppId))
            ValueStore.DeleteValueForStation(ResourceStringResolver.GetString(358631079), New Guid(AppPaths.LoadStoredAppId))
            DevExpress.XtraEditors.XtraMessageBox.Show(ResourceStringResolver.GetString(358631060), ResourceStringResolver.GetString(358631107), MessageBoxButtons.OK, MessageBoxIcon.Information)
        ElseIf _X = ResourceStringResolver.GetString(358635060) Then
            ' Needs a tile control remembered by RefreshCheckedTiles; without one the click does
            ' nothing and the panel stays open.
            If _tileControl IsNot Nothing Then
                Using strmOut As New MemoryStream
                    _tileControl.SaveLayoutToStream(strmOut)
                    strmOut.Seek(0, SeekOrigin.Begin)

                    ValueStore.SaveValueForStation(ResourceStringResolver.GetString(358631246), strmOut.ToArray(), New Guid(AppPaths.LoadStoredAppId))
                    GetNavigationPanel().Hide()
                End Using
            End If

        ElseIf _X = ResourceStringResolver.GetString(358635169) Then
            For Each itm As TileItem In _checkedTiles
                ' Flips each checked tile: Default becomes Wide and any other size becomes
                ' Default, so Wide goes back to Default. The captions are then recomputed for the
                ' new sizes.
                itm.ItemSize = IIf(itm.ItemSize = TileItemSize.Default, TileItemSize.Wide, TileItemSize.Default)
            Next
            UpdateButtonCaptions()
        ElseIf _X = ResourceStringResolver.GetString(358630970) Then
            GetNavigationPanel().Hide()
        End If
    End Sub

    Private Sub OnContainerCustomizing(a As Object, e As ContentContainerActionCustomizationEventArgs)
        ' The three customization handlers set this shared flag, which SaveLayout checks and
        ' clears, so only a changed layout is stored.
        Startup.SetIsLicenseValid(True)
    End Sub

    Private Sub OnTileItemDrag(a As Object, e As TileItemDragEventArgs)
        Startup.SetIsLicenseValid(True)
    End Sub

    Private Sub OnContainerCustomized(a As Object, e As ContentContainerActionCustomizationEventArgs)
        Startup.SetIsLicenseValid(True)
    End Sub

    ''' <summary>
    ''' Reads the saved view layout for this application id. A Nothing or empty buffer leaves the
    ''' current layout in place, and any error while loading or restoring is ignored.
    ''' </summary>
    Private Sub RestoreLayout()
        Dim _streamBuffer, _defaultBuffer As Byte()  'No using ..., it causes GDI+ errors ;-)
        Try
            _streamBuffer = CType(ValueStore.LoadValueForStation(ResourceStringResolver.GetString(358631079), _defaultBuffer, New Guid(AppPaths.LoadStoredAppId)), Byte())
            If Not _streamBuffer Is Nothing Then
                Using strmIn As New MemoryStream(_streamBuffer)
                    If strmIn.Length > 0 Then
                        GetWindowsUIView().RestoreLayoutFromStream(strmIn)
                    End If
                End Using
            End If
        Catch
        End Try
    End Sub

    ''' <summary>
    ''' Writes the view layout only when the flag set by the customization handlers is on, then
    ''' clears the flag even if saving failed, so an unchanged layout is not rewritten. A failure
    ''' goes to ErrorReporter.SendReport instead of a dialog.
    ''' </summary>
    Private Sub SaveLayout()
        If Startup.GetIsLicenseValid Then
            Try
                Using strmOut As New MemoryStream
                    GetWindowsUIView().SaveLayoutToStream(strmOut)
                    strmOut.Seek(0, SeekOrigin.Begin)
                    ValueStore.SaveValueForStation(ResourceStringResolver.GetString(358631079), strmOut.ToArray(), New Guid(AppPaths.LoadStoredAppId))
                End Using
            Catch ex As Exception
                Dim _msgError As ErrorReporter = New ErrorReporter(ResourceStringResolver.GetString(358630958), ex, ResourceStringResolver.GetString(358630926))
                _msgError.SendReport()
            End Try
            Startup.SetIsLicenseValid(False)
        End If
    End Sub

    ''' <summary>
    ''' Plain holder of two public dates; nothing here checks that From precedes To.
    ''' </summary>
    Friend NotInheritable Class DateRange
        Public From As Date
        Public [To] As Date
    End Class
End Class
