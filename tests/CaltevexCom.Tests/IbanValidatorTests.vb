' Customer and supplier bank details: the IBAN check that their edit screens rely on.
Public Class IbanValidatorTests

    ' A valid IBAN passes; one with a wrong check digit, a blank one and one not starting with its country are refused.
    <Fact>
    Public Sub AcceptsAValidIbanOnly()
        Assert.True(IbanValidator.IsValid("IT60X0542811101000000123456"))
        Assert.All({"IT61X0542811101000000123456", "", "60IT0542811101000000123456"}, Sub(iban) Assert.False(IbanValidator.IsValid(iban), iban))
    End Sub

    ' An IBAN typed in groups or left blank is refused rather than failing; one pasted with a line break still gives its bank code.
    <Fact>
    Public Sub RefusesSpacedOrMissingIbanAndReadsTheBankOfAWrappedOne()
        Assert.False(IbanValidator.IsValid("IT60 X054 2811 1010 0000 0123 456"))
        Assert.False(IbanValidator.IsValid(Nothing))
        Assert.Equal("05428", IbanValidator.GetBankSegment("IT60" & vbCrLf & "X0542811101000000123456"))
    End Sub

End Class
