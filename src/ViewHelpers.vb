' Collects shared helpers for the WinForms screens built on DevExpress editors and grids. It
' converts payment types to display text and back, and reads typed rows from focused grid rows and
' lookup editors. It also parses currency input, restores saved grid layouts and sets grid
' options, and offers small file, folder and value utilities. The methods are independent shared
' functions that hold no state between calls. They read settings through AppPaths, LicenseManager,
' ArticleStock and ResourceStringResolver.
Imports System.IO

Public NotInheritable Class ViewHelpers


    ''' <summary>
    ''' Maps each payment type to its label; eNONE gives an empty string and any unlisted value
    ''' gives "@". TextToPaymentType reverses this mapping, so a label changed here must be changed
    ''' there too.
    ''' </summary>
    Friend Shared Function PaymentTypeToText(paymentType As DocumentBuilder.PaymentType) As String
        Select Case paymentType
            Case DocumentBuilder.PaymentType.eCASH : Return "*dje_QlS952RX3XMZ67RYBK59V4BUJTYPEAXY495CX7J4ZWQJ4YE37VKJA.ad.SimboloValutaContanti*"
            Case DocumentBuilder.PaymentType.eBANCOMAT : Return "BANCOMAT"
            Case DocumentBuilder.PaymentType.eCCREDITO : Return "Carta di credito"
            Case DocumentBuilder.PaymentType.eASSEGNO : Return "ASSEGNO"
            Case DocumentBuilder.PaymentType.eADEBITO : Return "A DEBITO"
            Case DocumentBuilder.PaymentType.eFATTURATO : Return "FATTURATO"
            Case DocumentBuilder.PaymentType.eNON_FISCALE : Return "Non Fiscale"
            Case DocumentBuilder.PaymentType.eBONIFICO : Return "BONIFICO"
            Case DocumentBuilder.PaymentType.eGIFT_CARD : Return "GIFT-CARD"
            Case DocumentBuilder.PaymentType.ePAGAMENTO_MISTO : Return "PAGAMENTO MISTO"
            Case DocumentBuilder.PaymentType.eNONE : Return String.Empty
            Case DocumentBuilder.PaymentType.eRESTO : Return "RESTO"
            Case DocumentBuilder.PaymentType.eBUONO : Return "BUONO"
            Case DocumentBuilder.PaymentType.eSOSPESO_NON_INCASSATO : Return "SOSPESO non incassato"
            Case DocumentBuilder.PaymentType.eACCONTO_SU_SCONTRINO : Return "ACCONTO SU SCONTRINO"
            Case Else
                Return "@"
        End Select
    End Function


    ''' <summary>
    ''' Unknown text, including an empty string, gives eNONE. "Non Fiscale" has no case here, so it
    ''' also comes back as eNONE rather than eNON_FISCALE.
    ''' </summary>
    Friend Shared Function TextToPaymentType(text As String) As DocumentBuilder.PaymentType
        Select Case text
            Case "*dje_QlS952RX3XMZ67RYBK59V4BUJTYPEAXY495CX7J4ZWQJ4YE37VKJA.ad.SimboloValutaContanti*" : Return DocumentBuilder.PaymentType.eCASH
            Case "BANCOMAT" : Return DocumentBuilder.PaymentType.eBANCOMAT
            Case "Carta di credito" : Return DocumentBuilder.PaymentType.eCCREDITO
            Case "ASSEGNO" : Return DocumentBuilder.PaymentType.eASSEGNO
            Case "A DEBITO" : Return DocumentBuilder.PaymentType.eADEBITO
            Case "FATTURATO" : Return DocumentBuilder.PaymentType.eFATTURATO
            Case "BONIFICO" : Return DocumentBuilder.PaymentType.eBONIFICO
            Case "GIFT-CARD" : Return DocumentBuilder.PaymentType.eGIFT_CARD
            Case "PAGAMENTO MISTO" : Return DocumentBuilder.PaymentType.ePAGAMENTO_MISTO
            Case "RESTO" : Return DocumentBuilder.PaymentType.eRESTO
            Case "BUONO" : Return DocumentBuilder.PaymentType.eBUONO
            Case "SOSPESO non incassato" : Return DocumentBuilder.PaymentType.eSOSPESO_NON_INCASSATO
            Case "ACCONTO SU SCONTRINO" : Return DocumentBuilder.PaymentType.eACCONTO_SU_SCONTRINO
            Case Else
                Return DocumentBuilder.PaymentType.eNONE
        End Select
    End Function

    ''' <summary>
    ''' Casts the focused row's data object to T; when the grid returns Nothing for the handle, the
    ''' result is T's default value.
    ''' </summary>
    Friend Shared Function GetFocusedRow(Of T)(ByRef view As DevExpress.XtraGrid.Views.Grid.GridView) As T
        Dim row As T

        row = CType(view.GetRow(view.FocusedRowHandle), T)

        Return row
    End Function

    Friend Shared Function GetFocusedBandedRow(Of T)(ByRef view As DevExpress.XtraGrid.Views.BandedGrid.AdvBandedGridView) As T
        Dim row As T

        row = CType(view.GetRow(view.FocusedRowHandle), T)

        Return row
    End Function

    ''' <summary>
    ''' Finds the row whose key equals the editor's current EditValue and casts it to T.
    ''' </summary>
    Friend Shared Function GetLookUpSelectedRow(Of T)(ByRef editor As DevExpress.XtraEditors.GridLookUpEdit) As T
        Dim row As T

        row = CType(editor.Properties.GetRowByKeyValue(editor.EditValue), T)

        Return row
    End Function

    ''' <summary>
    ''' Uses the data-source row for the current EditValue; it differs from GetLookUpSelectedRow
    ''' only in the editor type and the lookup call.
    ''' </summary>
    Friend Shared Function GetLookUpSourceRow(Of T)(ByRef editor As DevExpress.XtraEditors.LookUpEdit) As T
        Dim row As T

        row = CType(editor.Properties.GetDataSourceRowByKeyValue(editor.EditValue), T)

        Return row
    End Function


    ''' <summary>
    ''' Null, DBNull or blank input becomes Nothing and is marked handled, so the editor stores no
    ''' value. Other input has its separators aligned to the app's currency separator before
    ''' parsing.
    ''' </summary>
    Friend Shared Sub ParseCurrencyEdit(args As DevExpress.XtraEditors.Controls.ConvertEditValueEventArgs)
        If args.Value Is Nothing Or args.Value Is DBNull.Value Or String.IsNullOrWhiteSpace(args.Value & String.Empty) Then
            args.Handled = True
            args.Value = Nothing
            Return
        End If

        Dim State = args.Value.ToString()

        ' Example with separator ",": "1.234,5" contains "," and becomes "1,234,5", while "12.50"
        ' has no "," and stays unchanged. With separator ".", "12,50" has no "." and becomes
        ' "12.50".
        If State.Contains(AppPaths.GetCurrencySeparator()) Then
            State = State.Replace(".", AppPaths.GetCurrencySeparator())
        Else
            If AppPaths.GetCurrencySeparator() = "." Then
                State = State.Replace(",", AppPaths.GetCurrencySeparator())
            End If
        End If

        Try
            ' Parses with the current culture and currency style. On failure the dialog shows the
            ' aligned text and args.Value keeps the original input, but the event is still marked
            ' handled.
            args.Value = Decimal.Parse(State, Globalization.NumberStyles.Currency)
        Catch ex As Exception
            Dim LogBox As ErrorReporter
            LogBox = New ErrorReporter(ResourceStringResolver.GetString(358711959), ex, ResourceStringResolver.GetString(358711947))
            LogBox.SetDetails("***" & State)
            LogBox.ShowErrorDialog(True)
        End Try

        args.Handled = True
    End Sub

    Friend Shared Sub ClearGridFilters(ByRef view As DevExpress.XtraGrid.Views.Grid.GridView)
        ' Removes both the filter-builder criteria and the find-panel text.
        view.ActiveFilterCriteria = Nothing
        view.FindFilterText = String.Empty
    End Sub

    Friend Shared Sub RestoreGridLayout(view As DevExpress.XtraGrid.Views.Grid.GridView, loadLayout As Boolean, layoutName As String)
        ' Loads the layout saved under the title built from layoutName. It then clears any filter
        ' the layout carried, so the grid opens unfiltered with the filter editor enabled.
        view.RestoreLayoutFromRegistry(AppPaths.BuildTitle(layoutName))
        view.OptionsFilter.AllowFilterEditor = True
        view.ActiveFilterCriteria = Nothing
        view.FindFilterText = String.Empty
    End Sub

    Friend Shared Sub ApplyGridLayout(view As DevExpress.XtraGrid.Views.Grid.GridView, layoutName As String)
        ' The flag is True outside the trial state, or in the trial state once the clock check
        ' reports expiry; it is passed with the layout name to RestoreGridLayout.
        Dim iFLoadSaveLayout = False
        If AppPaths.IsStateAllowed(LicenseStatus.Trial) Then
            If AppPaths.IsClockExpired() Then
                iFLoadSaveLayout = True
            End If
        Else
            iFLoadSaveLayout = True
        End If

        RestoreGridLayout(view, iFLoadSaveLayout, layoutName)

    End Sub


    Friend Shared Sub ConfigureReadOnlyGrid(view As DevExpress.XtraGrid.Views.Grid.GridView, skipLayout As Boolean, layoutName As String)
        ' With skipLayout False the saved layout is restored and filters are cleared; with True
        ' the filter editor is only turned off.
        view.OptionsBehavior.ReadOnly = True
        If Not skipLayout Then
            view.RestoreLayoutFromRegistry(AppPaths.BuildTitle(layoutName))
            view.OptionsFilter.AllowFilterEditor = True
            view.ActiveFilterCriteria = Nothing
            view.FindFilterText = String.Empty
        Else
            view.OptionsFilter.AllowFilterEditor = False
        End If

        ' Each column group is looked up by a resource name inside an empty Try, so a view without
        ' those columns is still configured. Hiding also removes the column from the customization
        ' form and expression editor, so users cannot bring it back there.
        Try
            view.Columns(ResourceStringResolver.GetString(358619135)).Visible = False
            view.Columns(ResourceStringResolver.GetString(358619135)).OptionsColumn.ShowInCustomizationForm = False
            view.Columns(ResourceStringResolver.GetString(358619135)).OptionsColumn.ShowInExpressionEditor = False
        Catch
        End Try

        Try
            view.Columns(ResourceStringResolver.GetString(358704922)).OptionsColumn.ReadOnly = True
            view.Columns(ResourceStringResolver.GetString(358711935)).OptionsColumn.ReadOnly = True
        Catch
        End Try

        ' This column group is hidden only when the feature check returns False.
        If LicenseManager.HasFeature512() = False Then
            Try
                view.Columns(ResourceStringResolver.GetString(358623917)).Visible = False
                view.Columns(ResourceStringResolver.GetString(358623917)).OptionsColumn.ShowInCustomizationForm = False
                view.Columns(ResourceStringResolver.GetString(358623917)).OptionsColumn.ShowInExpressionEditor = False
            Catch
            End Try
        End If

        ' Turns off master-detail expansion and lets rows grow to fit multi-line cell content.
        view.OptionsDetail.EnableMasterViewMode = False

        view.OptionsView.RowAutoHeight = True
    End Sub

    Friend Shared Function CreatePatternRegex() As System.Text.RegularExpressions.Regex
        ' Matches digits, a comma and more digits, for example "12,5" inside "tot 12,5". A new
        ' compiled instance is built on every call.
        Dim regex As New System.Text.RegularExpressions.Regex("(\d{1,}[,][\d]{1,})", Text.RegularExpressions.RegexOptions.Compiled)
        Return regex
    End Function

    ''' <summary>
    ''' With runCommand True, path is run as a command line through cmd /c without waiting.
    ''' Otherwise Explorer opens on the directory part of path. Any failure is swallowed.
    ''' </summary>
    Friend Shared Sub OpenFolder(path As String, runCommand As Boolean)

        Try
            If runCommand Then
                Shell("cmd /c " & path, AppWinStyle.NormalFocus, False)
            Else
                System.Diagnostics.Process.Start("explorer.exe", "/select,""" & IO.Path.GetDirectoryName(path))
            End If
        Catch
        End Try
    End Sub


    ''' <summary>
    ''' Tests writability by creating a file named after a new GUID in folder, writing one line,
    ''' then deleting it. A failure to create or write returns False. A failed delete is ignored and
    ''' still returns True.
    ''' </summary>
    Friend Shared Function IsFolderWritable(folder As String) As Boolean
        Dim Rid As String = Guid.NewGuid.ToString
        Dim filePath As String = Path.Combine(folder, Rid)

        Try

            Using sw1 As StreamWriter = New StreamWriter(filePath, False)
                sw1.WriteLine(ResourceStringResolver.GetString(358638556))
                sw1.Flush()
                sw1.Close()
            End Using

            Try
                My.Computer.FileSystem.DeleteFile(filePath, FileIO.UIOption.OnlyErrorDialogs, FileIO.RecycleOption.DeletePermanently)
            Catch
            End Try
            Return True
        Catch
            Return False
        End Try
    End Function


    Friend Shared Function GetLabelText() As String
        ' These five functions return fixed strings: the word search followed by comma-separated
        ' field names, some in square brackets, including dotted paths such as idArticolo.search.
        Return "search assoc_nome_concat,wk_Nome_listino,assoc_ncon,[assoc_codice],[assoc_rag_soc],[assoc_via],[assoc_civico],[assoc_provincia]"
    End Function

    Friend Shared Function GetTitleText() As String
        Return "search wk_ncon,wk_rag_soc,wk_nome_listino,wk_via,wk_provincia,wk_cab1"
    End Function

    Friend Shared Function GetFooterText() As String
        Return "search wk_vat_rag_soc,wk_vat_cod,wk_vat_nome_listino"
    End Function

    Friend Shared Function GetCaptionText() As String
        Return "search idLotto,idArticolo.search"
    End Function

    Friend Shared Function GetHeaderText() As String
        Return "search idArticolo.search"
    End Function

    Friend Shared Function IsNullOrDbNull(value As Object) As Boolean
        ' Returns True for Nothing and for DBNull.Value; any other value, including an empty
        ' string, gives False.
        If value Is Nothing Then Return True
        Return IsDBNull(value)
    End Function

    Friend Shared Sub ApplyPopupWidth(sender As Object)
        ' Sizes the popup to the editor's width minus 4 pixels while keeping its height. Senders
        ' that are not popup editors are ignored, and errors are swallowed.
        Dim ri = TryCast(sender, DevExpress.XtraEditors.PopupBaseEdit)
        If ri IsNot Nothing Then
            Try
                ri.Properties.PopupFormSize = New Size(ri.Width - 4, ri.Properties.PopupFormSize.Height)
            Catch
            End Try
        End If
    End Sub


    Friend Shared Sub SetDecimalDisplayFormat(column As DevExpress.XtraGrid.Columns.GridColumn)
        ' Reads the quantity-decimals setting; a negative value leaves the column format
        ' unchanged. Example: 3 yields format F3, which shows 2.5 as 2.500.
        Dim DecimPriceINV_ As Short = ArticleStock.GetQuantityDecimalsSetting()
        If DecimPriceINV_ >= 0 Then
            column.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
            column.DisplayFormat.FormatString = "F" & CStr(CInt(DecimPriceINV_))
        End If
    End Sub

    Friend Shared Function ParseDecimalOrZero(text As String) As Decimal
        ' Null or empty text gives zero. Otherwise Convert.ToDecimal parses with the current
        ' culture, and any failure, such as "abc", also gives zero, so invalid input cannot be
        ' told apart from a real zero.
        If String.IsNullOrEmpty(text) Then Return Decimal.Zero

        Dim result As Decimal

        Try
            result = Convert.ToDecimal(text)
        Catch
            result = Decimal.Zero
        End Try

        Return result
    End Function
End Class
