' Tests start behind the licence check, as Startup does after it: a fresh data layer for each test.
' The data layer is one global, so tests run one at a time.
<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

Friend Module TestData

    Friend Sub UseFreshStore()
        XpoDefault.DataLayer = XpoDefault.GetDataLayer(New InMemoryDataStore(AutoCreateOption.DatabaseAndSchema))
        XpoDefault.Session = Nothing
    End Sub

    ' Four sales documents issued through DocumentBuilder, as the invoice entry and the till issue them, on three articles
    ' (22% VAT; 10.00 + VAT of brand "Marca A" and 20.00 + VAT of "Marca B" from supplier 7, 5.00 + VAT of "Marca A" from
    ' supplier 8): invoice 1 = 2 x ART1 + 1 x ART2 (48.80), invoice 2 = 3 x ART3 (18.30), receipt 1 = 1 x ART1 (12.20),
    ' receipt 2 = 2 x ART2 (48.80), to customer 150 (the invoices) and in cash (the receipts). Returns their gids in that order.
    ' The stock log names the station, whose id the first run stores in the settings: call it inside UseOwnSettings.
    Friend Function IssueFourDocuments() As Guid()
        SettingsProvider.GetSettings().setValue(ResourceStringResolver.GetString(358682159), Guid.NewGuid().ToString(), ResourceStringResolver.GetString(358670069))
        Using uow As New UnitOfWork()
            Dim vat As New codiciIVA(uow) With {.gid = Guid.NewGuid(), .Percentuale = 22D, .descrizione = "IVA 22"}
            Dim dept As New Dipartimenti(uow) With {.gid = Guid.NewGuid(), .idDipartimento = 1, .descrizione = "Reparto 1"}
            Dim brandA As New produttori(uow) With {.gid = Guid.NewGuid(), .idProduttore = 3, .descrizione = "Marca A"}
            Dim brandB As New produttori(uow) With {.gid = Guid.NewGuid(), .idProduttore = 4, .descrizione = "Marca B"}
            Dim supplier7 As New fornitore(uow) With {.gid = Guid.NewGuid(), .idFornitore = 7, .descrizione = "Fornitore Sette"}
            Dim supplier8 As New fornitore(uow) With {.gid = Guid.NewGuid(), .idFornitore = 8, .descrizione = "Fornitore Otto"}
            Dim article = Function(code As String, name As String, price As Decimal, brand As produttori, supplier As fornitore) New articolo(uow) With {
                .gid = Guid.NewGuid(), .idArticolo = code, .descrizione = name, .listinoVendita = price, .listinoVenditaIvato = price * 1.22D,
                .idCodiceIVA = vat, .idDipartimento = dept, .idProduttore = brand, .fornitore = supplier, .movimentaMagazzino = True, .giacenza = 10D}
            Dim art1 = article("ART1", "Maglia", 10D, brandA, supplier7), art2 = article("ART2", "Pantalone", 20D, brandB, supplier7), art3 = article("ART3", "Cappello", 5D, brandA, supplier8)
            Dim customer As New cliente(uow) With {.gid = Guid.NewGuid(), .idCliente = 150, .descrizione = "Rossi", .PIVA = "01234567890",
                .idNazione = New nazione(uow) With {.gid = Guid.NewGuid(), .sigla = "IT", .descrizione = "Italia"}}
            uow.CommitChanges()
            Dim builder As New DocumentBuilder(uow)
            Dim issue = Function(lines As Object()(), receipt As Boolean)
                            Using rowsLayer As New SimpleDataLayer(New InMemoryDataStore(AutoCreateOption.DatabaseAndSchema)), rowsSession As New Session(rowsLayer)
                                Dim rows = lines.Select(Function(l) DocumentBuilder.ToTmpDoc(l(0), rowsSession, l(1))).ToList()
                                Dim doc = If(receipt,
                                    builder.Save(rows, DocumentBuilder.PaymentType.eCASH, New List(Of clsPagamentoScontrino) From {New clsPagamentoScontrino(DocumentBuilder.PaymentType.eCASH, DocumentBuilder.GetTotalWithVat(rows))}, "", Nothing, Guid.Empty, Guid.Empty, String.Empty, Nothing, True, False, Guid.Empty),
                                    builder.IssueDocument(rows, DocumentBuilder.PaymentType.eFATTURATO, Nothing, DocumentBuilder.eTipoDocumento.FATTURA.ToString(), customer, Guid.Empty, Guid.Empty, String.Empty, Nothing, True, False, Nothing))
                                uow.CommitChanges()
                                Return doc.gid
                            End Using
                        End Function
            Return {issue({New Object() {art1, 2D}, New Object() {art2, 1D}}, False), issue({New Object() {art3, 3D}}, False),
                    issue({New Object() {art1, 1D}}, True), issue({New Object() {art2, 2D}}, True)}
        End Using
    End Function

    ' Answers the modal window of type T that the next call opens, as the user would.
    Friend Sub OnDialog(Of T As Windows.Forms.Form)(answer As Action(Of T))
        Dim tmr As New Windows.Forms.Timer With {.Interval = 50}
        AddHandler tmr.Tick, Sub()
                                 Dim f = Windows.Forms.Application.OpenForms.OfType(Of T)().FirstOrDefault()
                                 If f Is Nothing Then Return
                                 tmr.Dispose()
                                 answer(f)
                             End Sub
        tmr.Start()
    End Sub

    ' The lines of the print preview that job opens, closed then as the user would.
    Friend Function PreviewLines(job As Action) As String()
        Dim lines As String() = Nothing
        OnDialog(Of DevExpress.XtraPrinting.Preview.PrintPreviewRibbonFormEx)(Sub(f)
                                                                                lines = f.Controls.OfType(Of Windows.Forms.TextBox)().Single().Lines
                                                                                f.Close()
                                                                            End Sub)
        job()
        Return lines
    End Function

    ' Answers every message box the program shows until disposed, as the user would: Yes where it asks, else OK; error
    ' windows are closed.
    Friend Function AnswerMessages() As IDisposable
        Dim tmr As New Windows.Forms.Timer With {.Interval = 50}
        AddHandler tmr.Tick, Sub()
                                 For Each box In Windows.Forms.Application.OpenForms.Cast(Of Windows.Forms.Form)().Where(Function(f) f.GetType().Name = "MessageBoxForm" AndAlso f.Visible).ToList()
                                     box.DialogResult = If(box.Controls.OfType(Of Windows.Forms.Button)().Count() > 1, Windows.Forms.DialogResult.Yes, Windows.Forms.DialogResult.OK)
                                 Next
                                 For Each e In Windows.Forms.Application.OpenForms.OfType(Of ErrorForm)().Where(Function(f) f.Visible AndAlso f.Modal).ToList()
                                     e.DialogResult = Windows.Forms.DialogResult.Cancel
                                 Next
                             End Sub
        tmr.Start()
        Return New Restore(AddressOf tmr.Dispose)
    End Function

    ' Answers the message boxes shown until disposed with answer, keeping their captions.
    Friend Function AnswerMessages(answer As DialogResult, texts As List(Of String)) As IDisposable
        Dim tmr As New Windows.Forms.Timer With {.Interval = 50}
        AddHandler tmr.Tick, Sub()
                                 For Each f In Windows.Forms.Application.OpenForms.Cast(Of Windows.Forms.Form)().Where(Function(x) x.GetType().Name = "MessageBoxForm" AndAlso x.Visible).ToList()
                                     texts.Add(f.Text)
                                     f.DialogResult = answer
                                     f.Close()
                                 Next
                             End Sub
        tmr.Start()
        Return tmr
    End Function

    ' Answers the next file dialog (to open or to save) with the path, as the user types it in and confirms.
    Friend Sub ChooseFile(path As String)
        Dim tmr As New Windows.Forms.Timer With {.Interval = 50}
        AddHandler tmr.Tick, Sub()
                                 Dim f = Windows.Forms.Application.OpenForms.Cast(Of Windows.Forms.Form)().FirstOrDefault(Function(x) x.GetType().Name = "DialogForm" AndAlso x.Visible)
                                 If f Is Nothing Then Return
                                 tmr.Dispose()
                                 Dim all = Controls(f).ToList()
                                 all.Where(Function(c) c.GetType() Is GetType(Windows.Forms.ComboBox)).ElementAt(1).Text = path
                                 all.OfType(Of Windows.Forms.Button)().First(Function(b) b.Text = "Open" OrElse b.Text = "Save").PerformClick()
                             End Sub
        tmr.Start()
    End Sub

    Friend Function Controls(c As Windows.Forms.Control) As IEnumerable(Of Windows.Forms.Control)
        Return c.Controls.Cast(Of Windows.Forms.Control)().SelectMany(Function(k) {k}.Concat(Controls(k)))
    End Function

    ' The workstation that the first start records and whose id it stores in the settings, which the till and the stock
    ' movements read.
    Friend Sub UseWorkstation()
        Using uow As New UnitOfWork()
            Dim station As New postazioni(uow) With {.gid = Guid.NewGuid()}
            uow.CommitChanges()
            SettingsProvider.GetSettings().setValue(ResourceStringResolver.GetString(358682159), station.gid.ToString(), ResourceStringResolver.GetString(358670069))
        End Using
    End Sub

    ' The program keeps its settings in one file under the user's application data folder, read once; this
    ' points that folder at dir, a folder of the test's own, and drops what was read, until the result is
    ' disposed (which deletes dir).
    Friend Function UseOwnSettings(dir As String) As IDisposable
        Dim before = Environment.GetEnvironmentVariable("XDG_CONFIG_HOME")
        Dim read = GetType(DNSettings).GetField("_doc", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Static)
        Environment.SetEnvironmentVariable("XDG_CONFIG_HOME", dir)
        read.SetValue(Nothing, Nothing)
        Return New Restore(Sub()
                               Environment.SetEnvironmentVariable("XDG_CONFIG_HOME", before)
                               read.SetValue(Nothing, Nothing)
                               If IO.Directory.Exists(dir) Then IO.Directory.Delete(dir, True)
                           End Sub)
    End Function

    ' The main window that Startup keeps, made for a test's own use until disposed: then it is disposed and the one set
    ' before is put back.
    Friend Function UseMainWindow() As IDisposable
        Dim before = Startup.GetMainForm()
        Dim main As New MainForm2()
        Return New Restore(Sub()
                               main.Dispose()
                               Startup.SetMainForm(before)
                           End Sub)
    End Function

    Private Class Restore
        Implements IDisposable
        Private ReadOnly undo As Action
        Friend Sub New(undo As Action)
            Me.undo = undo
        End Sub
        Public Sub Dispose() Implements IDisposable.Dispose
            undo()
        End Sub
    End Class

    ' Runs a job that opens modal windows (messages, print previews), closing each as it shows; returns their type names and texts
    ' (a message box draws its text from a field of its own).
    Friend Function DialogsDuring(job As Action) As List(Of String)
        Dim seen As New List(Of String)
        Dim texts As Func(Of Windows.Forms.Control, IEnumerable(Of String)) = Function(c) {c.Text}.Concat(c.Controls.Cast(Of Windows.Forms.Control)().SelectMany(texts))
        Dim tmr As New Windows.Forms.Timer With {.Interval = 50}
        AddHandler tmr.Tick, Sub()
                                 For Each f In Windows.Forms.Application.OpenForms.Cast(Of Windows.Forms.Form)().Where(Function(x) x.Modal).ToList()
                                     Dim own = f.GetType().GetFields(Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Where(Function(x) x.FieldType Is GetType(String)).Select(Function(x) CStr(x.GetValue(f)))
                                     seen.Add(f.GetType().Name & vbLf & String.Join(vbLf, texts(f).Concat(own)))
                                     f.Close()
                                 Next
                             End Sub
        tmr.Start()
        Try
            job()
        Finally
            tmr.Dispose()
        End Try
        Return seen
    End Function

    ' A web server on 127.0.0.1 for a test's own use: it answers every request with the given text and keeps
    ' each request's method and address.
    Friend Class LocalWebServer
        Implements IDisposable
        Private ReadOnly listener As New Net.HttpListener()
        Friend ReadOnly Url As String
        Friend ReadOnly Requests As New List(Of String)
        Friend ReadOnly Bodies As New List(Of String)

        Friend Sub New(reply As String)
            Dim probe As New Net.Sockets.TcpListener(Net.IPAddress.Loopback, 0)
            probe.Start()
            Url = "http://127.0.0.1:" & CType(probe.LocalEndpoint, Net.IPEndPoint).Port & "/"
            probe.Stop()
            listener.Prefixes.Add(Url)
            listener.Start()
            Dim serve As New Threading.Thread(Sub()
                                                  Try
                                                      Do
                                                          Dim c = listener.GetContext()
                                                          SyncLock Requests
                                                              Requests.Add(c.Request.HttpMethod & " " & c.Request.RawUrl)
                                                              Bodies.Add(New IO.StreamReader(c.Request.InputStream).ReadToEnd())
                                                          End SyncLock
                                                          Dim b = Text.Encoding.UTF8.GetBytes(reply)
                                                          c.Response.OutputStream.Write(b, 0, b.Length)
                                                          c.Response.Close()
                                                      Loop
                                                  Catch ex As Exception
                                                  End Try
                                              End Sub) With {.IsBackground = True}
            serve.Start()
        End Sub

        Public Sub Dispose() Implements IDisposable.Dispose
            listener.Close()
        End Sub
    End Class

    ' A web proxy on 127.0.0.1 for a test's own use, the program's proxy until disposed: it answers the first request with the
    ' given text (of the given content type, if one is given) and keeps that request's first line.
    Friend Class LocalProxy
        Implements IDisposable
        Private ReadOnly listener As New Net.Sockets.TcpListener(Net.IPAddress.Loopback, 0)
        Private ReadOnly before As Net.IWebProxy = Net.WebRequest.DefaultWebProxy
        Friend ReadOnly Request As Threading.Tasks.Task(Of String)

        Friend Sub New(answer As String, Optional contentType As String = Nothing)
            listener.Start()
            Request = Threading.Tasks.Task.Run(Function()
                                                   Using client = listener.AcceptTcpClient(), stream = client.GetStream(), reader As New IO.StreamReader(stream)
                                                       Dim first = reader.ReadLine()
                                                       Dim length = 0
                                                       Do
                                                           Dim line = reader.ReadLine()
                                                           If String.IsNullOrEmpty(line) Then Exit Do
                                                           If line.StartsWith("Content-Length:", StringComparison.OrdinalIgnoreCase) Then length = CInt(line.Substring(15).Trim())
                                                       Loop
                                                       Dim body(length - 1) As Char
                                                       reader.ReadBlock(body, 0, length)
                                                       Dim bytes = Text.Encoding.UTF8.GetBytes("HTTP/1.1 200 OK" & vbCrLf & If(contentType Is Nothing, "", "Content-Type: " & contentType & vbCrLf) & "Content-Length: " & Text.Encoding.UTF8.GetByteCount(answer) & vbCrLf & "Connection: close" & vbCrLf & vbCrLf & answer)
                                                       stream.Write(bytes, 0, bytes.Length)
                                                       listener.Stop()
                                                       Return first
                                                   End Using
                                               End Function)
            Net.WebRequest.DefaultWebProxy = New Net.WebProxy("http://127.0.0.1:" & CType(listener.LocalEndpoint, Net.IPEndPoint).Port)
        End Sub

        Public Sub Dispose() Implements IDisposable.Dispose
            Net.WebRequest.DefaultWebProxy = before
            listener.Stop()
        End Sub
    End Class

    ' A mail server on 127.0.0.1 for a test's own use: it accepts every message and keeps its text.
    Friend Class LocalMailServer
        Implements IDisposable
        Private ReadOnly listener As New Net.Sockets.TcpListener(Net.IPAddress.Loopback, 0)
        Friend ReadOnly Messages As New List(Of String)
        Friend ReadOnly Port As Integer

        Friend Sub New()
            listener.Start()
            Port = CType(listener.LocalEndpoint, Net.IPEndPoint).Port
            Dim serve As New Threading.Thread(Sub()
                                                  Try
                                                      Do
                                                          Using client = listener.AcceptTcpClient(), stream = client.GetStream(), reader As New IO.StreamReader(stream), writer As New IO.StreamWriter(stream) With {.AutoFlush = True, .NewLine = vbCrLf}
                                                              Talk(reader, writer)
                                                          End Using
                                                      Loop
                                                  Catch ex As Exception
                                                  End Try
                                              End Sub) With {.IsBackground = True}
            serve.Start()
        End Sub

        Private Sub Talk(reader As IO.StreamReader, writer As IO.StreamWriter)
            writer.WriteLine("220 ready")
            Dim data As Text.StringBuilder = Nothing
            Dim line = reader.ReadLine()
            While line IsNot Nothing
                If data IsNot Nothing AndAlso line <> "." Then
                    data.AppendLine(line)
                ElseIf data IsNot Nothing Then
                    SyncLock Messages
                        Messages.Add(data.ToString())
                    End SyncLock
                    data = Nothing
                    writer.WriteLine("250 ok")
                ElseIf line.StartsWith("DATA", StringComparison.OrdinalIgnoreCase) Then
                    data = New Text.StringBuilder()
                    writer.WriteLine("354 go on")
                ElseIf line.StartsWith("QUIT", StringComparison.OrdinalIgnoreCase) Then
                    writer.WriteLine("221 bye")
                    Return
                Else
                    writer.WriteLine("250 ok")
                End If
                line = reader.ReadLine()
            End While
        End Sub

        Public Sub Dispose() Implements IDisposable.Dispose
            listener.Stop()
        End Sub
    End Class

End Module
