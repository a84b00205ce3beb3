' Edits a single categoriaWeb record in a toolbar dialog. The constructor binds the object and its
' Session to the form and stores an optional validation handler. It also sets the caption and date
' labels depending on whether the record is new. ConfirmDialog either defers entirely to that
' handler or, for a new record, assigns the gid and dates and saves it. While editing, the browse
' button loads an image into the editor and onto the object. Leaving the title field derives a
' unique slug, which is written to both the object and CodeEdit.
Partial Public NotInheritable Class CategoryEditForm2
    Inherits ToolbarForm
    '
    Private ReadOnly oggetto As CALTEVEX.COM.dati.categoriaWeb
    '
    Friend Sub New(ByVal obj As CALTEVEX.COM.dati.categoriaWeb, ByVal e As ToolbarForm.RecordCheckHandler)
        '
        ' This call is required by the Windows Form Designer.
        InitializeComponent()
        '
        ' Add any initialization after the InitializeComponent() call.
        '
        Categories.Session = obj.Session
        '
        oggetto = obj
        '
        DataSession = obj.Session
        ' When set, this handler replaces the built-in save in ConfirmDialog.
        Validator = e
        '
        Categories.Add(obj)
        '
        If Me.oggetto.gid = Guid.Empty Then
            ' An empty gid marks a record not yet saved, so both date captions show the current
            ' time.
            Me.Text = "Aggiungi una Categoria reparto"
            Me.SetDateCaptions(Date.Now, Date.Now)
            '
        Else
            '
            Me.SetDateCaptions(Me.oggetto.dataCreazione, Me.oggetto.dataUltimaModifica)
            '
            Me.Text = "Modifica la Categoria reparto"
            '
        End If
        '
        ' imposto il bordo
        Try
            ' The control is looked up by name; if it is missing or not a DataLayoutControl, the
            ' empty Catch simply skips the styling.
            Dim dlc As DevExpress.XtraDataLayout.DataLayoutControl = Me.Controls("DataLayoutControl2")
            dlc.OptionsView.HighlightFocusedItem = True
            dlc.OptionsView.AllowHotTrack = True
        Catch
        End Try
        '
    End Sub
    '
    'Wizard Save
    '
    Protected Friend Overrides Sub ConfirmDialog()
        '
        If Me.ValidationProvider.Validate = False Then Exit Sub
        '
        If Me.Validator IsNot Nothing Then
            ' The base ConfirmDialog runs only if the handler leaves aa True. In this branch the
            ' form never saves the object itself.
            Dim aa As Boolean = False
            '
            Me.Validator(Me.oggetto, aa)
            If aa = True Then
                MyBase.ConfirmDialog()
            End If
            Exit Sub
        End If
        '
        ' è un nuovo record
        If Me.oggetto.gid <> Guid.Empty Then
            ' Without a handler, only new records can be saved here, so an already assigned gid is
            ' treated as an error.
            Throw New Exception("rilevato un errore di programmazione nell'inserimento del gid")
        End If

        '
        Try
            With Me.oggetto
                .gid = Guid.NewGuid
                .dataCreazione = Date.Now
                .dataUltimaModifica = Date.Now
                .Save()
            End With
            '
            Me.DialogResult = Windows.Forms.DialogResult.OK
            '
        Catch ex As Exception

            ' Clearing the gid again lets a later confirm attempt pass the new-record check above.
            Me.oggetto.gid = Guid.Empty
            Dim reporter As New ErrorReporter("Non riesco a salvare questa categoria", ex, "wizard")
            reporter.ShowErrorDialog(True)
        End Try
        '
    End Sub
    '
    Private Sub categoria_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        '
        Me.TitleEdit.Focus()
        '
    End Sub

    Private Sub BrowseButton_Click(sender As Object, e As EventArgs) Handles BrowseButton.Click

        Dim ofd As New OpenFileDialog
        Try
            ofd.Filter = ViewHelpers.GetLabelText() & "custom_categorie_extensions|*.*"
            ofd.Multiselect = False
            ofd.CheckFileExists = True
            '
            If ofd.ShowDialog(Me) = Windows.Forms.DialogResult.OK Then
                ' The file is read once. Each Image gets its own MemoryStream, so the editor and
                ' the object hold separate Image instances.
                Dim imgBytes As Byte() = System.IO.File.ReadAllBytes(ofd.FileName)
                Me.ImageEdit.Image = Image.FromStream(New System.IO.MemoryStream(imgBytes))
                oggetto.imgThumb = ImageHelper.LoadResizedBitmap(ofd.FileName, ImageHelper.GetThumbnailHeight())
                oggetto.image = Image.FromStream(New System.IO.MemoryStream(imgBytes))
                oggetto.imageFileName = System.IO.Path.GetFileName(ofd.FileName)
            End If
        Finally
            ofd.Dispose()
        End Try
        '
    End Sub

    Private Sub TitleEdit_Validated(sender As Object, e As EventArgs) Handles TitleEdit.Validated
        '
        ' gestione slug
        Dim slug As String = String.Empty
        Try
            ' If GetSlug throws, the empty Catch leaves slug as String.Empty, and that value is
            ' still assigned below.
            slug = DateFormatter.GetSlug(TitleEdit.Text)
            Dim s1 As CALTEVEX.COM.dati.categoriaWeb = Me.GetSession().FindObject(Of CALTEVEX.COM.dati.categoriaWeb)(DevExpress.Data.Filtering.CriteriaOperator.Parse("slug=?", slug))
            If s1 IsNot Nothing AndAlso s1 IsNot Me.oggetto Then
                ' trovato uno slug uguale
                For i1 As Integer = 1 To 6
                    ' Suffixes _1 to _6 are tried in turn. For example, if "abc" and "abc_1"
                    ' belong to other records, the result is "abc_2". If all six are taken, slug
                    ' stays the unsuffixed duplicate.
                    Dim s2 As String = String.Format("{0}_{1}", slug, i1)
                    '
                    Dim s3 As CALTEVEX.COM.dati.categoriaWeb = Me.GetSession().FindObject(Of CALTEVEX.COM.dati.categoriaWeb)(DevExpress.Data.Filtering.CriteriaOperator.Parse("slug=?", s2))
                    If s3 Is Nothing OrElse s3 Is Me.oggetto Then
                        slug = s2
                        Exit For
                    End If
                Next
            End If
        Catch
        End Try
        ' The slug is always written, even when the lookup failed.
        Me.oggetto.slug = slug
        Me.CodeEdit.Text = Me.oggetto.slug
        '
    End Sub
End Class
