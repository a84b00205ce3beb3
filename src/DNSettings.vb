''' <summary>
''' The program's settings store: values by key and section under a path (percorso), kept in one
''' XML file in the program's data folder. A value is written as text and read back converted to
''' the type of the default the caller passes; a missing or unreadable value gives that default.
''' </summary>
Public Class DNSettings

    Public Enum eTipoStorage
        ST_REGISTRY
        ''' <summary>
        ''' The constructor ignores the chosen storage type, so every instance uses the same XML
        ''' file whatever value is passed.
        ''' </summary>
        eRegistro
    End Enum

    ''' <summary>
    ''' Both shared fields serve all instances, so the lock keeps reads and writes on the one cached
    ''' document from running concurrently.
    ''' </summary>
    Private Shared ReadOnly _lock As New Object()
    Private Shared _doc As XDocument

    ''' <summary>
    ''' percorso is part of each entry's lookup key, so two instances with different paths keep
    ''' separate values under the same key and section.
    ''' </summary>
    Public Property percorso As String = String.Empty

    Public Sub New(ByVal tipo As eTipoStorage)
    End Sub

    Private Shared ReadOnly Property FilePath As String
        Get
            Return Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData), AppPaths.DefaultAppName(), "settings.xml")
        End Get
    End Property

    Private Shared Function Document() As XDocument
        ' The file is read only on first use and then cached. A missing or unparsable file starts
        ' an empty settings root, and later outside edits to the file are not seen.
        If _doc Is Nothing Then
            Try
                If File.Exists(FilePath) Then _doc = XDocument.Load(FilePath)
            Catch ex As Exception
                _doc = Nothing
            End Try
            If _doc Is Nothing Then _doc = New XDocument(New XElement("settings"))
        End If
        Return _doc
    End Function

    Private Function Find(ByVal key As String, ByVal section As String) As XElement
        ' Each value is a v element with p, s and k attributes, and the first element whose three
        ' attributes all match is used.
        Return Document().Root.Elements("v").FirstOrDefault(Function(x) CStr(x.Attribute("p")) = percorso AndAlso CStr(x.Attribute("s")) = section AndAlso CStr(x.Attribute("k")) = key)
    End Function

    Public Function getValue(ByVal key As String, ByVal defaultValue As Object, ByVal section As String) As Object
        Dim text As String
        SyncLock _lock
            Dim el As XElement = Find(key, If(section, String.Empty))
            If el Is Nothing Then Return defaultValue
            text = el.Value
        End SyncLock
        If defaultValue Is Nothing OrElse TypeOf defaultValue Is String Then Return text
        Try
            Dim t As Type = defaultValue.GetType()
            ' For example, a default of 5 with stored text "12" gives 12, and stored "abc" fails
            ' the conversion and returns 5. Enum names are matched ignoring case.
            If t.IsEnum Then Return [Enum].Parse(t, text, True)
            Return Convert.ChangeType(text, t)
        Catch ex As Exception
            Return defaultValue
        End Try
    End Function

    Public Sub setValue(ByVal key As String, ByVal value As Object, ByVal section As String)
        SyncLock _lock
            section = If(section, String.Empty)
            Dim el As XElement = Find(key, section)
            If el Is Nothing Then
                el = New XElement("v", New XAttribute("p", percorso), New XAttribute("s", section), New XAttribute("k", key))
                Document().Root.Add(el)
            End If
            ' A Nothing value is stored as an empty string.
            el.Value = Convert.ToString(value)
            Directory.CreateDirectory(Path.GetDirectoryName(FilePath))
            ' The whole document is rewritten on every setValue call.
            Document().Save(FilePath)
        End SyncLock
    End Sub

    Public Sub scrivi(ByVal key As String, ByVal value As Object, ByVal section As String)
        setValue(key, value, section)
    End Sub

End Class
