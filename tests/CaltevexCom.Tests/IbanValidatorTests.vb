' Customer and supplier bank details: the IBAN check that their edit screens rely on.
Public Class IbanValidatorTests

    ' A valid IBAN passes; one with a wrong check digit, a blank one and one not starting with its country are refused.
    <Fact>
    Public Sub AcceptsAValidIbanOnly()
        Assert.True(IbanValidator.IsValid("IT60X0542811101000000123456"))
        Assert.All({"IT61X0542811101000000123456", "", "60IT0542811101000000123456"}, Sub(iban) Assert.False(IbanValidator.IsValid(iban), iban))
    End Sub

End Class
