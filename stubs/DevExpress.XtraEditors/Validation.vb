' Stand-in for the DevExpress validation provider: rules set on controls, checked by Validate() (DevExpress.XtraEditors.DXErrorProvider).

Namespace DevExpress.XtraEditors.DXErrorProvider
    Public Enum ErrorType
        [Default]
        None
        Information
        Warning
        Critical
        User1
    End Enum
    Public Enum ConditionOperator
        None
        Equals
        NotEquals
        Between
        NotBetween
        Less
        Greater
        GreaterOrEqual
        LessOrEqual
        BeginsWith
        EndsWith
        Contains
        NotContains
        [Like]
        NotLike
        IsBlank
        IsNotBlank
        AnyOf
        NotAnyOf
    End Enum
    Public Enum CompareControlOperator
        None
        Equals
        NotEquals
        Less
        Greater
        GreaterOrEqual
        LessOrEqual
    End Enum

    ''' <summary>A rule: Validate(control, value) says whether the value is valid.</summary>
    Public MustInherit Class ValidationRule
        Public Property ErrorText As String = "Invalid value"
        Public Property ErrorType As ErrorType = ErrorType.Default
        Public MustOverride Function Validate(control As Control, value As Object) As Boolean
        Protected Function Compare(a As Object, b As Object) As Integer
            If (a Is Nothing OrElse a Is DBNull.Value) AndAlso (b Is Nothing OrElse b Is DBNull.Value) Then Return 0
            If a Is Nothing OrElse a Is DBNull.Value Then Return -1
            If b Is Nothing OrElse b Is DBNull.Value Then Return 1
            If IsNumeric(a) AndAlso IsNumeric(b) Then Return CDec(a).CompareTo(CDec(b))
            If TypeOf a Is Date AndAlso IsDate(b) Then Return CDate(a).CompareTo(CDate(b))
            Return String.Compare(a.ToString(), b.ToString(), True)
        End Function
    End Class

    ''' <summary>Compares the value with Value1/Value2/Values by ConditionOperator.</summary>
    Public Class ConditionValidationRule
        Inherits ValidationRule
        Public Sub New()
        End Sub
        Public Sub New(op As ConditionOperator, Optional value1 As Object = Nothing, Optional value2 As Object = Nothing)
            ConditionOperator = op : Me.Value1 = value1 : Me.Value2 = value2
        End Sub
        Public Property ConditionOperator As ConditionOperator
        Public Property Value1 As Object
        Public Property Value2 As Object
        Public ReadOnly Property Values As New List(Of Object)
        Public Overrides Function Validate(control As Control, value As Object) As Boolean
            Dim s = If(value Is Nothing OrElse value Is DBNull.Value, "", value.ToString())
            Dim cmp = StringComparison.CurrentCultureIgnoreCase
            Dim v1 = Convert.ToString(Value1)
            Select Case ConditionOperator
                Case ConditionOperator.IsBlank : Return s.Trim() = ""
                Case ConditionOperator.IsNotBlank : Return s.Trim() <> ""
                Case ConditionOperator.Equals : Return Compare(value, Value1) = 0
                Case ConditionOperator.NotEquals : Return Compare(value, Value1) <> 0
                Case ConditionOperator.Less : Return Compare(value, Value1) < 0
                Case ConditionOperator.Greater : Return Compare(value, Value1) > 0
                Case ConditionOperator.LessOrEqual : Return Compare(value, Value1) <= 0
                Case ConditionOperator.GreaterOrEqual : Return Compare(value, Value1) >= 0
                Case ConditionOperator.Between : Return Compare(value, Value1) >= 0 AndAlso Compare(value, Value2) <= 0
                Case ConditionOperator.NotBetween : Return Compare(value, Value1) < 0 OrElse Compare(value, Value2) > 0
                Case ConditionOperator.BeginsWith : Return s.StartsWith(v1, cmp)
                Case ConditionOperator.EndsWith : Return s.EndsWith(v1, cmp)
                Case ConditionOperator.Contains : Return s.IndexOf(v1, cmp) >= 0
                Case ConditionOperator.NotContains : Return s.IndexOf(v1, cmp) < 0
                ' Only % is turned into * before VB's Like, so _ matches itself and ?, # and [ ]
                ' act as VB pattern characters, whereas DevExpress reads the Like operand with
                ' SQL-style % and _ wildcards.
                Case ConditionOperator.Like : Return s Like v1.Replace("%", "*")
                Case ConditionOperator.NotLike : Return Not s Like v1.Replace("%", "*")
                Case ConditionOperator.AnyOf : Return Values.Any(Function(v) Compare(value, v) = 0)
                Case ConditionOperator.NotAnyOf : Return Not Values.Any(Function(v) Compare(value, v) = 0)
                Case Else : Return True
            End Select
        End Function
    End Class

    ''' <summary>Compares the value with another control's value.</summary>
    Public Class CompareAgainstControlValidationRule
        Inherits ValidationRule
        Public Property Control As Control
        Public Property CompareControlOperator As CompareControlOperator
        Public Overrides Function Validate(control As Control, value As Object) As Boolean
            If Me.Control Is Nothing Then Return True
            Dim c = Compare(value, DXValidationProvider.ValueOf(Me.Control))
            Select Case CompareControlOperator
                Case CompareControlOperator.Equals : Return c = 0
                Case CompareControlOperator.NotEquals : Return c <> 0
                Case CompareControlOperator.Less : Return c < 0
                Case CompareControlOperator.Greater : Return c > 0
                Case CompareControlOperator.LessOrEqual : Return c <= 0
                Case CompareControlOperator.GreaterOrEqual : Return c >= 0
                Case Else : Return True
            End Select
        End Function
    End Class

    ''' <summary>Keeps a rule per control; Validate() checks them and marks the invalid controls with an error icon.</summary>
    Public Class DXValidationProvider
        Inherits Component
        Implements ISupportInitialize
        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub
        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
        Private ReadOnly rules As New Dictionary(Of Control, ValidationRule)
        Private ReadOnly invalid As New List(Of Control)
        ''' <summary>
        ''' Invalid controls are marked by a WinForms ErrorProvider that never blinks instead of
        ''' DevExpress's own error icons; a rule's ErrorType is never read, so every error shows the
        ''' same icon, while DevExpress picks the icon by ErrorType.
        ''' </summary>
        Private ReadOnly errors As New ErrorProvider With {.BlinkStyle = ErrorBlinkStyle.NeverBlink}
        Public Sub New()
        End Sub
        Public Sub New(container As IContainer)
            container?.Add(Me)
        End Sub
        Public Sub SetValidationRule(control As Control, rule As ValidationRule)
            If control Is Nothing Then Return
            If rule Is Nothing Then rules.Remove(control) Else rules(control) = rule
        End Sub
        Public Function GetValidationRule(control As Control) As ValidationRule
            Dim r As ValidationRule = Nothing
            Return If(rules.TryGetValue(control, r), r, Nothing)
        End Function
        Friend Shared Function ValueOf(control As Control) As Object
            Dim edit = TryCast(control, BaseEdit)
            Return If(edit IsNot Nothing, edit.EditValue, CObj(control.Text))
        End Function
        Public Function Validate() As Boolean
            Dim ok = True
            For Each c In rules.Keys.ToList()
                If Not Validate(c) Then ok = False
            Next
            Return ok
        End Function
        Public Function Validate(control As Control) As Boolean
            Dim rule = GetValidationRule(control)
            If rule Is Nothing Then Return True
            TryCast(control, BaseEdit)?.DoValidate()
            Dim valid = rule.Validate(control, ValueOf(control))
            invalid.Remove(control)
            If valid Then
                errors.SetError(control, "")
            Else
                invalid.Add(control)
                errors.SetError(control, rule.ErrorText)
            End If
            Return valid
        End Function
        Public Function GetInvalidControls() As List(Of Control)
            Return invalid.ToList()
        End Function
    End Class
End Namespace
