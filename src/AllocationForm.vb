''' <summary>
''' Form usato per la ripartizione dei pagamenti.
''' </summary>
Public NotInheritable Class AllocationForm

    ''' <summary>
    ''' Amount to distribute, set by a constructor or by SetTargetAmount; Load shows it in the
    ''' read-only total box, and every later calculation subtracts from it.
    ''' </summary>
    Private totaleImporto As Decimal
    ''' <summary>
    ''' Sum of the DaScaricareAssegnato column taken by rebuildData; preparaDati subtracts it from
    ''' the total, so only the remainder is spread over the rows.
    ''' </summary>
    Private sommaRipartizione As Decimal = 0
    Private xpoIntermediario As DevExpress.Xpo.XPDataView
    Private idDocumento As Guid
    Private dt As DataTable
    ''' <summary>
    ''' True after the user edits an assigned cell and before rebuildData succeeds; the Apply button
    ''' uses it to choose between rebuilding and closing with OK.
    ''' </summary>
    Private applicataRipartizione As Boolean = False

    Public Sub New()

        ' Chiamata richiesta dalla finestra di progettazione.
        InitializeComponent()

    End Sub

    ''' <summary>
    ''' Costruttore
    ''' </summary>
    ''' <param name="idGuid">ID Guid del saldo da ripartire</param>
    Public Sub New(ByVal idGuid As Guid)
        Me.New()
        idDocumento = idGuid
    End Sub

    ''' <summary>
    ''' Costruttore
    ''' </summary>
    ''' <param name="idGuid">ID Guid del saldo da ripartire</param>
    ''' <param name="importo">Importo da ripartire</param>
    Public Sub New(ByVal idGuid As Guid, ByVal importo As Decimal)
        Me.New(idGuid)
        totaleImporto = importo
    End Sub

    Private Sub Form1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        txtImportoRipartito.EditValue = Me.totaleImporto
        txtImporto.EditValue = 0D

        ' preparaGrid must run first, because preparaDati loops over dt, which stays Nothing until
        ' preparaGrid builds it.
        Me.preparaGrid()
        Me.preparaDati()

        Me.txtImportoRipartito.ReadOnly = True
        Me.txtImporto.ReadOnly = True

    End Sub

    Private Sub preparaGrid()

        Try
            Me.GridView1.BeginDataUpdate()
            ' Releases any earlier view and table, so each call rebuilds the grid data from a
            ' fresh query.
            If Not xpoIntermediario Is Nothing Then
                xpoIntermediario.Dispose()
                xpoIntermediario = Nothing
            End If
            If Not dt Is Nothing Then
                dt.Dispose()
                dt = Nothing
            End If

            xpoIntermediario = New DevExpress.Xpo.XPDataView()
            xpoIntermediario.PopulateProperties(Session1.GetClassInfo(Of PaymentScheduleEntry)())
            xpoIntermediario.LoadData(Session1.ExecuteQuery(ReceiptTexts.GetTrailerLine(), New String() {"Guid"}, New Object() {idDocumento}))
            dt = DataViewTableConverter.ConvertToDataTable(xpoIntermediario)
            GridControl1.DataSource = dt

        Catch Exc As Exception
            Throw
        Finally
            ' Runs even when the query throws, so every BeginDataUpdate is matched by an
            ' EndDataUpdate.
            Me.GridView1.EndDataUpdate()
        End Try

    End Sub

    ''' <summary>
    ''' Fills rows in order until the amount runs out: with total 100, nothing assigned and
    ''' ScontoLordo 60, 30, 50, the rows get 60, 30 and 10, leaving 0.
    ''' </summary>
    Private Sub preparaDati()
        Dim disponibile As Decimal = Me.totaleImporto - Me.sommaRipartizione
        For Each row As DataRow In dt.Rows

            ' A row that already has a positive DaScaricare keeps it and uses none of the
            ' available amount.
            If CDec(row("DaScaricare")) > 0 Then
                Continue For
            End If

            If disponibile >= CDec(row("ScontoLordo")) Then
                row("DaScaricare") = row("ScontoLordo")
                disponibile -= CDec(row("ScontoLordo"))
                If disponibile = 0 Then
                    Exit For
                End If
            Else
                row("DaScaricare") = disponibile
                disponibile = 0
                Exit For
            End If
        Next

        ' Any amount still left after all rows are filled is shown as the unallocated remainder.
        If disponibile > 0 Then
            Me.txtImporto.EditValue = disponibile
        End If
    End Sub

    Private Sub rebuildData()
        Me.sommaRipartizione = CDec(dt.Compute("sum(DaScaricareAssegnato)", String.Empty))
        ' When the assignments exceed the total, nothing is changed and the flag stays True, so
        ' the button click that called this does not close the form.
        If Me.sommaRipartizione > Me.totaleImporto Then
            DevExpress.XtraEditors.XtraMessageBox.Show("L'importo assegnato supera il totale a disposizione.", "Importo superiore al disponibile", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Exit Sub
        End If

        ' Turns user assignments into DaScaricare and clears them; preparaDati then spreads the
        ' rest over rows still at zero, so assigning 40 of 100 leaves 60 for the others.
        For Each row As DataRow In Me.dt.Rows
            row("DaScaricare") = row("DaScaricareAssegnato")
            row("DaScaricareAssegnato") = 0
        Next

        Me.txtImporto.EditValue = 0D
        Me.preparaDati()
        ' Clearing the flag lets the same button click go on to close with OK.
        Me.applicataRipartizione = False


    End Sub

    Private Sub calcolaImporti()
        ' Remainder is the total minus the sum of the assigned column.
        Me.txtImporto.EditValue = Me.totaleImporto - CDec(Me.dt.Compute("sum(DaScaricareAssegnato)", String.Empty))
    End Sub


    Private Sub GridView1_CellValueChanged(ByVal sender As System.Object, ByVal e As DevExpress.XtraGrid.Views.Base.CellValueChangedEventArgs) Handles GridView1.CellValueChanged

        If e.Column.FieldName.ToUpper = "DASCARICAREASSEGNATO" Then
            Dim giac As Decimal = CDec(GridView1.GetRowCellValue(e.RowHandle, GridView1.Columns("ScontoLordo")))

            ' Caps the assignment at the row's ScontoLordo; writing the cap raises this event
            ' again with a value that passes.
            If e.Value > giac Then
                MessageBox.Show(String.Format("L'assegnazione non può essere maggiore della ripartizione ({0} > {1}) {2}", e.Value, giac, "€"), "Valore non consentito", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                GridView1.SetRowCellValue(e.RowHandle, GridView1.Columns("DaScaricareAssegnato"), giac)
            End If

            Me.calcolaImporti()
            ' Marks pending assignments so the next Apply click runs rebuildData before closing.
            Me.applicataRipartizione = True

        End If

    End Sub

    Public Function GetTargetAmount() As Decimal
        Return Me.totaleImporto
    End Function

    Public Sub SetTargetAmount(ByVal importo As Decimal)
        Me.totaleImporto = importo
    End Sub

    Public Function GetRows() As DataTable
        Return dt
    End Function

    Public Function GetAmount() As Decimal
        ' A blank editor counts as nothing left to allocate.
        If String.IsNullOrWhiteSpace(txtImporto.Text) = True Then
            Return 0
        End If
        Return CType(Me.txtImporto.EditValue, Decimal)
    End Function

    Private Sub btnApplicaRipartizione_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnApplicaRipartizione.Click
        ' One click can both rebuild and close: closing happens only if the flag is False
        ' afterwards.
        If applicataRipartizione = True Then
            Me.rebuildData()
        End If

        If Not applicataRipartizione Then
            Me.DialogResult = DialogResult.OK
        End If
    End Sub

    Private Sub RepositoryItemTextEdit1_ParseEditValue(ByVal sender As Object, ByVal e As DevExpress.XtraEditors.Controls.ConvertEditValueEventArgs) Handles ricDaScaricare.ParseEditValue
        ' Currency input typed into the grid editor is parsed by the shared ViewHelpers routine.
        ViewHelpers.ParseCurrencyEdit(e)
    End Sub


End Class
