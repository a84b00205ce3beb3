''' <summary>
''' Wraps a DevExpress search box and a row of toolbar buttons, and turns each button click into an
''' event of the control so the host form can react without touching the buttons directly. The host
''' binds a grid with BindGridClient; the search box then filters that grid, and RefreshView redraws
''' it. The seventh button opens a flyout, and each of the flyout's three buttons closes it and then
''' raises FlyoutCancelled, FlyoutConfirmed or FlyoutReset. The visibility methods switch layout
''' items between Never and Always, and the enable methods change single buttons or, in
''' SetFirstButtonEnabled and DisableMainButtons, several at once.
''' </summary>
Public NotInheritable Class SearchToolbarControl

    ''' <summary>
    ''' The button events carry no arguments, so a subscriber that needs the search text reads it
    ''' through GetSearchText or GetSearchEditValue.
    ''' </summary>
    Public Delegate Sub FirstButtonClickedHandler()
    Public Event FirstButtonClicked As FirstButtonClickedHandler

    Public Delegate Sub ThirdButtonClickedHandler()
    Public Event ThirdButtonClicked As ThirdButtonClickedHandler

    Public Delegate Sub FourthButtonClickedHandler()
    Public Event FourthButtonClicked As FourthButtonClickedHandler

    Public Delegate Sub FlyoutCancelledHandler()
    Public Event FlyoutCancelled As FlyoutCancelledHandler

    Public Delegate Sub FlyoutConfirmedHandler()
    Public Event FlyoutConfirmed As FlyoutConfirmedHandler

    ''' <summary>
    ''' Unlike the other events, this one passes the toggle's state, read after the change has taken
    ''' effect.
    ''' </summary>
    Public Delegate Sub CheckedChangedHandler(ByVal isChecked As Boolean)
    Public Event CheckedChanged As CheckedChangedHandler

    Public Delegate Sub FifthButtonClickedHandler()
    Public Event FifthButtonClicked As FifthButtonClickedHandler

    Public Delegate Sub FlyoutResetHandler()
    Public Event FlyoutReset As FlyoutResetHandler

    Public Delegate Sub SecondButtonClickedHandler()
    Public Event SecondButtonClicked As SecondButtonClickedHandler

    Public Delegate Sub SixthButtonClickedHandler()
    Public Event SixthButtonClicked As SixthButtonClickedHandler

    ''' <summary>
    ''' The search delay is applied after InitializeComponent because SearchInput exists only from
    ''' that call on.
    ''' </summary>
    Friend Sub New()
        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        Try
            ' The stored setting counts tenths of a second, so a value of 15 becomes a FindDelay
            ' of 1500 milliseconds.
            Dim TempoRicerca As Integer = ArticleStock.GetSearchDelaySetting()
            If TempoRicerca = 0 Then
                ' Zero turns automatic searching off instead of setting a zero delay, and
                ' FindDelay keeps its designer value.
                SearchInput.Properties.AllowAutoApply = False
            Else
                SearchInput.Properties.FindDelay = TempoRicerca * 100
            End If
        Catch ex As Exception
            ' If reading the setting fails for any reason, the delay falls back to 1.5 seconds,
            ' the same delay a stored value of 15 gives.
            SearchInput.Properties.FindDelay = 1500
        End Try

    End Sub
    ''' <summary>
    ''' The Hide methods set Never so the layout reclaims the item's space, and the Show methods set
    ''' Always; this class has no reverse method for any of them.
    ''' </summary>
    Friend Sub HideFirstButtonItem()
        FirstButtonItem.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
    End Sub
    Friend Sub HideThirdButtonItem()
        ThirdButtonItem.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
    End Sub
    Friend Sub HideSeventhButtonItem()
        SeventhButtonItem.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
    End Sub
    Friend Sub HideFourthButtonItem()
        FourthButtonItem.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
    End Sub
    Friend Sub ShowFifthButtonItem()
        FifthButtonItem.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
    End Sub
    Friend Sub ShowSecondButtonItem()
        SecondButtonItem.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
    End Sub
    ''' <summary>
    ''' Once the grid is the search client, typing in SearchInput filters that grid's rows, and
    ''' RefreshView depends on this binding.
    ''' </summary>
    Friend Sub BindGridClient(x As DevExpress.XtraGrid.GridControl)
        SearchInput.Client = x
    End Sub
    Friend Function GetSearchEditValue() As Object
        Return SearchInput.EditValue
    End Function

    Friend Function GetSearchCombo() As DevExpress.XtraEditors.SearchControl
        Return SearchInput
    End Function
    Friend Function GetSearchText() As String
        Return SearchInput.Text
    End Function
    Friend Function GetLayoutControl() As DevExpress.XtraLayout.LayoutControl
        Return LayoutControl
    End Function
    ''' <summary>
    ''' Returns the same LayoutControl instance as GetLayoutControl.
    ''' </summary>
    Friend Function GetButtonsLayout() As DevExpress.XtraLayout.LayoutControl
        Return LayoutControl
    End Function
    Friend Function GetRootGroup() As DevExpress.XtraLayout.LayoutControlGroup
        Return RootGroup
    End Function
    Friend Function GetFourthButtonItem() As DevExpress.XtraLayout.LayoutControlItem
        Return FourthButtonItem
    End Function
    ''' <summary>The add button of the toolbar.</summary>
    Friend ReadOnly Property navigatoreDbAggiungi As DevExpress.XtraEditors.SimpleButton
        Get
            Return FirstButton
        End Get
    End Property
    ''' <summary>Shows the searched grid's rows again after its list changed.</summary>
    Friend Sub RefreshView()
        ' The null-conditional makes this do nothing when no client is bound or the client is not
        ' a GridControl.
        TryCast(SearchInput.Client, DevExpress.XtraGrid.GridControl)?.RefreshDataSource()
    End Sub
    ''' <summary>
    ''' Only refreshes the bound grid and moves nothing.
    ''' </summary>
    Friend Sub Reposition()
        RefreshView()
    End Sub

    Private Sub FirstButton_Click(sender As System.Object, e As System.EventArgs) Handles FirstButton.Click
        RaiseEvent FirstButtonClicked()
    End Sub

    Private Sub SeventhButton_Click(sender As System.Object, e As System.EventArgs) Handles SeventhButton.Click
        ' The seventh button raises no event of its own; it only opens the flyout, and the
        ' flyout's buttons then raise the flyout events.
        FlyoutPanel.ShowBeakForm(False)
    End Sub

    Private Sub ThirdButton_Click(sender As System.Object, e As System.EventArgs) Handles ThirdButton.Click
        RaiseEvent ThirdButtonClicked()
    End Sub

    Private Sub FourthButton_Click(sender As System.Object, e As System.EventArgs) Handles FourthButton.Click
        RaiseEvent FourthButtonClicked()
    End Sub

    Private Sub FifthButton_Click(sender As System.Object, e As System.EventArgs) Handles FifthButton.Click
        RaiseEvent FifthButtonClicked()
    End Sub

    Private Sub CheckButton_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles CheckButton.CheckedChanged
        ' The event is raised before the image swap, so a subscriber sees the new Checked value
        ' while the old image is still shown.
        RaiseEvent CheckedChanged(CheckButton.Checked)
        CheckButton.Image = If(CheckButton.Checked = True, ImageResources.ButtonUp, ImageResources.ButtonDown)
    End Sub

    ''' <summary>
    ''' Each flyout handler hides the beak form before raising its event, so subscribers run with
    ''' the flyout already closed.
    ''' </summary>
    Private Sub FlyoutContent_TopButtonClicked() Handles FlyoutContent.btn_annulla_click
        FlyoutPanel.HideBeakForm()
        RaiseEvent FlyoutCancelled()
    End Sub
    Private Sub FlyoutContent_MiddleButtonClicked() Handles FlyoutContent.btn_ok_click
        FlyoutPanel.HideBeakForm()
        RaiseEvent FlyoutConfirmed()
    End Sub
    Private Sub FlyoutContent_BottomButtonClicked() Handles FlyoutContent.btn_info_click
        FlyoutPanel.HideBeakForm()
        RaiseEvent FlyoutReset()
    End Sub

    Private Sub SecondButton_Click(sender As System.Object, e As System.EventArgs) Handles SecondButton.Click
        RaiseEvent SecondButtonClicked()
    End Sub

    Private Sub SixthButton_Click(sender As System.Object, e As System.EventArgs) Handles SixthButton.Click
        RaiseEvent SixthButtonClicked()
    End Sub

    Public Function GetFirstButtonEnabled() As Boolean
        Return FirstButton.Enabled
    End Function
    Public Sub SetFirstButtonEnabled(ByVal enabled As Boolean)
        ' This also switches SecondButton, while GetFirstButtonEnabled reads FirstButton alone, so
        ' the two can differ after EnableSecondButton or DisableSecondButton.
        FirstButton.Enabled = enabled
        SecondButton.Enabled = enabled
    End Sub

    Public Function GetSeventhButtonEnabled() As Boolean
        ' The Seventh enabled methods here and below read and change FourthButton, and they leave
        ' SeventhButton's own enabled state as it is.
        Return FourthButton.Enabled
    End Function
    Public Sub SetSeventhButtonEnabled(ByVal enabled As Boolean)
        FourthButton.Enabled = enabled
    End Sub

    Public Function GetThirdButtonEnabled() As Boolean
        Return ThirdButton.Enabled
    End Function
    Public Sub SetThirdButtonEnabled(ByVal enabled As Boolean)
        ThirdButton.Enabled = enabled
    End Sub

    Public Function GetCheckButtonEnabled() As Boolean
        Return CheckButton.Enabled
    End Function
    Public Sub SetCheckButtonEnabled(ByVal enabled As Boolean)
        CheckButton.Enabled = enabled
    End Sub

    Public Function GetSixthButtonItemVisible() As Boolean
        ' Returns True only when LicenseManager.HasFeature512 returns True and the item is set to
        ' Always.
        Return LicenseManager.HasFeature512() AndAlso SixthButtonItem.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
    End Function
    Public Sub SetSixthButtonItemVisible(ByVal visible As Boolean)
        ' With the feature, passing False leaves the item as it was instead of hiding it; without
        ' the feature, the item is hidden whatever is passed.
        If LicenseManager.HasFeature512() Then
            If visible Then
                SixthButtonItem.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
            End If
        Else
            SixthButtonItem.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        End If
    End Sub

    Public Sub DisableFirstButton()
        FirstButton.Enabled = False
    End Sub
    Public Sub EnableFirstButton()
        FirstButton.Enabled = True
    End Sub

    Public Sub DisableThirdButton()
        ThirdButton.Enabled = False
    End Sub
    Public Sub EnableThirdButton()
        ThirdButton.Enabled = True
    End Sub

    Public Sub DisableSeventhButton()
        FourthButton.Enabled = False
    End Sub
    Public Sub EnableSeventhButton()
        FourthButton.Enabled = True
    End Sub

    Public Sub DisableCheckButton()
        CheckButton.Enabled = False
    End Sub
    Public Sub EnableCheckButton()
        CheckButton.Enabled = True
    End Sub

    Public Sub EnableSecondButton()
        SecondButton.Enabled = True
    End Sub
    Public Sub DisableSecondButton()
        SecondButton.Enabled = False
    End Sub

    Public Sub EnableFifthButton()
        FifthButton.Enabled = True
    End Sub
    Public Sub DisableFifthButton()
        FifthButton.Enabled = False
    End Sub

    ''' <summary>
    ''' Disables FirstButton, ThirdButton, FourthButton (through DisableSeventhButton) and
    ''' CheckButton, while SecondButton, FifthButton, SixthButton and SeventhButton keep their
    ''' state.
    ''' </summary>
    Public Sub DisableMainButtons()
        DisableFirstButton()
        DisableThirdButton()
        DisableSeventhButton()
        DisableCheckButton()
    End Sub
End Class
