Imports FacturacaoElectronica
Imports Xunit

Public Class FacturacaoElectronicaTests

    <Fact>
    Public Sub ImpostoPorPercentagemMultiplicaPelaQuantidadeEVaiParaOJson()
        Dim imposto = TaxaDoProduto.CRIAR_UM_IMPOSTO(100, "IVA", "AO", "NOR", 0.14, False, 0, "", 3)
        Assert.Equal(42.0, CDbl(imposto.taxContribution_Valor_do_Imposto), 6)

        Dim fixo = TaxaDoProduto.CRIAR_UM_IMPOSTO(100, "IS", "AO", "FIX", 0.14, True, 5, "M00", 2)
        Assert.Equal(10.0, CDbl(fixo.taxAmount), 6)

        Dim json = ConverterFE.DE_LISTA_DE_IMPOSTOS_PARA_JSON(New List(Of TaxaDoProduto) From {imposto, fixo})
        Assert.Contains("""taxCode"":""NOR""", json)
        Assert.Contains("""taxCode"":""FIX""", json)
        Assert.StartsWith("""taxes"": [", json)
    End Sub

End Class
