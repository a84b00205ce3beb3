''' <summary>
''' A grid form shows article rows grouped by description, lets the user delete whole groups, and
''' writes edited descriptions and sale prices back to stored articles. LoadArticles or
''' BindArticleList sets the grid source and then applies the formatting. Only LoadArticles keeps
''' the collection that the update button later filters and walks. The update copies each modified
''' row into the article fetched by key in a unit of work, commits in batches, and then clears the
''' filter.
''' </summary>
Public NotInheritable Class ArticlePriceUpdateForm

    Private _totRow As Integer
    Private _tableName As String

    Private pListaArticoli As DevExpress.Xpo.XPCollection(Of CaltevexCom.memMaps.modArt)
    Private pListaArticoloList As List(Of CaltevexCom.memMaps.modArt)
    Private pCaricamento_Articoli As Boolean = True

    Private Sub ArticlePriceUpdateForm_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Forcing initialization creates the grid columns, so the lookup by column name can find
        ' them before the form is shown.
        GridControlArt.ForceInitialize()
        GridViewArt.Columns("gid").Visible = False
    End Sub

    Friend Sub LoadArticles(ListaArticoli As DevExpress.Xpo.XPCollection(Of CaltevexCom.memMaps.modArt))
        Try
            pListaArticoli = ListaArticoli
            GridControlArt.DataSource = ListaArticoli
            Me.Text = "Modifica_Articoli"
        Catch ex As Exception
        End Try
        ' Formatting runs outside the Try, so it is still attempted if binding throws.
        FormattaGrid()
    End Sub

    Friend Sub BindArticleList(ListaArticoliList As List(Of CaltevexCom.memMaps.modArt))
        GridControlArt.DataSource = ListaArticoliList
        Me.Text = "Cancella_Articoli"
        pCaricamento_Articoli = False
        FormattaGrid()
    End Sub


    Private Sub FormattaGrid()
        Try
            ' Hiding and grouping look columns up by name, so a missing column throws and leads to
            ' the warning below.
            GridControlArt.ForceInitialize()
            GridViewArt.Columns("gid").Visible = False
            GridViewArt.Columns("bidId").Visible = False
            GridViewArt.Columns("gridId").Visible = False
            GridViewArt.Columns("cxDescrizione").GroupIndex = 0
            GridViewArt.ExpandAllGroups()
        Catch ex As Exception
            DevExpress.XtraEditors.XtraMessageBox.Show("Attenzione ci sono dei campi che devi modificare in modo da far trovare tutti gli articoli", "Allerta", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End Try
    End Sub

    Private Sub GridViewArt_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) Handles GridViewArt.KeyDown
        If e.KeyCode = Keys.Delete Then
            ' Delete only acts on a focused group row, where DeleteRow removes every data row in
            ' that group.
            If GridViewArt.IsGroupRow(GridViewArt.FocusedRowHandle) = True Then
                If DevExpress.XtraEditors.XtraMessageBox.Show("Vuoi cancellare tutti gli elementi dal raggruppamento", "Aggiorna", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then
                    GridViewArt.DeleteRow(GridViewArt.FocusedRowHandle)
                End If
            Else
                DevExpress.XtraEditors.XtraMessageBox.Show("Non puoi cancellare le righe , i campi si calcolano in automatico")
            End If
        End If
    End Sub

    Private Sub btn_agg_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_agg.Click
        Startup.GetMainForm().ShowWaitForm()
        Startup.GetMainForm().SetWaitCaption("Aggiornamento in corso")
        Dim uow As New DevExpress.Xpo.UnitOfWork
        Dim item As CaltevexCom.memMaps.modArt
        Dim Articolo As CALTEVEX.COM.dati.articolo
        Dim [Mod] As Boolean
        Dim p As Integer
        Dim TotalAsync As Integer
        Try
            ' The filter keeps only rows flagged as modified, and Count is read after filtering so
            ' the progress total matches.
            pListaArticoli.Filter = DevExpress.Data.Filtering.CriteriaOperator.Parse("modificato=true")
            [Mod] = False
            p = 0
            TotalAsync = pListaArticoli.Count
            For Each item In pListaArticoli
                Articolo = uow.GetObjectByKey(Of CALTEVEX.COM.dati.articolo)(item.gid)
                If Not Articolo Is Nothing Then
                    ' With the box unchecked, the description is always copied and marks the
                    ' article to save, even when it is unchanged.
                    If chk_desc.Checked = False Then
                        Articolo.descrizione = item.descrizione
                        [Mod] = True
                    End If
                    ' Only the list price is compared, and the VAT-inclusive price follows it.
                    If Not Articolo.listinoVendita = item.listino Then
                        Articolo.listinoVendita = item.listino
                        Articolo.listinoVenditaIvato = item.listinoIvato
                        [Mod] = True
                    End If
                    If [Mod] Then
                        Articolo.dataUltimaModifica = Now
                        Articolo.Save()
                    End If
                    p += 1
                    [Mod] = False
                    ' Batch commits at every 100 saved rows. For example, with 250 rows the
                    ' commits come at 100 and 200, and the final commit after the loop writes the
                    ' last 50.
                    If p Mod 100 = 0 Then
                        uow.CommitChanges()
                    End If
                Else
                    ' A missing article does not advance p, so progress can end below the total.
                    If AppPaths.IsDebugMode() Then System.Diagnostics.Debugger.Break()
                End If
                Startup.GetMainForm().SetWaitDescription(String.Format("{0}/{1}", p, TotalAsync))
            Next
            uow.CommitChanges()
        Finally
            uow.Dispose()
            Startup.GetMainForm().CloseWaitForm()
            pListaArticoli.Filter = Nothing
        End Try
        Me.DialogResult = Windows.Forms.DialogResult.OK
    End Sub
    Private Sub btn_vedi_Click(sender As Object, e As EventArgs) Handles btn_vedi.Click
        If GridControlArt.IsPrintingAvailable Then
            GridControlArt.ShowRibbonPrintPreview()
        End If
    End Sub
End Class
