' Shared helpers for file and directory work. They clean file names, pick paths that are not yet
' taken, copy files while creating the target folder, tell files from directories, and check
' whether a folder can be written to. No state is kept between calls. Several methods build on
' others: SanitizeFileName relies on ContainsAnyChars, CreateTempDirectory on
' CreateUniqueTempPath, GetUniqueDirectoryName on GetPathKind, and IsDirectoryWritable on
' SanitizeFileName.
Imports System.IO
Imports Microsoft.VisualBasic.FileIO

Public NotInheritable Class FileUtilities


  ''' <summary>
  ''' Internal use only.
  ''' </summary>
  Friend Shared Function ContainsAnyChar(text As String, characters As String) As Boolean

    ' An empty text or an empty character set returns False before any scan; in VB a Nothing
    ' string also compares equal to String.Empty here.
    If text = String.Empty Then
      Return False
    End If
    If characters = String.Empty Then
      Return False
    End If

    ' Stops at the first character of characters found anywhere in text, e.g. text "a.b" with
    ' characters "/." returns True when the loop reaches index 1.
    For index As Integer = 0 To characters.Length - 1
      If text.Contains(characters(index)) Then
        Return True
      End If
    Next
    Return False

  End Function
  Friend Shared Function ContainsAnyChars(text As String, characters As Char()) As Boolean

    If text = String.Empty Then
      Return False
    End If
    ' An empty array builds an empty string, so this returns False without scanning.
    If New String(characters) = String.Empty Then
      Return False
    End If

    For index As Integer = 0 To characters.Length - 1
      If text.Contains(characters(index)) Then
        Return True
      End If
    Next
    Return False

  End Function

  ''' <summary>
  ''' Internal use only.
  ''' </summary>
  Friend Shared Function SanitizeFileName(fileName As String) As String

    fileName = fileName.Trim
    ' Trimming happens before the removal and the replacements, so surrounding whitespace is gone
    ' first; every invalid character is then replaced with the same resource string.
    fileName = fileName.Replace(ResourceStringResolver.GetString(358630430), String.Empty)

    ' The ContainsAnyChars check skips the replacement loop when no invalid file-name character
    ' occurs.
    If ContainsAnyChars(fileName, Path.GetInvalidFileNameChars) Then
      For Each invalidChar In Path.GetInvalidFileNameChars
        fileName = fileName.Replace(invalidChar.ToString, ResourceStringResolver.GetString(358682462))
      Next
    End If
    If ContainsAnyChars(fileName, Path.GetInvalidPathChars) Then
      For Each invalidChar In Path.GetInvalidPathChars
        fileName = fileName.Replace(invalidChar.ToString, ResourceStringResolver.GetString(358682462))
      Next
    End If

    Return fileName

  End Function

  ''' <summary>
  ''' Internal use only. Delete a file and does not throw any exception.
  ''' </summary>
  Friend Shared Sub DeleteFileQuietly(filePath As String)
    ' Every exception is swallowed, so the caller cannot tell whether the file was actually
    ' removed.
    Try
      File.Delete(filePath)
    Catch ex As Exception
    End Try
  End Sub

  ''' <summary>
  ''' Internal use only.
  ''' </summary>
  Friend Shared Sub DeleteDirectoryRecursive(folder As String)
    Try
      ' True removes all contents; the bare Throw passes any failure up with its original stack.
      Directory.Delete(folder, True)
    Catch ex As Exception
      Throw
    End Try
  End Sub

  Public Shared Function CreateUniqueTempPath() As String

    Dim tempPath As String = String.Empty

    ' Joins a random name, stripped of its extension, to the temp folder, and repeats until the
    ' path is neither an existing directory nor an existing file; nothing is created here.
    Do
      tempPath = Path.GetRandomFileName
      tempPath = Path.GetFileNameWithoutExtension(tempPath)
      tempPath = Path.Combine(Path.GetTempPath(), tempPath)
    Loop Until False = Directory.Exists(tempPath) AndAlso False = File.Exists(tempPath)

    Return tempPath

  End Function

  ''' <summary>
  ''' Internal use only. Create a directory in the temp folder.
  ''' </summary>
  Friend Shared Function CreateTempDirectory() As String

    Dim tempPath As String = CreateUniqueTempPath()

    ' On failure String.Empty is returned instead of an exception, so callers must check for an
    ' empty result.
    Try
      Directory.CreateDirectory(tempPath)
      Return tempPath
    Catch
      Return String.Empty
    End Try

  End Function


  ''' <summary>
  ''' Internal use only.
  ''' </summary>
  Friend Shared Sub OpenContainingFolder(filePath As String, selectFile As Boolean)
    Try
      If selectFile Then
        ' With selectFile the command runs through Shell without waiting; otherwise the containing
        ' directory is passed to Process.Start. Any error is ignored.
        Shell(ResourceStringResolver.GetString(358682438) + filePath, AppWinStyle.NormalFocus, False)
      Else
        Process.Start(ResourceStringResolver.GetString(358682302), ResourceStringResolver.GetString(358682285) + Path.GetDirectoryName(filePath))
      End If
    Catch
    End Try
  End Sub


  ''' <summary>
  ''' Internal use only.
  ''' </summary>
  Friend Shared Function GetFileName(filePath As String) As String
    Return Path.GetFileName(filePath)
  End Function

  ''' <summary>
  ''' Internal use only.
  ''' </summary>
  Friend Shared Function GetFileExtension(filePath As String) As String
    Return Path.GetExtension(filePath)
  End Function

  Public Shared Sub EnsureDirectory(folder As String)
    If Not Directory.Exists(folder) Then
      Directory.CreateDirectory(folder)
    End If
  End Sub

  Public Shared Sub CopyFileCreatingDirectory(sourceFile As String, destinationFile As String, overwrite As Boolean)
    ' With overwrite False and an existing destination, the exception is thrown before any folder
    ' is created or any copy is attempted.
    If False = overwrite Then
      If File.Exists(destinationFile) Then
        Throw New BankSyncException
      End If
    End If
    Dim destinationFolder As String = Path.GetDirectoryName(destinationFile)
    ' GetDirectoryName gives an empty string for a bare file name, and in that case no folder is
    ' created.
    If destinationFolder <> String.Empty AndAlso Not Directory.Exists(destinationFolder) Then
      Directory.CreateDirectory(destinationFolder)
    End If
    File.Copy(sourceFile, destinationFile, overwrite)
  End Sub

  ''' <summary>
  ''' Internal use only.
  ''' </summary>
  Friend Shared Function GetUniqueFileName(fileName As String) As String

    Dim uniqueName As String
    Dim counter As Integer
    Dim folder As String
    Dim extension As String
    Dim baseName As String
    baseName = Path.GetFileNameWithoutExtension(fileName)
    extension = Path.GetExtension(fileName)
    folder = Path.GetDirectoryName(fileName)
    uniqueName = fileName
    counter = 1
    ' A name that does not exist is returned unchanged. Otherwise the counter starts at 1 and the
    ' pattern is filled with the base name and counter, then the extension is added and the result
    ' joined to the original folder. If the name and the first candidate both exist, the result
    ' uses counter 2.
    Do While File.Exists(uniqueName)
      Dim candidate As String = String.Format(ResourceStringResolver.GetString(358682259), baseName, counter)
      counter += 1
      uniqueName = Path.Combine(folder, candidate + extension)
    Loop
    Return uniqueName

  End Function

  ''' <summary>
  ''' Internal use only. Returns a directory name that does not exist yet.
  ''' </summary>
  Friend Shared Function GetUniqueDirectoryName(folder As String) As String

    ' Only an existing file is rejected; a missing path or a directory continues.
    If GetPathKind(folder) = PathKind.File Then Throw New ArgumentException(ResourceStringResolver.GetString(358682255))

    Dim counter As Integer
    Dim uniqueName As String = folder
    counter = 1
    Do While True = Directory.Exists(uniqueName)
      ' The pattern is applied to the whole folder path, not just its last part, and only
      ' directories are checked in the loop.
      uniqueName = String.Format(ResourceStringResolver.GetString(358682259), folder, counter)
      counter += 1
    Loop
    Return uniqueName

  End Function

  ''' <summary>
  ''' Internal use only.
  ''' </summary>
  Friend Shared Function GetPathKind(itemPath As String) As PathKind

    ' Missing paths map to NotFound; other exceptions such as access errors reach the caller. Any
    ' attributes without the Directory flag count as File.
    Try
      Dim attributes As FileAttributes = File.GetAttributes(itemPath)
      If attributes.HasFlag(FileAttributes.Directory) Then
        Return PathKind.Directory
      End If
    Catch ex As FileNotFoundException
      Return PathKind.NotFound
    Catch ex As DirectoryNotFoundException
      Return PathKind.NotFound
    End Try

    Return PathKind.File

  End Function

  ''' <summary>
  ''' Internal use only.
  ''' </summary>
  Friend Shared Function IsDirectoryWritable(folder As String) As Boolean

    If False = Directory.Exists(folder) Then
      Return False
    End If

    Dim testFile As String = Path.Combine(folder, ResourceStringResolver.GetString(358638570))

    ' Switches to a GUID-based name when the fixed probe name already exists, so the existing file
    ' is not overwritten.
    If True = File.Exists(testFile) Then
      testFile = Path.Combine(folder, SanitizeFileName(Guid.NewGuid.ToString) + ResourceStringResolver.GetString(358682344))
    End If

    Try

      ' Any failure while creating or writing the probe returns False. A failed delete is ignored,
      ' so a leftover probe file still yields True.
      Using writer As New StreamWriter(testFile, False)
        writer.WriteLine(ResourceStringResolver.GetString(358638556))
        writer.Flush()
        writer.Close()
      End Using

      Try
        My.Computer.FileSystem.DeleteFile(testFile, UIOption.OnlyErrorDialogs, RecycleOption.DeletePermanently)
      Catch
      End Try

    Catch
      Return False
    End Try

    Return True

  End Function

  ''' <summary>
  ''' Describes a possible ItemType of a Path.
  ''' </summary>
  Friend Enum PathKind

    ''' <summary>
    ''' The path was identified as a directory.
    ''' </summary>
    Directory

    ''' <summary>
    ''' The path was identified as a file.
    ''' </summary>
    File

    ''' <summary>
    ''' The path was not found;
    ''' </summary>
    NotFound

  End Enum

End Class
