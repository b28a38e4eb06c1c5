Imports System.IO
Imports Mono.Data.Sqlite
Imports Xunit

' The jobs of the screens that PelvoBex's menus open, through the business classes they
' call, on a copy of the jalnevan database the build makes.
Public Class PelvoBexScreensTests

    ' Two clients as the program writes them: every text column filled, the figures at zero.
    Friend Const Clientes As String =
        "INSERT INTO tb01CategoriaClientes (Numeracao, CodigoCategoriaCliente, Designacao, Excluido) VALUES (91, 'CATX', 'Particulares', 0);" &
        "INSERT INTO tb01Clientes (Numeracao, CodigoCliente, Designacao, CodigoCategoriaCliente, Excluido, LimiteDeCredito, NumeroComprasDeProduto, NumeroComprasDeServicos, VolumeDeCompras, SaldoContacorrente, DataDaPrimeiraCompra, DataDaUltimaCompra, DataRegisto, Endereco, Telefone1, Telefone2, Email, Site, Contribuinte, Comentario, CodigoDeContas, NomeCidade, CodigoPostal, NumeroDoFax, IdAutoFacturacao, EnderecoDeExpedicao, EnderecoDeFacturacao, CodigoProvincia, CodigoMunicipio, CodigoPais, NomeDaRua, NumeroDaPorta, NomeDeContactoNaEmpresa, CompanyName, EnderecoPadraoXML, CanalDeNotificacao, GeneroDoCliente, TipoDeContabilidade) " &
        "SELECT 91, 'CLX1', 'Ana Kiala', 'CATX', 0, 0, 0, 0, 0, 0, '2026-01-05', '2026-01-05', '2026-01-05', '', '', '', '', '', '', '', '', '', '', '', '', '', '', '', '', '', '', '', '', '', '', '', '', '' UNION ALL SELECT 92, 'CLX2', 'Bento Nzau', 'CATX', 0, 0, 0, 0, 0, 0, '2026-01-05', '2026-01-05', '2026-01-05', '', '', '', '', '', '', '', '', '', '', '', '', '', '', '', '', '', '', '', '', '', '', '', '', '';"

    ' FzReciclagem2: lists a table's excluded rows, restores one, deletes another for good.
    <Fact>
    Public Sub ReciclagemListaRestauraEExcluiDefinitivamente()
        Dim St As String = Base(Clientes & "UPDATE tb01Clientes SET Excluido = 1 WHERE CodigoCliente IN ('CLX1', 'CLX2');")
        Dim Lixo As New Lanrobex.Reciclagem(St)
        Dim Lista = Lixo.LISTAR_DADOS("tb01Clientes", "CodigoCliente", "Designacao")
        Assert.Equal({"CLX1", "CLX2"}, Lista.Where(Function(R) R.Codigo.StartsWith("CLX")).Select(Function(R) R.Codigo))
        Assert.Equal("Ana Kiala", Lista.First(Function(R) R.Codigo = "CLX1").Nome)

        Assert.True(Lixo.RESTAURAR("tb01Clientes", "CodigoCliente", "CLX1"))
        Assert.True(Lixo.EXCLUIR_DEFINITIVAMENTE("tb01Clientes", "CodigoCliente", "CLX2"))
        Assert.Empty(Lixo.LISTAR_DADOS("tb01Clientes", "CodigoCliente", "Designacao").Where(Function(R) R.Codigo.StartsWith("CLX")))
        Assert.Equal("Ana Kiala", New Lanrobex.Cliente(St, "Cliente").BUSCAR_NOME_DE_UM_CLIENTE_POR_CODIGO("CLX1"))
    End Sub

    ' Fz02MenuClientes: lists the clients (or those whose name holds the text) and excludes one.
    <Fact>
    Public Sub PainelDeClientesListaPesquisaEExclui()
        Dim St As String = Base(Clientes)
        Dim Entidades As New Lanrobex.Cliente(St, "Cliente")
        Dim Lista = Entidades.LISTAR_CLINTES("Cliente").Where(Function(C) C.Codigo_Cliente.StartsWith("CLX")).ToList()
        Assert.Equal({"Ana Kiala", "Bento Nzau"}, Lista.Select(Function(C) C.Nome_Cliente))
        Assert.Equal("Particulares", Lista(0).Nome_Categoria)
        Assert.Equal({"CLX2"}, Entidades.LISTAR_CLINTES_POR_NOME_LIKE("Cliente", "nzau").Select(Function(C) C.Codigo_Cliente))

        Assert.True(Entidades.EXCLUIR11("CLX2"))
        Assert.Equal({"CLX1"}, Entidades.LISTAR_CLINTES("Cliente").Where(Function(C) C.Codigo_Cliente.StartsWith("CLX")).Select(Function(C) C.Codigo_Cliente))
    End Sub

    ' FrmTiposDeDocumentos: the types still without a series are listed; a series given to one type
    ' for each origin puts it in order, and one given to all puts every type in order.
    <Fact>
    Public Sub SeriesAtribuidasPoemOsTiposDeDocumentoEmDia()
        Dim St As String = Base("UPDATE tb100TiposDocAGT SET CodigoSerieAplicacao = 'Vazio', CodigoSerieManual = 'Vazio', CodigoSerieIntegrado = 'Vazio' WHERE CodigoTipoDocumento = 'FT';" &
                                "UPDATE tb100TiposDocAGT SET CodigoSerieManual = 'Vazio' WHERE CodigoTipoDocumento = 'RC';")
        Dim Tipos As New Lanrobex.TiposDeDocumentos(St)
        Assert.False(Lanrobex.Seriedor.TODAS_AS_SERIES_ESTAO_EM_DIAS(St))
        Assert.Equal({"FT", "RC"}, Tipos.LISTAR_TODOS_TIPOS_DE_DOCUMENTO(True, True, True).Select(Function(T) T.Codigo_Tipo))

        Assert.True(Tipos.ACTUALIZAR_UMA_SERIE("RC", "M", "2026A"))
        Assert.True(Lanrobex.Seriedor.TODAS_AS_SERIES_DESTE_DOCUMENTO_ESTAO_EM_DIAS(St, "RC"))
        Assert.Equal({"FT"}, Tipos.LISTAR_TODOS_TIPOS_DE_DOCUMENTO(True, True, True).Select(Function(T) T.Codigo_Tipo))

        Assert.True(Tipos.ATRIBUIR_SERIE_A_TODOS_DOCUMENTOS_so_P("2026B"))
        Assert.True(Lanrobex.Seriedor.TODAS_AS_SERIES_ESTAO_EM_DIAS(St))
    End Sub

    ' FrmAcordos: a sale's financial discount is kept with its Settlement block, which reads back.
    <Fact>
    Public Sub DescontoFinanceiroFicaNaVendaComOsAcordos()
        Dim St As String = Base("INSERT INTO tb03VendasMercadoria (CodigoVenda, DescontoFinanceiro, AcordosXML) VALUES ('VDX1', 0, 'Vazio');")
        Dim Xml As String = New Lanrobex.AcordosAGT().CRIAR_ACORDO_XML("Pronto pagamento", "150.00", "2026-03-01", "30 dias")
        Dim Descontos As New Lanrobex.DescontoFinanceiro(St)
        Assert.True(Descontos.ACTUALIZAR_ACORDOS_XML("Venda", "VDX1", 150, Xml))
        Assert.False(Descontos.ACTUALIZAR_ACORDOS_XML("Venda", "NaoExiste", 150, Xml))

        Dim Lido = New Lanrobex.AcordosAGT().CONVERTER_DE_XML_PARA_AGT(New Lanrobex.Venda(St).BUSCAR_OS_ACORDOS_XML("VDX1"))
        Assert.Equal("150.00", Lido.Desconto)
        Assert.Equal("30 dias", Lido.AcordosDoPagamento)
    End Sub

    ' Fz03MenuNotaCobranca: the latest notes are listed; only one not yet issued can be deleted.
    <Fact>
    Public Sub NotasDeCobrancaListadasESoAsNaoEmitidasSeApagam()
        Dim St As String = Base("INSERT INTO tb100NotasDeCobranca (CodigoNotaCobranca, CodigoTipoDocumento, ValorDaNota, DescontoFinanceiro, DataRegistoDiario, Username, AnoFiscal, EmitidoMesmo) VALUES " &
                                "('NCX1', 'NB', 1000, 0, '2026-02-01', 'admin', 2026, 0), ('NCX2', 'NB', 500, 10, '2026-02-02', 'admin', 2026, 1);")
        Dim Notas As New Lanrobex.NotaDeCobranca(St)
        Assert.Equal({"NCX1", "NCX2"}, Notas.LISTAR_NOTAS_DE_COBRANCA(100).Select(Function(N) N.CodigoRecibo).Where(Function(C) C.StartsWith("NCX")))
        Assert.Equal(500.0, Notas.LISTAR_NOTAS_DE_COBRANCA(100).Single(Function(N) N.CodigoRecibo = "NCX2").Valor_recibo)

        Assert.False(Notas.APAGAR_MESMO("NCX2"))
        Assert.True(Notas.APAGAR_MESMO("NCX1"))
        Assert.Equal({"NCX2"}, Notas.LISTAR_NOTAS_DE_COBRANCA(100).Select(Function(N) N.CodigoRecibo).Where(Function(C) C.StartsWith("NCX")))
    End Sub

    ' FrmAnos: a year added becomes the only default; another made default takes its place; an
    ' excluded one leaves the list.
    <Fact>
    Public Sub AnosEconomicosAdicionadosPadronizadosEExcluidos()
        Dim St As String = Base("")
        Dim Anos As New Lanrobex.AnoEconomico(St)
        Assert.Equal(2091, Anos.ADICIONAR23(2091))
        Assert.True(Anos.ESTE_ANO_ECONOMICO_EXISTE(2091))
        Assert.Equal(2091, Anos.BUSCAR_ANO_PADRAO())
        Assert.Equal(1, Anos.CONTAR_ANOS_PADRAO1())

        Anos.ACTUALIZAR_ANO_COMO_PADRAO1(Now.Year)
        Assert.Equal(Now.Year, Anos.BUSCAR_ANO_PADRAO())
        Assert.True(Anos.EXCLUIR(2091))
        Assert.DoesNotContain(2091, Anos.LISTAR_anos_economicos().Select(Function(A) CInt(A.AnoEc)))
    End Sub

    ' FrmCategoriaIntervalo: a break category added, changed and excluded.
    <Fact>
    Public Sub CategoriasDeIntervaloAdicionadasAlteradasEExcluidas()
        Dim St As String = Base("")
        Dim Categorias As New Lanrobex.CategoriaIntervalo(St)
        Dim Codigo As String = Categorias.ADICIONAR11("Almoço", 30, 60, False)
        Assert.Equal(Codigo, Categorias.BUSCAR_CODIGO_POR_NOME("Almoço"))
        Assert.True(Categorias.ACTUALIZAR(Codigo, "Almoço longo", 30, 90, True))
        Dim Lida = Categorias.BUSCAR_UMA_CATEGORIA(Codigo)
        Assert.Equal("Almoço longo", Lida.Designacao)
        Assert.Equal(90.0, Lida.TempoMaximo)
        Assert.True(Lida.EhDescontavel)

        Assert.True(Categorias.EXCLUIR(Codigo))
        Assert.DoesNotContain("Almoço longo", Categorias.LISTAR_NOMES_DE_TODAS_CATEGORIAS())
    End Sub

    ' F09CategoriaCarro777: a bus category added, then edited, reads back as saved.
    <Fact>
    Public Sub CategoriaDeAutocarroAdicionadaEEditada()
        Dim St As String = Base("")
        Dim Categorias As New Lanrobex.CategoriaAutocarro(St)
        Dim Codigo As String = Categorias.ADICIONAR1("Executivo", "Autocarro", "")
        Assert.Equal(Codigo, Categorias.BUSCAR_CODIGO_DE_CATEGORIA("Executivo"))
        Assert.True(Categorias.ACTUALIZAR1(Codigo, "Executivo 50", "Autocarro", "Com casa de banho"))
        Dim Lida = Categorias.BUSCAR_UMA_CATEGORIA_POR_CODIGO(Codigo)
        Assert.Equal("Executivo 50", Lida.Designacao)
        Assert.Equal("Com casa de banho", Lida.Comentario)
    End Sub

    ' Frm02Categoria04: an employee category added, changed (its pay and times) and excluded.
    <Fact>
    Public Sub CategoriaDeFuncionarioAdicionadaAlteradaEExcluida()
        Dim St As String = Base("")
        Dim Categorias As New Lanrobex.CategoriaFuncionario(St)
        Dim Codigo As String = Categorias.ADICIONAR_NOVA_CATEGORIA("Motorista", 2, 500, 8, 22, "", 1.5, 21, 60, 8, 0, 17, 0, 480)
        Assert.True(Categorias.ACTUALIZAR(Codigo, "Motorista pesados", 3, 600, 8, 22, "", 1.5, 23, 60, 7, 30, 16, 30, 480))
        Dim Lida = Categorias.BUSCAR_UMA_CATEGORIA_POR_CODIGO(Codigo)
        Assert.Equal("Motorista pesados", Lida.Designacao)
        Assert.Equal(600.0, Lida.SalarioHoraEscalao1)
        Assert.Equal(30, Lida.MinutoEntradaPadrao)

        Assert.True(Categorias.EXCLUIR(Codigo))
        Assert.DoesNotContain(Codigo, Categorias.LISTAR_TUDO().Select(Function(C) C.Codigo_Categoria_Funcionario))
    End Sub

    ' TESOURARIA > Fechar caixa (frmVendasNaoLancadasNaTeso): a shift opened with 5000 that took 3000
    ' in cash and 2000 by bank closes with 8000 in the till, the cash balance the screen shows; the
    ' bank takings are not in the till.
    <Fact>
    Public Sub FechoDoTurnoComBancoGuardaSoODinheiroDaCaixa()
        VendaOutrasTests.NaSessao(
            Sub(St)
                Dim Turnos As New Lanrobex.CaixaIndividual(St)
                Dim Turno As String = Turnos.ADICIONAR1(5000, Now.Date, "CX1", "admin")
                PelvoBex.NAVEGANDO.NÓS_A_MINHA_CAIXA = Turnos.BUSCAR_CAIXA_POR_CODIGO_CAIXA_INDIVIDUAL(Turno)
                PelvoBex.EU2.USER_NAME = "admin"
                SplitFormsTests.Consultar(St, "INSERT INTO tb03VendasMercadoria (CodigoVenda, CodigoCaixa, ValorVenda, ValorCaixa, ValorBanco, ValorCliente, EstadoDoDocumento, LancadaNaTesouraria, CodigoCaixaIndividual) VALUES ('VD01', 'CX1', 5000, 3000, 2000, 0, 'N', 0, '" & Turno & "')")
                VendasPeloMenuTests.Conduzir(AddressOf PelvoBex.ModuloCAIXA.IR_FECHAR_A_CAIXA_DE_HOJE,
                                             Function(Janela)
                                                 Dim Fecho = TryCast(Janela, PelvoBex.frmVendasNaoLancadasNaTeso)
                                                 Return Fecho IsNot Nothing AndAlso VendasPeloMenuTests.Depois(Fecho, Sub()
                                                                                                                       Fecho.selectorMostrarRelatorio.Checked = False
                                                                                                                       Fecho.selectorFecharApp.Checked = False
                                                                                                                       Fecho.botaoLancarPS.PerformClick()
                                                                                                                   End Sub)
                                             End Function)
                Dim Fechado = SplitFormsTests.Consultar(St, "SELECT ValorFinal, EstaAberto FROM tb05CaixasIndividual WHERE CodigoCaixaIndividual = '" & Turno & "'")
                Assert.Equal({8000.0, 0.0}, {CDbl(Fechado(0)), CDbl(Fechado(1))})
            End Sub)
    End Sub

    ' TESOURARIA > Receita (frmCompras) with the budget kept strictly: a receipt needs no budget room,
    ' so the 20000 received from a client, typed before its category is picked, is recorded.
    <Fact>
    Public Sub ReceitaComOrcamentoRigorosoEhRegistada()
        VendaOutrasTests.NaSessao(
            Sub(St)
                SplitFormsTests.Consultar(St, Clientes & "INSERT INTO tb00CategoriasGastos (Numeracao, CodigoCategoriaGasto, Designacao, Natureza, Excluido) VALUES (92, 'CG2', 'Serviços', 'Receita', 0);")
                PelvoBex.EU2.USER_NAME = "admin"
                Dim Tesouraria = PelvoBex.NAVEGANDO.NÓS_GOSTAMOS.DE_TESOURARIA, Rigor As Boolean = Tesouraria.Rigor_na_execussao_do_orcamento
                Tesouraria.Rigor_na_execussao_do_orcamento = True
                Try
                    Using Entrada As New PelvoBex.frmCompras
                        Entrada.rodapeCodigoCompra.Text = "Novo"
                        Entrada.rodapeOperacao.Text = "Receita"
                        Entrada.rodapeEntidade.Text = "Cliente"
                        VendasPeloMenuTests.Conduzir(Sub() Entrada.ShowDialog(),
                                                     Function(Janela) Janela Is Entrada AndAlso VendasPeloMenuTests.Depois(Entrada, Sub()
                                                                                                                                         Entrada.combCliForne.SelectedIndex = Entrada.combCliForne.Items.IndexOf("Ana Kiala")
                                                                                                                                         Entrada.textoPrecoCompra.Text = "20000"
                                                                                                                                         Entrada.comboCategoria.SelectedIndex = Entrada.comboCategoria.Items.IndexOf("Serviços")
                                                                                                                                         Entrada.botaoGravar2.PerformClick()
                                                                                                                                     End Sub))
                    End Using
                Finally
                    Tesouraria.Rigor_na_execussao_do_orcamento = Rigor
                End Try
                Dim Receita = SplitFormsTests.Consultar(St, "SELECT ValorGasto, CodigoCategoriaGasto FROM tb08Gastos WHERE Operacao = 'Receita'")
                Assert.NotNull(Receita)
                Assert.Equal({"20000", "CG2"}, {CStr(CDbl(Receita(0))), CStr(Receita(1))})
            End Sub)
    End Sub

    ' Fz02MenuClientes: the name search lists a client whose gender and accounting type are Null, as
    ' the data transfer (TransferenciaUNIVERSAL) writes the clients it brings; the type reads as "D".
    <Fact>
    Public Sub PesquisaPorNomeListaClienteSemGeneroNemContabilidade()
        Dim St As String = Base(Clientes & "UPDATE tb01Clientes SET GeneroDoCliente = NULL, TipoDeContabilidade = NULL WHERE CodigoCliente = 'CLX2';")
        Dim Lista = New Lanrobex.Cliente(St, "Cliente").LISTAR_CLINTES_POR_NOME_LIKE("Cliente", "nzau")
        Assert.Equal({"CLX2"}, Lista.Select(Function(C) C.Codigo_Cliente))
        Assert.Equal("D", Lista(0).TipoContabilidade)
    End Sub

    ' F001CliForneCatMenu: a new category (footer code "Novo") named as one that exists is refused;
    ' the category itself keeps its name on an edit.
    <Fact>
    Public Sub CategoriaNovaComONomeDeOutraEhRecusada()
        Dim Categorias As New Lanrobex.ClienteCategoria(Base(Clientes), "Cliente")
        Assert.True(Categorias.EXISTE_JA_UMA_CATEGORIA_ALEM_DESTA("Cliente", "Novo", "Particulares"))
        Assert.False(Categorias.EXISTE_JA_UMA_CATEGORIA_ALEM_DESTA("Cliente", "CATX", "Particulares"))
    End Sub

    ' G. PATRIMONIAL > Construção civil (frmMenuSoCOnstrucao114): the panel that a menu button takes
    ' out of the room is released, so switching back and forth holds no more than the one shown.
    <Fact>
    Public Sub MenuDaConstrucaoLibertaOPainelQueSai()
        VendaOutrasTests.NaSessao(
            Sub(St)
                Using Menu As New PelvoBex.frmMenuSoCOnstrucao114
                    Menu.Show()
                    Dim Projectos As Control = Menu.contentorSala.Controls(0)
                    Menu.botaoContasAReceber.PerformClick()
                    Assert.True(Projectos.IsDisposed)
                    Assert.IsType(Of PelvoBex.Fz02MenuClientesKilapieiros)(Menu.contentorSala.Controls.Cast(Of Control)().Single())
                End Using
            End Sub)
    End Sub

    ' F02ProdutosPro17: a margin that is not yet a number (a lone comma, as when typing ",5") counts
    ' as 0, so a cost typed then still prices the product instead of leaving the last prices.
    <Fact>
    Public Sub MargemQueNaoEhNumeroContaComoZeroNosPrecos()
        Dim Gostos As Lanrobex.Preferencias = PelvoBex.NAVEGANDO.NÓS_GOSTAMOS, Cultura = Threading.Thread.CurrentThread.CurrentCulture
        Try
            Dim St As String = VendaFRTests.AbrirCaixa()
            PelvoBex.NAVEGANDO.NÓS_GOSTAMOS.DE_ESTADO = New Lanrobex.ConstantesDoEstado(St).BUSCAR_TODAS_CONSTANTES()
            Using Ecra As New PelvoBex.F02ProdutosPro17
                Ecra.rodapeCodigoProduto.Text = "Novo"
                Ecra.Show()
                Ecra.textoPrecoDeCompra1.Text = "1000"
                Ecra.textoTaxa.Text = "20"
                Assert.Equal("1200", Ecra.rodapePrecoSemDescontoSemIva.Text)
                Ecra.textoTaxa.Text = ","
                Ecra.textoPrecoDeCompra1.Text = "2000"
                Assert.Equal("2000", Ecra.rodapePrecoSemDescontoSemIva.Text)
            End Using
        Finally
            VendaFRTests.FecharCaixa(Gostos, Cultura)
        End Try
    End Sub

End Class
