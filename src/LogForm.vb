''' <summary>
''' Shows log entries in a grid bound to an in-memory list, numbering each entry from 1 upward as it
''' is added. Plain text messages become info-level entries stamped with the current time and go
''' through the same add path. Closing the form passes Nothing to Startup.SetLogWindow.
''' </summary>
Public NotInheritable Class LogForm
    Inherits DevExpress.XtraEditors.XtraForm

    Private id As Integer = 0
    Private itemList As List(Of CaltevexCom.clsWLog)

    Public Sub New()
        InitializeComponent()
        itemList = New List(Of CaltevexCom.clsWLog)

        id = 1
    End Sub

    Private Sub sent_list_FormClosed(ByVal sender As Object, ByVal e As FormClosedEventArgs) Handles Me.FormClosed
        Call Startup.SetLogWindow(Nothing)
    End Sub

    Private Sub sent_list_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load
        LogGrid.DataSource = itemList
    End Sub

    Public Sub AddEntry(ByVal sLog As CaltevexCom.clsWLog)
        ' Any id the caller already set is overwritten, so the third entry added gets id 3
        ' whatever it carried.
        sLog.id = id
        id = id + 1
        itemList.Add(sLog)
        ' A plain List raises no change notifications, so the view must be refreshed by hand;
        ' DoEvents then lets the grid repaint even while the caller keeps the UI thread busy.
        LogView.RefreshData()
        LogView.MoveFirst()
        Application.DoEvents()
    End Sub

    Public Sub AddMessage(ByVal message As String)
        Dim sLog As New CaltevexCom.clsWLog
        sLog.id = id
        sLog.result = CaltevexCom.clsWLog.LogLevel.info
        sLog.logEntry = message
        sLog.logTime = Date.Now

        Call AddEntry(sLog)
    End Sub

    Private Sub CloseButton_Click(ByVal sender As Object, ByVal e As EventArgs) Handles CloseButton.Click
        Me.Close()
    End Sub

    Private Sub PrintButton_Click(ByVal sender As Object, ByVal e As EventArgs) Handles PrintButton.Click
        If LogGrid.IsPrintingAvailable Then
            LogGrid.ShowRibbonPrintPreview()
        End If
    End Sub
End Class
