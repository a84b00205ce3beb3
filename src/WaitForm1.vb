''' <summary>The wait form that MainForm2 shows during long work, with a caption and a description.</summary>
Public Class WaitForm1
    Inherits WaitForm

    ''' <summary>
    ''' The caption reads "Attendere..." until SetCaption replaces it.
    ''' </summary>
    Private ReadOnly CaptionLabel As New DevExpress.XtraEditors.LabelControl With {.Dock = DockStyle.Top, .Height = 30, .TextAlign = ContentAlignment.MiddleCenter, .Text = "Attendere..."}
    Private ReadOnly DescriptionLabel As New DevExpress.XtraEditors.LabelControl With {.Dock = DockStyle.Fill, .TextAlign = ContentAlignment.MiddleCenter}

    Public Sub New()
        ClientSize = New Size(300, 80)
        ' The fill label is added before the top-docked caption, so the caption is laid out first
        ' and the description fills only the space below it.
        Controls.Add(DescriptionLabel)
        Controls.Add(CaptionLabel)
    End Sub

    Public Overrides Sub SetCaption(ByVal caption As String)
        MyBase.SetCaption(caption)
        CaptionLabel.Text = caption
        ' Refresh repaints at once, so the new text shows without waiting for a later paint
        ' message.
        Refresh()
    End Sub

    Public Overrides Sub SetDescription(ByVal description As String)
        MyBase.SetDescription(description)
        DescriptionLabel.Text = description
        Refresh()
    End Sub
End Class
