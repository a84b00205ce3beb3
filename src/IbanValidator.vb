' Checks an IBAN-style string with the mod-97 rule after removing line breaks, and returns a fixed
' five-character segment from strings that pass.
Imports System.Text.RegularExpressions
Imports System.Text


Public NotInheritable Class IbanValidator

    Friend Shared Function StripSeparators(ByVal paramiban As String) As String
        ' Null or whitespace-only input returns unchanged; only CR and LF are removed, so inner
        ' spaces later fail the format check.
        If String.IsNullOrWhiteSpace(paramiban) Then
            Return paramiban
        End If
        Return paramiban.Replace(vbCrLf, String.Empty).Replace(vbCr, String.Empty).Replace(vbLf, String.Empty)
    End Function


    Public Shared Function IsValid(ByVal paramiban As String) As Boolean
        paramiban = IbanValidator.StripSeparators(paramiban)

        If String.IsNullOrEmpty(paramiban) Then
            Return False
        End If

        paramiban = paramiban.ToUpper()

        If (Not Regex.IsMatch(paramiban, "^[A-Za-z]{2}\d{2}[A-Z\d]*$")) Then ' controllo di formato con un'apposita espressione regolare
            Return False
        End If

        paramiban = paramiban.Replace(vbCr, String.Empty)   ' elimina i ritorni a capo

        ' Moves country code and check digits to the end: "GB82WEST..." becomes "WEST...GB82".
        Dim rearranged As String = paramiban.Substring(4, paramiban.Length - 4) & paramiban.Substring(0, 4)

        Dim numericCountryCode As Int32
        Dim aCharCode As Int32
        Dim c As Char
        Dim tmpNumeric As Int32

        ' Letter "G" (code 71) becomes 16.
        Const numericOffset As Int32 = 55   ' 55 = subtract 65 (A) and add 10

        ' country char code to Numeric code (A=10 .... Z=35)
        Dim sb As New StringBuilder()
        For Each c In rearranged
            If Char.IsLetter(c) Then
                aCharCode = Convert.ToInt32(c)
                tmpNumeric = aCharCode - numericOffset
            Else
                tmpNumeric = Int32.Parse(c.ToString())
            End If
            sb.Append(tmpNumeric)
        Next c
        rearranged = sb.ToString()
        numericCountryCode = Int32.Parse(rearranged.Substring(0, 1))

        Dim i As Integer

        ' Keeps only the running remainder mod 97, so it stays below 970; remainder 96 then digit
        ' 5 gives 965, reduced to 92.
        For i = 1 To rearranged.Length - 1 Step +1
            tmpNumeric = Int32.Parse(rearranged.Substring(i, 1))
            numericCountryCode *= 10
            numericCountryCode += tmpNumeric
            numericCountryCode -= 97 * (numericCountryCode \ 97)
        Next i

        ' Remainder 1 means the check digits are correct.
        Return (numericCountryCode = 1)
    End Function

    Friend Shared Function GetBankSegment(ByVal paramiban As String) As String
        paramiban = IbanValidator.StripSeparators(paramiban)
        ' The length test keeps Substring(5, 5) in range, since IsValid accepts four-character
        ' input such as "GB82".
        If Not IsValid(paramiban) OrElse paramiban.Length < 10 Then
            Return String.Empty
        End If
        ' Reads five characters from index 5 of the stripped copy.
        Return paramiban.Substring(5, 5)
    End Function
End Class
