' Lets the user pick a PNG, previews it and keeps a title, description and file path with it, all
' set and read by callers through get/set pairs. Browsing replaces the preview and records the
' file path.
Imports DevExpress.XtraEditors.DXErrorProvider

Public NotInheritable Class ImageSelectionForm

    Private filePath As String
    Private browsedImage As System.Drawing.Image

    Protected Friend Overrides Sub ConfirmDialog()
        ' The dialog confirms only when every validation rule passes; otherwise it stays open.
        If ValidationProvider.Validate() Then
            MyBase.ConfirmDialog()
        End If
    End Sub

    Public Function GetSelectedImage() As System.Drawing.Image
        Return ImagePreview.Image
    End Function

    Public Sub SetSelectedImage(ByVal v As System.Drawing.Image)
        ImagePreview.Image = v
    End Sub

    Public Function GetTitle() As String
        Return TitleEdit.Text
    End Function

    Public Sub SetTitle(ByVal v As String)
        TitleEdit.Text = v
    End Sub

    Public Function GetDescription() As String
        Return DescriptionEdit.Text
    End Function

    Public Sub SetDescription(ByVal v As String)
        DescriptionEdit.Text = v
    End Sub


    Public Function GetFilePath() As String
        Return filePath
    End Function

    Public Sub SetFilePath(ByVal v As String)
        filePath = v
    End Sub

    Private Sub BrowseButton_Click(ByVal sender As Object, ByVal e As EventArgs) Handles BrowseButton.Click
        Dim ofd As OpenFileDialog = New OpenFileDialog()

        Try
            ofd.Filter = ViewHelpers.GetLabelText() & "png (*.png)|*.png"
            ofd.Multiselect = False
            ofd.CheckFileExists = True

            If ofd.ShowDialog(Me) = Windows.Forms.DialogResult.OK Then
                ' Only an image this form loaded by browsing is disposed; one passed in through
                ' SetSelectedImage is left alone.
                Dim previousImage As System.Drawing.Image = ImagePreview.Image
                ImagePreview.Image = System.Drawing.Image.FromFile(ofd.FileName)
                If previousImage IsNot Nothing AndAlso previousImage Is browsedImage Then previousImage.Dispose()
                browsedImage = ImagePreview.Image
                ' If FromFile throws, the preview and path keep their earlier values.
                filePath = ofd.FileName
            End If

        Finally
            ' Runs even when loading the image throws.
            ofd.Dispose()
        End Try
    End Sub

End Class
