' Dialog that fills its caption and a formatted sale price from a parser built on the title, and
' lets callers read and set the code and image path fields.
Partial Public NotInheritable Class ArticleForm
    Private ReadOnly _helper As PriceTagCodeParser

    Public Sub New(titolo As String, articolo As CALTEVEX.COM.dati.articolo)
        ' Inizializza il codice handler.
        _helper = New PriceTagCodeParser(titolo)

        ' Questa chiamata è richiesta da Progettazione Windows Form.
        InitializeComponent()

        ' These assignments must follow InitializeComponent, which creates the edit controls they
        ' write to.
        Me.CaptionEdit.Text = _helper.ExtractValue()
        ' The article's sale price is formatted with the string that
        ' ResourceStringResolver.GetString returns for this key.
        DescriptionEdit.Text = _helper.ReadSalePrice(articolo).ToString(ResourceStringResolver.GetString(358634584))

    End Sub

    Public Function GetCode() As String
        Return CodeEdit.Text
    End Function

    Public Sub SetCode(value As String)
        CodeEdit.Text = value
    End Sub

    Public Function GetImagePath() As String
        Return ImagePathEdit.Text
    End Function

    Public Sub SetImagePath(value As String)
        ImagePathEdit.Text = value
    End Sub

End Class
