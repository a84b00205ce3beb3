Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraGrid.Views.Grid.ViewInfo


''' <summary>
''' Form dialog modal per la ricerca e selezione di un elemento da una collection di anagrafica.
''' </summary>
Public NotInheritable Class ItemPickerForm

    Private sourceCollection As DevExpress.Xpo.XPCollection = Nothing

    Private selectedId As Guid

    Private multiSelectEnabled As Boolean = False

    Private selectedIds As Guid()
    Private typedCollection As DevExpress.Xpo.XPCollection

    Private Sub New()
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' Costruttore che definisce anche il tipo di datasource associato alla gridview dopo aver istanziato una collection generica del tipo specificato.
    ''' </summary>
    ''' <param name="tipo">Il tipo da utilizzare per definire la collection datasource</param>
    ''' <param name="colonna">Colonna da uilizzare per la ricerca per default. Il nome in pratica del datamember della colonna</param>
    Public Sub New(ByVal tipo As Type, ByVal colonna As String)
        MyClass.New()
        ' Adding the collection to components ties its disposal to the form; BeginInit and EndInit
        ' let ObjectType and Session both be set before it initializes.
        typedCollection = New DevExpress.Xpo.XPCollection(components)
        CType(typedCollection, System.ComponentModel.ISupportInitialize).BeginInit()
        typedCollection.ObjectType = tipo
        typedCollection.Session = Session
        CType(typedCollection, System.ComponentModel.ISupportInitialize).EndInit()
        GridControl.DataSource = typedCollection

        ' With no column name the caption column is hidden rather than bound.
        If String.IsNullOrWhiteSpace(colonna) Then
            CaptionColumn.Visible = False
        Else

            CaptionColumn.FieldName = colonna

        End If

    End Sub

    ''' <summary>
    ''' Costruttore che definisce anche il datasource associato con la gridview dei risultati. La ricerca viene fatta solo sulla colonna in cui sono visualizzati i descrittori.
    ''' </summary>
    ''' <param name="c">XPCollection da utilizzare come datasource</param>
    Public Sub New(ByVal c As DevExpress.Xpo.XPCollection)
        MyClass.New()
        If typedCollection IsNot Nothing Then typedCollection.LoadingEnabled = False
        sourceCollection = c
        GridControl.DataSource = sourceCollection
    End Sub

    ''' <summary>
    ''' Costruttore che definisce anche il datasource associato con la gridview dei risultati. La ricerca viene fatta solo sulla colonna in cui sono visualizzati i descrittori.
    ''' </summary>
    ''' <param name="c">XPCollection da utilizzare come datasource</param>
    ''' <param name="s">Stringa da applicare come filtro iniziale</param>
    Public Sub New(ByVal c As DevExpress.Xpo.XPCollection, ByVal s As String)
        MyClass.New(c)
        If Not String.IsNullOrWhiteSpace(s) Then SearchEdit.Text = s
    End Sub

    ''' <summary>
    ''' Costruttore che definisce anche il datasource associato con la gridview dei risultati. La ricerca viene fatta solo sulla colonna in cui sono visualizzati i descrittori.
    ''' </summary>
    ''' <param name="c">XPCollection da utilizzare come datasource</param>
    ''' <param name="multiselect">Specifica se la selezione prevista deve essere multipla</param>
    Public Sub New(ByVal c As DevExpress.Xpo.XPCollection, ByVal multiselect As Boolean)
        MyClass.New(c)

        If multiselect Then
            multiSelectEnabled = True
            GridView.OptionsSelection.MultiSelect = True
            GridView.OptionsSelection.MultiSelectMode = GridMultiSelectMode.CheckBoxRowSelect
        End If

    End Sub

    ''' <summary>
    ''' Text set before showing would otherwise wait for the timer; applying it at load filters the
    ''' grid at once.
    ''' </summary>
    Private Sub ItemPickerForm_Load(ByVal sender As Object, ByVal e As EventArgs) Handles Me.Load
        If Not String.IsNullOrWhiteSpace(SearchEdit.Text) Then GridView.ApplyFindFilter(SearchEdit.Text)
    End Sub

    ''' <summary>
    ''' Rende accessibile dall'esterno il GUID selezionato tramite il dialog modale
    ''' </summary>
    ''' <returns>GUID selezionato</returns>
    Public Function GetSelectedId() As Guid
        Return selectedId
    End Function

    ''' <summary>
    ''' Rende accessibili dall'esterno i GUID selezionati tramite il dialog modale in multiselezione
    ''' </summary>
    ''' <returns>GUID selezionati</returns>
    Public Function GetSelectedIds() As Guid()
        Return selectedIds
    End Function

    ''' <summary>
    ''' Permette dall'esterno di modificare il valore da utilizzare come definizione di filtro automatico per la ricerca istantanea.
    ''' </summary>
    ''' <param name="value">Il valore per definire il filtro</param>
    Public Sub SetSearchText(ByVal value As String)
        ' Changing the text raises EditValueChanged, so the filter follows after the timer pause.
        Me.SearchEdit.Text = value
    End Sub

    ''' <summary>
    ''' Indica se la multiselezione è attiva
    ''' </summary>
    Public Function IsMultiSelect() As Boolean
        Return multiSelectEnabled
    End Function

    ''' <summary>
    ''' Abilita la multiselezione, setta anche le proprietà coinvolte
    ''' </summary>
    Public Sub EnableMultiSelect(ByVal value As Boolean)

        ' False leaves the mode unchanged; multi-select can only be switched on.
        If value Then
            multiSelectEnabled = True
            GridView.OptionsSelection.MultiSelect = True
            GridView.OptionsSelection.MultiSelectMode = GridMultiSelectMode.CheckBoxRowSelect
        End If

    End Sub

    Private Sub SearchEdit_EditValueChanged(ByVal sender As Object, ByVal e As EventArgs) Handles SearchEdit.EditValueChanged

        RestartFilterTimer()

    End Sub

    Private Sub RestartFilterTimer()

        ' Stop then Start resets the countdown, so every edit postpones the filter and it runs
        ' only once typing pauses for a full interval.
        FilterTimer.Stop()
        FilterTimer.Enabled = True
        FilterTimer.Start()

    End Sub

    Private Sub FilterTimer_Tick(ByVal sender As Object, ByVal e As EventArgs) Handles FilterTimer.Tick

        ' The timer is one-shot: stopping it here applies the find filter once per pause instead
        ' of on every tick.
        FilterTimer.Stop()
        FilterTimer.Enabled = False

        GridView.ApplyFindFilter(SearchEdit.Text)

    End Sub

    Private Sub SearchEdit_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles SearchEdit.KeyDown

        Select Case e.KeyCode

            Case Windows.Forms.Keys.Down
                GridView.MoveNext()
                ' Marking the key handled keeps the text editor from also acting on it.
                e.Handled = True

            Case Windows.Forms.Keys.Next
                Dim rv As GridViewInfo = GridView.GetViewInfo

                ' The page step is the count of row entries in the view info less two; with 12
                ' entries the focus moves 10 rows.
                GridView.MoveBy(Math.Max(1, rv.RowsInfo.Count - 2))
                e.Handled = True

            Case Windows.Forms.Keys.Up
                GridView.MovePrev()
                e.Handled = True

            Case Windows.Forms.Keys.Prior
                Dim rv As GridViewInfo = GridView.GetViewInfo

                GridView.MoveBy(-(rv.RowsInfo.Count - 2))
                e.Handled = True

            Case Windows.Forms.Keys.Enter

                ' In multi-select Enter does not confirm; only the OK button returns the checked
                ' rows.
                If multiSelectEnabled = False Then
                    e.Handled = True
                    ConfirmSelection()
                End If

            ' Escape ends with Abort while Close ends with Cancel, so callers should test for OK
            ' rather than for Cancel.
            Case Windows.Forms.Keys.Escape
                'chiusura
                Me.DialogResult = Windows.Forms.DialogResult.Abort

            Case Windows.Forms.Keys.Space

                ' The wildcard is added only once: text that already holds a "*" is left as is,
                ' while "rossi" becomes "*rossi".
                If WildcardCheck.Checked AndAlso Not SearchEdit.Text.Contains("*") Then
                    SearchEdit.EditValue = String.Format("*{0}", SearchEdit.Text)
                    SearchEdit.SelectionStart = SearchEdit.Text.Length
                End If

        End Select

    End Sub

    Private Sub GridView_DoubleClick(ByVal sender As Object, ByVal e As EventArgs) Handles GridView.DoubleClick

        ' In multi-select the choice is confirmed only through ConfirmSelection.
        If multiSelectEnabled Then Exit Sub 'si è già gestito con ok in ConfirmSelection
        Dim ri As GridHitInfo

        Dim cp As Point

        cp = GridView.GridControl.PointToClient(Control.MousePosition)
        ri = GridView.CalcHitInfo(cp)

        If ri.InRow OrElse ri.InRowCell Then
            ' Negative handles, such as the auto-filter row, carry no record.
            If ri.RowHandle >= 0 Then ' se non ho preso un header
                selectedId = CType(GridView.GetRow(ri.RowHandle), CALTEVEX.COM.dati.BASE_ALL).gid
                Me.DialogResult = Windows.Forms.DialogResult.OK
            End If
        End If

    End Sub

    Private Sub ConfirmSelection()

        If multiSelectEnabled Then
            ' With no checked rows the dialog still closes with OK, and selectedIds keeps its
            ' previous value, which is Nothing if never set.
            If GridView.SelectedRowsCount > 0 Then

                Dim lg As New List(Of Guid)

                Startup.GetMainForm().ShowWaitForm()
                Startup.GetMainForm().SetWaitCaption(GetType(CALTEVEX.COM.dati.articolo).Namespace)
                For riga As Integer = 0 To GridView.SelectedRowsCount - 1
                    lg.Add(CType(GridView.GetRow(GridView.GetSelectedRows(riga)), CALTEVEX.COM.dati.BASE_ALL).gid)
                Next
                selectedIds = lg.ToArray
                Startup.GetMainForm().CloseWaitForm()

            End If
        Else
            ' Without a focused row the dialog stays open and nothing is returned.
            If GridView.GetFocusedRow Is Nothing Then Exit Sub
            selectedId = CType(GridView.GetFocusedRow, CALTEVEX.COM.dati.BASE_ALL).gid
        End If

        Me.DialogResult = Windows.Forms.DialogResult.OK

    End Sub

    Private Sub OkButton_Click(ByVal sender As Object, ByVal e As EventArgs) Handles OkButton.Click
        'chiusura con seleziona
        ConfirmSelection()
    End Sub

    Private Sub CloseButton_Click(ByVal sender As Object, ByVal e As EventArgs) Handles CloseButton.Click

        ' Nothing for a Guid is Guid.Empty, so a cancelled dialog reports Guid.Empty.
        selectedId = Nothing

        Me.DialogResult = Windows.Forms.DialogResult.Cancel

    End Sub

    Private Sub WildcardCheck_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles WildcardCheck.CheckedChanged

        If Not WildcardCheck.Checked Then
            ' Removes every "*", including any the user typed.
            SearchEdit.Text = SearchEdit.Text.Replace("*", String.Empty)
        Else

            ' Empty text gets no prefix here; the Space handler adds it later.
            If Not String.IsNullOrWhiteSpace(SearchEdit.Text) AndAlso Not SearchEdit.Text.Contains("*") Then
                SearchEdit.EditValue = String.Format("*{0}", SearchEdit.Text)
                SearchEdit.SelectionStart = SearchEdit.Text.Length
            End If

        End If

    End Sub

End Class
