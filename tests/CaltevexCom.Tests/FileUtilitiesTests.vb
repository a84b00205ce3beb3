' Article images and expense attachments copied into the data folder; the writable check of the PDF folder.

Public Class FileUtilitiesTests

    <Fact>
    Public Sub CopiesIntoANewFolderButNotOverAnExistingFileUnlessAsked()
        ' The root folder does not exist yet, so the first copy must create root and its img
        ' subfolder.
        Dim root = Path.Combine(Path.GetTempPath(), Guid.NewGuid().ToString())
        Dim source = Path.Combine(Path.GetTempPath(), Guid.NewGuid().ToString() & ".txt")
        Dim target = Path.Combine(root, "img", "a.txt")
        Try
            File.WriteAllText(source, "one")
            FileUtilities.CopyFileCreatingDirectory(source, target, False)
            Assert.Equal("one", File.ReadAllText(target))
            File.WriteAllText(source, "two")
            ' Copying onto an existing file without permission to overwrite throws
            ' BankSyncException.
            Assert.Throws(Of BankSyncException)(Sub() FileUtilities.CopyFileCreatingDirectory(source, target, False))
            FileUtilities.CopyFileCreatingDirectory(source, target, True)
            Assert.Equal("two", File.ReadAllText(target))

            Assert.True(FileUtilities.IsDirectoryWritable(root))
            ' A folder that does not exist counts as not writable.
            Assert.False(FileUtilities.IsDirectoryWritable(Path.Combine(root, "missing")))
        Finally
            ' Clean-up runs even when an assertion fails, and the recursive delete also removes
            ' the img folder.
            File.Delete(source)
            Directory.Delete(root, True)
        End Try
    End Sub

End Class
