' Reaches into an assembly that the executing assembly references, without compile-time binding to
' it. The constructor picks that assembly and stores a namespace prefix. ResolveType turns a
' dotted name into a Type inside it, and CreateInstance and ReadStaticField build on ResolveType.
' The invoke and property helpers work on any object or type and look up instance members, both
' public and non-public.
Imports System.Reflection

Public NotInheritable Class LateBindingHelper
    Private _namespacePrefix As String
    Private _assembly As Assembly

    Public Sub New(ByVal assemblyName As String)
        Me.New(assemblyName, assemblyName)
    End Sub

    ''' <summary>
    ''' Only the first referenced assembly whose full name starts with assemblyName is loaded; if
    ''' none matches, _assembly stays Nothing.
    ''' </summary>
    Public Sub New(ByVal assemblyName As String, ByVal namespacePrefix As String)
        _namespacePrefix = namespacePrefix
        _assembly = Nothing
        For Each reference As AssemblyName In Assembly.GetExecutingAssembly().GetReferencedAssemblies()
            If reference.FullName.StartsWith(assemblyName) Then
                _assembly = Assembly.Load(reference)
                Exit For
            End If
        Next
    End Sub

    Public Function ResolveType(ByVal typeName As String) As Type
        Dim parts() As String
        Dim result As Type = Nothing
        ' Example: "Outer.Inner" resolves the type named by the prefix, a resource string and
        ' "Outer", then its nested type "Inner".
        parts = typeName.Split(New Char() {"."c})
        If parts.Length > 0 Then
            result = _assembly.GetType(_namespacePrefix & ResourceStringResolver.GetString(358630430) & parts(0))
        End If
        For i As Integer = 1 To parts.Length - 1
            ' Only the NonPublic flag is given, so public nested types along the path are not
            ' found.
            result = result.GetNestedType(parts(i), BindingFlags.NonPublic)
        Next
        Return result
    End Function

    Public Function CreateInstance(ByVal typeName As String, ByVal ParamArray args() As Object) As Object
        Dim result As Object
        Dim constructors() As ConstructorInfo = ResolveType(typeName).GetConstructors()
        ' Each public constructor is tried in turn with the same arguments, and the first one that
        ' accepts them gives the result; Nothing is returned if none does.
        For Each constructor As ConstructorInfo In constructors
            Try
                result = constructor.Invoke(args)
            Catch ex As TargetInvocationException
                ' A TargetInvocationException means the constructor ran and threw, so it is passed
                ' on; other exceptions, such as an argument mismatch, move on to the next
                ' constructor.
                Throw
            Catch ex As Exception
                Continue For
            End Try
            Return result
        Next
        Return Nothing
    End Function

    ''' <summary>
    ''' The ParamArray overloads collect loose arguments, while the "2" overloads take an existing
    ''' array unchanged.
    ''' </summary>
    Public Function InvokeMethod(ByVal target As Object, ByVal methodName As String, ByVal ParamArray args() As Object) As Object
        Return InvokeMethod2(target, methodName, args)
    End Function

    Public Function InvokeMethod2(ByVal target As Object, ByVal methodName As String, ByVal args() As Object) As Object
        Return InvokeMethodFromType2(target.GetType(), target, methodName, args)
    End Function

    Public Function InvokeMethodFromType(ByVal targetType As Type, ByVal target As Object, ByVal methodName As String, ByVal ParamArray args() As Object) As Object
        Return InvokeMethodFromType2(targetType, target, methodName, args)
    End Function

    Public Function InvokeMethodFromType2(ByVal targetType As Type, ByVal target As Object, ByVal methodName As String, ByVal args() As Object) As Object
        Dim method As MethodInfo = targetType.GetMethod(methodName, BindingFlags.Instance Or BindingFlags.Public Or BindingFlags.NonPublic)
        Return method.Invoke(target, args)
    End Function

    Public Function ReadProperty(ByVal target As Object, ByVal propertyName As String) As Object
        Return ReadProperty(target.GetType(), target, propertyName)
    End Function

    Public Function ReadProperty(ByVal targetType As Type, ByVal target As Object, ByVal propertyName As String) As Object
        Dim prop As PropertyInfo = targetType.GetProperty(propertyName, BindingFlags.Instance Or BindingFlags.Public Or BindingFlags.NonPublic)
        Return prop.GetValue(target, Nothing)
    End Function

    Public Function ReadStaticField(ByVal typeName As String, ByVal fieldName As String) As Object
        Dim field As FieldInfo
        Dim fieldOwner As Type = ResolveType(typeName)
        ' With no binding flags, only public fields are found; passing Nothing to GetValue reads a
        ' static field.
        field = fieldOwner.GetField(fieldName)
        Return field.GetValue(Nothing)
    End Function
End Class
