''' <summary>
''' The header of the edit windows: a Save and a Cancel button, which raise Save and Cancel.
''' </summary>
Public Class HeaderBar
    Inherits DevExpress.XtraEditors.XtraUserControl

    Public Event Save()
    Public Event Cancel()

    Private ReadOnly saveButton As New Button With {.Text = "Salva", .Image = ImageResources.OkIcon, .ImageAlign = ContentAlignment.MiddleLeft, .Dock = DockStyle.Right, .Width = 110}

    Public Sub New()
        Dim cancelButton As New Button With {.Text = "Annulla", .Image = ImageResources.CancelIcon, .ImageAlign = ContentAlignment.MiddleLeft, .Dock = DockStyle.Right, .Width = 110}
        AddHandler cancelButton.Click, Sub() RaiseEvent Cancel()
        AddHandler saveButton.Click, Sub() RaiseEvent Save()
        Controls.Add(saveButton)
        Controls.Add(cancelButton)
    End Sub

    ''' <summary>The Save button, which an edit window disables when its record can't be saved.</summary>
    Friend Function GetActionButton() As Button
        Return saveButton
    End Function

    Friend ReadOnly Property RefreshButton As Button
        Get
            Return saveButton
        End Get
    End Property

    Friend Function GetPanelControl() As Control
        Return Me
    End Function
End Class

''' <summary>
''' A panel that shows the operator signed in at this terminal; a click on it is the control's Click.
''' </summary>
Public Class ClickablePanel
    Inherits DevExpress.XtraEditors.XtraUserControl

    Private ReadOnly _label As New Label With {.Dock = DockStyle.Fill, .TextAlign = ContentAlignment.MiddleCenter}

    Public Sub New()
        Controls.Add(_label)
        AddHandler _label.Click, Sub(s, e) OnClick(e)
    End Sub

    Friend Sub ShowOperator(ByVal operatorData As PermissionStore)
        If operatorData IsNot Nothing Then
            _label.Text = operatorData.GetSubjectName()
            If operatorData.GetHighlightColor() <> Color.Empty Then BackColor = operatorData.GetHighlightColor()
        End If
        Visible = True
    End Sub

    Friend Sub HideOperator()
        Visible = False
    End Sub
End Class

''' <summary>The host of the document control's flyout.</summary>
Public Class DocumentSource
    Inherits DevExpress.XtraEditors.XtraUserControl
End Class

''' <summary>
''' The content of the document control's second flyout: its actions, the layout and the grid columns to
''' customise and a cash movement to record, each a button that raises its event.
''' </summary>
Public Class ActionFlyoutContent
    Inherits DevExpress.XtraEditors.XtraUserControl

    Public Event CustomizeLayout()
    Public Event CustomizeGrid()
    Public Event CashMovement()

    Public Sub New()
        Dim buttons As New FlowLayoutPanel With {.Dock = DockStyle.Fill, .FlowDirection = FlowDirection.TopDown}
        Dim layoutButton As New DevExpress.XtraEditors.SimpleButton With {.Text = "Layout", .Width = 160}
        Dim gridButton As New DevExpress.XtraEditors.SimpleButton With {.Text = "Colonne", .Width = 160}
        Dim cashButton As New DevExpress.XtraEditors.SimpleButton With {.Text = "Movimento di cassa", .Width = 160}
        AddHandler layoutButton.Click, Sub() RaiseEvent CustomizeLayout()
        AddHandler gridButton.Click, Sub() RaiseEvent CustomizeGrid()
        AddHandler cashButton.Click, Sub() RaiseEvent CashMovement()
        buttons.Controls.AddRange({layoutButton, gridButton, cashButton})
        Controls.Add(buttons)
    End Sub
End Class
