' Stand-in for DevExpress.XtraBars.Alerter: an alert is a small window with its caption, text, image and buttons.

Namespace DevExpress.XtraBars.Alerter

    Public Class AlertInfo
        Public Sub New(caption As String, text As String, Optional image As Image = Nothing)
            Me.Caption = caption : Me.Text = text : Me.Image = image
        End Sub
        Public Property Caption As String
        Public Property Text As String
        Public Property Image As Image
    End Class

    Public Class AlertButton
        Public Property Image As Image
        Public Property Name As String
        Public Property Visible As Boolean = True
    End Class

    Public Class AlertButtonCollection
        Inherits List(Of AlertButton)
    End Class

    Public Class AlertButtonClickEventArgs
        Inherits EventArgs
        Public Sub New(button As AlertButton, info As AlertInfo, form As Form)
            Me.Button = button : Me.Info = info : Me.AlertForm = form
        End Sub
        Public ReadOnly Property Button As AlertButton
        Public ReadOnly Property Info As AlertInfo
        Public ReadOnly Property AlertForm As Form
    End Class

    ''' <summary>The built-in buttons of an alert window.</summary>
    Public Class AlertFormButtons
        Public ReadOnly Property PinButton As New AlertPinButton
    End Class

    Public Class AlertPinButton
        Public ReadOnly Property Down As Boolean
        Public Sub SetDown(value As Boolean)
            _Down = value
        End Sub
    End Class

    Public Class AlertFormLoadEventArgs
        Inherits EventArgs
        Public Sub New(form As Form, buttons As AlertFormButtons)
            Me.AlertForm = form : Me.Buttons = buttons
        End Sub
        Public ReadOnly Property AlertForm As Form
        Public ReadOnly Property Buttons As AlertFormButtons
    End Class

    Public Class AlertControl
        Inherits Component

        Public Sub New()
        End Sub
        Public Sub New(container As IContainer)
            container?.Add(Me)
        End Sub

        Public Property AllowHtmlText As Boolean
        Public ReadOnly Property Buttons As New AlertButtonCollection
        Public Event FormLoad As EventHandler(Of AlertFormLoadEventArgs)
        Public Event ButtonClick As EventHandler(Of AlertButtonClickEventArgs)

        ''' <summary>Shows a small window near the bottom right corner of the screen; it closes after AutoFormDelay unless pinned.</summary>
        Public Sub Show(owner As Form, info As AlertInfo)
            Dim f As New Form With {.FormBorderStyle = FormBorderStyle.FixedToolWindow, .ShowInTaskbar = False, .TopMost = True,
                .StartPosition = FormStartPosition.Manual, .Size = New Size(360, 140), .Text = info.Caption}
            Dim text As String = info.Text
            ' With AllowHtmlText on, this stub turns <br> into a line break and strips every other
            ' tag, so the text shows unformatted, unlike DevExpress, which renders the HTML
            ' formatting.
            If AllowHtmlText AndAlso text IsNot Nothing Then text = System.Text.RegularExpressions.Regex.Replace(text.Replace("<br>", vbCrLf), "<[^>]+>", "")
            If info.Image IsNot Nothing Then f.Controls.Add(New PictureBox With {.Image = info.Image, .Dock = DockStyle.Left, .Width = 48, .SizeMode = PictureBoxSizeMode.Zoom})
            Dim bar As New FlowLayoutPanel With {.Dock = DockStyle.Bottom, .Height = 30}
            For Each b In Buttons.Where(Function(x) x.Visible)
                Dim btn As New Button With {.Image = b.Image, .Text = If(b.Image Is Nothing, b.Name, ""), .AutoSize = True, .Tag = b}
                AddHandler btn.Click, Sub(s, e) RaiseEvent ButtonClick(Me, New AlertButtonClickEventArgs(DirectCast(DirectCast(s, Button).Tag, AlertButton), info, f))
                bar.Controls.Add(btn)
            Next
            f.Controls.Add(New Label With {.Text = text, .Dock = DockStyle.Fill, .Padding = New Padding(6)})
            f.Controls.Add(bar)
            Dim wa = Screen.PrimaryScreen.WorkingArea
            f.Location = New Point(wa.Right - f.Width - 8, wa.Bottom - f.Height - 8)
            Dim btns As New AlertFormButtons
            RaiseEvent FormLoad(Me, New AlertFormLoadEventArgs(f, btns))
            ' The delay is fixed at 7000 ms here, while DevExpress takes it from
            ' AlertControl.AutoFormDelay, which this stub lacks (its default there is also 7000
            ' ms).
            Dim t As New Timer With {.Interval = 7000}
            AddHandler t.Tick, Sub()
                                   t.Stop()
                                   If Not btns.PinButton.Down AndAlso Not f.IsDisposed Then f.Close()
                               End Sub
            AddHandler f.FormClosed, Sub() t.Dispose()
            f.Show(owner)
            t.Start()
        End Sub
    End Class
End Namespace
