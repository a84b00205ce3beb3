''' <summary>
''' Shows the articles staged by the spreadsheet import and on OK creates them, copying each field
''' that the staged row and the article share by name and type; GetImportedCount gives the count imported.
''' </summary>
Public Class ArticleDialog
    Inherits SimpleDialog

    Private articles As XPCollection(Of CaltevexCom.memMaps.impArticolo)
    Private importedCount As Integer

    Public Sub New()
        Text = "Articoli da importare"
        AddHandler OkButton.Click, AddressOf ImportArticles
        ' OK must not close the dialog by itself: ImportArticles runs first and sets DialogResult
        ' when it has finished.
        OkButton.DialogResult = DialogResult.None
    End Sub

    Friend Sub BindArticles(ByVal staged As XPCollection(Of CaltevexCom.memMaps.impArticolo))
        articles = staged
        AddGrid(staged)
    End Sub

    Private Sub ImportArticles(ByVal sender As Object, ByVal e As EventArgs)
        importedCount = 0
        Dim failed As Boolean = False
        ' Writable article properties are keyed by name ignoring case, so a staged property
        ' "Descrizione" still fills "descrizione".
        Dim targets = GetType(CALTEVEX.COM.dati.articolo).GetProperties().Where(Function(p) p.CanWrite).ToDictionary(Function(p) p.Name, StringComparer.OrdinalIgnoreCase)
        Using session As New Session()
            For Each item In articles
                Try
                    Dim article As New CALTEVEX.COM.dati.articolo(session)
                    ' Only properties declared on the staged row's own type are read, not
                    ' inherited ones, and one is copied only when the article property's type can
                    ' hold its value.
                    For Each source In item.GetType().GetProperties().Where(Function(p) p.CanRead AndAlso p.DeclaringType Is item.GetType())
                        Dim target As Reflection.PropertyInfo = Nothing
                        If targets.TryGetValue(source.Name, target) AndAlso target.PropertyType.IsAssignableFrom(source.PropertyType) Then target.SetValue(article, source.GetValue(item))
                    Next
                    article.dataCreazione = Date.Now
                    article.dataUltimaModifica = Date.Now
                    article.Save()
                    importedCount += 1
                Catch
                    failed = True
                End Try
            Next
        End Using
        ' Any failure gives Abort even though earlier rows were saved. GetImportedCount still
        ' reports how many were created.
        DialogResult = If(failed, DialogResult.Abort, DialogResult.OK)
    End Sub

    Friend Function GetImportedCount() As Integer
        Return importedCount
    End Function
End Class
