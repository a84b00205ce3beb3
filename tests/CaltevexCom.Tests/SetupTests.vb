' Database creation and upgrade: the first start and every later start, and the repair statuses, seeded once under the keys the
' repairs look them up by.
Public Class SetupTests

    <Fact>
    Public Sub RepairStatusesAreSeededOnceUnderTheirFixedKeys()
        UseFreshStore()
        For i = 1 To 2
            Using uow As New UnitOfWork()
                RepairInvoicing.SeedRepairStatuses(uow)
                uow.CommitChanges()
            End Using
        Next
        Using uow As New UnitOfWork()
            Dim stored = New XPCollection(Of riparazioneStato)(uow).Select(Function(s) s.gid)
            Assert.Equal(RepairInvoicing.RepairStatusKeys().OrderBy(Function(g) g), stored.OrderBy(Function(g) g))
        End Using
    End Sub

    ' What Startup.StartApplication does after the licence check, on the database file dbFile: the config files, PrepareDatabase
    ' (the setup wizard on a first run), the documents folder, the data layer, the company record; the main window when asked.
    Private Shared Function StartBehindTheLicence(dbFile As String, openMain As Boolean) As Boolean
        Dim run = Function(name As String, args As Object()) GetType(Startup).GetMethod(name, BindingFlags.NonPublic Or BindingFlags.Static).Invoke(Nothing, args)
        DevExpress.XtraSplashScreen.SplashScreenManager.ShowForm(GetType(SplashScreen1), True, True)
        Try
            run("LoadConfigFiles", Nothing)
            Dim args As Object() = {DevExpress.Xpo.DB.AccessConnectionProvider.GetConnectionString(dbFile, String.Empty, String.Empty)}
            If Not CBool(run("PrepareDatabase", args)) Then Return False
            run("EnsureDocumentsFolder", Nothing)
            XpoDefault.DataLayer = XpoDefault.GetDataLayer(CStr(args(0)), AutoCreateOption.None)
            XpoDefault.Session = Nothing
        Finally
            DevExpress.XtraSplashScreen.SplashScreenManager.CloseForm(False)
        End Try
        Using X As New Session(), V As New XPCollection(Of Company)(X, False) With {.TopReturnedObjects = 1, .LoadingEnabled = True}
            V.Load()
            If V.Count = 1 Then
                Startup.SetCurrentCompany(V(0))
            Else
                Dim c As New Company(X) With {.gid = Guid.NewGuid(), .dataCreazione = Now, .dataUltimaModifica = Now}
                c.Save()
                Startup.SetCurrentCompany(c)
            End If
        End Using
        If openMain Then
            Dim main As New MainForm2()
            main.Show()
            Application.DoEvents()
            main.Hide()
        End If
        Return True
    End Function

    ' The first start on a new machine: the setup wizard, answered as a user does (a documents folder typed, Next to the last
    ' page, Finish), builds the database and seeds it; the second start on the same data opens the main window with no
    ' error window (the stored version is the build's, so no upgrade runs again).
    <Fact>
    Public Sub FirstStartBuildsTheDatabaseAndTheNextStartOpensTheMainWindow()
        Dim dir = IO.Path.Combine(IO.Path.GetTempPath(), "caltevex-start-" & Guid.NewGuid().ToString("N"))
        Dim dbFile = IO.Path.Combine(dir, "DatiCalex.mdb")
        Dim shown As New List(Of String)
        Dim answer As EventHandler = Sub()
                                         For Each f In Application.OpenForms.Cast(Of Form)().ToList()
                                             If TypeOf f Is SetupWizardForm AndAlso f.Visible AndAlso f.DialogResult = DialogResult.None Then
                                                 Dim w = DirectCast(f, SetupWizardForm)
                                                 w.GetFolderTextEdit().Text = IO.Path.Combine(dir, "documenti")
                                                 While w.GetWizard().SelectedPageIndex < w.GetWizard().Pages.Count - 1 AndAlso w.GetWizard().GoNext()
                                                 End While
                                                 w.GetWizard().Finish()
                                             ElseIf (TypeOf f Is ErrorForm OrElse f.GetType().Name = "MessageBoxForm") AndAlso f.Visible AndAlso f.DialogResult = DialogResult.None Then
                                                 shown.Add(f.Text & " " & TryCast(f, ErrorForm)?.Message)
                                                 f.DialogResult = DialogResult.Cancel
                                             End If
                                         Next
                                     End Sub
        Dim tmr As New Timer With {.Interval = 50}
        AddHandler tmr.Tick, answer
        Dim singlePayment = ctlEmissioneDocumento.pulsantePagamentoUnico
        Using UseOwnSettings(dir)
            Try
                tmr.Start()
                Assert.True(StartBehindTheLicence(dbFile, False))
                Dim stationId = AppPaths.LoadStoredAppId()
                Using uow As New UnitOfWork()
                    Assert.NotEmpty(New XPCollection(Of articolo)(uow))
                    Assert.NotEmpty(New XPCollection(Of codiciIVA)(uow))
                    Assert.NotEmpty(New XPCollection(Of cliente)(uow))
                    Assert.NotEmpty(New XPCollection(Of tipoPagamento)(uow))
                    Assert.Equal(2, New XPCollection(Of postazioni)(uow).Count)
                    Assert.NotNull(uow.GetObjectByKey(Of postazioni)(New Guid(stationId)))
                End Using
                Assert.Equal(IO.Path.Combine(dir, "documenti"), AppPaths.GetStoredFolder())
                Assert.True(IO.Directory.Exists(AppPaths.GetDataFilePath()))

                Assert.True(StartBehindTheLicence(dbFile, True))
                Assert.Equal(stationId, AppPaths.LoadStoredAppId())
                Assert.Empty(shown)
            Finally
                tmr.Dispose()
                ctlEmissioneDocumento.pulsantePagamentoUnico = singlePayment
                UseFreshStore()
            End Try
        End Using
    End Sub

End Class
