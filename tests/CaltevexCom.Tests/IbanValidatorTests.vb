' Customer and supplier bank details: the IBAN check that their edit screens rely on.
Public Class IbanValidatorTests

    <Fact>
    Public Sub AcceptsAValidIbanAndRejectsAWrongCheckDigit()
        Assert.True(IbanValidator.IsValid("IT60X0542811101000000123456"))
        Assert.False(IbanValidator.IsValid("IT61X0542811101000000123456"))
    End Sub

    <Fact>
    Public Sub RejectsBlankAndMalformedInput()
        Assert.False(IbanValidator.IsValid(""))
        Assert.False(IbanValidator.IsValid("60IT0542811101000000123456"))
    End Sub

End Class
