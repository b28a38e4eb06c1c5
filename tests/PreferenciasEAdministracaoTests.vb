Imports Xunit

' The sales preferences the session reads, and ADMINISTRAÇÃO's payment orders, budgets and menus, through the
' program's own classes, on a copy of the jalnevan database the build makes.
Public Class PreferenciasEAdministracaoTests
    Implements IDisposable

    Private ReadOnly Cultura As Globalization.CultureInfo = Threading.Thread.CurrentThread.CurrentCulture

    ' The program runs in the user's culture (its dates are written day first).
    Public Sub New()
        Threading.Thread.CurrentThread.CurrentCulture = New Globalization.CultureInfo("pt-PT")
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Threading.Thread.CurrentThread.CurrentCulture = Cultura
    End Sub

    ' The sales settings (FzConfigVendas) save the invoice's copies, the sale screens' panel side and
    ' the orders' posting to the treasury; the session the login loads (Iniciando.Carregar_Valores:
    ' New Preferencias) reads them back for the invoice forms and the sale screens.
    <Fact>
    Public Sub ASessaoLeAsPreferenciasDeVendaGravadas()
        Dim St As String = Base()
        Dim Definicoes As New Lanrobex.PreferenciasDeFacturas(St)
        Assert.True(Definicoes.ACTUALIZAR_INTEIROS(2, 1, 1, 1, 1, 1, 100, "100", 30, 1))
        Dim Procurador As New Lanrobex.ProcuradorDePreferencias(St)
        Assert.True(Procurador.ACTUALIZAR_PREFERENCIA_STRING("VENDA_LadoDoPaineldaTela", "Esquerdo"))
        Assert.True(Procurador.ACTUALIZAR_PREFERENCIA_booleana("VENDA_TodasEncoSeraoLancadaNaTesouraria", True))

        Using New MenataJuntoAoAnfitriao
            Dim Sessao As New Lanrobex.Preferencias(St)

            Assert.Equal(2, Sessao.DE_AGT.FACTURA_Numero_De_Copias)
            Assert.Equal("Esquerdo", Sessao.DE_VENDAS.Lado_do_painel)
            Assert.True(Sessao.DE_VENDAS.Tota_Encomenda_Sera_Lancada_na_Tesouraia)
        End Using
    End Sub

    ' ADMINISTRAÇÃO > Ordens de pagamento (Fz02MenuOrdemDeSaque): Executar opens the order's payment
    ' (FrmOrdemDeSaquePagamento); Gravar pays it from today's till as an expense of the order's
    ' category and marks the order paid.
    <Fact>
    Public Sub AOrdemDeSaqueExecutadaEhUmaDespesaDaCaixa()
        VendaOutrasTests.NaSessao(
            Sub(St)
                PelvoBex.EU2.USER_NAME = "admin"
                PelvoBex.NAVEGANDO.NÓS_GOSTAMOS.DE_ESTADO = New Lanrobex.ConstantesDoEstado(St).BUSCAR_TODAS_CONSTANTES()
                Dim Codigo As String = New Lanrobex.OrdemDeSaque(St).ADICIONAR(Now.Year, "Fornecedor", "FOX1", "Casa Lunda", 7000, Now.Date, "admin", "admin", "", "", "Renda do armazém", "", "", "", "")
                Using Janela As New Windows.Forms.Form, Ordens As New PelvoBex.Fz02MenuOrdemDeSaque
                    Janela.Controls.Add(Ordens)
                    Janela.Show()
                    Ordens.tabelaProdutos.Rows(0).Selected = True
                    RHPeloMenuTests.Modais(AddressOf Ordens.botaoOrdemDeSaque.PerformClick,
                                           Sub(Aberta) If TypeOf Aberta Is PelvoBex.FrmOrdemDeSaquePagamento Then CType(Aberta, PelvoBex.FrmOrdemDeSaquePagamento).botaoGravar2.PerformClick())
                    Assert.Equal("Pago", CStr(Ordens.tabelaProdutos.Rows(0).Cells(5).Value))
                End Using
                Dim Despesa = SplitFormsTests.Consultar(St, "SELECT Operacao, ValorGasto, ValorCaixa, CodigoCategoriaGasto, NumeroFactura, CodigoCaixa FROM tb08Gastos")
                Assert.Equal({"Despesa", "7000", "7000", "ODS", Codigo, "CX1"}, Despesa.Select(Function(V) CStr(V)).ToArray())
            End Sub)
    End Sub

    ' ADMINISTRAÇÃO > Orçamentos mensais (Fz02MenuOrcamento99): a month lists its own budget alone; on
    ' "Todos", two months' budgets add up in the legends' planned revenue and expenses, and Editar
    ' opens a budget still open in its form.
    <Fact>
    Public Sub OsOrcamentosSomamOsPrevistosEAbremParaEditar()
        VendaOutrasTests.NaSessao(
            Sub(St)
                PelvoBex.NAVEGANDO.NÓS_A_MINHA_CAIXA.EstaAberto = True
                Dim Orcamentos As New Lanrobex.OrcamentoMensal99(St)
                Orcamentos.ADICIONAR14(Now.Year, 1, "admin", 1000, 800)
                Orcamentos.ADICIONAR14(Now.Year, 2, "admin", 500, 300)
                Using Janela As New Windows.Forms.Form, Painel As New PelvoBex.Fz02MenuOrcamento99
                    Janela.Controls.Add(Painel)
                    Janela.Show()
                    Painel.comboMes.SelectedItem = "Fevereiro"
                    Assert.Equal({"500"}, Painel.tabelaProdutos.Rows.Cast(Of Windows.Forms.DataGridViewRow).Select(Function(L) CStr(L.Cells(5).Value)))
                    Painel.comboMes.SelectedItem = "Todos"
                    Assert.Equal({Torvalor.Converter.COLOCAR_NO_FORMATO_CLIENTE(1500.0, True, "AOA", 4), Torvalor.Converter.COLOCAR_NO_FORMATO_CLIENTE(1100.0, True, "AOA", 4)},
                                 {Painel.legendaReceitas.Text, Painel.legendaDespesas.Text})
                    Painel.tabelaProdutos.Rows(0).Selected = True
                    GetType(Windows.Forms.DataGridView).GetMethod("OnCellClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(Painel.tabelaProdutos, {New Windows.Forms.DataGridViewCellEventArgs(2, 0)})
                    Assert.Equal({"FrmOrcamentoCadastro99"}, RHPeloMenuTests.Modais(AddressOf Painel.botaoEditar.PerformClick))
                End Using
            End Sub)
    End Sub

    ' G. PATRIMONIAL > Abrir Mega Menu (frmMenuIntegrado): the HR items open their screens as the HR
    ' menu (frmMenuSoRH) opens them, the price table as the sales menu does, the company's parameters
    ' as the control panel does; TESOURARIA > Definições > Gerais opens the company's parameters too.
    <Fact>
    Public Sub OMegaMenuEATesourariaAbremOsSeusEcras()
        VendaOutrasTests.NaSessao(
            Sub(St)
                PelvoBex.NAVEGANDO.NÓS_GOSTAMOS.DE_ESTADO = New Lanrobex.ConstantesDoEstado(St).BUSCAR_TODAS_CONSTANTES()
                ' The company is set up (its screens write this on the first run), so its form closes.
                Assert.True(New Lanrobex.ProcuradorDePreferencias(St).ACTUALIZAR_PREFERENCIA_booleana("GERAL_EmpresaJaFoiConfigurada", True))
                Using Menu As New PelvoBex.frmMenuIntegrado, Tesouraria As New PelvoBex.frmMenuSoTesouraria
                    Menu.subMenuCandidatos.PerformClick()
                    Assert.IsType(Of PelvoBex.Fz01MenuCandidato)(Menu.contentorSala.Controls(0))
                    For Each Item In {({"Frm02Categoria04", Menu.subMenuRHCategorias}), ({"FrmFuncionarioFuncao", Menu.subMenuRhFuncoes}),
                                      ({"FrmMenuSubssidios22", Menu.subMenuRhSubssidios}), ({"FrmMenuDeslocacoes22", Menu.subMenuRhDeslocacoes}),
                                      ({"FrmRegistoIRT", Menu.TabelaDeIRTToolStripMenuItem}), ({"Frm02ListaDeProdutos22", Menu.TabelaDePreçosToolStripMenuItem}),
                                      ({"F00Empresa1", Menu.CToolStripMenuItem}), ({"F00Empresa1", Tesouraria.itemDefinicoesGerais})}
                        Dim Opcao = CType(Item(1), Windows.Forms.ToolStripMenuItem)
                        Assert.Equal(CStr(Item(0)), RHPeloMenuTests.Modais(AddressOf Opcao.PerformClick).FirstOrDefault())
                    Next
                End Using
            End Sub)
    End Sub

    ' A receipt registered for the tax authority (FrmReciboPagamento23, on confirming a receipt) takes
    ' the next number of its own type and series, whatever numbers the other series hold; annulling
    ' the receipt (FACTURAS > Recibos > Anular, FrmVendaAnulador) by that number marks its record.
    <Fact>
    Public Sub OsRecibosDeUmaSerieSeguemANumeracaoDaSerie()
        Dim St As String = Base("INSERT INTO tb100Payments (Numeracao, CodigoDaSerie, CodigoTipoRecibo, CodigoPagamentoAGT) VALUES (1, 'B', 'RC', 'RC B/1');")
        Dim Recibos As New Lanrobex.RecibosEmitidosAGT(St)
        Dim Novo = Function() Recibos.ADICIONAR_DOCUMENTO1(Now.Year, "A", "", Now.Month, "", Now.Date, Now, "RC", "Recibo", "CLX1", 0, 100, "P", New Lanrobex.DetalheDetalhado(St), "admin", "admin", "AOA", 1)
        Assert.Equal({"RC A/1", "RC A/2"}, {Novo(), Novo()})
        Assert.True(Recibos.ACTUALIZAR_E_ANULAR_RECIBO_NA_AGT("RC A/2", "Recibo em duplicado", "admin"))
    End Sub

    ' The day's service totals add up that day's confirmed service sales only.
    <Fact>
    Public Sub OsTotaisDoDiaSomamAsPrestacoesDeServicoConfirmadas()
        Dim St As String = Base("INSERT INTO tb011VendasServicos (CodigoVendaServico, ValorVenda, ValorCaixa, ValorBanco, ValorCliente, Desconto, Confirmada, DataRegistoDiario) VALUES " &
                                "('Ps1', 100, 60, 40, 0, 5, 1, '2025-03-04 00:00:00'), ('Ps2', 50, 50, 0, 0, 0, 1, '2025-03-04 00:00:00'), ('Ps3', 70, 70, 0, 0, 0, 0, '2025-03-04 00:00:00'), ('Ps4', 90, 90, 0, 0, 0, 1, '2025-03-05 00:00:00');")
        Dim Totais As New Lanrobex.PrestacaoDeServicoDoPeriodo(St, #3/4/2025#)
        Assert.Equal({150.0, 110.0, 40.0, 5.0, 2.0}, {Totais.Valor_Total, Totais.Valor_Caixa, Totais.Valor_Banco, Totais.Valor_Desconto, CDbl(Totais.Numero_de_Vendas)})
    End Sub

End Class
