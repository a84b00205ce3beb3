' Article list filter: the size lookup is narrowed to the size system already chosen in the filter.

Public Class CriteriaValueExtractorTests

    <Fact>
    Public Sub ReadsTheValueEachFieldIsFilteredOn()
        Dim sizeSystem = Guid.NewGuid()
        Dim values = CriteriaValueExtractor.ExtractPropertyValues(CriteriaOperator.Parse("tgSistema = ? And descrizione = 'M' And (prezzo > 5 Or prezzo < 1)", sizeSystem))
        Assert.Equal(sizeSystem, values("tgSistema"))
        Assert.Equal("M", values("descrizione"))
        Assert.False(values.ContainsKey("prezzo"))
        Assert.Equal(sizeSystem, CriteriaValueExtractor.ExtractPropertyValues(CriteriaOperator.Parse("tgSistema = ?", sizeSystem))("tgSistema"))
        Assert.Empty(CriteriaValueExtractor.ExtractPropertyValues(Nothing))
    End Sub

End Class
