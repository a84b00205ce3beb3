''' <summary>
''' Shows a lookup of report layout rows and a row of buttons, and turns each button click into a
''' no-argument event, except the add button, which raises ValueSelected with the lookup's selected
''' value. The constructor must create the dataset, load the report files, filter the first table's
''' default view and then bind the lookup, in that order, for the list to show the filtered rows.
''' Owners attach handlers with AddHandler or the Friend Subscribe methods, and can hide the bottom
''' layout group.
''' </summary>
Public NotInheritable Class SelectionPanel
    Inherits DevExpress.XtraEditors.XtraUserControl

    Public Event ActionRequested As ActionHandler
    Public Event ValueSelected As ValueSelectedHandler
    Public Event CloseRequested As CloseHandler
    Public Event ConfirmRequested As ConfirmHandler
    Public Event ExportRequested As ExportHandler
    Public Event RefreshRequested As RefreshHandler

    ''' <summary>
    ''' Each Subscribe call adds one more handler, so subscribing the same handler twice makes it
    ''' run twice per event.
    ''' </summary>
    Friend Sub SubscribeActionRequested(ByVal handler As ActionHandler)
        AddHandler ActionRequested, handler
    End Sub
    Friend Sub SubscribeValueSelected(ByVal handler As ValueSelectedHandler)
        AddHandler ValueSelected, handler
    End Sub
    Friend Sub SubscribeCloseRequested(ByVal handler As CloseHandler)
        AddHandler CloseRequested, handler
    End Sub
    Friend Sub SubscribeConfirmRequested(ByVal handler As ConfirmHandler)
        AddHandler ConfirmRequested, handler
    End Sub
    Friend Sub SubscribeExportRequested(ByVal handler As ExportHandler)
        AddHandler ExportRequested, handler
    End Sub
    Friend Sub SubscribeRefreshRequested(ByVal handler As RefreshHandler)
        AddHandler RefreshRequested, handler
    End Sub

    Public Sub New()
        InitializeComponent()

        ' The dataset must be created and filled before the row filter and binding below, because
        ' the lookup shows whatever the first table's default view holds at that point.
        familyData = ReportDataBuilder.CreateDataSet

        ReportDataBuilder.LoadReportFiles(familyData)

        ' The lookup binds to the table's DefaultView, so this filter limits the list to rows
        ' whose report type is 15 (SCHEDA_RIPARAZIONE).
        familyData.Tables(0).DefaultView.RowFilter = "[" & ResourceStringResolver.GetString(358710675) & "]=" & 15

        Me.LookUpEdit.Properties.DataSource = familyData.Tables(0)
        ' Adds one visible column, captioned "Famiglia", for the same field that DisplayMember
        ' uses, so the list and the edit box show the same text.
        Me.LookUpEdit.Properties.Columns.Add(New DevExpress.XtraEditors.Controls.LookUpColumnInfo(ResourceStringResolver.GetString(358685094), "Famiglia"))
        Me.LookUpEdit.Properties.DisplayMember = ResourceStringResolver.GetString(358685094)
        ' EditValue holds the row's layout file path (DBNull for built-in layouts), so
        ' ValueSelected passes that path, not the shown description.
        Me.LookUpEdit.Properties.ValueMember = ResourceStringResolver.GetString(358710718)
    End Sub

    ''' <summary>
    ''' Never hides the group and also frees the space it took in the layout; nothing in this class
    ''' shows it again.
    ''' </summary>
    Friend Sub HideBottomGroup()
        Me.BottomGroup.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
    End Sub

    Private Sub ActionButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ActionButton.Click
        RaiseEvent ActionRequested()
    End Sub

    Private Sub AddButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AddButton.Click

        ' EditValue is Nothing until the user picks a row, so a warning is shown and no event is
        ' raised.
        If Me.LookUpEdit.EditValue Is Nothing Then
            DevExpress.XtraEditors.XtraMessageBox.Show("Seleziona il codice famiglia.", "Attenzione", Windows.Forms.MessageBoxButtons.OK, Windows.Forms.MessageBoxIcon.Exclamation)
            Return
        End If

        ' A DBNull value gives an empty string from ToString, so picking a built-in layout raises
        ' no event and shows no message.
        If Not String.IsNullOrWhiteSpace(Me.LookUpEdit.EditValue.ToString) Then
            RaiseEvent ValueSelected(Me.LookUpEdit.EditValue.ToString)
        End If

    End Sub

    Private Sub CloseButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CloseButton.Click
        RaiseEvent CloseRequested()
    End Sub

    Private Sub ConfirmButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ConfirmButton.Click
        RaiseEvent ConfirmRequested()
    End Sub

    Private Sub ExportButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ExportButton.Click
        RaiseEvent ExportRequested()
    End Sub

    Private Sub RefreshButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RefreshButton.Click
        RaiseEvent RefreshRequested()
    End Sub

    ''' <summary>
    ''' Kept for the control's lifetime because the lookup stays bound to its first table.
    ''' </summary>
    Private familyData As Data.DataSet

    Public Delegate Sub RefreshHandler()
    Public Delegate Sub ConfirmHandler()
    Public Delegate Sub CloseHandler()
    Public Delegate Sub ExportHandler()
    Public Delegate Sub ActionHandler()
    ''' <summary>
    ''' Only this delegate carries data; the other five only signal a button click.
    ''' </summary>
    Public Delegate Sub ValueSelectedHandler(ByVal selectedValue As String)
End Class
