' Works out the data folder from a stored setting, falling back to a default under the application
' data path, and creates the folder if it is missing. The database file path is built inside that
' folder. A new folder is stored only if it already exists. Each new document internal id is one
' past the top record.
Imports System.IO
Imports DevExpress.Xpo
Imports DevExpress.Xpo.DB
Imports CALTEVEX.COM.dati

Public NotInheritable Class DataFolder

    Friend Shared Function GetDataFolderPath() As String

        Dim par As DNSettings
        Dim sePath As String = Path.Combine(AppPaths.GetDefaultDataPath(), ResourceStringResolver.GetString(358669982))
        par = SettingsProvider.GetSettings()
        ' The combined default path is passed as the fallback value for the settings lookup.
        Dim seDir As String = par.getValue(ResourceStringResolver.GetString(358669957), sePath, ResourceStringResolver.GetString(358670069))
        par = Nothing
        ' Callers get back either an existing directory or an exception from CreateDirectory.
        If Directory.Exists(seDir) = False Then
            Directory.CreateDirectory(seDir)
        End If
        Return seDir

    End Function

    Friend Shared Sub SetDataFolderPath(ByVal folder As String)
        ' Unlike GetDataFolderPath, a missing folder is rejected rather than created.
        If Directory.Exists(folder) = False Then
            Throw New DirectoryNotFoundException(ResourceStringResolver.GetString(358670055))
        End If

        Dim par As DNSettings = SettingsProvider.GetSettings()
        par.setValue(ResourceStringResolver.GetString(358669957), folder, ResourceStringResolver.GetString(358670069))
    End Sub

    Friend Shared Function GetDatabaseFilePath() As String
        Dim dataDir As String = GetDataFolderPath()

        Dim dataPath As String = Path.Combine(dataDir, ResourceStringResolver.GetString(358669879))
        Return dataPath
    End Function

    Friend Shared Function GetNextInternalId(ByVal sess As Session) As Integer
        Using documenti As New XPCollection(Of documentoDiSpesa_Tes)(sess, Nothing, New SortProperty(ResourceStringResolver.GetString(358669871), SortingDirection.Descending))
            ' Deleted records are included, so their ids are not handed out again.
            documenti.SelectDeleted = True
            documenti.TopReturnedObjects = 1
            If documenti.Count > 0 Then
                Return documenti(0).idInterno + 1
            Else
                ' An empty collection yields 1.
                Return 1
            End If
        End Using
    End Function
End Class
