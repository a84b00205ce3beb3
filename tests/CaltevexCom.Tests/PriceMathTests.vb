' Selling and price lists: the VAT, discount and rounding rules behind till lines and price edits.
Public Class PriceMathTests

    <Fact>
    Public Sub AddsAndRemovesVatAndMeasuresTheDiscount()
        Assert.Equal(0.06D, PriceMath.AddVatRounded(0.05D, 10D))
        ' 10 / 1.22 is 8.19672…, so VAT comes off to three decimals, while adding it rounds to
        ' cents: 0.05 plus 10% is 0.055, which becomes 0.06.
        Assert.Equal(8.197D, PriceMath.RemoveVatRounded(10D, 22D))
        Assert.Equal(2.35D, PriceMath.RoundToCents(2.345D))
        Assert.Equal(20D, PriceMath.ComputeDiscountPercent(10D, 8D))
        ' A zero starting price gives 0% rather than a division by zero.
        Assert.Equal(0D, PriceMath.ComputeDiscountPercent(0D, 8D))
    End Sub

    <Fact>
    Public Sub RoundsPricesToFiveAndTenCentSteps()
        Assert.Equal(1.65D, PriceMath.RoundToStep(1.6602D, PriceMath.RoundingMode.NEAR))
        ' 1.675 is midway between 1.65 and 1.70, and NEAR takes the higher step.
        Assert.Equal(1.7D, PriceMath.RoundToStep(1.675D, PriceMath.RoundingMode.NEAR))
        Assert.Equal(1.7D, PriceMath.RoundToStep(1.67D, PriceMath.RoundingMode.NearestTen))
        Assert.Equal(1.7D, PriceMath.RoundToStep(1.61D, PriceMath.RoundingMode.UpTen))
        Assert.Equal(1.65D, PriceMath.RoundToStep(1.67D, PriceMath.RoundingMode.DOWN))
        Assert.Equal(1.6D, PriceMath.RoundToStep(1.69D, PriceMath.RoundingMode.DownTen))
        ' NESSUNO leaves the price untouched, four decimals included.
        Assert.Equal(1.6602D, PriceMath.RoundToStep(1.6602D, PriceMath.RoundingMode.NESSUNO))
    End Sub

End Class
