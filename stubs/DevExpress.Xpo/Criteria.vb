' Stand-in for DevExpress.Data.Filtering: criteria operators, a parser for their text form, and their evaluation against objects.
' A criterion or expression that is only a hidden-string placeholder (the number of a hidden string) is unknown here and
' is not decoded: as a filter it selects nothing; Session.Evaluate gives it no value (Nothing, as for an aggregate over no
' rows), so a count the program hides is never made up; elsewhere, as an expression, it gives 0.

Namespace DevExpress.Data.Filtering
    Public Enum BinaryOperatorType
        Equal
        NotEqual
        Greater
        Less
        LessOrEqual
        GreaterOrEqual
        [Like]
        BitwiseAnd
        BitwiseOr
        BitwiseXor
        Divide
        Modulo
        Multiply
        Plus
        Minus
    End Enum

    Public Enum GroupOperatorType
        [And]
        [Or]
    End Enum

    Public Enum UnaryOperatorType
        BitwiseNot
        Plus
        Minus
        [Not]
        IsNull
    End Enum

    Public MustInherit Class CriteriaOperator
        Public Shared Function Parse(criteria As String, ParamArray parameters As Object()) As CriteriaOperator
            If String.IsNullOrWhiteSpace(criteria) Then Return Nothing
            If Xpo.PlaceholderProperty.IsPlaceholder(criteria.Trim()) Then Return New UnknownOperator(criteria.Trim())
            Return New CriteriaParser(criteria, parameters).ParseAll()
        End Function

        Public Shared Function [And](ParamArray operands As CriteriaOperator()) As CriteriaOperator
            Return GroupOperator.Combine(GroupOperatorType.And, operands)
        End Function

        Public Shared Function [Or](ParamArray operands As CriteriaOperator()) As CriteriaOperator
            Return GroupOperator.Combine(GroupOperatorType.Or, operands)
        End Function

        Public Overloads Shared Function ToString(criteria As CriteriaOperator) As String
            Return If(criteria Is Nothing, String.Empty, criteria.ToString())
        End Function

        Friend MustOverride Function Eval(obj As Object) As Object

        ' Whether an object fits the criterion; no criterion fits every object.
        Friend Shared Function Fit(criteria As CriteriaOperator, obj As Object) As Boolean
            If criteria Is Nothing Then Return True
            Dim v = criteria.Eval(obj)
            Return TypeOf v Is Boolean AndAlso CBool(v)
        End Function

        Public Shared Operator And(a As CriteriaOperator, b As CriteriaOperator) As CriteriaOperator
            Return GroupOperator.Combine(GroupOperatorType.And, a, b)
        End Operator

        Public Shared Operator Or(a As CriteriaOperator, b As CriteriaOperator) As CriteriaOperator
            Return GroupOperator.Combine(GroupOperatorType.Or, a, b)
        End Operator

        Public Shared Operator Not(a As CriteriaOperator) As CriteriaOperator
            Return New UnaryOperator(UnaryOperatorType.Not, a)
        End Operator

        ' Reads a property path ("idCliente.gid") from an object: persistent members, records of views, dictionaries, plain properties.
        Friend Shared Function GetPath(obj As Object, path As String) As Object
            For Each part In path.Split("."c)
                If obj Is Nothing Then Return Nothing
                If part.Equals("This", StringComparison.OrdinalIgnoreCase) Then Continue For
                obj = GetMember(obj, part)
            Next
            Return obj
        End Function

        Private Shared Function GetMember(obj As Object, name As String) As Object
            If TypeOf obj Is Xpo.PersistentBase Then
                Dim m = DirectCast(obj, Xpo.PersistentBase).ClassInfo.FindMember(name)
                If m IsNot Nothing Then Return m.GetValue(obj)
                If name = Xpo.Metadata.Helpers.GCRecordField.StaticName Then Return Nothing ' deleted rows leave the store at once
            ElseIf TypeOf obj Is Xpo.IRecord Then
                Return DirectCast(obj, Xpo.IRecord).GetValue(name)
            ElseIf TypeOf obj Is Global.System.Data.DataRowView Then
                Return DirectCast(obj, Global.System.Data.DataRowView)(name)
            ElseIf TypeOf obj Is IDictionary Then
                Return DirectCast(obj, IDictionary)(name)
            End If
            Dim pi = obj.GetType().GetProperty(name, BindingFlags.Public Or BindingFlags.Instance Or BindingFlags.IgnoreCase)
            If pi Is Nothing AndAlso Xpo.PlaceholderProperty.IsPlaceholder(name) Then Return New Xpo.PlaceholderProperty(name).GetValue(obj)
            If pi Is Nothing Then Throw New InvalidPropertyPathException("Property " & name & " not found in " & obj.GetType().Name)
            Dim v = pi.GetValue(obj)
            Return If(TypeOf v Is DBNull, Nothing, v)
        End Function

        ' Comparison of two values as the criteria language sees them: numbers by value, text without case, objects by key.
        Friend Shared Function Compare(a As Object, b As Object) As Integer?
            a = Normalize(a) : b = Normalize(b)
            If a Is Nothing OrElse b Is Nothing Then Return If(a Is Nothing AndAlso b Is Nothing, 0, CType(Nothing, Integer?))
            If IsNumber(a) AndAlso IsNumber(b) Then
                Try
                    Return Convert.ToDecimal(a).CompareTo(Convert.ToDecimal(b))
                Catch ex As OverflowException
                    Return Convert.ToDouble(a).CompareTo(Convert.ToDouble(b))
                End Try
            End If
            If TypeOf a Is Date OrElse TypeOf b Is Date Then
                Dim da, db As Date
                If TryDate(a, da) AndAlso TryDate(b, db) Then Return da.CompareTo(db)
            End If
            If TypeOf a Is String OrElse TypeOf b Is String OrElse TypeOf a Is Guid OrElse TypeOf b Is Guid Then
                Return String.Compare(Convert.ToString(a, CultureInfo.InvariantCulture), Convert.ToString(b, CultureInfo.InvariantCulture), StringComparison.OrdinalIgnoreCase)
            End If
            If a.Equals(b) Then Return 0
            If TypeOf a Is IComparable AndAlso a.GetType() Is b.GetType() Then Return DirectCast(a, IComparable).CompareTo(b)
            Return Nothing
        End Function

        Private Shared Function Normalize(v As Object) As Object
            If TypeOf v Is DBNull OrElse TypeOf v Is Date AndAlso CDate(v) = Date.MinValue Then Return Nothing
            If TypeOf v Is Xpo.PersistentBase Then
                Dim o = DirectCast(v, Xpo.PersistentBase)
                Dim k = o.ClassInfo.KeyProperty
                Return If(k Is Nothing, v, k.GetValue(o))
            End If
            If TypeOf v Is Boolean Then Return If(CBool(v), 1, 0)
            If TypeOf v Is [Enum] Then Return Convert.ToInt64(v)
            If TypeOf v Is Char Then Return v.ToString()
            Return v
        End Function

        Private Shared Function TryDate(v As Object, ByRef d As Date) As Boolean
            If TypeOf v Is Date Then d = CDate(v) : Return True
            Return TypeOf v Is String AndAlso Date.TryParse(CStr(v), CultureInfo.InvariantCulture, DateTimeStyles.None, d)
        End Function

        Friend Shared Function IsNumber(v As Object) As Boolean
            Return TypeOf v Is Integer OrElse TypeOf v Is Long OrElse TypeOf v Is Decimal OrElse TypeOf v Is Double OrElse TypeOf v Is Short OrElse
                TypeOf v Is Single OrElse TypeOf v Is Byte OrElse TypeOf v Is UInteger OrElse TypeOf v Is ULong OrElse TypeOf v Is UShort OrElse TypeOf v Is SByte
        End Function

        Friend Shared Function Text(v As Object) As String
            If v Is Nothing Then Return "Null"
            If TypeOf v Is String Then Return "'" & CStr(v).Replace("'", "''") & "'"
            If TypeOf v Is Date Then Return "#" & CDate(v).ToString("yyyy-MM-dd HH:mm:ss", CultureInfo.InvariantCulture) & "#"
            If TypeOf v Is Guid Then Return "{" & v.ToString() & "}"
            If TypeOf v Is Decimal Then Return CDec(v).ToString(CultureInfo.InvariantCulture) & "m"
            If TypeOf v Is Xpo.PersistentBase Then Return Text(Normalize(v))
            Return Convert.ToString(v, CultureInfo.InvariantCulture)
        End Function
    End Class

    Public Class InvalidPropertyPathException
        Inherits Exception
        Public Sub New(message As String)
            MyBase.New(message)
        End Sub
    End Class

    ''' <summary>
    ''' Parse failures in this stub throw this class. DevExpress throws CriteriaParserException from
    ''' DevExpress.Data.Filtering.Exceptions instead, so a handler written for that type does not
    ''' catch these.
    ''' </summary>
    Public Class CriteriaParseException
        Inherits Exception
        Public Sub New(message As String)
            MyBase.New(message)
        End Sub
    End Class

    Public Class OperandProperty
        Inherits CriteriaOperator
        Public Property PropertyName As String
        Public Sub New()
        End Sub
        Public Sub New(propertyName As String)
            Me.PropertyName = propertyName
        End Sub
        Friend Overrides Function Eval(obj As Object) As Object
            Return GetPath(obj, PropertyName)
        End Function
        Public Overrides Function ToString() As String
            Return "[" & PropertyName & "]"
        End Function
    End Class

    Public Class OperandValue
        Inherits CriteriaOperator
        Public Property Value As Object
        Public Sub New()
        End Sub
        Public Sub New(value As Object)
            Me.Value = value
        End Sub
        Friend Overrides Function Eval(obj As Object) As Object
            Return Value
        End Function
        Public Overrides Function ToString() As String
            Return Text(Value)
        End Function
    End Class

    ' A criterion or expression that is only a hidden-string placeholder: unknown, it gives 0, which as a filter fits no object
    ' (Session.Evaluate gives it no value).
    Friend Class UnknownOperator
        Inherits CriteriaOperator
        Private ReadOnly _text As String

        Public Sub New(text As String)
            _text = text
        End Sub
        Friend Overrides Function Eval(obj As Object) As Object
            Return 0
        End Function
        Public Overrides Function ToString() As String
            Return _text
        End Function
    End Class

    Public Class BinaryOperator
        Inherits CriteriaOperator
        Public Property LeftOperand As CriteriaOperator
        Public Property RightOperand As CriteriaOperator
        Public Property OperatorType As BinaryOperatorType

        Public Sub New()
        End Sub
        Public Sub New(leftOperand As CriteriaOperator, rightOperand As CriteriaOperator, type As BinaryOperatorType)
            Me.LeftOperand = leftOperand
            Me.RightOperand = rightOperand
            OperatorType = type
        End Sub
        Public Sub New(propertyName As String, value As Object, Optional type As BinaryOperatorType = BinaryOperatorType.Equal)
            Me.New(New OperandProperty(propertyName), If(TypeOf value Is CriteriaOperator, DirectCast(value, CriteriaOperator), New OperandValue(value)), type)
        End Sub

        Friend Overrides Function Eval(obj As Object) As Object
            Dim a = LeftOperand?.Eval(obj), b = RightOperand?.Eval(obj)
            Dim c As Integer? = If(OperatorType <= BinaryOperatorType.GreaterOrEqual, Compare(a, b), Nothing)
            Select Case OperatorType
                Case BinaryOperatorType.Equal : Return c.HasValue AndAlso c.Value = 0
                Case BinaryOperatorType.NotEqual : Return Not (c.HasValue AndAlso c.Value = 0)
                Case BinaryOperatorType.Greater : Return c.HasValue AndAlso c.Value > 0
                Case BinaryOperatorType.Less : Return c.HasValue AndAlso c.Value < 0
                Case BinaryOperatorType.GreaterOrEqual : Return c.HasValue AndAlso c.Value >= 0
                Case BinaryOperatorType.LessOrEqual : Return c.HasValue AndAlso c.Value <= 0
                Case BinaryOperatorType.Like
                    If a Is Nothing OrElse b Is Nothing Then Return False
                    Dim pattern = "^" & Regex.Escape(b.ToString()).Replace("%", ".*").Replace("_", ".") & "$"
                    Return Regex.IsMatch(a.ToString(), pattern, RegexOptions.IgnoreCase Or RegexOptions.Singleline)
            End Select
            If a Is Nothing OrElse b Is Nothing Then Return Nothing
            If OperatorType = BinaryOperatorType.Plus AndAlso (TypeOf a Is String OrElse TypeOf b Is String) Then Return a.ToString() & b.ToString()
            If TypeOf a Is Date AndAlso OperatorType = BinaryOperatorType.Minus AndAlso TypeOf b Is Date Then Return CDate(a) - CDate(b)
            ' Both operands are turned into Decimal here, so 1 + 2 on two Integers gives the
            ' Decimal 3 in this stub; DevExpress keeps the type of the operands and gives the
            ' Integer 3. The bitwise cases come out as Long.
            Dim x = Convert.ToDecimal(If(TypeOf a Is Boolean, If(CBool(a), 1, 0), a)), y = Convert.ToDecimal(If(TypeOf b Is Boolean, If(CBool(b), 1, 0), b))
            Select Case OperatorType
                Case BinaryOperatorType.Plus : Return x + y
                Case BinaryOperatorType.Minus : Return x - y
                Case BinaryOperatorType.Multiply : Return x * y
                Case BinaryOperatorType.Divide : Return x / y
                Case BinaryOperatorType.Modulo : Return x Mod y
                Case BinaryOperatorType.BitwiseAnd : Return CLng(x) And CLng(y)
                Case BinaryOperatorType.BitwiseOr : Return CLng(x) Or CLng(y)
                Case Else : Return CLng(x) Xor CLng(y)
            End Select
        End Function

        Public Overrides Function ToString() As String
            Dim ops = {"=", "<>", ">", "<", "<=", ">=", "Like", "&", "|", "^", "/", "%", "*", "+", "-"}
            Return LeftOperand?.ToString() & " " & ops(OperatorType) & " " & RightOperand?.ToString()
        End Function
    End Class

    Public Class GroupOperator
        Inherits CriteriaOperator
        Public Property OperatorType As GroupOperatorType
        Public ReadOnly Property Operands As New List(Of CriteriaOperator)

        Public Sub New()
        End Sub
        Public Sub New(ParamArray operands As CriteriaOperator())
            Me.New(GroupOperatorType.And, operands)
        End Sub
        Public Sub New(type As GroupOperatorType, ParamArray operands As CriteriaOperator())
            OperatorType = type
            Me.Operands.AddRange(operands)
        End Sub
        Public Sub New(type As GroupOperatorType, operands As IEnumerable(Of CriteriaOperator))
            Me.New(type, operands.ToArray())
        End Sub

        Public Shared Function Combine(type As GroupOperatorType, ParamArray operands As CriteriaOperator()) As CriteriaOperator
            Dim ops = operands.Where(Function(o) o IsNot Nothing).ToArray()
            If ops.Length = 0 Then Return Nothing
            If ops.Length = 1 Then Return ops(0)
            Return New GroupOperator(type, ops)
        End Function

        Public Shared Function Combine(type As GroupOperatorType, operands As IEnumerable(Of CriteriaOperator)) As CriteriaOperator
            Return Combine(type, operands.ToArray())
        End Function

        Friend Overrides Function Eval(obj As Object) As Object
            Dim isAnd = OperatorType = GroupOperatorType.And
            For Each o In Operands
                If o Is Nothing Then Continue For
                If Fit(o, obj) <> isAnd Then Return Not isAnd
            Next
            Return isAnd
        End Function

        Public Overrides Function ToString() As String
            Return "(" & String.Join(If(OperatorType = GroupOperatorType.And, " And ", " Or "), Operands.Where(Function(o) o IsNot Nothing)) & ")"
        End Function
    End Class

    Public Class UnaryOperator
        Inherits CriteriaOperator
        Public Property OperatorType As UnaryOperatorType
        Public Property Operand As CriteriaOperator

        Public Sub New()
        End Sub
        Public Sub New(operatorType As UnaryOperatorType, operand As CriteriaOperator)
            Me.OperatorType = operatorType
            Me.Operand = operand
        End Sub
        Public Sub New(operatorType As UnaryOperatorType, propertyName As String)
            Me.New(operatorType, New OperandProperty(propertyName))
        End Sub

        Friend Overrides Function Eval(obj As Object) As Object
            Dim v = Operand?.Eval(obj)
            Select Case OperatorType
                Case UnaryOperatorType.Not : Return Not Fit(Operand, obj)
                Case UnaryOperatorType.IsNull : Return v Is Nothing OrElse TypeOf v Is DBNull OrElse TypeOf v Is Date AndAlso CDate(v) = Date.MinValue
                Case UnaryOperatorType.Minus : Return If(v Is Nothing, Nothing, -Convert.ToDecimal(v))
                Case UnaryOperatorType.BitwiseNot : Return If(v Is Nothing, Nothing, Not Convert.ToInt64(v))
                Case Else : Return v
            End Select
        End Function

        Public Overrides Function ToString() As String
            Select Case OperatorType
                Case UnaryOperatorType.Not : Return "Not " & Operand?.ToString()
                Case UnaryOperatorType.IsNull : Return Operand?.ToString() & " Is Null"
                Case UnaryOperatorType.Minus : Return "-" & Operand?.ToString()
                Case UnaryOperatorType.BitwiseNot : Return "~" & Operand?.ToString()
                Case Else : Return Operand?.ToString()
            End Select
        End Function
    End Class

    Public Class InOperator
        Inherits CriteriaOperator
        Public Property LeftOperand As CriteriaOperator
        Public ReadOnly Property Operands As New List(Of CriteriaOperator)

        Public Sub New()
        End Sub
        Public Sub New(leftOperand As CriteriaOperator, ParamArray operands As CriteriaOperator())
            Me.LeftOperand = leftOperand
            Me.Operands.AddRange(operands)
        End Sub
        Public Sub New(propertyName As String, values As IEnumerable)
            LeftOperand = New OperandProperty(propertyName)
            For Each v In values
                Operands.Add(If(TypeOf v Is CriteriaOperator, DirectCast(v, CriteriaOperator), New OperandValue(v)))
            Next
        End Sub

        Friend Overrides Function Eval(obj As Object) As Object
            Dim v = LeftOperand?.Eval(obj)
            Return Operands.Any(Function(o) Compare(v, o?.Eval(obj)).GetValueOrDefault(1) = 0)
        End Function

        Public Overrides Function ToString() As String
            Return LeftOperand?.ToString() & " In (" & String.Join(", ", Operands) & ")"
        End Function
    End Class

    Public Class BetweenOperator
        Inherits CriteriaOperator
        Public Property TestExpression As CriteriaOperator
        Public Property BeginExpression As CriteriaOperator
        Public Property EndExpression As CriteriaOperator

        Public Sub New()
        End Sub
        Public Sub New(testExpression As CriteriaOperator, beginExpression As CriteriaOperator, endExpression As CriteriaOperator)
            Me.TestExpression = testExpression
            Me.BeginExpression = beginExpression
            Me.EndExpression = endExpression
        End Sub
        Public Sub New(testProperty As String, beginValue As Object, endValue As Object)
            Me.New(New OperandProperty(testProperty), New OperandValue(beginValue), New OperandValue(endValue))
        End Sub

        Friend Overrides Function Eval(obj As Object) As Object
            Dim v = TestExpression?.Eval(obj)
            Return Compare(v, BeginExpression?.Eval(obj)).GetValueOrDefault(-1) >= 0 AndAlso Compare(v, EndExpression?.Eval(obj)).GetValueOrDefault(1) <= 0
        End Function

        Public Overrides Function ToString() As String
            Return TestExpression?.ToString() & " Between(" & BeginExpression?.ToString() & ", " & EndExpression?.ToString() & ")"
        End Function
    End Class

    ' An aggregate over a collection property, or over the objects at hand when no collection is named ("Count()", "Sum([x])").
    Friend Class AggregateOperand
        Inherits CriteriaOperator
        Public CollectionProperty As String
        Public Condition As CriteriaOperator
        Public Aggregate As String
        Public Expression As CriteriaOperator

        Friend Overrides Function Eval(obj As Object) As Object
            If CollectionProperty Is Nothing Then Return Nothing
            Return Over(TryCast(GetPath(obj, CollectionProperty), IEnumerable))
        End Function

        Friend Function Over(items As IEnumerable) As Object
            Dim list = If(items, New Object() {}).Cast(Of Object)().Where(Function(o) Fit(Condition, o)).ToList()
            Select Case Aggregate.ToLowerInvariant()
                Case "exists" : Return list.Count > 0
                Case "count" : Return list.Count
                Case "single" : Return list.SingleOrDefault()
            End Select
            Dim vals = list.Select(Function(o) If(Expression Is Nothing, o, Expression.Eval(o))).Where(Function(v) v IsNot Nothing).ToList()
            If vals.Count = 0 Then Return Nothing
            Select Case Aggregate.ToLowerInvariant()
                Case "sum" : Return SumOf(vals)
                Case "avg" : Return vals.Average(Function(v) Convert.ToDecimal(v))
                Case "min" : Return vals.Aggregate(Function(x, y) If(Compare(y, x).GetValueOrDefault() < 0, y, x))
                Case Else : Return vals.Aggregate(Function(x, y) If(Compare(y, x).GetValueOrDefault() > 0, y, x))
            End Select
        End Function

        Private Shared Function SumOf(vals As List(Of Object)) As Object
            If vals.All(Function(v) TypeOf v Is Integer) Then Return vals.Sum(Function(v) CInt(v))
            If vals.All(Function(v) TypeOf v Is Double OrElse TypeOf v Is Single) Then Return vals.Sum(Function(v) CDbl(v))
            If vals.All(Function(v) IsNumber(v) AndAlso Not TypeOf v Is Decimal) AndAlso Not vals.Any(Function(v) TypeOf v Is Double) Then Return vals.Sum(Function(v) Convert.ToInt64(v))
            Return vals.Sum(Function(v) Convert.ToDecimal(v))
        End Function

        Public Overrides Function ToString() As String
            Dim head = If(CollectionProperty Is Nothing, "", "[" & CollectionProperty & "]" & If(Condition Is Nothing, "", "[" & Condition.ToString() & "]") & ".")
            Return head & Aggregate & "(" & Expression?.ToString() & ")"
        End Function
    End Class

    Public Class ContainsOperator
        Inherits CriteriaOperator
        Private ReadOnly _agg As AggregateOperand

        Public Sub New(collectionProperty As String, condition As CriteriaOperator)
            _agg = New AggregateOperand With {.CollectionProperty = collectionProperty, .Condition = condition, .Aggregate = "Exists"}
        End Sub
        Public Sub New(collectionProperty As OperandProperty, condition As CriteriaOperator)
            Me.New(collectionProperty.PropertyName, condition)
        End Sub

        Friend Overrides Function Eval(obj As Object) As Object
            Return _agg.Eval(obj)
        End Function

        Public Overrides Function ToString() As String
            Return _agg.ToString()
        End Function
    End Class

    ' A function call of the criteria language: text, dates, null tests, conditions.
    Friend Class FunctionOperator
        Inherits CriteriaOperator
        Public Name As String
        Public Operands As New List(Of CriteriaOperator)

        Friend Overrides Function Eval(obj As Object) As Object
            Dim a = Operands.Select(Function(o) o?.Eval(obj)).ToArray()
            Dim s = Function(i As Integer) Convert.ToString(a(i), CultureInfo.InvariantCulture)
            Select Case Name.ToLowerInvariant()
                Case "contains" : Return a(0) IsNot Nothing AndAlso s(0).IndexOf(s(1), StringComparison.OrdinalIgnoreCase) >= 0
                Case "startswith" : Return a(0) IsNot Nothing AndAlso s(0).StartsWith(s(1), StringComparison.OrdinalIgnoreCase)
                Case "endswith" : Return a(0) IsNot Nothing AndAlso s(0).EndsWith(s(1), StringComparison.OrdinalIgnoreCase)
                Case "isnull" : Return If(a.Length = 1, CObj(a(0) Is Nothing), If(a(0), a(1)))
                Case "isnullorempty" : Return a(0) Is Nothing OrElse s(0) = ""
                Case "iif" : Return If(TypeOf a(0) Is Boolean AndAlso CBool(a(0)), a(1), a(2))
                Case "upper", "toupper" : Return s(0).ToUpperInvariant()
                Case "lower", "tolower" : Return s(0).ToLowerInvariant()
                Case "len" : Return If(a(0) Is Nothing, Nothing, CObj(s(0).Length))
                Case "trim" : Return s(0).Trim()
                Case "tostr" : Return s(0)
                Case "concat" : Return String.Concat(a.Select(Function(v) Convert.ToString(v, CultureInfo.InvariantCulture)))
                Case "substring" : Return If(a.Length > 2, s(0).Substring(CInt(a(1)), CInt(a(2))), s(0).Substring(CInt(a(1))))
                Case "abs" : Return Math.Abs(Convert.ToDecimal(a(0)))
                Case "round" : Return Math.Round(Convert.ToDecimal(a(0)), If(a.Length > 1, CInt(a(1)), 0))
                Case "now" : Return Date.Now
                Case "today", "localdatetimetoday" : Return Date.Today
                Case "getdate" : Return CDate(a(0)).Date
                Case "getyear", "year" : Return CDate(a(0)).Year
                Case "getmonth", "month" : Return CDate(a(0)).Month
                Case "getday", "day" : Return CDate(a(0)).Day
                Case "adddays" : Return CDate(a(0)).AddDays(Convert.ToDouble(a(1)))
                Case "datediffday" : Return CInt((CDate(a(1)).Date - CDate(a(0)).Date).TotalDays)
                Case "convert" : Return Xpo.Metadata.XPMemberInfo.ConvertTo(a(0), Type.GetType(s(1)))
                ' Only the functions named above are evaluated in this stub. Others that
                ' DevExpress evaluates, such as AddMonths or GetHour, throw here.
                Case Else : Throw New InvalidOperationException("Unknown function " & Name)
            End Select
        End Function

        Public Overrides Function ToString() As String
            Return Name & "(" & String.Join(", ", Operands) & ")"
        End Function
    End Class

    ' Parser of the criteria text: Or/And/Not, comparisons, Like, In, Between, Is Null, arithmetic, functions, aggregates, ? parameters.
    Friend Class CriteriaParser
        Private ReadOnly _s As String
        Private ReadOnly _params As Object()
        Private _p, _param As Integer

        Public Sub New(text As String, params As Object())
            _s = text
            _params = If(params, New Object() {})
        End Sub

        Public Function ParseAll() As CriteriaOperator
            Dim r = ParseOr()
            Skip()
            If _p < _s.Length Then Throw New CriteriaParseException("Unexpected text at " & _p & " in: " & _s)
            Return r
        End Function

        Private Sub Skip()
            While _p < _s.Length AndAlso Char.IsWhiteSpace(_s(_p))
                _p += 1
            End While
        End Sub

        Private Function Peek(token As String) As Boolean
            Skip()
            If String.Compare(_s, _p, token, 0, token.Length, StringComparison.OrdinalIgnoreCase) <> 0 Then Return False
            Dim e = _p + token.Length
            If Char.IsLetter(token(token.Length - 1)) AndAlso e < _s.Length AndAlso (Char.IsLetterOrDigit(_s(e)) OrElse _s(e) = "_"c) Then Return False
            Return True
        End Function

        Private Function Accept(ParamArray tokens As String()) As String
            For Each t In tokens
                If Peek(t) Then _p += t.Length : Return t
            Next
            Return Nothing
        End Function

        Private Sub Expect(token As String)
            If Accept(token) Is Nothing Then Throw New CriteriaParseException("Expected " & token & " at " & _p & " in: " & _s)
        End Sub

        Private Function ParseOr() As CriteriaOperator
            Dim left = ParseAnd()
            While Accept("||", "Or") IsNot Nothing
                left = Group(GroupOperatorType.Or, left, ParseAnd())
            End While
            Return left
        End Function

        Private Function ParseAnd() As CriteriaOperator
            Dim left = ParseNot()
            While Accept("&&", "And") IsNot Nothing
                left = Group(GroupOperatorType.And, left, ParseNot())
            End While
            Return left
        End Function

        Private Shared Function Group(type As GroupOperatorType, a As CriteriaOperator, b As CriteriaOperator) As CriteriaOperator
            Dim g = TryCast(a, GroupOperator)
            If g IsNot Nothing AndAlso g.OperatorType = type Then g.Operands.Add(b) : Return g
            Return New GroupOperator(type, a, b)
        End Function

        Private Function ParseNot() As CriteriaOperator
            If Peek("!=") Then Return ParseComparison()
            If Accept("Not", "!") IsNot Nothing Then Return New UnaryOperator(UnaryOperatorType.Not, ParseNot())
            Return ParseComparison()
        End Function

        Private Function ParseComparison() As CriteriaOperator
            Dim left = ParseAdditive()
            Dim ops As New Dictionary(Of String, BinaryOperatorType)(StringComparer.OrdinalIgnoreCase) From {
                {"==", BinaryOperatorType.Equal}, {"<>", BinaryOperatorType.NotEqual}, {"!=", BinaryOperatorType.NotEqual}, {"<=", BinaryOperatorType.LessOrEqual},
                {">=", BinaryOperatorType.GreaterOrEqual}, {"=", BinaryOperatorType.Equal}, {"<", BinaryOperatorType.Less}, {">", BinaryOperatorType.Greater},
                {"eq", BinaryOperatorType.Equal}, {"ne", BinaryOperatorType.NotEqual}, {"gt", BinaryOperatorType.Greater}, {"lt", BinaryOperatorType.Less},
                {"ge", BinaryOperatorType.GreaterOrEqual}, {"le", BinaryOperatorType.LessOrEqual}, {"Like", BinaryOperatorType.Like}}
            Dim op = Accept(ops.Keys.ToArray())
            If op IsNot Nothing Then Return New BinaryOperator(left, ParseAdditive(), ops(op))
            If Accept("Is") IsNot Nothing Then
                Dim negate = Accept("Not") IsNot Nothing
                Expect("Null")
                Dim isNull As CriteriaOperator = New UnaryOperator(UnaryOperatorType.IsNull, left)
                Return If(negate, New UnaryOperator(UnaryOperatorType.Not, isNull), isNull)
            End If
            Dim save = _p
            Dim notOp = Accept("Not") IsNot Nothing
            Dim result As CriteriaOperator = Nothing
            If Accept("Like") IsNot Nothing Then
                result = New BinaryOperator(left, ParseAdditive(), BinaryOperatorType.Like)
            ElseIf Accept("In") IsNot Nothing Then
                Expect("(")
                Dim inOp As New InOperator(left)
                If Accept(")") Is Nothing Then
                    Do
                        inOp.Operands.Add(ParseAdditive())
                    Loop While Accept(",") IsNot Nothing
                    Expect(")")
                End If
                result = inOp
            ElseIf Accept("Between") IsNot Nothing Then
                Dim paren = Accept("(") IsNot Nothing
                Dim b = ParseAdditive()
                Expect(If(paren, ",", "And"))
                Dim e = ParseAdditive()
                If paren Then Expect(")")
                result = New BetweenOperator(left, b, e)
            End If
            If result Is Nothing Then _p = save : Return left
            Return If(notOp, New UnaryOperator(UnaryOperatorType.Not, result), result)
        End Function

        Private Function ParseAdditive() As CriteriaOperator
            Dim left = ParseMultiplicative()
            Do
                Dim op = Accept("+", "-")
                If op Is Nothing Then Return left
                left = New BinaryOperator(left, ParseMultiplicative(), If(op = "+", BinaryOperatorType.Plus, BinaryOperatorType.Minus))
            Loop
        End Function

        Private Function ParseMultiplicative() As CriteriaOperator
            Dim left = ParseUnary()
            Do
                Dim op = Accept("*", "/", "%")
                If op Is Nothing Then Return left
                left = New BinaryOperator(left, ParseUnary(), If(op = "*", BinaryOperatorType.Multiply, If(op = "/", BinaryOperatorType.Divide, BinaryOperatorType.Modulo)))
            Loop
        End Function

        Private Function ParseUnary() As CriteriaOperator
            If Accept("-") IsNot Nothing Then
                Dim o = ParseUnary()
                Dim v = TryCast(o, OperandValue)
                If v IsNot Nothing AndAlso CriteriaOperator.IsNumber(v.Value) Then Return New OperandValue(Negate(v.Value))
                Return New UnaryOperator(UnaryOperatorType.Minus, o)
            End If
            If Accept("~") IsNot Nothing Then Return New UnaryOperator(UnaryOperatorType.BitwiseNot, ParseUnary())
            If Accept("+") IsNot Nothing Then Return ParseUnary()
            Return ParsePrimary()
        End Function

        Private Shared Function Negate(v As Object) As Object
            If TypeOf v Is Integer Then Return -CInt(v)
            If TypeOf v Is Long Then Return -CLng(v)
            If TypeOf v Is Double Then Return -CDbl(v)
            If TypeOf v Is Single Then Return -CSng(v)
            Return -Convert.ToDecimal(v)
        End Function

        Private Function ParsePrimary() As CriteriaOperator
            Skip()
            If _p >= _s.Length Then Throw New CriteriaParseException("Unexpected end of: " & _s)
            Dim c = _s(_p)
            If c = "("c Then
                _p += 1
                Dim r = ParseOr()
                Expect(")")
                Return r
            End If
            If c = "?"c OrElse c = "@"c Then
                _p += 1
                While _p < _s.Length AndAlso (Char.IsLetterOrDigit(_s(_p)) OrElse _s(_p) = "_"c)
                    _p += 1
                End While
                Dim v = If(_param < _params.Length, _params(_param), Nothing)
                _param += 1
                Return If(TypeOf v Is CriteriaOperator, DirectCast(v, CriteriaOperator), New OperandValue(v))
            End If
            If c = "'"c Then
                Dim sb As New StringBuilder()
                _p += 1
                Do
                    If _p >= _s.Length Then Throw New CriteriaParseException("Unterminated string in: " & _s)
                    If _s(_p) = "'"c Then
                        If _p + 1 < _s.Length AndAlso _s(_p + 1) = "'"c Then sb.Append("'"c) : _p += 2 : Continue Do
                        _p += 1
                        Exit Do
                    End If
                    sb.Append(_s(_p))
                    _p += 1
                Loop
                Return New OperandValue(sb.ToString())
            End If
            If c = "#"c Then
                Dim e = _s.IndexOf("#"c, _p + 1)
                Dim d = Date.Parse(_s.Substring(_p + 1, e - _p - 1), CultureInfo.InvariantCulture)
                _p = e + 1
                Return New OperandValue(d)
            End If
            If c = "{"c Then
                Dim e = _s.IndexOf("}"c, _p + 1)
                Dim g = New Guid(_s.Substring(_p + 1, e - _p - 1))
                _p = e + 1
                Return New OperandValue(g)
            End If
            If Char.IsDigit(c) OrElse c = "."c Then Return New OperandValue(ParseNumber())
            If c = "["c Then
                Dim e = _s.IndexOf("]"c, _p + 1)
                Dim name = _s.Substring(_p + 1, e - _p - 1)
                _p = e + 1
                Return ParsePropertyTail(name)
            End If
            If Char.IsLetter(c) OrElse c = "_"c OrElse c = "^"c Then
                Dim st = _p
                ' A caret is read here as part of a name, but GetPath looks up "^" like any other
                ' member name. DevExpress instead takes "^" as the object one level up inside a
                ' nested collection criterion.
                While _p < _s.Length AndAlso (Char.IsLetterOrDigit(_s(_p)) OrElse _s(_p) = "_"c OrElse _s(_p) = "."c OrElse _s(_p) = "^"c)
                    _p += 1
                End While
                Dim name = _s.Substring(st, _p - st)
                Select Case name.ToLowerInvariant()
                    Case "true" : Return New OperandValue(True)
                    Case "false" : Return New OperandValue(False)
                    Case "null" : Return New OperandValue(Nothing)
                End Select
                If Peek("(") Then
                    Dim args = ParseArguments()
                    If IsAggregate(name) Then Return New AggregateOperand With {.Aggregate = name, .Expression = args.FirstOrDefault()}
                    Dim f As New FunctionOperator With {.Name = name}
                    f.Operands.AddRange(args)
                    Return f
                End If
                Return ParsePropertyTail(name)
            End If
            Throw New CriteriaParseException("Unexpected '" & c & "' at " & _p & " in: " & _s)
        End Function

        Private Shared Function IsAggregate(name As String) As Boolean
            Return {"count", "sum", "min", "max", "avg", "exists", "single"}.Contains(name.ToLowerInvariant())
        End Function

        Private Function ParseArguments() As List(Of CriteriaOperator)
            Expect("(")
            Dim args As New List(Of CriteriaOperator)
            If Accept(")") IsNot Nothing Then Return args
            Do
                args.Add(ParseOr())
            Loop While Accept(",") IsNot Nothing
            Expect(")")
            Return args
        End Function

        ' A property, possibly followed by [condition] and .Aggregate(expression) when it is a collection.
        Private Function ParsePropertyTail(name As String) As CriteriaOperator
            If _p < _s.Length AndAlso _s(_p) = "["c Then
                _p += 1
                Dim cond = If(Peek("]"), Nothing, ParseOr())
                Expect("]")
                Dim agg As New AggregateOperand With {.CollectionProperty = name, .Condition = cond, .Aggregate = "Exists"}
                If _p < _s.Length AndAlso _s(_p) = "."c Then ParseAggregateCall(agg)
                Return agg
            End If
            Dim dot = name.LastIndexOf("."c)
            If dot > 0 AndAlso IsAggregate(name.Substring(dot + 1)) AndAlso Peek("(") Then
                Dim agg As New AggregateOperand With {.CollectionProperty = name.Substring(0, dot), .Aggregate = name.Substring(dot + 1)}
                agg.Expression = ParseArguments().FirstOrDefault()
                Return agg
            End If
            If _p < _s.Length AndAlso _s(_p) = "."c AndAlso _p + 1 < _s.Length AndAlso Char.IsLetter(_s(_p + 1)) Then
                Dim save = _p
                _p += 1
                Dim st = _p
                While _p < _s.Length AndAlso Char.IsLetter(_s(_p))
                    _p += 1
                End While
                Dim word = _s.Substring(st, _p - st)
                If IsAggregate(word) AndAlso Peek("(") Then
                    Dim agg As New AggregateOperand With {.CollectionProperty = name, .Aggregate = word}
                    agg.Expression = ParseArguments().FirstOrDefault()
                    Return agg
                End If
                _p = save
            End If
            Return New OperandProperty(name)
        End Function

        Private Sub ParseAggregateCall(agg As AggregateOperand)
            _p += 1
            Dim st = _p
            While _p < _s.Length AndAlso Char.IsLetter(_s(_p))
                _p += 1
            End While
            agg.Aggregate = _s.Substring(st, _p - st)
            If Peek("(") Then agg.Expression = ParseArguments().FirstOrDefault()
        End Sub

        Private Function ParseNumber() As Object
            Dim st = _p
            While _p < _s.Length AndAlso (Char.IsDigit(_s(_p)) OrElse _s(_p) = "."c)
                _p += 1
            End While
            Dim t = _s.Substring(st, _p - st)
            Dim suffix = If(_p < _s.Length AndAlso Char.IsLetter(_s(_p)), Char.ToLowerInvariant(_s(_p)), " "c)
            If "mdflu".Contains(suffix) Then _p += 1
            Select Case suffix
                Case "m"c : Return Decimal.Parse(t, CultureInfo.InvariantCulture)
                Case "d"c : Return Double.Parse(t, CultureInfo.InvariantCulture)
                Case "f"c : Return Single.Parse(t, CultureInfo.InvariantCulture)
                Case "l"c : Return Long.Parse(t, CultureInfo.InvariantCulture)
            End Select
            If t.Contains(".") Then Return Double.Parse(t, CultureInfo.InvariantCulture)
            Dim i As Integer
            If Integer.TryParse(t, NumberStyles.None, CultureInfo.InvariantCulture, i) Then Return i
            Return Long.Parse(t, CultureInfo.InvariantCulture)
        End Function
    End Class
End Namespace
