''' <summary>
''' Each button's Click event goes through a private handler to a matching Protected Friend method,
''' which code in the same assembly can also call; activation runs only the base form's behaviour.
''' </summary>
Public NotInheritable Class SearchGridForm

    Public Sub New()
        InitializeComponent()
    End Sub

    Protected Friend Overrides Sub onActivate()
        MyBase.onActivate()
    End Sub

    ''' <summary>
    ''' Has no body, so a left click does nothing; the middle and right handlers below are also
    ''' empty.
    ''' </summary>
    Protected Friend Sub HandleLeftButtonClick()
    End Sub

    Protected Friend Sub HandleMiddleButtonClick()
    End Sub

    Protected Friend Sub HandleRightButtonClick()
    End Sub

    Private Sub LeftButton_Click(sender As Object, e As EventArgs) Handles LeftButton.Click
        HandleLeftButtonClick()
    End Sub

    Private Sub MiddleButton_Click(sender As Object, e As EventArgs) Handles MiddleButton.Click
        HandleMiddleButtonClick()
    End Sub

    Private Sub RightButton_Click(sender As Object, e As EventArgs) Handles RightButton.Click
        HandleRightButtonClick()
    End Sub

End Class
