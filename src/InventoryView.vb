' Shows the stock inventory in a grid and lets the user reset it, reconcile it, print it, filter
' it and search it by barcode. On load, the Quantity and Value columns are hidden when a license
' feature is missing, and numeric formats follow the quantity-decimals setting. The reset and
' reconcile buttons run InventoryOperations and then navigate to the parent of the active content
' container. The print and filter paths share the grid's ActiveFilterCriteria. onActivate reloads
' the Inventory and Producers data.
Imports DevExpress.Data.Filtering
Imports DevExpress.Xpo
Imports DevExpress.XtraEditors
Imports CALTEVEX.COM.dati


Public NotInheritable Class InventoryView
    Implements IActivatable

    ''' <summary>
    ''' Modifica il comportamento della griglia in modo da nascondere ed equalizzare le colonne in base alle impostazioni aziendali
    ''' </summary>
    Private Sub InventoryView_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Turning off the customization form and expression editor entries, as well as Visible,
        ' keeps the user from showing or using these columns again from the grid UI.
        If Not LicenseManager.HasFeature1() Then
            QuantityColumn.Visible = False
            QuantityColumn.OptionsColumn.ShowInCustomizationForm = False
            QuantityColumn.OptionsColumn.ShowInExpressionEditor = False
            ValueColumn.Visible = False
            ValueColumn.OptionsColumn.ShowInCustomizationForm = False
            ValueColumn.OptionsColumn.ShowInExpressionEditor = False
        End If

        Dim num_dec As Int16 = ArticleStock.GetQuantityDecimalsSetting()

        ' For example, a value of 2 gives the format string "{0:n2}"; zero or less keeps the
        ' designer formats.
        If num_dec > 0 Then
            ' The edit format of RepositoryTextEdit gets the same decimals as the display columns,
            ' so the editor and the displayed cells show the same precision.
            ButtonColumn.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
            ButtonColumn.DisplayFormat.FormatString = "{0:n" & num_dec & "}"

            TotalColumn.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
            TotalColumn.DisplayFormat.FormatString = "{0:n" & num_dec & "}"

            RepositoryTextEdit.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
            RepositoryTextEdit.EditFormat.FormatString = "{0:n" & num_dec & "}"

        End If


    End Sub

    Private Sub OpenContainerButton_Click(sender As Object, e As EventArgs) Handles OpenContainerButton.Click
        ' The confirmation warns that the current table data will be deleted; nothing runs unless
        ' the user answers Yes.
        If XtraMessageBox.Show("Si è certi di creare un nuovo inventario di magazzino, verranno cancellati i dati attualmente in tabella? " _
                               , "conferma azione", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then
            ' Navigation to the parent container happens only when RunSqlCommand returns True; a
            ' failed command leaves the view open.
            If InventoryOperations.RunSqlCommand() Then
                Startup.GetMainForm().GetWindowsUIView.ActivateContainer(Startup.GetMainForm().GetWindowsUIView.ActiveContentContainer.Parent)
            End If
        End If
    End Sub

    Private Sub DetailButton_Click(sender As Object, e As EventArgs) Handles DetailButton.Click
        ' RunSqlCommand runs only after ReconcileInventory returns True, and its result is not
        ' checked here, so navigation follows either way.
        If InventoryOperations.ReconcileInventory() Then
            InventoryOperations.RunSqlCommand()
            Startup.GetMainForm().GetWindowsUIView.ActivateContainer(Startup.GetMainForm().GetWindowsUIView.ActiveContentContainer.Parent)
        End If
    End Sub

    Private Sub PrintButton_Click(sender As Object, e As EventArgs) Handles PrintButton.Click

        Using rep1 As New InventoryReport
            ' Binding the report to the same Inventory collection and copying the grid's active
            ' criteria as FilterString makes the printout list the rows the grid currently shows;
            ' with no active filter, the report lists the whole collection.
            rep1.DataSource = Inventory

            If GridView.ActiveFilterCriteria IsNot Nothing Then
                rep1.FilterString = GridView.ActiveFilterCriteria.ToString
            End If


            Using pt As New DevExpress.XtraReports.UI.ReportPrintTool(rep1)


                pt.ShowRibbonPreviewDialog()

            End Using

        End Using

    End Sub


    Private Sub FilterButton_Click(sender As Object, e As EventArgs) Handles FilterButton.Click
        Using mg1 As New FilterDialog
            mg1.SetGridControl(GridControl)
            ' The dialog starts from the grid's current criteria, so the user edits the existing
            ' filter rather than starting empty.
            mg1.GetFilterControl().FilterCriteria = GridView.ActiveFilterCriteria

            Dim resultmg1 As DialogResult = mg1.ShowDialog(Startup.GetMainForm())
            If resultmg1 = Windows.Forms.DialogResult.OK Then

                ' Any exception from GetLicenseStatus is swallowed, leaving Invalid as the value
                ' passed to IsStateAllowed.
                Dim numeroprodotti As LicenseStatus = LicenseStatus.Invalid 'forzatura errore
                Try
                    numeroprodotti = LicenseService.GetLicenseStatus(20UI, 14UI, True, False)
                Catch ex As Exception

                End Try

                ' The new criteria reach the grid only when the state is allowed and
                ' IsClockExpired returns False; the other two paths show a message and return
                ' first.
                If AppPaths.IsStateAllowed(numeroprodotti) Then
                    If AppPaths.IsClockExpired() Then
                        Windows.Forms.MessageBox.Show("modifica effettuata correttamente", "Inventario di Magazzino",
                                                      MessageBoxButtons.OK, MessageBoxIcon.Information)
                        Return
                    End If
                Else
                    Windows.Forms.MessageBox.Show("l'azione non può essere eseguita, controlla se ci sono reparti creati", "Inventario di Magazzino",
                                              MessageBoxButtons.OK, MessageBoxIcon.Information)
                    Return
                End If
                GridView.ActiveFilterCriteria = mg1.GetFilterControl().FilterCriteria

            End If

        End Using

    End Sub


    Public Sub onActivate() Implements IActivatable.onActivate
        ' The BeginUpdate/EndUpdate pair in Try/Finally makes the grid refresh once after both
        ' reloads and resume updating even if a reload throws.
        GridControl.BeginUpdate()
        Try
            ' Dropping the identity map makes the reloads fetch current database values instead of
            ' reusing objects cached in the session.
            Session.DropIdentityMap()
            Inventory.Reload()
            Producers.Reload()
        Finally
            GridControl.EndUpdate()
        End Try

    End Sub

    ''' <summary>
    ''' cerca se è presente un barcode esistente  e se si aggiorna la griglia
    ''' </summary>
    Private Sub GridView_ColumnFilterChanged(sender As Object, e As EventArgs) Handles GridView.ColumnFilterChanged
        If Not String.IsNullOrEmpty(CType(Me.SearchControl.EditValue, String)) Then
            ' A barcode lookup runs only when the search text matched no grid rows, and it acts
            ' only on a single match: zero or several barcodes containing the text leave the grid
            ' empty.
            If GridView.RowCount = 0 Then
                Using coll As New XPCollection(Of CodiciABarre)(Session, DevExpress.Data.Filtering.CriteriaOperator.Parse("contains(Barcode,?)", Me.SearchControl.EditValue))
                    If coll.Count = 1 Then

                        'ricerca senza il periodo di attesa

                        Dim defaultdelay As Integer = Me.SearchControl.Properties.FindDelay
                        ' With FindDelay at zero, clearing the search text takes effect at once; a
                        ' nested ColumnFilterChanged then stops at the empty-string check.
                        Me.SearchControl.Properties.FindDelay = 0
                        Me.SearchControl.EditValue = Nothing

                        Me.GridView.ActiveFilterCriteria = DevExpress.Data.Filtering.CriteriaOperator.Parse("idArticolo.idArticolo=?", coll(0).idArticolo.idArticolo)

                        Me.SearchControl.Properties.FindDelay = defaultdelay

                    End If

                End Using
            End If
        End If
    End Sub


    Private Sub RepositoryTextEdit_ParseEditValue(sender As Object, e As DevExpress.XtraEditors.Controls.ConvertEditValueEventArgs) Handles RepositoryTextEdit.ParseEditValue
        ' This handles parsing for the same editor whose EditFormat is set on load.
        ViewHelpers.ParseCurrencyEdit(e)
    End Sub

End Class
