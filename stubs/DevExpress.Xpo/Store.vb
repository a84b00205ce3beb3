' Stand-in for XPO (DevExpress.Xpo.DB): the store, SQLite through Mono.Data.Sqlite, in a file or in memory.
' A statement that is only a hidden-string placeholder (the number of a hidden string) is unknown here and is not
' decoded: it changes nothing and returns no rows.

Namespace DevExpress.Xpo.DB
    Public Enum AutoCreateOption
        DatabaseAndSchema
        SchemaOnly
        None
        SchemaAlreadyExists
    End Enum

    Public Enum SortingDirection
        Ascending
        Descending
    End Enum

    Public Enum DBColumnType
        [Boolean]
        [Byte]
        [SByte]
        [Char]
        [Decimal]
        [Double]
        [Single]
        Int32
        UInt32
        Int16
        UInt16
        Int64
        UInt64
        [String]
        DateTime
        Guid
        TimeSpan
        ByteArray
        Unknown
    End Enum

    Public Interface IDataStore
        ReadOnly Property AutoCreateOption As AutoCreateOption
    End Interface

    Public Interface IDataStoreSchemaExplorer
        Function GetStorageTables(ParamArray tables As String()) As DBTable()
    End Interface

    Public Class DBColumn
        Public Property Name As String
        Public Property ColumnType As DBColumnType

        Public Overloads Shared Function [GetType](type As DBColumnType) As Type
            Select Case type
                Case DBColumnType.ByteArray : Return GetType(Byte())
                Case DBColumnType.Unknown : Return GetType(Object)
                Case Else : Return System.Type.GetType("System." & type.ToString())
            End Select
        End Function

        Friend Shared Function Of_(t As Type) As DBColumnType
            If t Is Nothing Then Return DBColumnType.Unknown
            If t Is GetType(Byte()) Then Return DBColumnType.ByteArray
            Dim v As DBColumnType
            If [Enum].TryParse(t.Name, v) Then Return v
            Return DBColumnType.Unknown
        End Function
    End Class

    Public Class DBTable
        Public Property Name As String
        Public ReadOnly Property Columns As New List(Of DBColumn)

        Public Function GetColumn(columnName As String) As DBColumn
            Return Columns.FirstOrDefault(Function(c) String.Equals(c.Name, columnName, StringComparison.OrdinalIgnoreCase))
        End Function
    End Class

    Public Class SelectStatementResultRow
        Public ReadOnly Values As Object()
        Public Sub New(values As Object())
            Me.Values = values
        End Sub
    End Class

    Public Class SelectStatementResult
        Public ReadOnly Rows As SelectStatementResultRow()
        Public Sub New(rows As SelectStatementResultRow())
            Me.Rows = rows
        End Sub
    End Class

    Public Class SelectedData
        Public ReadOnly ResultSet As SelectStatementResult()
        Public Sub New(ParamArray resultSet As SelectStatementResult())
            Me.ResultSet = resultSet
        End Sub
    End Class

    Public NotInheritable Class AccessConnectionProvider
        Public Shared Function GetConnectionString(database As String, Optional userId As String = Nothing, Optional password As String = Nothing) As String
            ' The stub ignores userId and password and leaves them out of the string, unlike XPO's
            ' Access provider, which writes them into the connection string it returns.
            Return "XpoProvider=MSAccess;Data Source=" & database & ";"
        End Function
    End Class

    ' The SQLite store. A connection string names a file ("Data Source=path"); the default constructor keeps it in memory.
    Public Class InMemoryDataStore
        Implements IDataStore, IDataStoreSchemaExplorer, IDisposable

        Friend ReadOnly Connection As SqliteConnection
        Friend ReadOnly ConnectionString As String
        Private ReadOnly _columns As New Dictionary(Of String, HashSet(Of String))(StringComparer.OrdinalIgnoreCase)
        Private ReadOnly _nextKey As New Dictionary(Of String, Long)(StringComparer.OrdinalIgnoreCase)
        Private ReadOnly _inserts As New Dictionary(Of String, SqliteCommand)(StringComparer.OrdinalIgnoreCase)
        Private _tx As SqliteTransaction
        Private _txDepth As Integer
        Public ReadOnly Property AutoCreateOption As AutoCreateOption Implements IDataStore.AutoCreateOption

        Public Sub New()
            Me.New(AutoCreateOption.DatabaseAndSchema)
        End Sub

        Public Sub New(autoCreateOption As AutoCreateOption)
            Me.AutoCreateOption = autoCreateOption
            Connection = New SqliteConnection("Data Source=:memory:")
            Connection.Open()
        End Sub

        Friend Sub New(connectionString As String, autoCreateOption As AutoCreateOption)
            Me.ConnectionString = connectionString
            Me.AutoCreateOption = autoCreateOption
            Dim path = DataSource(connectionString)
            If path Is Nothing Then Throw New ArgumentException("The connection string names no data source: " & connectionString)
            If Not File.Exists(path) AndAlso autoCreateOption <> AutoCreateOption.DatabaseAndSchema Then
                Throw New FileNotFoundException("The database file does not exist: " & path)
            End If
            Connection = New SqliteConnection("Data Source=" & path)
            Connection.Open()
        End Sub

        Private Shared Function DataSource(cs As String) As String
            For Each part In cs.Split(";"c)
                Dim i = part.IndexOf("="c)
                If i > 0 AndAlso part.Substring(0, i).Trim().Equals("Data Source", StringComparison.OrdinalIgnoreCase) Then Return part.Substring(i + 1).Trim()
            Next
            Return Nothing
        End Function

        Private ReadOnly Property CanCreateSchema As Boolean
            Get
                Return AutoCreateOption = AutoCreateOption.DatabaseAndSchema OrElse AutoCreateOption = AutoCreateOption.SchemaOnly
            End Get
        End Property

        ' Values as the store keeps them.
        Friend Shared Function ToDb(v As Object) As Object
            If v Is Nothing Then Return DBNull.Value
            If TypeOf v Is PersistentBase Then
                Dim o = DirectCast(v, PersistentBase)
                Return ToDb(o.ClassInfo.KeyProperty.GetValue(o))
            End If
            If TypeOf v Is Guid Then Return v.ToString()
            If TypeOf v Is Date AndAlso CDate(v) = Date.MinValue Then Return DBNull.Value ' an unset date is stored as null
            If TypeOf v Is Date Then Return CDate(v).ToString("yyyy-MM-dd HH:mm:ss.fff", Globalization.CultureInfo.InvariantCulture)
            If TypeOf v Is Decimal Then Return CDbl(v)
            If TypeOf v Is Boolean Then Return If(CBool(v), 1L, 0L)
            If TypeOf v Is TimeSpan Then Return CType(v, TimeSpan).Ticks
            If TypeOf v Is Color Then Return If(CType(v, Color).IsEmpty, DBNull.Value, CObj(CType(v, Color).ToArgb())) ' an empty colour is stored as null
            If v.GetType().IsEnum Then Return Convert.ToInt64(v)
            Return v
        End Function

        Private Shared Function SqlType(t As Type) As String
            t = If(Nullable.GetUnderlyingType(t), t)
            If GetType(PersistentBase).IsAssignableFrom(t) Then
                Dim k = XPDictionary.Default.GetClassInfo(t).KeyProperty
                Return If(k Is Nothing, "TEXT", SqlType(k.MemberType))
            End If
            If t Is GetType(Object) Then Return "" ' no declared type: each value keeps its own (a tagged text, or bytes)
            If t Is GetType(String) OrElse t Is GetType(Guid) OrElse t Is GetType(Char) Then Return "TEXT"
            If t Is GetType(Date) Then Return "DATETIME"
            If t Is GetType(Byte()) Then Return "BLOB"
            If t Is GetType(Decimal) OrElse t Is GetType(Double) OrElse t Is GetType(Single) Then Return "REAL"
            Return "INTEGER"
        End Function

        Private Shared Function Q(name As String) As String
            Return """" & name.Replace("""", """""") & """"
        End Function

        Friend Function Command(sql As String, Optional names As IEnumerable(Of String) = Nothing, Optional values As IEnumerable(Of Object) = Nothing) As SqliteCommand
            Dim cmd = Connection.CreateCommand()
            cmd.CommandText = sql
            cmd.Transaction = _tx
            If values IsNot Nothing Then
                Dim n = If(names, New String() {}).ToArray()
                Dim i = 0
                For Each v In values
                    Dim p = cmd.CreateParameter()
                    ' A value whose name the statement doesn't use binds by position, to its "?", as the program's Access provider binds.
                    If i < n.Length AndAlso Not String.IsNullOrEmpty(n(i)) AndAlso sql.IndexOf(n(i).TrimStart("@"c, ":"c, "$"c), StringComparison.OrdinalIgnoreCase) >= 0 Then p.ParameterName = If("@:$".Contains(n(i)(0)), n(i), "@" & n(i))
                    p.Value = ToDb(v)
                    cmd.Parameters.Add(p)
                    i += 1
                Next
            End If
            Return cmd
        End Function

        Private Shared Function IsUnknown(sql As String) As Boolean
            Return PlaceholderProperty.IsPlaceholder(sql?.Trim())
        End Function

        Friend Function Execute(sql As String, Optional names As IEnumerable(Of String) = Nothing, Optional values As IEnumerable(Of Object) = Nothing) As Integer
            If IsUnknown(sql) Then Return 0
            Using cmd = Command(sql, names, values)
                Try
                    Return cmd.ExecuteNonQuery()
                Catch ex As SqliteException When ex.ErrorCode = SQLiteErrorCode.Constraint
                    Throw New Exceptions.ConstraintViolationException(sql, ex.Message, ex)
                End Try
            End Using
        End Function

        Friend Function Scalar(sql As String, Optional names As IEnumerable(Of String) = Nothing, Optional values As IEnumerable(Of Object) = Nothing) As Object
            If IsUnknown(sql) Then Return Nothing
            Using cmd = Command(sql, names, values)
                Dim r = cmd.ExecuteScalar()
                Return If(TypeOf r Is DBNull, Nothing, r)
            End Using
        End Function

        ' Runs a query; with metadata, a first result set describes the columns (name, type name of the store, DBColumnType name).
        Friend Function Query(sql As String, names As IEnumerable(Of String), values As IEnumerable(Of Object), withMetadata As Boolean) As SelectedData
            If IsUnknown(sql) Then Return New SelectedData(Enumerable.Repeat(New SelectStatementResult({}), If(withMetadata, 2, 1)).ToArray())
            Using cmd = Command(sql, names, values), rd = cmd.ExecuteReader()
                Dim sets As New List(Of SelectStatementResult)
                Do
                    Dim rows As New List(Of SelectStatementResultRow)
                    While rd.Read()
                        Dim vals(rd.FieldCount - 1) As Object
                        For i = 0 To rd.FieldCount - 1
                            vals(i) = ReadValue(rd, i)
                        Next
                        rows.Add(New SelectStatementResultRow(vals))
                    End While
                    If withMetadata Then
                        Dim meta As New List(Of SelectStatementResultRow)
                        For col = 0 To rd.FieldCount - 1
                            Dim i = col
                            Dim t = rows.Select(Function(r) r.Values(i)).FirstOrDefault(Function(v) v IsNot Nothing)?.GetType()
                            meta.Add(New SelectStatementResultRow({rd.GetName(i), rd.GetDataTypeName(i), DBColumn.Of_(If(t, rd.GetFieldType(i))).ToString()}))
                        Next
                        sets.Add(New SelectStatementResult(meta.ToArray()))
                    End If
                    sets.Add(New SelectStatementResult(rows.ToArray()))
                Loop While rd.NextResult()
                Return New SelectedData(sets.ToArray())
            End Using
        End Function

        Private Shared Function ReadValue(rd As IDataReader, i As Integer) As Object
            Dim v As Object
            Try
                v = rd.GetValue(i)
            Catch ex As FormatException
                v = rd.GetString(i)
            End Try
            Return If(TypeOf v Is DBNull, Nothing, v)
        End Function

        ' Makes sure the class's table and columns exist, as AutoCreateOption allows.
        Friend Function EnsureTable(ci As XPClassInfo) As Boolean
            Dim cols As HashSet(Of String) = Nothing
            If Not _columns.TryGetValue(ci.TableName, cols) Then
                cols = New HashSet(Of String)(StringComparer.OrdinalIgnoreCase)
                Using cmd = Command("PRAGMA table_info(" & Q(ci.TableName) & ")"), rd = cmd.ExecuteReader()
                    While rd.Read()
                        cols.Add(rd.GetString(1))
                    End While
                End Using
                If cols.Count = 0 Then
                    If Not CanCreateSchema Then Throw New Exceptions.SchemaCorrectionNeededException("Table " & ci.TableName & " does not exist.")
                    Dim defs = ci.Columns.Select(Function(m) Q(m.MappingField) & " " & SqlType(If(m.Converter?.StorageType, m.MemberType)) & If(m.IsKey, " PRIMARY KEY", ""))
                    DropInserts()
                    Execute("CREATE TABLE " & Q(ci.TableName) & " (" & String.Join(", ", defs) & ")")
                    For Each m In ci.Columns
                        cols.Add(m.MappingField)
                    Next
                    CreateIndexes(ci)
                End If
                _columns(ci.TableName) = cols
            End If
            For Each m In ci.Columns
                If cols.Contains(m.MappingField) Then Continue For
                If Not CanCreateSchema Then Throw New Exceptions.SchemaCorrectionNeededException("Column " & m.MappingField & " of " & ci.TableName & " does not exist.")
                DropInserts()
                Execute("ALTER TABLE " & Q(ci.TableName) & " ADD COLUMN " & Q(m.MappingField) & " " & SqlType(If(m.Converter?.StorageType, m.MemberType)))
                cols.Add(m.MappingField)
            Next
            Return True
        End Function

        Private Sub DropInserts()
            For Each c In _inserts.Values
                c.Dispose()
            Next
            _inserts.Clear()
        End Sub

        Private Sub CreateIndexes(ci As XPClassInfo)
            For Each m In ci.Columns
                Dim ix = m.Indexed
                If ix Is Nothing Then Continue For
                Execute("CREATE " & If(ix.Unique, "UNIQUE ", "") & "INDEX IF NOT EXISTS " & Q("iX_" & ci.TableName & "_" & m.MappingField) & " ON " & Q(ci.TableName) & " (" & Q(m.MappingField) & ")")
            Next
        End Sub

        ' All rows of a class (or the one with the given key), as values in the order of PersistentProperties.
        Friend Function SelectRows(ci As XPClassInfo, Optional key As Object = Nothing, Optional equal As List(Of KeyValuePair(Of XPMemberInfo, Object)) = Nothing) As List(Of Object())
            EnsureTable(ci)
            Dim props = ci.Columns
            Dim sql = "SELECT " & String.Join(", ", props.Select(Function(m) Q(m.MappingField))) & " FROM " & Q(ci.TableName)
            equal = If(equal, New List(Of KeyValuePair(Of XPMemberInfo, Object)))
            If key IsNot Nothing Then equal.Insert(0, New KeyValuePair(Of XPMemberInfo, Object)(ci.KeyProperty, key))
            If equal.Count > 0 Then sql &= " WHERE " & String.Join(" AND ", equal.Select(Function(e, i) Q(e.Key.MappingField) & " = @w" & i & " COLLATE NOCASE"))
            Dim result As New List(Of Object())
            Using cmd = Command(sql, equal.Select(Function(e, i) "@w" & i), equal.Select(Function(e) e.Value)), rd = cmd.ExecuteReader()
                While rd.Read()
                    Dim vals(props.Count - 1) As Object
                    For i = 0 To props.Count - 1
                        vals(i) = ReadValue(rd, i)
                    Next
                    result.Add(vals)
                End While
            End Using
            Return result
        End Function

        ' Inserts through one prepared command per table: the provider maps parameters in time growing with the square of their number.
        Friend Sub Insert(ci As XPClassInfo, values As Object())
            EnsureTable(ci)
            Dim cmd As SqliteCommand = Nothing
            If Not _inserts.TryGetValue(ci.TableName, cmd) Then
                Dim props = ci.Columns
                cmd = Command("INSERT INTO " & Q(ci.TableName) & " (" & String.Join(", ", props.Select(Function(m) Q(m.MappingField))) & ") VALUES (" &
                              String.Join(", ", props.Select(Function(m) "?")) & ")", Nothing, values)
                _inserts(ci.TableName) = cmd
            End If
            cmd.Transaction = _tx
            For i = 0 To values.Length - 1
                cmd.Parameters(i).Value = ToDb(values(i))
            Next
            Try
                cmd.ExecuteNonQuery()
            Catch ex As SqliteException When ex.ErrorCode = SQLiteErrorCode.Constraint
                Throw New Exceptions.ConstraintViolationException(cmd.CommandText, ex.Message, ex)
            End Try
        End Sub

        Friend Sub Update(ci As XPClassInfo, key As Object, columns As List(Of String), values As List(Of Object))
            EnsureTable(ci)
            Execute("UPDATE " & Q(ci.TableName) & " SET " & String.Join(", ", columns.Select(Function(c) Q(c) & " = ?")) & " WHERE " & Q(ci.KeyProperty.MappingField) & " = ?",
                    Nothing, values.Concat({key}))
        End Sub

        Friend Sub Delete(ci As XPClassInfo, key As Object)
            EnsureTable(ci)
            Execute("DELETE FROM " & Q(ci.TableName) & " WHERE " & Q(ci.KeyProperty.MappingField) & " = @k", {"@k"}, {key})
        End Sub

        ' The next value of an integer key generated by the store.
        Friend Function NextKey(ci As XPClassInfo) As Long
            SyncLock _nextKey
                Dim n As Long
                If Not _nextKey.TryGetValue(ci.TableName, n) Then
                    EnsureTable(ci)
                    Dim m = Scalar("SELECT MAX(" & Q(ci.KeyProperty.MappingField) & ") FROM " & Q(ci.TableName))
                    n = If(m Is Nothing, 0L, Convert.ToInt64(m))
                End If
                n += 1
                _nextKey(ci.TableName) = n
                Return n
            End SyncLock
        End Function

        Friend Sub BeginTransaction()
            If _txDepth = 0 Then _tx = Connection.BeginTransaction()
            _txDepth += 1
        End Sub

        Friend Sub EndTransaction(commit As Boolean)
            If _txDepth = 0 Then Return
            _txDepth -= 1
            If _txDepth > 0 AndAlso commit Then Return
            If commit Then _tx.Commit() Else _tx.Rollback()
            _tx.Dispose()
            _tx = Nothing
            _txDepth = 0
            If Not commit Then _columns.Clear() : _nextKey.Clear() : DropInserts()
        End Sub

        Public Function GetStorageTables(ParamArray tables As String()) As DBTable() Implements IDataStoreSchemaExplorer.GetStorageTables
            Dim result As New List(Of DBTable)
            For Each name In tables
                Dim t As New DBTable With {.Name = name}
                Using cmd = Command("PRAGMA table_info(" & Q(name) & ")"), rd = cmd.ExecuteReader()
                    While rd.Read()
                        t.Columns.Add(New DBColumn With {.Name = rd.GetString(1), .ColumnType = FromSqlType(rd.GetString(2))})
                    End While
                End Using
                If t.Columns.Count > 0 Then result.Add(t)
            Next
            Return result.ToArray()
        End Function

        Private Shared Function FromSqlType(s As String) As DBColumnType
            Select Case s.ToUpperInvariant()
                Case "TEXT" : Return DBColumnType.String
                Case "INTEGER" : Return DBColumnType.Int64
                Case "REAL" : Return DBColumnType.Double
                Case "DATETIME" : Return DBColumnType.DateTime
                Case "BLOB" : Return DBColumnType.ByteArray
                Case Else : Return DBColumnType.Unknown
            End Select
        End Function

        Public Sub Dispose() Implements IDisposable.Dispose
            DropInserts()
            Connection.Dispose()
        End Sub
    End Class
End Namespace

Namespace DevExpress.Xpo.DB.Exceptions
    Public Class ConstraintViolationException
        Inherits Exception
        Public Sub New(sql As String, message As String, inner As Exception)
            MyBase.New(message & " (" & sql & ")", inner)
        End Sub
    End Class

    Public Class LockingException
        Inherits Exception
    End Class

    Public Class SchemaCorrectionNeededException
        Inherits Exception
        Public Sub New(message As String)
            MyBase.New(message)
        End Sub
    End Class

End Namespace
