' A dialog for entering one decimal cash amount, held in _contanteFotografico and shown in
' AmountEdit. loadControls pushes the field into the editor and saveControls parses the editor
' back into the field. Items picked in TrialPanel add or subtract their stored value, and
' ListPanel's keypad events edit the editor text. salva commits the amount and closes with OK only
' when the text parses. Tab changes and the negate event start Timer, whose first tick moves focus
' to the editor; on load, an empty TrialPanel switches to ListPage and may offer a one-time
' download prompt.
Partial Class CashEntryForm

    Friend Function GetTabGroup() As DevExpress.XtraLayout.TabbedControlGroup
        Return TabGroup
    End Function

    Friend Function GetCashPage() As DevExpress.XtraLayout.LayoutControlGroup
        Return CashPage
    End Function

    Friend Function GetListPage() As DevExpress.XtraLayout.LayoutControlGroup
        Return ListPage
    End Function
    ''' <summary>
    ''' Total received; it affects only the window caption, through SetTotal.
    ''' </summary>
    Private _Totale As Decimal
    ''' <summary>
    ''' The working amount. Every path that changes it then calls loadControls or resets AmountEdit,
    ''' so the editor stays in step with it.
    ''' </summary>
    Private _contanteFotografico As Decimal
    Private _layoutChanged As Boolean

    Friend Sub New()

        ' Chiamata richiesta da Progettazione Windows Form.
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' Seeds the amount and shows it at once. The parameterless constructor leaves the editor
    ''' untouched.
    ''' </summary>
    Friend Sub New(value As Decimal)
        Me.New()
        _contanteFotografico = value
        loadControls()
    End Sub

    Public Function GetAmount() As Decimal
        Return _contanteFotografico
    End Function

    Public Sub SetAmount(value As Decimal)
        _contanteFotografico = value
        loadControls()
    End Sub

    Public Function GetTotal() As Decimal
        Return _Totale
    End Function

    Public Sub SetTotal(value As Decimal)
        _Totale = value
        ' A positive total is appended to the current caption in currency format with two
        ' decimals; for example, 12.5 adds " - TOTALE RICEVUTO " plus 12.5 formatted for the
        ' current culture. Zero or a negative total replaces the caption outright.
        If _Totale > 0 Then
            Me.Text = String.Format("{0} - TOTALE RICEVUTO {1:c2}", Me.Text, _Totale)
        Else
            Me.Text = "NUMERO ORDINE: "
        End If
    End Sub

    Private Sub loadControls()
        AmountEdit.EditValue = _contanteFotografico
    End Sub

    Private Sub saveControls()
        ' Uses the current culture with currency style, so currency symbols and group separators
        ' are accepted. Text that doesn't parse throws, and salva catches that.
        _contanteFotografico = Decimal.Parse(CStr(AmountEdit.EditValue), System.Globalization.NumberStyles.Currency)
    End Sub

    Private Sub contanteProdottiFotografici(key As Guid) Handles TrialPanel.ItemSelected
        ' The key is looked up in the form's Session; an unknown key returns Nothing, and the
        ' amount is left unchanged.
        Dim cp As CALTEVEX.COM.dati.contante = Me.Session.GetObjectByKey(Of CALTEVEX.COM.dati.contante)(key)
        If cp IsNot Nothing Then
            ' With the amount at 10 and an item worth 2.50, SubtractButton checked gives 7.50;
            ' unchecked gives 12.50.
            If SubtractButton.Checked Then
                _contanteFotografico -= cp.Valore
            Else
                _contanteFotografico += cp.Valore
            End If

            loadControls()

        End If
    End Sub

    Private Sub ListPanel_KeyPressed(value As String) Handles ListPanel.KeyPressed
        NumericKeypad.InsertText(Me.LayoutControl, value)
    End Sub

    Private Sub ListPanel_Submit() Handles ListPanel.Submit
        salva()
    End Sub

    Private Sub ListPanel_Backspace() Handles ListPanel.Backspace
        NumericKeypad.MoveCaretLeft(Me.LayoutControl)
    End Sub

    Private Sub ListPanel_Clear() Handles ListPanel.Clear
        NumericKeypad.MoveCaretRight(Me.LayoutControl)
    End Sub

    Private Sub OkButton_Click(sender As Object, e As EventArgs) Handles OkButton.Click
        salva()
    End Sub

    Private Sub salva()
        Try
            saveControls()
        Catch ex As Exception
            DevExpress.XtraEditors.XtraMessageBox.Show("VALORE NON VALIDO.", "ATTENZIONE", System.Windows.Forms.MessageBoxButtons.OK, System.Windows.Forms.MessageBoxIcon.Exclamation)
            Return
        End Try
        ' This is reached only after a successful parse, so a closed dialog always carries a
        ' parsed amount.
        Me.DialogResult = DialogResult.OK
    End Sub

    Private Sub Tabs_SelectedPageChanged(sender As Object, e As DevExpress.XtraLayout.LayoutTabPageChangedEventArgs) Handles TabGroup.SelectedPageChanged
        AmountEdit.SelectAll()
        ' Focus is set later, on the timer's tick, after the tab switch has finished.
        Me.Timer.Enabled = True
    End Sub

    Private Sub WelcomeTimer_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Timer.Tick
        ' Disabled first so the tick runs only once for each start.
        Me.Timer.Enabled = False
        AmountEdit.Focus()
    End Sub

    Private Sub pdfFormSelectorCancelClicked() Handles ListPanel.Negate
        ' Clears both the editor and the field directly, with no parse.
        AmountEdit.EditValue = 0D
        _contanteFotografico = 0
        AmountEdit.SelectAll()
        Me.Timer.Enabled = True
    End Sub

    Private Sub CashEntryForm_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' With no items to pick from, the keypad page opens first.
        If TrialPanel.GetItemCount() = 0 Then
            TabGroup.SelectedTabPage = ListPage

            ' Skips the prompt only when the dashboard is open and has already recorded the
            ' warning.
            If Startup.GetMainForm().IsDashboardOpen() AndAlso Startup.GetMainForm().GetDashboard().GetNoMoneyWarned() Then
                Return
            End If
            ' The flag is set before asking, so a No answer still counts as warned.
            Startup.GetMainForm().GetDashboard().SetNoMoneyWarned(True)
            If DevExpress.XtraEditors.XtraMessageBox.Show("VUOI SCARICARE IL DB PRECARICATO?", "DB PRECARICATO", System.Windows.Forms.MessageBoxButtons.YesNo, System.Windows.Forms.MessageBoxIcon.Question) = System.Windows.Forms.DialogResult.Yes Then

                Try
                    ' Opens the link with the system's default handler; a failure shows a message
                    ' instead of propagating.
                    System.Diagnostics.Process.Start("http://www.negozio-software.example/redirect/db_negozio_marketing_precaricato")
                Catch ex As Exception
                    DevExpress.XtraEditors.XtraMessageBox.Show("DICHIARAZIONI NON SCARICATE, PROVA PIU TARDI.", "DB PRECARICATO", System.Windows.Forms.MessageBoxButtons.OK, System.Windows.Forms.MessageBoxIcon.Information)
                End Try
            End If
        End If

    End Sub
End Class
