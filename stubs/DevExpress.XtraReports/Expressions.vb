' Stand-in helper of the report stand-in: reads data rows (by TypeDescriptor) and evaluates the report expression language.

Namespace DevExpress.XtraReports.UI

    Friend Module DataAccess
        Public ReadOnly NotFound As New Object

        ''' The rows of a data source, walking DataMember ("docTes.docRig") through each row's lists.
        Function Rows(source As Object, member As String, Optional parents As Dictionary(Of Object, Object) = Nothing) As List(Of Object)
            If TypeOf source Is DataSet Then
                Dim ds = DirectCast(source, DataSet)
                Dim parts = If(member, "").Split("."c)
                If ds.Tables.Count = 0 Then Return New List(Of Object)
                source = If(ds.Tables.Contains(parts(0)), ds.Tables(parts(0)), ds.Tables(0))
                member = String.Join(".", parts.Skip(If(ds.Tables.Contains(parts(0)), 1, 0)))
            End If
            Dim found = Items(source)
            For Each part In If(member, "").Split(New Char() {"."c}, StringSplitOptions.RemoveEmptyEntries)
                Dim inner As New List(Of Object)
                For Each it In found
                    Dim v = GetValue(it, part)
                    If v Is NotFound Then Continue For
                    For Each child In Items(v)
                        inner.Add(child)
                        If parents IsNot Nothing AndAlso child IsNot Nothing Then parents(child) = it
                    Next
                Next
                found = inner
            Next
            Return found
        End Function

        ''' Rows compare by identity.
        Class SameRow
            Implements IEqualityComparer(Of Object)
            Public Shadows Function Equals(x As Object, y As Object) As Boolean Implements IEqualityComparer(Of Object).Equals
                Return x Is y
            End Function
            Public Shadows Function GetHashCode(obj As Object) As Integer Implements IEqualityComparer(Of Object).GetHashCode
                Return Runtime.CompilerServices.RuntimeHelpers.GetHashCode(obj)
            End Function
        End Class

        Function Items(source As Object) As List(Of Object)
            If TypeOf source Is IListSource Then source = DirectCast(source, IListSource).GetList()
            If TypeOf source Is DataTable Then source = DirectCast(source, DataTable).DefaultView
            If source Is Nothing OrElse TypeOf source Is DBNull Then Return New List(Of Object)
            If TypeOf source Is IEnumerable AndAlso Not TypeOf source Is String Then Return DirectCast(source, IEnumerable).Cast(Of Object).ToList()
            Return New List(Of Object) From {source}
        End Function

        ''' The value at a dotted path of a row of a source, read past a leading list name: the source's data member, else the
        ''' source's own list name ("docRig.Qta" on an XPCollection of docRig, or on a docRig given alone); or NotFound.
        Function ListValue(row As Object, source As Object, member As String, path As String) As Object
            For Each list In {member, ListName(source)}
                If list <> "" AndAlso path.StartsWith(list & ".", StringComparison.OrdinalIgnoreCase) Then path = path.Substring(list.Length + 1) : Exit For
            Next
            Return If(row Is Nothing, NotFound, GetValue(row, path))
        End Function

        ''' A source's list name: a typed list's own, or the class name of a single object.
        Function ListName(source As Object) As String
            If TypeOf source Is ITypedList Then Return DirectCast(source, ITypedList).GetListName(Nothing)
            If source Is Nothing OrElse TypeOf source Is IEnumerable OrElse TypeOf source Is IListSource Then Return Nothing
            Return source.GetType().Name
        End Function

        ''' The value at a dotted path of a row, or NotFound.
        Function GetValue(row As Object, path As String) As Object
            Dim v = row
            For Each part In path.Split("."c)
                If v Is Nothing OrElse TypeOf v Is DBNull Then Return Nothing
                Dim p = TypeDescriptor.GetProperties(v).Find(part.Trim(), True)
                If p Is Nothing OrElse Not p.IsBrowsable Then Return NotFound
                v = p.GetValue(v)
            Next
            Return v
        End Function

        Function Format(value As Object, fmt As String) As String
            If IsNull(value) Then Return ""
            If String.IsNullOrEmpty(fmt) Then Return Convert.ToString(value)
            Try
                Return String.Format(fmt, value)
            Catch ex As FormatException
                Return Convert.ToString(value)
            End Try
        End Function

        Function IsNull(v As Object) As Boolean
            Return v Is Nothing OrElse TypeOf v Is DBNull OrElse v Is NotFound
        End Function

        Function IsNumber(v As Object) As Boolean
            Return TypeOf v Is Decimal OrElse TypeOf v Is Double OrElse TypeOf v Is Single OrElse TypeOf v Is Integer OrElse TypeOf v Is Long OrElse TypeOf v Is Short OrElse TypeOf v Is Byte
        End Function

        Function Compare(a As Object, b As Object) As Integer
            If IsNull(a) OrElse IsNull(b) Then Return If(IsNull(a), 0, 1) - If(IsNull(b), 0, 1)
            If IsNumber(a) AndAlso IsNumber(b) Then Return Convert.ToDecimal(a).CompareTo(Convert.ToDecimal(b))
            Dim d As Decimal
            If IsNumber(a) AndAlso Decimal.TryParse(Convert.ToString(b), d) Then Return Convert.ToDecimal(a).CompareTo(d)
            If IsNumber(b) AndAlso Decimal.TryParse(Convert.ToString(a), d) Then Return d.CompareTo(Convert.ToDecimal(b))
            If a.GetType() Is b.GetType() AndAlso TypeOf a Is IComparable Then Return DirectCast(a, IComparable).CompareTo(b)
            Return String.Compare(Convert.ToString(a), Convert.ToString(b), StringComparison.CurrentCulture)
        End Function
    End Module

    ''' Evaluates an expression ("Iif([qta] < 0, 'Reso', '')") on the current row: fields come from Field, parameters from Param.
    Friend Class Evaluator
        Private ReadOnly _tokens As List(Of String)
        Private _pos As Integer
        Private ReadOnly _field As Func(Of String, Object)

        Private Sub New(text As String, field As Func(Of String, Object))
            _field = field
            _tokens = Regex.Matches(text, "'(?:[^']|'')*'|""(?:[^""]|"""")*""|#[^#]*#|\{[0-9a-fA-F-]{36}\}|(?:\[[^\]]*\]\.?)+|<\w+(?:\.\w+)*>|\?\w+|\d+(?:\.\d+)?[mMdDfF]?(?!\w)|\w+(?:\.\w+)*|==|!=|<>|<=|>=|&&|\|\||[-+*/%=<>!(),]").Cast(Of Match).Select(Function(m) m.Value).ToList()
        End Sub

        Public Shared Function Eval(text As String, field As Func(Of String, Object)) As Object
            If String.IsNullOrWhiteSpace(text) Then Return Nothing
            Dim ev As New Evaluator(text, field)
            Dim v = ev.OrExpr()
            If ev._pos < ev._tokens.Count Then Throw New FormatException("Bad expression: " & text)
            Return v
        End Function

        Private Function Peek() As String
            Return If(_pos < _tokens.Count, _tokens(_pos), "")
        End Function
        Private Function Accept(ParamArray ops As String()) As String
            Dim t = Peek()
            If ops.Any(Function(o) String.Equals(o, t, StringComparison.OrdinalIgnoreCase)) Then _pos += 1 : Return t
            Return Nothing
        End Function
        Private Sub Expect(op As String)
            If Accept(op) Is Nothing Then Throw New FormatException("Expected " & op)
        End Sub

        Private Function OrExpr() As Object
            Dim v = AndExpr()
            While Accept("or", "||") IsNot Nothing
                Dim r = AndExpr()
                v = CBool(If(v, False)) OrElse CBool(If(r, False))
            End While
            Return v
        End Function
        Private Function AndExpr() As Object
            Dim v = NotExpr()
            While Accept("and", "&&") IsNot Nothing
                Dim r = NotExpr()
                v = CBool(If(v, False)) AndAlso CBool(If(r, False))
            End While
            Return v
        End Function
        Private Function NotExpr() As Object
            If Accept("not", "!") IsNot Nothing Then Return Not CBool(If(NotExpr(), False))
            Return CmpExpr()
        End Function
        Private Function CmpExpr() As Object
            Dim v = AddExpr()
            If Accept("is") IsNot Nothing Then
                Dim neg = Accept("not") IsNot Nothing
                Expect("null")
                Return IsNull(v) Xor neg
            End If
            If Accept("in") IsNot Nothing Then
                Expect("(")
                Dim found = False
                Do
                    found = found Or Compare(v, OrExpr()) = 0
                Loop While Accept(",") IsNot Nothing
                Expect(")")
                Return found
            End If
            If Accept("like") IsNot Nothing Then Return Regex.IsMatch(Convert.ToString(v), "^" & Regex.Escape(Convert.ToString(AddExpr())).Replace("%", ".*").Replace("_", ".") & "$", RegexOptions.IgnoreCase)
            ' The DevExpress Between operator is not parsed here, so "[x] Between(1, 10)" leaves
            ' unread tokens and Eval throws FormatException.
            Dim op = Accept("=", "==", "<>", "!=", "<", ">", "<=", ">=")
            If op Is Nothing Then Return v
            Dim r = AddExpr()
            Dim c = Compare(v, r)
            Select Case op
                Case "=", "==" : Return c = 0
                Case "<>", "!=" : Return c <> 0
                Case "<" : Return c < 0
                Case ">" : Return c > 0
                Case "<=" : Return c <= 0
                Case Else : Return c >= 0
            End Select
        End Function
        Private Function AddExpr() As Object
            Dim v = MulExpr()
            Do
                Dim op = Accept("+", "-")
                If op Is Nothing Then Return v
                Dim r = MulExpr()
                If op = "+" AndAlso (TypeOf v Is String OrElse TypeOf r Is String) Then
                    v = Convert.ToString(v) & Convert.ToString(r)
                Else
                    v = Arith(op, v, r)
                End If
            Loop
        End Function
        Private Function MulExpr() As Object
            Dim v = Unary()
            Do
                Dim op = Accept("*", "/", "%")
                If op Is Nothing Then Return v
                v = Arith(op, v, Unary())
            Loop
        End Function
        Private Function Unary() As Object
            If Accept("-") IsNot Nothing Then Return Arith("-", 0D, Unary())
            If Accept("+") IsNot Nothing Then Return Unary()
            Return Primary()
        End Function

        Private Shared Function Arith(op As String, a As Object, b As Object) As Object
            If IsNull(a) OrElse IsNull(b) Then Return Nothing
            Dim x = Convert.ToDecimal(a, CultureInfo.InvariantCulture), y = Convert.ToDecimal(b, CultureInfo.InvariantCulture)
            Select Case op
                Case "+" : Return x + y
                Case "-" : Return x - y
                Case "*" : Return x * y
                Case Else
                    If y = 0 Then Return Nothing
                    Return If(op = "/", x / y, x Mod y)
            End Select
        End Function

        Private Function Primary() As Object
            Dim t = Peek()
            If t = "" Then Throw New FormatException("Unexpected end")
            _pos += 1
            If t = "(" Then
                Dim v = OrExpr()
                Expect(")")
                Return v
            End If
            If t.StartsWith("'") Then Return t.Substring(1, t.Length - 2).Replace("''", "'")
            If t.StartsWith("""") Then Return t.Substring(1, t.Length - 2).Replace("""""", """")
            ' Every number becomes a Decimal whatever its suffix, whereas DevExpress gives
            ' literals their own types (an integer literal is Int32, an m suffix Decimal).
            If Char.IsDigit(t(0)) Then Return Decimal.Parse(t.TrimEnd("m"c, "M"c, "d"c, "D"c, "f"c, "F"c), CultureInfo.InvariantCulture)
            If t.StartsWith("#") Then Return DateTime.Parse(t.Trim("#"c), CultureInfo.InvariantCulture)
            If t.StartsWith("{") Then Return Guid.Parse(t)
            ' DevExpress aggregates on a collection, such as [Rows].Sum([Qta]) or [Rows][[Qta] >
            ' 0].Count(), are not handled here: the bracketed part is read as one field, and the
            ' rest is left unread, so Eval throws FormatException.
            If t.StartsWith("[") OrElse t.StartsWith("<") Then Return FieldValue(t.Replace("[", "").Replace("]", "").Trim("<"c, ">"c))
            If t.StartsWith("?") Then Return FieldValue("Parameters." & t.Substring(1))
            If Accept("(") Is Nothing Then
                Select Case t.ToLowerInvariant()
                    Case "true" : Return True
                    Case "false" : Return False
                    Case "null" : Return Nothing
                    Case Else : Return FieldValue(t)
                End Select
            End If
            Dim args As New List(Of Object)
            If Accept(")") Is Nothing Then
                Do
                    args.Add(OrExpr())
                Loop While Accept(",") IsNot Nothing
                Expect(")")
            End If
            Return Call_(t.ToLowerInvariant(), args)
        End Function

        Private Function FieldValue(name As String) As Object
            Dim v = _field(name)
            Return If(v Is NotFound OrElse TypeOf v Is DBNull, Nothing, v)
        End Function

        Private Shared Function Call_(name As String, a As List(Of Object)) As Object
            Select Case name
                Case "iif", "if"
                    For i = 0 To a.Count - 2 Step 2
                        If CBool(If(a(i), False)) Then Return a(i + 1)
                    Next
                    Return If(a.Count Mod 2 = 1, a(a.Count - 1), Nothing)
                Case "isnull" : Return If(a.Count = 1, CObj(IsNull(a(0))), If(IsNull(a(0)), a(1), a(0)))
                Case "isnullorempty" : Return IsNull(a(0)) OrElse Convert.ToString(a(0)) = ""
                Case "concat" : Return String.Concat(a.Select(Function(x) Convert.ToString(x)))
                Case "formatstring" : Return String.Format(Convert.ToString(a(0)), a.Skip(1).ToArray())
                Case "space" : Return New String(" "c, Convert.ToInt32(a(0)))
                Case "now" : Return DateTime.Now
                Case "today" : Return DateTime.Today
            End Select
            If IsNull(a(0)) Then Return Nothing
            Dim s = Convert.ToString(a(0))
            Select Case name
                Case "tostr" : Return s
                Case "trim" : Return s.Trim()
                Case "len" : Return s.Length
                Case "upper" : Return s.ToUpper()
                Case "lower" : Return s.ToLower()
                Case "contains" : Return s.IndexOf(Convert.ToString(a(1)), StringComparison.CurrentCultureIgnoreCase) >= 0
                Case "startswith" : Return s.StartsWith(Convert.ToString(a(1)), StringComparison.CurrentCultureIgnoreCase)
                Case "endswith" : Return s.EndsWith(Convert.ToString(a(1)), StringComparison.CurrentCultureIgnoreCase)
                Case "substring" : Return If(a.Count > 2, s.Substring(Convert.ToInt32(a(1)), Convert.ToInt32(a(2))), s.Substring(Convert.ToInt32(a(1))))
            End Select
            Dim d = Convert.ToDecimal(a(0), CultureInfo.InvariantCulture)
            Select Case name
                Case "todecimal" : Return d
                Case "todouble" : Return CDbl(d)
                Case "toint", "toint32" : Return CInt(d)
                Case "abs" : Return Math.Abs(d)
                Case "absint" : Return CInt(Math.Abs(d))
                Case "ceiling" : Return Math.Ceiling(d)
                Case "floor" : Return Math.Floor(d)
                Case "round" : Return Math.Round(d, If(a.Count > 1, Convert.ToInt32(a(1)), 0), If(a.Count > 2 AndAlso Convert.ToInt32(a(2)) = 1, MidpointRounding.AwayFromZero, MidpointRounding.ToEven))
            End Select
            ' Any name not listed above throws here, while the DevExpress criteria language also
            ' has date, math and string functions such as GetYear, AddDays, Power or Replace.
            Throw New FormatException("Unknown function " & name)
        End Function
    End Class

End Namespace
