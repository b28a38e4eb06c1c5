Imports Xunit

' The takings of a shift reach the treasury once: an FR confirmed in cash is left for the
' shift's close when the preference VENDA_TodasSeraoLancadaNaTesouraria is off (as the build makes it),
' and the close's grouped posting (what frmMenuVendaAgrupada does) writes its one receipt, listed by the treasury.
Public Class TesourariaCaminhoTests

    <Fact>
    Public Sub VendaEmDinheiroChegaATesourariaUmaSoVezNoFechoDoTurno()
        VendaOutrasTests.NaSessao(
            Sub(St)
                Dim Turno As String = New Lanrobex.CaixaIndividual(St).ADICIONAR1(5000, Now.Date, "CX1", "admin")
                Dim Vendas As New Lanrobex.Venda(St)
                Dim Factura As String = Vendas.ADICIONAR_VENDA_INICIALIZADA("CX1", Turno, 2026, "0", "Consumidor Final", Now, "FR", "", "", "P", "Vazio", "Vazio", "admin", "admin", "Admin", "47190", "Aqui", "Vazio", "Vazio")
                Assert.True(Vendas.CONFIRMAR_VENDA_ACTUALIZANDO_A2(New Lanrobex.FinalizacaoDeVenda With {.CodigoVenda = Factura, .CodigoCliente = "0", .NomeCliente = "Consumidor Final", .CodigoTipoDoc = "FR",
                                                                   .Username = "admin", .TotalBrutoSemDescontoComercial = 1140, .ValorCaixa = 1140, .CodigocaixaGeral = "CX1",
                                                                   .CodigocaixaIndividual = Turno, .TaxaCambio50 = "1"}, "FR 2026/1", "abcd"))
                Dim Grupo As String = New Lanrobex.GrupoDeGasto(St).ADICIONAR1(1140, "Venda", "Conjunto de vendas", "CX1", Turno, Now.Date)
                Assert.True(New Lanrobex.GrupoGeral(St).LANCAR_GRUPO_NA_TESOURARIA(Turno, "Venda", Grupo, "admin", "admin"))
                Dim Receitas = SplitFormsTests.Consultar(St, "SELECT COUNT(*), SUM(ValorCaixa) FROM tb08Gastos WHERE Operacao = 'Receita' AND CodigoCaixaIndividual = '" & Turno & "'")
                Assert.Equal({1.0, 1140.0}, {CDbl(Receitas(0)), CDbl(Receitas(1))})
                ' The treasury's list (TESOURARIA → Registos) shows it under its standard category.
                Assert.Equal({"Vendas"}, New Lanrobex.Gastos(St).LISTAR_TODOS_GASTOS1("Receita", Now.Date, Now.Date).Select(Function(G) G.Nome_Categoria).ToArray())
            End Sub)
    End Sub
End Class
