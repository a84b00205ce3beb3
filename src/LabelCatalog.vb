''' <summary>
''' Classifies message field keys into severities, maps them to display text, and decides from a
''' list of ModuleMessage items whether various processing options are allowed. Seven shared token
''' arrays are filled once from ResourceStringResolver when the class is first used. Every method
''' then compares keys against those arrays, either by membership or by fixed index, so each array's
''' order and length are part of the contract. ResolveCategory throws on an unknown key, while
''' MapLabel falls back to a default text. The Can* predicates scan a list and return False at the
''' first blocking field name. LoadFlag and SaveFlag persist one boolean through ValueStore.
''' </summary>
Public NotInheritable Class LabelCatalog

    ''' <summary>
    ''' Shared arrays are initialized once, on first use of the class. Other methods index them by
    ''' position: PrimaryTokens up to 5, SecondaryTokens up to 18, TertiaryTokens(3) and ExtraTokens
    ''' up to 5. Reordering an array silently changes which key each method matches, and shortening
    ''' one makes those lookups throw IndexOutOfRangeException.
    ''' </summary>
    Friend Shared PrimaryTokens() As String = {ResourceStringResolver.GetString(358716931), ResourceStringResolver.GetString(358635492), ResourceStringResolver.GetString(358717055), ResourceStringResolver.GetString(358717011), ResourceStringResolver.GetString(358716995), ResourceStringResolver.GetString(358716862)}
    Friend Shared SecondaryTokens() As String = {ResourceStringResolver.GetString(358627211), ResourceStringResolver.GetString(358627094), ResourceStringResolver.GetString(358627147), ResourceStringResolver.GetString(358626520), ResourceStringResolver.GetString(358626395), ResourceStringResolver.GetString(358626108), ResourceStringResolver.GetString(358625950), ResourceStringResolver.GetString(358626024), ResourceStringResolver.GetString(358625872), ResourceStringResolver.GetString(358625450), ResourceStringResolver.GetString(358625477), ResourceStringResolver.GetString(358625309), ResourceStringResolver.GetString(358625347), ResourceStringResolver.GetString(358629152), ResourceStringResolver.GetString(358629116), ResourceStringResolver.GetString(358628887), ResourceStringResolver.GetString(358628793), ResourceStringResolver.GetString(358628829), ResourceStringResolver.GetString(358628623)}
    Friend Shared TertiaryTokens() As String = {ResourceStringResolver.GetString(358628147), ResourceStringResolver.GetString(358628172), ResourceStringResolver.GetString(358627500), ResourceStringResolver.GetString(358627994), ResourceStringResolver.GetString(358627700), ResourceStringResolver.GetString(358627571), ResourceStringResolver.GetString(358627948), ResourceStringResolver.GetString(358627516), ResourceStringResolver.GetString(358622200)}
    Friend Shared QuaternaryTokens() As String = {ResourceStringResolver.GetString(358622844), ResourceStringResolver.GetString(358622678), ResourceStringResolver.GetString(358622654), ResourceStringResolver.GetString(358622581)}
    Friend Shared QuinaryTokens() As String = {ResourceStringResolver.GetString(358623109), ResourceStringResolver.GetString(358623099), ResourceStringResolver.GetString(358623170)}
    Friend Shared SenaryTokens() As String = {ResourceStringResolver.GetString(358621221), ResourceStringResolver.GetString(358621266), ResourceStringResolver.GetString(358625270)}
    ''' <summary>
    ''' ExtraTokens is searched before SecondaryTokens in ResolveCategory, so its position in that
    ''' chain decides which severity wins if a token appears in both.
    ''' </summary>
    Friend Shared ExtraTokens() As String = {ResourceStringResolver.GetString(358716845), ResourceStringResolver.GetString(358716802), ResourceStringResolver.GetString(358716916), ResourceStringResolver.GetString(358716903), ResourceStringResolver.GetString(358716882), ResourceStringResolver.GetString(358716878)}

    Public Sub New()
    End Sub

    ''' <summary>
    ''' Returns the severity of the first array, in the chain's order, that contains the key, using
    ''' Enumerable.Contains with default case-sensitive string equality. A key in both PrimaryTokens
    ''' and ExtraTokens yields Info, because the chain stops at the first match. Keys in
    ''' SecondaryTokens, TertiaryTokens, QuaternaryTokens, QuinaryTokens or SenaryTokens all yield
    ''' Warning.
    ''' </summary>
    Friend Shared Function ResolveCategory(key As String) As ModuleMessage.Severity
        If PrimaryTokens.Contains(key) Then
            Return ModuleMessage.Severity.Info
        ElseIf ExtraTokens.Contains(key) Then
            Return ModuleMessage.Severity.Error
        ElseIf SecondaryTokens.Contains(key) Then
            Return ModuleMessage.Severity.Warning
        ElseIf TertiaryTokens.Contains(key) Then
            Return ModuleMessage.Severity.Warning
        ElseIf QuaternaryTokens.Contains(key) Then
            Return ModuleMessage.Severity.Warning
        ElseIf QuinaryTokens.Contains(key) Then
            Return ModuleMessage.Severity.Warning
        ElseIf SenaryTokens.Contains(key) Then
            Return ModuleMessage.Severity.Warning
        Else
            ' Any key found in none of the seven arrays ends here: a general Exception whose
            ' message has the key formatted into it. Callers must pass only known keys or catch
            ' this.
            Throw New Exception(String.Format(ResourceStringResolver.GetString(358716710), key))
        End If
    End Function

    ''' <summary>
    ''' Maps a key to display text by comparing it, with VB's = string operator, against fixed
    ''' positions in PrimaryTokens, ExtraTokens(0) and SecondaryTokens, in that order. The first
    ''' equal position wins, so a duplicated token takes the earlier branch's text. Keys from
    ''' TertiaryTokens through SenaryTokens, and ExtraTokens(1) to (5), do not throw as they do in
    ''' ResolveCategory. They fall through to the default text at the end.
    ''' </summary>
    Friend Shared Function MapLabel(key As String) As String
        Dim current As String = key
        If current = PrimaryTokens(0) Then
            Return ResourceStringResolver.GetString(358716794)
        End If
        If current = PrimaryTokens(1) Then
            Return ResourceStringResolver.GetString(358716754)
        End If
        If current = PrimaryTokens(2) Then
            Return ResourceStringResolver.GetString(358628317)
        End If
        If current = PrimaryTokens(3) Then
            Return ResourceStringResolver.GetString(358716747)
        End If
        If current = PrimaryTokens(4) Then
            Return ResourceStringResolver.GetString(358716601)
        End If
        If current = PrimaryTokens(5) Then
            Return ResourceStringResolver.GetString(358716562)
        End If
        ' Resolves the same string ID as the PrimaryTokens(2) branch, so both keys produce
        ' identical text.
        If current = ExtraTokens(0) Then
            Return ResourceStringResolver.GetString(358628317)
        End If
        If current = SecondaryTokens(0) Then
            Return ResourceStringResolver.GetString(358627219)
        End If
        If current = SecondaryTokens(1) Then
            Return ResourceStringResolver.GetString(358627076)
        End If
        If current = SecondaryTokens(2) Then
            Return ResourceStringResolver.GetString(358716559)
        End If
        If current = SecondaryTokens(3) Then
            Return ResourceStringResolver.GetString(358626530)
        End If
        If current = SecondaryTokens(4) Then
            Return ResourceStringResolver.GetString(358626238)
        End If
        If current = SecondaryTokens(5) Then
            Return ResourceStringResolver.GetString(358716654)
        End If
        If current = SecondaryTokens(6) Then
            Return ResourceStringResolver.GetString(358625977)
        End If
        If current = SecondaryTokens(7) Then
            Return ResourceStringResolver.GetString(358625987)
        End If
        If current = SecondaryTokens(8) Then
            Return ResourceStringResolver.GetString(358625869)
        End If
        If current = SecondaryTokens(9) Then
            Return ResourceStringResolver.GetString(358716608)
        End If
        If current = SecondaryTokens(10) Then
            Return ResourceStringResolver.GetString(358625330)
        End If
        If current = SecondaryTokens(11) Then
            Return ResourceStringResolver.GetString(358625290)
        End If
        If current = SecondaryTokens(12) Then
            Return ResourceStringResolver.GetString(358716448)
        End If
        If current = SecondaryTokens(13) Then
            Return ResourceStringResolver.GetString(358629151)
        End If
        If current = SecondaryTokens(14) Then
            Return ResourceStringResolver.GetString(358629101)
        End If
        If current = SecondaryTokens(15) Then
            Return ResourceStringResolver.GetString(358716421)
        End If
        If current = SecondaryTokens(16) Then
            Return ResourceStringResolver.GetString(358716513)
        End If
        If current = SecondaryTokens(17) Then
            Return ResourceStringResolver.GetString(358716494)
        End If
        If current = SecondaryTokens(18) Then
            Return ResourceStringResolver.GetString(358716334)
        End If
        ' Default text for any key not matched above, including unknown keys.
        Return ResourceStringResolver.GetString(358716303)
    End Function

    ''' <summary>
    ''' Returns False as soon as any item's field name equals PrimaryTokens(0), SecondaryTokens(0)
    ''' or ExtraTokens(2), and otherwise True. An empty list gives True, and a Nothing list throws
    ''' when For Each starts. For example, [x, PrimaryTokens(0)] returns False on the second item.
    ''' </summary>
    Public Shared Function CanUseStandardCache(fields As List(Of ModuleMessage)) As Boolean
        For Each item As ModuleMessage In fields

            If (item.GetFieldName() = PrimaryTokens(0) OrElse item.GetFieldName() = SecondaryTokens(0)) Then

                Return False

            ElseIf (item.GetFieldName() = ExtraTokens(2)) Then
                Return False


            End If

        Next

        Return True
    End Function


    ''' <summary>
    ''' Same blocking pair as CanUseStandardCache, but ExtraTokens(1) replaces ExtraTokens(2) as the
    ''' third blocking name.
    ''' </summary>
    Public Shared Function CanUseAlternateCache(fields As List(Of ModuleMessage)) As Boolean
        For Each item As ModuleMessage In fields

            If (item.GetFieldName() = PrimaryTokens(0) OrElse item.GetFieldName() = SecondaryTokens(0)) Then

                Return False

            ElseIf (item.GetFieldName() = ExtraTokens(1)) Then
                Return False


            End If

        Next

        Return True
    End Function


    ''' <summary>
    ''' Blocks on PrimaryTokens(1), TertiaryTokens(3) or ExtraTokens(3). An empty list returns True.
    ''' </summary>
    Public Shared Function CanUseLegacyMode(fields As List(Of ModuleMessage)) As Boolean
        For Each item As ModuleMessage In fields

            If (item.GetFieldName() = PrimaryTokens(1) OrElse item.GetFieldName() = TertiaryTokens(3)) Then

                Return False

            ElseIf (item.GetFieldName() = ExtraTokens(3)) Then
                Return False


            End If

        Next

        Return True
    End Function

    ''' <summary>
    ''' Identical to CanUseLegacyMode except that ExtraTokens(4) is the third blocking name, so a
    ''' list can pass one check and fail the other.
    ''' </summary>
    Public Shared Function CanUseFastPath(fields As List(Of ModuleMessage)) As Boolean
        For Each item As ModuleMessage In fields

            If (item.GetFieldName() = PrimaryTokens(1) OrElse item.GetFieldName() = TertiaryTokens(3)) Then

                Return False

            ElseIf (item.GetFieldName() = ExtraTokens(4)) Then
                Return False


            End If

        Next

        Return True
    End Function

    ''' <summary>
    ''' Only two blocking names here, PrimaryTokens(0) and SecondaryTokens(10), with no ExtraTokens
    ''' check.
    ''' </summary>
    Public Shared Function CanSkipValidation(fields As List(Of ModuleMessage)) As Boolean
        For Each item As ModuleMessage In fields

            If (item.GetFieldName() = PrimaryTokens(0) OrElse item.GetFieldName() = SecondaryTokens(10)) Then

                Return False

            End If

        Next

        Return True
    End Function

    ''' <summary>
    ''' The only blocking name is ExtraTokens(5). Every other field name, and an empty list, gives
    ''' True.
    ''' </summary>
    Public Shared Function CanSkipFallback(fields As List(Of ModuleMessage)) As Boolean
        For Each item As ModuleMessage In fields


            If (item.GetFieldName() = ExtraTokens(5)) Then


                Return False


            End If

        Next

        Return True
    End Function

    ''' <summary>
    ''' Reads the flag under the key resolved from ID 358716410, passing False along with it.
    ''' SaveFlag must use the same ID for the value to round-trip.
    ''' </summary>
    Public Shared Function LoadFlag() As Boolean
        Return ValueStore.LoadBool(ResourceStringResolver.GetString(358716410), False)
    End Function

    Public Shared Sub SaveFlag(value As Boolean)
        ValueStore.SaveBool(ResourceStringResolver.GetString(358716410), value)
    End Sub


    ''' <summary>
    ''' Members take the default values 0 to 4 in declaration order, so nessuno is 0 and
    ''' AMMINISTRAZIONE_SISTEMA is 4. Inserting a member shifts the values of those after it.
    ''' </summary>
    Public Enum UserRole
        nessuno
        noInstall
        ins_vel_fatt
        AMMINISTRATORE
        AMMINISTRAZIONE_SISTEMA
    End Enum
End Class
