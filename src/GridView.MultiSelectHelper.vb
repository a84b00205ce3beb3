' Adds Shift and Ctrl range selection to DevExpress grid views that use checkbox row selection,
' keeping per-view state in a module-level dictionary keyed by the GridView. ConfigureGridView
' must run first: it switches the view to checkbox multiselect and hooks KeyDown, KeyUp and
' MouseDown. Pressing Shift records the focused row as the fixed start of a range. Each
' Shift+navigation key release or Shift+click first unselects rows the new range no longer covers,
' then records the new end row. Releasing Shift drops the state, a Ctrl click toggles one row, and
' Shift or Ctrl clicks on one named column's header are swallowed.
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraGrid.Views.Grid.ViewInfo
Imports DevExpress.Utils

Public Module GridSelectionHelper
    ''' <summary>
    ''' One SelectionState per view that is currently in a range selection; a view is in range mode
    ''' exactly when it is a key here, and its entry is removed only when Shift is released.
    ''' </summary>
    Private pDictGVMS As Dictionary(Of GridView, SelectionState) = New Dictionary(Of GridView, SelectionState)

    Private Sub _EndMultiSelect(ByVal gv As GridView)
        If _IsInMultiSelect(gv) Then pDictGVMS.Remove(gv)
    End Sub
    Private Function _IsInMultiSelect(ByVal gv As GridView) As Boolean
        Return pDictGVMS.ContainsKey(gv)
    End Function
    ''' <summary>
    ''' Returns the most recently recorded end row (SelectionState.GetAnchorRow), or -1 when the
    ''' view holds no state; callers treat it as the end of the previous range.
    ''' </summary>
    Private Function _GetFocusedRowHandleAtMultiSelectStart(ByVal gv As GridView) As Integer
        If Not _IsInMultiSelect(gv) Then Return -1
        Return pDictGVMS.Item(gv).GetAnchorRow()
    End Function
    ''' <summary>
    ''' Returns the fixed start row of the range (SelectionState.GetPreviousRow, set only when the
    ''' state is created or restarted), or -1 when the view holds no state.
    ''' </summary>
    Private Function _GetLastFocusedRowHandle(ByVal gv As GridView) As Integer
        If Not _IsInMultiSelect(gv) Then Return -1
        Return pDictGVMS.Item(gv).GetPreviousRow()
    End Function
    ''' <summary>
    ''' Creates state with start and end both at the row, or, when state already exists, moves only
    ''' the end row and keeps the start.
    ''' </summary>
    Private Sub _StartMultiSelect(ByVal gv As GridView, ByVal focusedrowhandle As Integer)
        If Not _IsInMultiSelect(gv) Then
            pDictGVMS.Add(gv, New SelectionState(focusedrowhandle))
        Else
            pDictGVMS.Item(gv).SetAnchorRow(focusedrowhandle)
        End If
    End Sub
    ''' <summary>
    ''' Unlike _StartMultiSelect, this resets both the start and end rows to the given row, so the
    ''' next trim sees an empty previous range.
    ''' </summary>
    Private Sub _RestartMultiSelect(ByVal gv As GridView, ByVal focusedrowhandle As Integer)
        If Not _IsInMultiSelect(gv) Then
            pDictGVMS.Add(gv, New SelectionState(focusedrowhandle))
        Else
            pDictGVMS.Item(gv).SetPreviousRow(focusedrowhandle)
            pDictGVMS.Item(gv).SetAnchorRow(focusedrowhandle)
        End If
    End Sub
    '' Funzione pubblica
    Public Sub ConfigureGridView(ByVal gv As GridView)
        ' Each call adds the three handlers again, so calling this twice for one view runs every
        ' handler twice per event.
        gv.OptionsSelection.CheckBoxSelectorColumnWidth = 30
        CType(gv.OptionsSelection, ColumnViewOptionsSelection).MultiSelect = True
        gv.OptionsSelection.MultiSelectMode = GridMultiSelectMode.CheckBoxRowSelect
        ' With False, clicking a row outside the checkbox column does not clear the existing
        ' selection.
        _SetResetSelectionClickOutsideCheckboxSelector(gv, False)

        AddHandler gv.KeyDown, AddressOf _GVMultiSelectBeginWithShift
        AddHandler gv.KeyUp, AddressOf _GVMultiSelectEndWithShift
        AddHandler gv.MouseDown, AddressOf _GVMultiSelectMouseUp
    End Sub
    '' lo uso per fare le prove
    Private Sub _SetResetSelectionClickOutsideCheckboxSelector(ByVal gv As GridView, ByVal value As Boolean)
        gv.OptionsSelection.ResetSelectionClickOutsideCheckboxSelector = value
    End Sub
    '' Shift down = inizia multi select
    Private Sub _GVMultiSelectBeginWithShift(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs)
        Dim gv As GridView
        gv = TryCast(sender, GridView)
        ' Holding Shift auto-repeats KeyDown; the containment check keeps the first recorded start
        ' row instead of moving it on every repeat.
        If e.KeyCode = Keys.ShiftKey Then
            If Not _IsInMultiSelect(gv) Then
                '' Inizia multiselezione e memorizza la riga corrente
                _StartMultiSelect(gv, gv.FocusedRowHandle)
            End If
        End If
    End Sub
    '' Shift up = Termina multi select
    Private Sub _GVMultiSelectEndWithShift(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs)
        Dim gv As GridView
        gv = TryCast(sender, GridView)
        ' The navigation block below cannot also run on this event, because ShiftKey is not in
        ' selectionkeys.
        If e.KeyCode = Keys.ShiftKey Then
            _EndMultiSelect(gv)
        End If
        Dim selectionkeys As Keys() = {Keys.Up, Keys.Down, Keys.PageUp, Keys.PageDown, Keys.Home, Keys.End}
        Dim selrow, beginmultiselectrowhandle, endmultiselectrowhandle As Integer
        ' Runs on release of a navigation key while Shift is still held, when FocusedRowHandle
        ' already holds the row the focus moved to. Example: start 5, last end 9, Shift+Up moves
        ' focus to 8, so row 9 is unselected and 8 becomes the new end.
        If e.Shift AndAlso Array.IndexOf(selectionkeys, e.KeyCode) >= 0 Then
            selrow = gv.FocusedRowHandle
            _GVMultiSelectGeneralGetFocusRowAndIndexes(gv, beginmultiselectrowhandle, endmultiselectrowhandle)
            _GVMultiSelectGeneralDoSelect(gv, beginmultiselectrowhandle, endmultiselectrowhandle, selrow)
            _StartMultiSelect(gv, selrow)
        End If
    End Sub
    ''' <summary>
    ''' Adapts the WinForms MouseDown signature: the range and toggle logic runs first, then the
    ''' header check, on the same args, so either may set Handled.
    ''' </summary>
    Private Sub _GVMultiSelectMouseUp(ByVal sender As Object, ByVal e As MouseEventArgs)
        _GVMultiSelectMouseUp(TryCast(sender, GridView), TryCast(e, DXMouseEventArgs))
        _EatEventIfLeftIsOnRowStartMultiSelect(TryCast(sender, GridView), TryCast(e, DXMouseEventArgs))
    End Sub
    Private Sub _GVMultiSelectMouseUp(ByVal GV As GridView, ByVal E As DXMouseEventArgs)


        Dim pt As Point = E.Location
        Dim fhr As Integer = GV.FocusedRowHandle
        Dim HI As GridHitInfo = GV.CalcHitInfo(pt)
        Dim rowhandle As Integer = HI.RowHandle

        ' Requires Shift alone, not Shift+Ctrl, and a row with a non-negative handle. Example:
        ' start 3, last end 10, click on 6: rows 7 to 10 are unselected, then 3 to 6 are selected,
        ' and 6 becomes the end.
        If _IsInMultiSelectByMouse() AndAlso rowhandle >= 0 Then
            ''Shift+Click per multiselect da mouse
            Dim beginmultiselectrowhandle, endmultiselectrowhandle, iRowHandle As Integer
            _GVMultiSelectGeneralGetFocusRowAndIndexes(GV, beginmultiselectrowhandle, endmultiselectrowhandle)
            _GVMultiSelectGeneralDoSelect(GV, beginmultiselectrowhandle, endmultiselectrowhandle, rowhandle)
            ' Orders the start and clicked rows so the loop runs upward either way; start 8 with a
            ' click on 4 selects 4 to 8.
            Dim firstrowhandle As Integer = If(beginmultiselectrowhandle < rowhandle, beginmultiselectrowhandle, rowhandle)
            Dim lastrowhandle As Integer = If(beginmultiselectrowhandle < rowhandle, rowhandle, beginmultiselectrowhandle)
            For iRowHandle = firstrowhandle To lastrowhandle
                If Not GV.IsRowSelected(iRowHandle) Then GV.SelectRow(iRowHandle)
            Next
            ' Stops the grid's default click processing so it does not replace the selection built
            ' above.
            E.Handled = True
            _StartMultiSelect(GV, rowhandle)
        End If
        ' Ctrl alone toggles only the clicked row; both modifier checks need an exact match, so at
        ' most one of the two blocks runs per click.
        If _IsInMultiSelectByCheckBox() AndAlso rowhandle >= 0 Then
            If GV.IsRowSelected(rowhandle) Then
                GV.UnselectRow(rowhandle)
            Else
                GV.SelectRow(rowhandle)
            End If
            E.Handled = True
        End If

    End Sub
    ''' <summary>
    ''' Fills Begin with the fixed start row and End with the previous end row. With no state (start
    ''' -1), state is created at the focused row, so End equals Begin and the following trim does
    ''' nothing.
    ''' </summary>
    Private Sub _GVMultiSelectGeneralGetFocusRowAndIndexes(ByVal GV As GridView, ByRef BeginMultiSelectRowHandle As Integer, ByRef EndMultiselectRowHandle As Integer)
        BeginMultiSelectRowHandle = _GetLastFocusedRowHandle(GV)
        If BeginMultiSelectRowHandle = -1 Then
            _RestartMultiSelect(GV, GV.FocusedRowHandle)
            BeginMultiSelectRowHandle = _GetLastFocusedRowHandle(GV)
        End If
        EndMultiselectRowHandle = _GetFocusedRowHandleAtMultiSelectStart(GV)
    End Sub
    ''' <summary>
    ''' Only unselects rows that lay in the previous range (start to old end) but fall outside the
    ''' new one (start to target). It returns at once when there is no previous range (end -1) or an
    ''' empty one (end equal to start).
    ''' </summary>
    Private Sub _GVMultiSelectGeneralDoSelect(gv As GridView, begmultiselectrowhandle As Integer, endmultiselectrowhandle As Integer, targetrowhandle As Integer)
        If endmultiselectrowhandle = -1 OrElse endmultiselectrowhandle = begmultiselectrowhandle Then Exit Sub
        '' Prima di selezionare remove tutto
        If endmultiselectrowhandle < targetrowhandle AndAlso _
            endmultiselectrowhandle < begmultiselectrowhandle Then
            '' se sei sceso, prima togli tutto sopra all'inizio se la nuova riga sta sotto
            For i As Integer = endmultiselectrowhandle To Math.Min(targetrowhandle, begmultiselectrowhandle) - 1
                If gv.IsRowSelected(i) Then gv.UnselectRow(i)
            Next
        ElseIf endmultiselectrowhandle > targetrowhandle AndAlso _
               endmultiselectrowhandle > begmultiselectrowhandle Then
            '' se sei salito, prima togli tutto anche in basso se la nuova riga sta sopra
            For i As Integer = Math.Max(targetrowhandle, begmultiselectrowhandle) + 1 To endmultiselectrowhandle
                If gv.IsRowSelected(i) Then gv.UnselectRow(i)
            Next
        End If

    End Sub
    ''' <summary>
    ''' Returns True when the point lies in a data cell of the column whose Name equals the resolved
    ''' resource string, and Shift alone or Ctrl alone is held.
    ''' </summary>
    Private Function _EventOnLeftCheckboxMultiSelectGV(ByVal GV As GridView, ByVal E As MouseEventArgs) As Boolean
        Dim pt As Point = E.Location
        Dim HI As GridHitInfo = GV.CalcHitInfo(pt)
        If HI.InRowCell Then
            If HI.Column.Name = ResourceStringResolver.GetString(358617933) Then
                If _IsInMultiSelectByMouse() OrElse _IsInMultiSelectByCheckBox() Then Return True
            End If
        End If
        Return False
    End Function
    ''' <summary>
    ''' Se la colonna è checkbox, questo impedisce all'utente di ordinare la gridview cliccando sulla Header Panel
    ''' </summary>
    Private Sub _EatEventIfLeftIsOnRowStartMultiSelect(ByVal GV As GridView, ByVal E As DXMouseEventArgs)
        Dim pt As Point = E.Location
        Dim HI As GridHitInfo = GV.CalcHitInfo(pt)
        If HI.InColumnPanel Then
            ' A header-panel hit can land on empty space with no column, hence the Nothing check
            ' before reading Name.
            If HI.Column IsNot Nothing AndAlso HI.Column.Name = ResourceStringResolver.GetString(358617933) Then
                '' Serve a impedire l'ordinamento della colonna della casellina quando si tenta di evidenziare le righe
                If _IsInMultiSelectByMouse() OrElse _IsInMultiSelectByCheckBox() Then
                    E.Handled = True
                End If
            End If
        End If
    End Sub
    ''' <summary>
    ''' Compares ModifierKeys for equality, so Ctrl+Shift or Ctrl+Alt returns False here and in
    ''' _IsInMultiSelectByMouse; the keys are read at call time, not from the event args.
    ''' </summary>
    Private Function _IsInMultiSelectByCheckBox() As Boolean
        Return Control.ModifierKeys = Keys.Control
    End Function
    Private Function _IsInMultiSelectByMouse() As Boolean
        Return Control.ModifierKeys = Keys.Shift
    End Function
    ''' <summary>
    ''' Holds two row handles for one view. _focusedrowhandleatbeginmultiselect, read by
    ''' GetPreviousRow, is the fixed start of the range; _lastfocusedrowhandle, read by
    ''' GetAnchorRow, is the end row that _StartMultiSelect moves on each step.
    ''' </summary>
    Friend NotInheritable Class SelectionState
        Private _focusedrowhandleatbeginmultiselect As Integer
        Private _lastfocusedrowhandle As Integer
        ''' <summary>
        ''' Both handles start at the same row, which describes an empty range that
        ''' _GVMultiSelectGeneralDoSelect skips.
        ''' </summary>
        Friend Sub New(ByVal FocusedRowHandleAtBegin As Integer)
            SetPreviousRow(FocusedRowHandleAtBegin)
            SetAnchorRow(FocusedRowHandleAtBegin)
        End Sub
        Public Function GetPreviousRow() As Integer
            Return _focusedrowhandleatbeginmultiselect
        End Function
        Public Sub SetPreviousRow(ByVal value As Integer)
            _focusedrowhandleatbeginmultiselect = value
        End Sub
        Public Function GetAnchorRow() As Integer
            Return _lastfocusedrowhandle
        End Function
        Public Sub SetAnchorRow(ByVal value As Integer)
            _lastfocusedrowhandle = value
        End Sub
    End Class
End Module
