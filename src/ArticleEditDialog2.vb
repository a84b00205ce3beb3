''' <summary>
''' Picks or edits a rented article: the article, its serial number, its rental state and notes.
''' Opened with an article it edits that rental item (the article and serial stay fixed).
''' </summary>
Public Class ArticleEditDialog2
    Inherits SimpleDialog

    Private ReadOnly Session As DevExpress.Xpo.Session
    Private ReadOnly ArticleLookUp As New DevExpress.XtraEditors.LookUpEdit
    Private ReadOnly SerialEdit As New DevExpress.XtraEditors.TextEdit
    Private ReadOnly StateCombo As New ComboBox With {.DropDownStyle = ComboBoxStyle.DropDownList}
    Private ReadOnly NoteEdit As New DevExpress.XtraEditors.MemoEdit With {.Height = 70}

    Public Sub New()
        ' With no article, a new Session is created and the state starts at DISP. Because editing
        ' is False, article and serial can be chosen and the state is locked.
        Me.New(Nothing, String.Empty, RentalHelper.RentalStatus.DISP, String.Empty, False)
    End Sub

    Public Sub New(ByVal article As CALTEVEX.COM.dati.articolo, ByVal serial As String, ByVal state As RentalHelper.RentalStatus, ByVal note As String, ByVal editing As Boolean)
        Text = "Articolo a noleggio"
        ' The lookup loads from the article's own session, so a chosen gid refers to objects in
        ' the same session as the edited article.
        Session = If(article IsNot Nothing, article.Session, New DevExpress.Xpo.Session())
        ArticleLookUp.Properties.DataSource = New DevExpress.Xpo.XPCollection(Of CALTEVEX.COM.dati.articolo)(Session)
        ArticleLookUp.Properties.DisplayMember = "descrizione"
        ArticleLookUp.Properties.ValueMember = "gid"
        ' Every enum value is offered as a boxed item, so setting SelectedItem to a state below
        ' selects the matching entry.
        StateCombo.Items.AddRange([Enum].GetValues(GetType(RentalHelper.RentalStatus)).Cast(Of Object)().ToArray())
        AddRow("Articolo", ArticleLookUp)
        AddRow("Seriale", SerialEdit)
        AddRow("Stato", StateCombo)
        AddRow("Note", NoteEdit)
        If article IsNot Nothing Then ArticleLookUp.EditValue = article.gid
        SerialEdit.Text = serial
        StateCombo.SelectedItem = state
        NoteEdit.Text = note
        ' In edit mode only the state can change. In pick mode it keeps the value passed in.
        ArticleLookUp.Enabled = Not editing
        SerialEdit.Enabled = Not editing
        StateCombo.Enabled = editing
    End Sub

    Public Function getIdArticolo() As Guid
        ' No selection, or a value that is not a Guid, returns Guid.Empty.
        Return If(TypeOf ArticleLookUp.EditValue Is Guid, CType(ArticleLookUp.EditValue, Guid), Guid.Empty)
    End Function

    Public Function getSeriale() As String
        ' Whitespace is trimmed, so " AB12 " returns "AB12".
        Return SerialEdit.Text.Trim()
    End Function

    Public Function getStato() As RentalHelper.RentalStatus
        Return CType(StateCombo.SelectedItem, RentalHelper.RentalStatus)
    End Function

    Public Function getNote() As String
        Return NoteEdit.Text
    End Function
End Class
