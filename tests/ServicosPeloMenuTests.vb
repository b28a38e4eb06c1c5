Imports System.Windows.Forms
Imports PelvoBex
Imports Xunit

' The services area (SERVIÇOS tile): a service (project) registered with its category and given services
' done and parts, and a quote (orçamento) of two services turned into an invoice, each from the panel the
' menu shows, on a copy of the jalnevan database the build makes.
Public Class ServicosPeloMenuTests
    Implements IDisposable

    ' Two services of the price list and their category, as the services forms save them (IVA 14 %),
    ' and a client, as the new-client tab of the quote's first window saves one.
    Friend Const Servicos As String =
        "INSERT INTO tb011CategoriaServicos (Numeracao, CodigoCategoriaServico, Designacao, Comentario, Excluido) VALUES (11, 'CS1', 'Oficina', '', 0);" &
        "INSERT INTO tb011Servicos (Numeracao, CodigoCategoriaServico, CodigoServico, CodigoDeBarras, Designacao, QuantidadeGrossista, PrecoDeVenda, ValeIVA, ValePrecoFixo, PrecoFixoDeCompra, DataRegisto, EmPromocao, DescontoDePromocao, CodigoDoImposto, CodigoDoImpostoAGT, NomeDoImposto, TaxaDoImposto, CodigoCategoriaImpostoAGT, CodigoMotivo, DesignacaoDoMotivo, TempoDeGarantia, Excluido, CodigoBasePartida, CodigoBaseChegada, Comentario, CodigoTipoRetencao, PossuiRetencaoNaFonte, TaxaRetencaoNaFonte, NomeRetencaoNaFonte, CodigoTipoRetencaoAGT, DescricaoRetencaoAGT) " &
        "VALUES (11, 'CS1', 'SV1', '', 'Revisão geral', 1, '10000', 1, 1, '0', '2026-01-05', 0, '0', 'IMP01', 'NOR', 'IVA 14%', '14', 'IVA', 'IVA', 'Sem isenção', 0, 0, '', '', '', 'Padrao', 'False', 0, '', '', ''), " &
        "(12, 'CS1', 'SV2', '', 'Troca de óleo', 1, '5000', 1, 1, '0', '2026-01-05', 0, '0', 'IMP01', 'NOR', 'IVA 14%', '14', 'IVA', 'IVA', 'Sem isenção', 0, 0, '', '', '', 'Padrao', 'False', 0, '', '', '');" &
        "INSERT INTO tb01Clientes SELECT * FROM tb01Clientes WHERE CodigoCliente = '0';" &
        "UPDATE tb01Clientes SET CodigoCliente = 'CL1', Designacao = 'Joana Silva', Numeracao = 1 WHERE rowid = (SELECT MAX(rowid) FROM tb01Clientes);" &
        "UPDATE tb100FormasDePgmto SET Conta = 'Caixa', Comentario = '';"

    Private ReadOnly Cultura As Globalization.CultureInfo = Threading.Thread.CurrentThread.CurrentCulture
    Private ReadOnly Ligacao As Lanrobex.ApppConfig = VARIAVEIS_DE_CONEXAO.dalbenia
    Private ReadOnly Gostos As Lanrobex.Preferencias = NAVEGANDO.NÓS_GOSTAMOS
    Friend ReadOnly St As String

    ' The session the start and the opened till leave (the program's dates are day first); no copies,
    ' so nothing is printed.
    Public Sub New()
        Threading.Thread.CurrentThread.CurrentCulture = New Globalization.CultureInfo("pt-PT")
        St = SplitFormsTests.Sessao()
        SplitFormsTests.Consultar(St, Servicos)
        With NAVEGANDO.NÓS_GOSTAMOS
            .DE_ECRAM = New Lanrobex.ConstantesDeResolucaoDeEcram(St).BUSCAR_VARIAVEIS_DE_ECRA()
            .DE_GLOBAIS = New Lanrobex.PreferenciasGlobais(St).CRIA_PREFERENCIAS_GLOBAIS()
            .DE_FACTURAS_de_PS = New Lanrobex.PreferenciasDePS(St)
            .DE_TESOURARIA = New Lanrobex.ConstantesDeTesouraria(St).BUSCAR_TODAS_CONSTANTES()
        End With
        NAVEGANDO.NÓS_A_NOSA_CAIXA = New Lanrobex.Caixa(St) With {.Codigo_Caixa = "CXG1"}
        NAVEGANDO.NÓS_A_MINHA_CAIXA = New Lanrobex.CaixaIndividual(St) With {.CodigoCaixaIndividual = "CXI1", .EstaAberto = True}
        NAVEGANDO.NÓS_MOEDAS = New Lanrobex.Moeda(St) With {.CodigoMoeda = "AOA", .TaxaDeCambio = 1}
        NAVEGANDO.NÓS_SOMOS = New Lanrobex.Parametros(St) With {.EnderecoXML = "Vazio"}
        Using Rsa As New Security.Cryptography.RSACryptoServiceProvider(512)
            VARIAVEIS_DE_CONEXAO.dalbenia.NsabiYamePrivada = Rsa.ToXmlString(True)
        End Using
        EU2.USER_NAME = "admin"
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        VARIAVEIS_DE_CONEXAO.dalbenia = Ligacao
        NAVEGANDO.NÓS_GOSTAMOS = Gostos
        NAVEGANDO.NÓS_A_NOSA_CAIXA = Nothing
        NAVEGANDO.NÓS_A_MINHA_CAIXA = Nothing
        NAVEGANDO.NÓS_MOEDAS = Nothing
        NAVEGANDO.NÓS_SOMOS = Nothing
        EU2.USER_NAME = ""
        Threading.Thread.CurrentThread.CurrentCulture = Cultura
    End Sub

    ' SERVIÇOS: Categorias adds a category; Novo refuses a service with no category, then saves it with
    ' its pro-forma, which the open-document check leaves out (type FP, not a quote to resume). "Serviço"
    ' with no row chosen is refused; with the row, it adds a service done, and "Peças" a part, to the
    ' service's pro-forma.
    <Fact>
    Public Sub UmServicoRecebeServicoFeitoEPecaPeloMenu()
        Call New Lanrobex.Material(St).ADICIONAR_MATERIAL1("Filtro de óleo", "", True, 2500)
        Using Janela As New Form, Painel As New Fz02MenuServicos114
            Janela.Controls.Add(Painel)
            Janela.Show()
            Janelas(AddressOf Painel.botaoRelatorio.PerformClick, Sub(Ecra As F0014Categorias)
                                                                      Ecra.botaoAdicionar.PerformClick()
                                                                      Ecra.textoNome.Text = "Mecânica"
                                                                      Ecra.botaoSalavar.PerformClick()
                                                                  End Sub)
            Janelas(AddressOf Painel.botaoNovo.PerformClick, Sub(Ecra As F014Projectos)
                                                                 Ecra.textoDesignacao.Text = "Reparação do carro"
                                                                 Ecra.botaoAdicionar.PerformClick()
                                                                 Assert.Null(SplitFormsTests.Consultar(St, "SELECT CodigoProjecto FROM tb14ProJectosDeCC"))
                                                                 Ecra.comboCategoria.SelectedIndex = Ecra.comboCategoria.Items.IndexOf("Mecânica")
                                                                 Ecra.comboCliente.SelectedIndex = Ecra.comboCliente.Items.IndexOf("Consumidor Final")
                                                                 Ecra.textoPreco.Text = "20000"
                                                                 Ecra.botaoAdicionar.PerformClick()
                                                             End Sub)
            Dim Proforma As String = CStr(SplitFormsTests.Consultar(St, "SELECT CodigoVendaServicoProF FROM tb14ProJectosDeCC WHERE Designacao = 'Reparação do carro'")(0))
            Assert.False(New Lanrobex.VendaServicoMecanico013REAL23(St, True).EXISTE_UMA_VENDA_NAO_CONCLUIDA())

            Painel.tabelaProdutos.ClearSelection()
            Assert.Equal({"MessageBoxForm"}, Janelas(AddressOf Painel.Button2.PerformClick, Sub(Ecra As frm013AddServicoRealizado)
                                                                                            End Sub))
            Painel.tabelaProdutos.Rows(0).Selected = True
            Janelas(AddressOf Painel.Button2.PerformClick, Sub(Ecra As frm013AddServicoRealizado)
                                                               Ecra.comboServico.SelectedIndex = Ecra.comboServico.Items.IndexOf("Revisão geral")
                                                               Ecra.botaoAdicionar.PerformClick()
                                                           End Sub)
            Painel.tabelaProdutos.Rows(0).Selected = True
            Janelas(AddressOf Painel.Button1.PerformClick, Sub(Ecra As frm013AddPecas)
                                                               Ecra.comboProduto.SelectedIndex = Ecra.comboProduto.Items.IndexOf("Filtro de óleo")
                                                               Ecra.textoQuantidade.Text = "2"
                                                               Ecra.botaoAddProduto.PerformClick()
                                                           End Sub)
            Assert.Equal({"SV1", "1", "10000"}, Linha("SELECT CodigoServico, Quantidade, PrecoUnitario FROM tb011DetalheServicosRealizadosProf WHERE CodigoVendaServico = '" & Proforma & "'"))
            Assert.Equal("2", Linha("SELECT Quantidade FROM tb011DetalheMateriaisUsadosProf WHERE CodigoVendaServico = '" & Proforma & "'")(0))
        End Using
    End Sub

    ' ORÇAMENTOS: Novo → the client → two services → Confirmar saves the quote (OR); "Gerar FT" with no
    ' quote chosen is refused; with the quote, the invoice screen shows its two services and confirms
    ' an FT of the same value, with the services as its lines.
    <Fact>
    Public Sub UmOrcamentoDeDoisServicosViraFacturaPeloMenu()
        Using Janela As New Form, Painel As New Fz013MenuPSUniversalPROF
            Painel.rodapeEhProForma.Text = "True"
            Painel.rodapeCodigoModulo.Text = "PS"
            Janela.Controls.Add(Painel)
            Janela.Show()
            NoCliente(Painel.Button3, Sub(Venda As FrmTelaDeVendaPS23)
                For Each Nome As String In {"Revisão geral", "Troca de óleo"}
                    Venda.comboProduto.SelectedIndex = Venda.comboProduto.Items.IndexOf(Nome)
                    Venda.botaoAdicionarServico.PerformClick()
                Next
                Assert.Equal(2, Venda.tabelaProdutos.Rows.Count)
                Venda.botaoConfirmarSo.PerformClick()
            End Sub)
            Dim Orcamento As Object() = SplitFormsTests.Consultar(St, "SELECT CodigoVendaServico, Confirmada, CodigoDoDocumentoNoSaft FROM tb011VendasServicosProf WHERE TipoDeEmissao = 'OR'")
            Assert.True(CBool(Orcamento(1)))
            Assert.StartsWith("OR ", CStr(Orcamento(2)))

            Painel.Tabela.ClearSelection()
            Assert.Equal({"MessageBoxForm"}, Janelas(AddressOf Painel.Button1.PerformClick, Sub(Ecra As FrmConvetePSProfParaReal)
                                                                                            End Sub))
            Painel.Tabela.Rows(0).Selected = True
            Janelas(AddressOf Painel.Button1.PerformClick, Sub(Ecra As FrmConvetePSProfParaReal)
                                                               Assert.Equal(2, Ecra.tabelaProdutos.Rows.Count)
                                                               Ecra.botaoConfirmarSo.PerformClick()
                                                           End Sub)
        End Using
        Dim Factura As String() = Linha("SELECT CodigoVendaServico, Confirmada, ValorVenda, ImpostoDeConsumo, TipoDeEmissao FROM tb011VendasServicos")
        Assert.Equal({"True", "15000", "2100", "FT"}, Factura.Skip(1).ToArray())
        Assert.Equal("2", Linha("SELECT COUNT(*) FROM tb011DetalheServicosRealizados WHERE CodigoVendaServico = '" & Factura(0) & "'")(0))
    End Sub

    ' LAVANDARIA: two items saved with the item form (IVA 14 %); ENCOMENDAS: Encomenda → the client → the
    ' two items → less than the total keeps the order from being confirmed; paid in full, it is
    ' confirmed, numbered and signed, with its pickup date.
    <Fact>
    Public Sub UmaEncomendaDeLavandariaDeDuasPecasEhPagaPeloMenu()
        For Each Item In {("Lavar camisa", "1000"), ("Passar calça", "500")}
            ' The item form as the laundry's items panel opens it for a new one.
            Janelas(Sub()
                        Using Ficha As New F02ProdutosServocado
                            Ficha.rodapeCodigoProduto.Text = "Novo"
                            Ficha.ShowDialog()
                        End Using
                    End Sub,
                    Sub(Ficha As F02ProdutosServocado)
                        Ficha.textoDesignacao.Text = Item.Item1
                        Ficha.comboMicroCategoria.SelectedIndex = Ficha.comboMicroCategoria.Items.IndexOf("Geral")
                        Ficha.comboImposto.SelectedIndex = Ficha.comboImposto.Items.IndexOf("IVA 14%")
                        Ficha.textoPrecoDeCompra1.Text = Item.Item2
                        Ficha.textoTempoDeGarantia.Text = "0"
                        Ficha.botaoAdicionar.PerformClick()
                    End Sub)
        Next
        Using Janela As New Form, Painel As New Fz03MenuEncomenda444
            Painel.rodapeCodigoModulo.Text = "LAVA"
            Painel.rodapeRequerente.Text = "PS1"
            Janela.Controls.Add(Painel)
            Janela.Show()
            NoCliente(Painel.botaoProforma, Sub(Ordem As FrmTelaDeVenda2021_SelriZo)
                For Each Peca In {("Lavar camisa", 2), ("Passar calça", 1)}
                    Janelas(AddressOf Ordem.Button1.PerformClick, Sub(Dialogo As FrmAddServicoEncoLava)
                                                                      Dialogo.comboProduto.SelectedItem = Peca.Item1
                                                                      Dialogo.TextBox1.Value = Peca.Item2
                                                                      Dialogo.botaoAddProduto.PerformClick()
                                                                  End Sub)
                Next
                Assert.Equal(2850.0, CDbl(Ordem.rodapeTotalGeralaPagar.Text), 2)
                Ordem.textoValorCaixa.Text = "2000"
                Assert.False(Ordem.botaoConfirmarSo.Enabled)
                Ordem.textoValorCaixa.Text = "2850"
                Ordem.botaoConfirmarSo.PerformClick()
            End Sub)
        End Using
        Dim Encomenda As Object() = SplitFormsTests.Consultar(St, "SELECT Confirmada, CodigoDoDocumentoNoSaft, ValorCaixa, QuatroDigitosDoHash, DataEntregaPrevista FROM tb03Encomendas WHERE CodigoCliente = 'CL1'")
        Assert.True(CBool(Encomenda(0)))
        Assert.StartsWith("NE " & Now.Year & "/", CStr(Encomenda(1)))
        Assert.Equal(2850.0, CDbl(Encomenda(2)))
        Assert.NotEqual("", CStr(Encomenda(3)))
        Assert.IsType(Of Date)(Encomenda(4))
    End Sub

    ''' <summary>The first row of the query, each value as text (numbers without decimals when whole).</summary>
    Private Function Linha(ByVal Sql As String) As String()
        Return SplitFormsTests.Consultar(St, Sql).Select(Function(Valor) If(TypeOf Valor Is Double, CDbl(Valor).ToString(Globalization.CultureInfo.InvariantCulture), Convert.ToString(Valor, Globalization.CultureInfo.InvariantCulture))).ToArray()
    End Function

    ''' <summary>
    ''' Clicks the panel's new-document button; in the first window chooses the client and continues;
    ''' does the action in the document's screen that opens.
    ''' </summary>
    Private Shared Sub NoCliente(Of T As Form)(ByVal Botao As Button, ByVal Accao As Action(Of T))
        Janelas(AddressOf Botao.PerformClick, Sub(Ecra As FrmPreFactura)
                                                  Ecra.comboClientes.SelectedIndex = Ecra.comboClientes.Items.IndexOf("Joana Silva")
                                                  Janelas(AddressOf Ecra.botaoContinuar.PerformClick, Accao)
                                              End Sub)
    End Sub

    ''' <summary>
    ''' Runs the job; when a window of type T opens, does the action in it once and closes it if it is
    ''' still open (the action may open its own windows through Janelas). Every other modal window that opens meanwhile (a message) is closed. Returns the
    ''' names of the types of the modal windows that opened.
    ''' </summary>
    Friend Shared Function Janelas(Of T As Form)(ByVal Trabalho As Action, ByVal Accao As Action(Of T)) As List(Of String)
        Dim Nomes As New List(Of String)
        Dim Feito As Boolean
        Dim Falha As Exception = Nothing
        ' A box still closing at the next tick is counted once.
        Dim Fechados As New HashSet(Of Form)
        Using Relogio As New Timer With {.Interval = 200}
            AddHandler Relogio.Tick, Sub()
                                         For Each Aviso As Form In Application.OpenForms.Cast(Of Form)().Where(Function(F) F.Modal AndAlso Not TypeOf F Is T).ToList()
                                             If Aviso.GetType().Name = "MessageBoxForm" AndAlso Fechados.Add(Aviso) Then Nomes.Add(Aviso.GetType().Name) : Aviso.Close()
                                         Next
                                         Dim Ecra As T = Application.OpenForms.OfType(Of T)().FirstOrDefault()
                                         If Ecra Is Nothing OrElse Not Ecra.Visible OrElse Feito Then Return
                                         Feito = True
                                         Nomes.Add(GetType(T).Name)
                                         ' Posted, so that this tick ends and the next ones close the messages the action shows.
                                         Ecra.BeginInvoke(Sub()
                                                              Try
                                                                  Accao(Ecra)
                                                              Catch Erro As Exception
                                                                  Falha = Erro
                                                              End Try
                                                              If Not Ecra.IsDisposed AndAlso Ecra.Visible Then Ecra.Close()
                                                          End Sub)
                                     End Sub
            Relogio.Start()
            Trabalho()
        End Using
        If Falha IsNot Nothing Then Throw New Exception(GetType(T).Name, Falha)
        Return Nomes
    End Function

End Class
