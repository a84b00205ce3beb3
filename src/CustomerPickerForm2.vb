Partial Public NotInheritable Class CustomerPickerForm2
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Stays at its default until a row is confirmed; callers should read it only after the dialog
    ''' returns OK.
    ''' </summary>
    Private selectedGuid As Guid
    Private selectedCode As String

    ''' <summary>
    ''' Set only by the constructor that receives a collection; it then replaces the form's own
    ''' CustomerCollection as the grid's data source.
    ''' </summary>
    Private externalCollection As DevExpress.Xpo.XPCollection = Nothing

    Public Sub New()
        MyBase.New()

        InitializeComponent()

    End Sub

    Public Sub New(ByVal col As DevExpress.Xpo.XPCollection)
        Me.New()

        If col IsNot Nothing Then
            ' Loading is switched off on the designer's collection so that it does not fetch its
            ' own data while the grid shows the supplied one. A Nothing argument leaves the form
            ' on its own collection.
            CustomerCollection.LoadingEnabled = False
            Me.externalCollection = col

            CustomerGridControl.DataSource = Me.externalCollection

        End If

    End Sub

    ''' <summary>
    ''' Filled by SelectCurrentRow or the double-click handler just before DialogResult becomes OK.
    ''' </summary>
    Public Function GetSelectedCode() As String

        Return selectedCode

    End Function

    Public Function GetSelectedGuid() As Guid

        Return selectedGuid

    End Function

#Region "Event Handlers"

    Private Sub SearchEdit_EditValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles SearchEdit.EditValueChanged

        ' Runs on every edit, so the asterisk added by the Space and wildcard logic takes part in
        ' the find filter immediately.
        CustomerGridView.ApplyFindFilter(SearchEdit.Text)

    End Sub

    ''' <summary>
    ''' Lets the user steer the grid while focus stays in the search box; each handled key is marked
    ''' Handled so the editor does not also act on it.
    ''' </summary>
    Private Sub SearchEdit_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles SearchEdit.KeyDown

        Select Case e.KeyCode

            Case Keys.Down
                CustomerGridView.MoveNext()
                e.Handled = True

            Case Keys.PageDown
                Dim gvi As DevExpress.XtraGrid.Views.Grid.ViewInfo.GridViewInfo = DirectCast(CustomerGridView.GetViewInfo, DevExpress.XtraGrid.Views.Grid.ViewInfo.GridViewInfo)
                ' Moves by the number of row-info entries minus two, so consecutive pages overlap
                ' slightly. For example, 12 entries move the focus 10 rows.
                CustomerGridView.MoveBy(gvi.RowsInfo.Count - 2)
                e.Handled = True

            Case Keys.Up
                CustomerGridView.MovePrev()
                e.Handled = True

            Case Keys.PageUp
                Dim gvi As DevExpress.XtraGrid.Views.Grid.ViewInfo.GridViewInfo = DirectCast(CustomerGridView.GetViewInfo, DevExpress.XtraGrid.Views.Grid.ViewInfo.GridViewInfo)
                CustomerGridView.MoveBy(-(gvi.RowsInfo.Count - 2))
                e.Handled = True

            ' Space is not marked Handled. With wildcards on, "ROSSI" becomes "ROSSI*" and the
            ' caret is placed before the asterisk. The space that is then typed, and any later
            ' text, lands ahead of the asterisk.
            Case Keys.Space
                If WildcardCheck.Checked Then

                    'controllo che non sia gia contenuto
                    If Not SearchEdit.Text.Contains("*") Then
                        SearchEdit.EditValue = String.Format("{0}*", SearchEdit.Text)
                        SearchEdit.SelectionStart = SearchEdit.Text.Length - 1
                    End If

                End If

            Case Keys.Enter
                e.Handled = True
                SelectCurrentRow()

            Case Keys.Escape
                ' Abort, not Cancel, is what callers receive when the user leaves with Escape.
                Me.DialogResult = System.Windows.Forms.DialogResult.Abort

        End Select


    End Sub

    Private Sub CustomerPickerForm2_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Shown

        ' Deferred through the message queue so that focusing the search item happens after the
        ' form's own initial focus handling on show.
        Me.BeginInvoke(New MethodInvoker(AddressOf FocusSearchItem))

    End Sub

    Private Sub CustomerGridView_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles CustomerGridView.DoubleClick

        Dim hitInfo As DevExpress.XtraGrid.Views.Grid.ViewInfo.GridHitInfo
        ' DoubleClick gives no coordinates, so the screen mouse position is converted to grid
        ' coordinates. Only hits on a row or cell select anything; double-clicks on headers or
        ' empty space are ignored.
        Dim pt As Point = CustomerGridView.GridControl.PointToClient(Control.MousePosition)
        hitInfo = CustomerGridView.CalcHitInfo(pt)
        If hitInfo.InRow OrElse hitInfo.InRowCell Then

            ' ViewRecord rows are read by the column names "idCliente" and "gid"; any other row
            ' type goes through SelectCurrentRow.
            If TypeOf CustomerGridView.GetFocusedRow() Is DevExpress.Xpo.ViewRecord Then
                selectedCode = CType(CustomerGridView.GetFocusedRow(), DevExpress.Xpo.ViewRecord).Item("idCliente").ToString()

                selectedGuid = CType(CType(CustomerGridView.GetFocusedRow(), DevExpress.Xpo.ViewRecord).Item("gid"), Guid)
                Me.DialogResult = System.Windows.Forms.DialogResult.OK
            Else
                SelectCurrentRow()
            End If
        End If

    End Sub

    Private Sub SelectButton_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles SelectButton.Click

        SelectCurrentRow()

    End Sub

    ''' <summary>
    ''' Has three outcomes. A readable row sets both values and returns OK. An unreadable row
    ''' reports an error and keeps the dialog open. No focused row, for example in an empty grid,
    ''' returns Abort.
    ''' </summary>
    Private Sub SelectCurrentRow()

        If CustomerGridView.GetFocusedRow IsNot Nothing Then

            Dim focRow As Object = CustomerGridView.GetFocusedRow()
            ' This is an exact type comparison, unlike the TypeOf test in the double-click
            ' handler, so a subclass of ViewRecord falls through to the cliente branch.
            If focRow.GetType Is GetType(DevExpress.Xpo.ViewRecord) Then
                selectedCode = CType(CustomerGridView.GetFocusedRow(), DevExpress.Xpo.ViewRecord).Item("idCliente").ToString()

                selectedGuid = CType(CType(CustomerGridView.GetFocusedRow(), DevExpress.Xpo.ViewRecord).Item("gid"), Guid)

                Me.DialogResult = System.Windows.Forms.DialogResult.OK

            Else

                Dim cliente As CALTEVEX.COM.dati.cliente = ViewHelpers.GetFocusedRow(Of CALTEVEX.COM.dati.cliente)(CustomerGridView)

                If cliente IsNot Nothing Then
                    selectedCode = CStr(cliente.idCliente)
                    selectedGuid = cliente.gid
                    Me.DialogResult = System.Windows.Forms.DialogResult.OK
                Else
                    ' The report is sent before the message box. The dialog result is left unset,
                    ' so the form stays open for another choice.
                    Dim reporter As New ErrorReporter("cliente non valido", Nothing, "Prego inserire una verso un cliente valido")
                    reporter.SendReport()
                    DevExpress.XtraEditors.XtraMessageBox.Show("il cliente selezionato non risulta valido nel database", "ATTENZIONE", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)

                End If

            End If


        Else
            Me.DialogResult = System.Windows.Forms.DialogResult.Abort

        End If

    End Sub

    Private Sub CustomizeButton_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles CustomizeButton.Click

        CustomerGridView.ShowCustomization()
        ' Removing before adding keeps exactly one subscription, however many times the button is
        ' clicked.
        RemoveHandler CustomerGridView.HideCustomizationForm, AddressOf CustomerGridView_HideCustomizationForm
        AddHandler CustomerGridView.HideCustomizationForm, AddressOf CustomerGridView_HideCustomizationForm

    End Sub

    Private Sub CustomerGridView_HideCustomizationForm(ByVal sender As Object, ByVal e As System.EventArgs)

        ' Starting from NonValida means an exception inside VerifyLicense is treated as no
        ' licence, and the layout is not saved.
        Dim appState As LicenseStatus = LicenseStatus.NonValida
        Try
            appState = LicenseService.VerifyLicense(20UI, 14UI, True, False)
        Catch

        End Try

        If AppPaths.IsStateAllowed(appState) Then
            ' With an allowed state but an expired clock, the method only shows a message and
            ' returns. The layout is not saved and the handler stays attached.
            If AppPaths.IsClockExpired() Then
                DevExpress.XtraEditors.XtraMessageBox.Show("la tabella è in sola lettura e, quindi, customizzabile", "CUSTOMIZZAZIONE ATTIVA", MessageBoxButtons.OK, MessageBoxIcon.Information)
                Return
            End If
        Else
            DevExpress.XtraEditors.XtraMessageBox.Show("non hai alcuna licenza, non puoi customizzare questa tabella", "CUSTOMIZZAZIONE ATTIVA", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Return
        End If


        ' Uses the same registry title that the Load handler restores from, so the saved layout
        ' reappears the next time the form opens.
        CustomerGridView.SaveLayoutToRegistry(AppPaths.BuildTitle("salvataggioLayoutSchede"))

        RemoveHandler CustomerGridView.HideCustomizationForm, AddressOf CustomerGridView_HideCustomizationForm

    End Sub

    Private Sub CustomerPickerForm2_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' Setting WildcardCheck.Checked may raise CheckedChanged, which writes the value back to
        ' the settings.
        LoadWildcardSetting()

        If LicenseManager.GetLicenseStatus() = LicenseManager.LicenseStatus.LICENSE_OK Then
            ' The layout is restored only under a LICENSE_OK status. Any filter or find text saved
            ' with the layout is then cleared, so every row is visible when the form opens.
            CustomerGridView.RestoreLayoutFromRegistry(AppPaths.BuildTitle("salvataggioLayoutSchede"))
            CustomerGridView.ActiveFilterCriteria = Nothing
            CustomerGridView.FindFilterText = String.Empty
            CustomerGridView.OptionsView.RowAutoHeight = True
        End If


    End Sub

    Private Sub WildcardCheck_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles WildcardCheck.CheckedChanged

        Dim [set] As CaltevexCom.DNSettings = SettingsProvider.GetSettings()
        ' Each toggle is saved immediately under "useWildCard" in the "impostazioni" section, the
        ' same place LoadWildcardSetting reads from.
        [set].setValue("useWildCard", CStr(WildcardCheck.Checked), "impostazioni")

        If Not WildcardCheck.Checked Then
            ' Turning wildcards off removes every asterisk, including ones the user typed by hand.
            SearchEdit.Text = SearchEdit.Text.Replace("*", String.Empty)
        Else
            ' devo aggiugere l'asterisco finale
            If Not String.IsNullOrWhiteSpace(SearchEdit.Text) Then
                If Not SearchEdit.Text.Contains("*") Then
                    SearchEdit.EditValue = String.Format("{0}*", SearchEdit.Text)
                    SearchEdit.SelectionStart = SearchEdit.Text.Length - 1
                End If
            End If
        End If


    End Sub

    Private Sub LoadWildcardSetting()
        Dim [set] As CaltevexCom.DNSettings = SettingsProvider.GetSettings()
        WildcardCheck.Checked = [set].getValue("useWildCard", True, "impostazioni")

    End Sub

    Private Sub FocusSearchItem()

        ' SearchItem is focused through the layout's FocusHelper. This runs via BeginInvoke from
        ' the Shown handler.
        MainLayout.FocusHelper.FocusElement(SearchItem, True)

    End Sub

#End Region


End Class
