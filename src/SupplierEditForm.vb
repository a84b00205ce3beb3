' Edits one fornitore record in a dialog, either a new one or an existing one. The constructor
' binds the country and payment lookup collections to the record's own session and loads them. For
' a new record it fills in a code from SequenceCounter. ConfirmDialog either hands the record to a
' validator callback or inserts the record itself and advances and saves the counter. The two
' ProcessNewValue handlers let the user create a missing country or payment in a separate
' UnitOfWork through a child form, then bring it into the shared session and select it. They also
' raise the flag that IsDataChanged reports.
Imports DevExpress.Xpo
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls
Imports CALTEVEX.COM.dati

Public NotInheritable Class SupplierEditForm

    ''' <summary>
    ''' Lives in DataSession, so any nazione or pagamento assigned to it must come from that
    ''' session.
    ''' </summary>
    Private supplier As fornitore
    ''' <summary>
    ''' Set only when a country or payment is created from a lookup editor.
    ''' </summary>
    Private dataChanged As Boolean = False

    ''' <summary>
    ''' dbc is the record to edit and a gid of Guid.Empty marks it as new; dae, when not Nothing,
    ''' takes over confirmation in ConfirmDialog.
    ''' </summary>
    Friend Sub New(ByVal dbc As fornitore, ByVal dae As ToolbarForm.RecordCheckHandler)
        MyBase.New()
        InitializeComponent()
        ' The form's session is the record's session, so the lookup collections and the record
        ' share object identity.
        Me.DataSession = dbc.Session
        Me.supplier = dbc
        Me.Validator = dae
        Me.SupplierCollection.Session = Me.DataSession
        Me.SupplierCollection.Add(dbc)
        Me.CodeEdit.Enabled = False
        Me.CountryCollection.Session = Me.DataSession
        Me.CountryCollection.Reload()
        Me.PaymentCollection.Session = Me.DataSession
        Me.PaymentCollection.Reload()
        ' The code set here comes from GetValuePlusOne. ConfirmDialog assigns it again from
        ' Increment on a counter with the same keys, so the saved code comes from that later call.
        If dbc.gid = Guid.Empty Then
            Me.Text = My.Resources.frmGestionale_InsertTitle
            Using counter As New SequenceCounter(Me.DataSession.DataLayer, StringLookup.FetchTextOne(), StringLookup.FetchTextTwo(), Guid.Empty)
                Me.supplier.idFornitore = counter.GetValuePlusOne(False)
            End Using
            Me.SetDateCaptions(Date.Now, Date.Now)
            Me.Icon = DevExpress.Utils.ResourceImageHelper.CreateIconFromResourcesEx("NegozioFacile.Resources.vimgsp.ico", GetType(ToolbarForm).Assembly)
        Else
            Me.Text = My.Resources.frmGestionale_UpdateTitle
            Me.CodeEdit.Enabled = False
            Me.SetDateCaptions(dbc.dataCreazione, dbc.dataUltimaModifica)
            Me.Icon = DevExpress.Utils.ResourceImageHelper.CreateIconFromResourcesEx("NegozioFacile.Resources.Client_20260.ico", GetType(ToolbarForm).Assembly)
        End If
        If Not LicenseManager.LicenseFileExists() Then
            PaymentGroup.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        End If
    End Sub

    ''' <summary>
    ''' With a validator, the callback may replace the record and sets confirmed, and the base
    ''' confirmation runs only when confirmed is True. Without a validator, the form inserts the
    ''' record itself.
    ''' </summary>
    Protected Friend Overrides Sub ConfirmDialog()
        Dim counter As SequenceCounter
        Dim confirmed As Boolean
        Dim reporter As ErrorReporter
        If Me.Validator IsNot Nothing Then
            confirmed = False
            Dim record As BASE_ALL = Me.supplier
            Me.Validator.Invoke(record, confirmed)
            Me.supplier = CType(record, fornitore)
            If confirmed Then
                MyBase.ConfirmDialog()
            End If
        Else
            ' A non-empty gid means the record was already inserted, and this path only performs
            ' inserts.
            If Me.supplier.gid <> Guid.Empty Then
                Throw New Exception(ResourceStringResolver.GetString(358814727))
            End If
            counter = Nothing
            Try
                With Me.supplier
                    .gid = Guid.NewGuid()
                    .dataCreazione = Date.Now
                    .dataUltimaModifica = Date.Now
                    counter = New SequenceCounter(Me.DataSession.DataLayer, StringLookup.FetchTextOne(), StringLookup.FetchTextTwo(), Guid.Empty)
                    .idFornitore = counter.Increment(False)
                    ' The record is saved before the counter, both inside the Try. DialogResult
                    ' becomes OK only after both succeed, so any failure leaves the dialog open.
                    .Save()
                    If counter IsNot Nothing Then
                        counter.Save()
                    End If
                End With
                Me.DialogResult = DialogResult.OK
            Catch ex As Exception
                ' Clearing gid again lets the user retry, since the check above would otherwise
                ' throw on the next confirm.
                Me.supplier.gid = Guid.Empty
                reporter = New ErrorReporter(ResourceStringResolver.GetString(358649031), ex, ResourceStringResolver.GetString(358634157))
                reporter.ShowErrorDialog(True)
            Finally
                ' The counter is disposed whether the save succeeded or failed.
                If counter IsNot Nothing Then
                    counter.Dispose()
                End If
            End Try
        End If
    End Sub

    ''' <summary>
    ''' Runs when the typed country is not in the list. Blank text clears the selection. Otherwise
    ''' the nazione is built in its own UnitOfWork, so cancelling NationEditForm discards it without
    ''' touching DataSession.
    ''' </summary>
    Private Sub CountryEdit_ProcessNewValue(ByVal sender As Object, ByVal e As ProcessNewValueEventArgs) Handles CountryEdit.ProcessNewValue
        If String.IsNullOrWhiteSpace(e.DisplayValue.ToString()) Then
            CountryEdit.EditValue = Nothing
            Return
        End If
        If XtraMessageBox.Show(String.Format(ResourceStringResolver.GetString(358831268), e.DisplayValue), ResourceStringResolver.GetString(358831332), MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.Yes Then
            Using uow As New UnitOfWork()
                Dim newCountry As New nazione(uow)
                newCountry.descrizione = e.DisplayValue.ToString()
                Using editForm As New NationEditForm(newCountry, Nothing)
                    If editForm.ShowDialog() = DialogResult.OK Then
                        Try
                            ' For a default country, a command from resources runs in the same
                            ' unit of work before isDefault is set and saved, so both commit
                            ' together in CommitChanges.
                            If newCountry.isDefault Then
                                uow.ExecuteNonQuery(ResourceStringResolver.GetString(358831320))
                                newCountry.isDefault = True
                                newCountry.Save()
                            Else
                                newCountry.Save()
                            End If
                            uow.CommitChanges()
                            ' The committed object is fetched by gid into DataSession, because the
                            ' record and CountryCollection belong to that session rather than to
                            ' uow. If the fetch returns Nothing, nothing is selected.
                            Dim savedCountry As nazione = Me.DataSession.GetObjectByKey(Of nazione)(newCountry.gid)
                            If savedCountry IsNot Nothing Then
                                ' Reloading lets the editor find the new gid when it is assigned
                                ' as EditValue below.
                                CountryCollection.Add(savedCountry)
                                CountryCollection.Reload()
                                CountryEdit.Text = newCountry.descrizione
                                CountryEdit.EditValue = newCountry.gid
                                Me.supplier.nazione = savedCountry
                                CountryEdit.ClosePopup()
                                dataChanged = True
                            End If
                        Catch ex As Exception
                            Dim reporter As ErrorReporter
                            reporter = New ErrorReporter(ResourceStringResolver.GetString(358733807), ex, ResourceStringResolver.GetString(358634157))
                            reporter.ShowErrorDialog(False)
                        End Try
                    End If
                End Using
            End Using
        End If
    End Sub

    ''' <summary>
    ''' Same flow as the country handler, with two differences: blank text also clears the record's
    ''' pagamento, and there is no default handling.
    ''' </summary>
    Private Sub PaymentEdit_ProcessNewValue(ByVal sender As Object, ByVal e As ProcessNewValueEventArgs) Handles PaymentEdit.ProcessNewValue
        If String.IsNullOrWhiteSpace(e.DisplayValue.ToString()) Then
            PaymentEdit.EditValue = Nothing
            Me.supplier.pagamento = Nothing
            Return
        End If
        If XtraMessageBox.Show(String.Format(ResourceStringResolver.GetString(358831141), e.DisplayValue), ResourceStringResolver.GetString(358831203), MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.Yes Then
            Using uow As New UnitOfWork()
                Dim newPayment As New pagamento(uow)
                newPayment.descrizione = e.DisplayValue.ToString()
                Using editForm As New PaymentEditForm(newPayment, Nothing)
                    If editForm.ShowDialog() = DialogResult.OK Then
                        Try
                            newPayment.Save()
                            uow.CommitChanges()
                            Dim savedPayment As pagamento = Me.DataSession.GetObjectByKey(Of pagamento)(newPayment.gid)
                            If savedPayment IsNot Nothing Then
                                PaymentCollection.Add(savedPayment)
                                PaymentCollection.Reload()
                                PaymentEdit.Text = newPayment.descrizione
                                PaymentEdit.EditValue = newPayment.gid
                                Me.supplier.pagamento = savedPayment
                                PaymentEdit.ClosePopup()
                                dataChanged = True
                            End If
                        Catch ex As Exception
                            Dim reporter As ErrorReporter
                            reporter = New ErrorReporter(ResourceStringResolver.GetString(358733807), ex, ResourceStringResolver.GetString(358634157))
                            reporter.ShowErrorDialog(False)
                        End Try
                    End If
                End Using
            End Using
        End If
    End Sub

    Protected Friend Overrides Sub CancelDialog()
        MyBase.CancelDialog()
    End Sub

    ''' <summary>
    ''' True only after a lookup value was created in this form; edits through bound controls leave
    ''' it False.
    ''' </summary>
    Public Function IsDataChanged() As Boolean
        Return dataChanged
    End Function

    ''' <summary>
    ''' Typed currency text is turned into the edit value by the shared helper instead of the
    ''' editor's own parsing.
    ''' </summary>
    Private Sub PriceEdit_ParseEditValue(ByVal sender As Object, ByVal e As ConvertEditValueEventArgs) Handles PriceEdit.ParseEditValue
        ViewHelpers.ParseCurrencyEdit(e)
    End Sub
End Class
