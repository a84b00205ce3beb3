' A panel of three buttons (cancel, OK, info) that relays each button's Click as its own
' parameterless event. Callers subscribe through the Add methods, can hide the info button, and
' each time the panel becomes visible its client area is resized to fit its layout root.
Imports DevExpress.XtraEditors

Public NotInheritable Class ImageButtonPanel

    ' Default constructor
    Public Sub New()
        Call InitializeComponent()
    End Sub

    Friend Event btn_ok_click()
    Friend Event btn_annulla_click()
    Public Event btn_info_click()
    ''' <summary>The three buttons top to bottom: cancel, OK, info.</summary>
    Friend Sub AddTopButtonClickedHandler(ByVal handler As btn_annulla_clickEventHandler)
        ' The handler's type is the delegate VB generates for this event, so any Sub with no
        ' parameters fits.
        AddHandler btn_annulla_click, handler
    End Sub
    Friend Sub AddMiddleButtonClickedHandler(ByVal handler As btn_ok_clickEventHandler)
        AddHandler btn_ok_click, handler
    End Sub
    Friend Sub AddBottomButtonClickedHandler(ByVal handler As btn_info_clickEventHandler)
        AddHandler btn_info_click, handler
    End Sub
    Friend Sub SetBottomButtonVisible(ByVal v As Boolean)
        ' Only the info button can be hidden this way.
        Me.btn_Info.Visible = v
    End Sub
    ''' <summary>
    ''' The sender and EventArgs are dropped, so subscribers cannot tell which control raised the
    ''' event.
    ''' </summary>
    Private Sub OnBtnInfoClick(sender As Object, e As EventArgs) Handles btn_Info.Click
        RaiseEvent btn_info_click()
    End Sub
    Private Sub OnBtnOKClick(sender As Object, e As EventArgs) Handles Btn_OK.Click
        RaiseEvent btn_ok_click()
    End Sub

    Private Sub OnBtnAnnullaClick(sender As Object, e As EventArgs) Handles Btn_Annulla.Click
        RaiseEvent btn_annulla_click()
    End Sub
    Private Sub Me_VisibleChanged(sender As Object, e As EventArgs) Handles MyBase.VisibleChanged
        If Me.Visible Then
            ' The resize runs only on becoming visible, so size changes made while hidden are
            ' overwritten at the next show.
            Me.ClientSize = Me.LayoutControl1.Root.Size
        End If

    End Sub

End Class
