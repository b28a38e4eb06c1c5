Imports System.IO
Imports System.Windows.Forms
Imports Mono.Data.Sqlite
Imports PelvoBex
Imports Xunit

' The order screen (FrmTelaDeVenda2021_NE), the pro-forma screen (FrmTelaDeVenda2021_PP555) and the
' screen that makes an order into a sale (FrmConverterParaVENDA), driven as a user drives them under
' Xvfb, on a copy of the jalnevan database the build makes.
Public Class VendaNEPPTests

    ' Two products of 1000 and 500 (14% VAT) and a client, as the product and client screens write them;
    ' the series of the order (NE) and of the pro-forma (PP) are the schema's first-run rows.
    Private Const Dados As String =
        "INSERT INTO tb03UnidadeProdutos (Numeracao, CodigoUnidadeProduto, Designacao, Abreviatura) VALUES (1, 'UN1', 'Unidade', 'un');" &
        "INSERT INTO tb03MicroCategoriaProdutos (Numeracao, CodigoMicroCategoriaProduto, Designacao, Comentario, CodigoCategoriaProduto) VALUES (1, 'MC1', 'Mercearia', '', '');" &
        "INSERT INTO tb03Produtos (Numeracao, CodigoMicroCategoriaProduto, CodigoProduto, Designacao, CodigoUnidadeProduto, QuantidadeGrossista, Comentario, PrecoDeVenda, CodigoDeBarras, MetodoCusteio, CriterioDoPreco, CodigoCriterioDoPreco, ValeIVA, CaracterizacaoAduaneira, NumeroOnu, PrecoFixoDeCompra, DataRegisto, DescontoDePromocaoUnidade, CodigoDoImposto, CodigoDoImpostoAGT, CodigoMotivo, TaxaDoImposto, DesignacaoDoMotivo, TempoDeGarantia, NomeDoImposto, CodigoCategoriaImpostoAGT, CodigoProdutoExterno, NomeDaCategoria, NomeDaUnidade, ApelidoDaUnidade, DataExpiracao, CodigoModulo, CodigoTipoRetencao) " &
        "SELECT 1, 'MC1', 'PR1', 'Arroz', 'UN1', 1, '', 1000, '5601', 'FIFO', 'Fixo', 'F', 1, '', '', 1000, '2026-01-05', 'KZ', 'IMP01', 'NOR', 'IVA', 14, 'Sem isenção', 0, 'IVA 14%', 'IVA', 'A1', 'Mercearia', 'Unidade', 'un', '2099-12-31', 'VD', 'Padrao' " &
        "UNION ALL SELECT 2, 'MC1', 'PR2', 'Feijão', 'UN1', 1, '', 500, '5602', 'FIFO', 'Fixo', 'F', 1, '', '', 500, '2026-01-05', 'KZ', 'IMP01', 'NOR', 'IVA', 14, 'Sem isenção', 0, 'IVA 14%', 'IVA', 'A2', 'Mercearia', 'Unidade', 'un', '2099-12-31', 'VD', 'Padrao';" &
        "INSERT INTO tb01Clientes (Numeracao, CodigoCliente, Designacao, CodigoCategoriaCliente, Excluido, LimiteDeCredito, NumeroComprasDeProduto, NumeroComprasDeServicos, VolumeDeCompras, SaldoContacorrente, DataDaPrimeiraCompra, DataDaUltimaCompra, DataRegisto, Endereco, Telefone1, Telefone2, Email, Site, Contribuinte, Comentario, CodigoDeContas, NomeCidade, CodigoPostal, NumeroDoFax, IdAutoFacturacao, EnderecoDeExpedicao, EnderecoDeFacturacao, CodigoProvincia, CodigoMunicipio, CodigoPais, NomeDaRua, NumeroDaPorta, NomeDeContactoNaEmpresa, CompanyName, EnderecoPadraoXML, CanalDeNotificacao, GeneroDoCliente, TipoDeContabilidade) " &
        "SELECT 91, 'CLN1', 'Ana Kiala', 'CAT1', 0, 0, 0, 0, 0, 0, '2026-01-05', '2026-01-05', '2026-01-05', '', '923000000', '', '', '', '5000000000', '', '', 'Luanda', '', '', '', '', '', '', '', 'AO', '', '', '', '', '', '', '', '';" &
        "INSERT INTO tb01CategoriaClientes (Numeracao, CodigoCategoriaCliente, Designacao) VALUES (91, 'CAT1', 'Particulares');"

    ''' <summary>
    ''' The copy with the rows above made the session's database, with what the start and the opened
    ''' till leave in NAVEGANDO; returns its connection string.
    ''' </summary>
    Private Shared Function Sessao() As String
        Dim Caminho As String = Path.Combine(Path.GetTempPath(), Guid.NewGuid().ToString("N") & ".accdb")
        File.Copy(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "Dados", "Bancos", "jalnevan.accdb"), Caminho)
        Using Ligacao As New SqliteConnection("Data Source=" & Caminho)
            Ligacao.Open()
            Call New SqliteCommand(Dados, Ligacao).ExecuteNonQuery()
        End Using
        Dim St As String = "Provider='Microsoft.ACE.OLEDB.12.0';Data Source='" & Caminho & "'"
        ' Documents are signed with the company's private key, which the installation holds.
        Using Chave As New Security.Cryptography.RSACryptoServiceProvider(1024)
            VARIAVEIS_DE_CONEXAO.dalbenia = New Lanrobex.ApppConfig With {.String_de_Conexao = St, .NsabiYamePrivada = Chave.ToXmlString(True)}
        End Using
        ' Preferencias' own constructor also reads MenataSystem beside Application.StartupPath (the
        ' test host's folder here), so the session takes the groups these screens read.
        Dim Gostos As Lanrobex.Preferencias = CType(Runtime.Serialization.FormatterServices.GetUninitializedObject(GetType(Lanrobex.Preferencias)), Lanrobex.Preferencias)
        Gostos.DE_FACTURAS = New Lanrobex.PreferenciasDeFacturas(St).BUSCAR_TODAS()
        Gostos.DE_PROGRAMADOR = New Lanrobex.ConstantesSIGENATICAS(St).BUSCAR_VARIAVEIS_DO_PROGRAMADOR()
        Gostos.DE_EMPRESA2 = New Lanrobex.ConstantesDaEmpresaParte2(St).BUSCAR_TODAS_CONSTANTES()
        Gostos.DE_EXPOSICAO = New Lanrobex.ConstantesExpostas(St).BUSCAR_VARIAVEIS_DE_ECRA()
        Gostos.DE_ECRAM = New Lanrobex.ConstantesDeResolucaoDeEcram(St).BUSCAR_VARIAVEIS_DE_ECRA()
        Gostos.DE_GLOBAIS = New Lanrobex.PreferenciasGlobais(St).CRIA_PREFERENCIAS_GLOBAIS()
        Gostos.DE_TESOURARIA = New Lanrobex.ConstantesDeTesouraria(St).BUSCAR_TODAS_CONSTANTES()
        NAVEGANDO.NÓS_GOSTAMOS = Gostos
        NAVEGANDO.NÓS_SOMOS = New Lanrobex.Parametros(St)
        NAVEGANDO.NÓS_MOEDAS = New Lanrobex.Moeda(St).BUSCAR_UM_IMPOSTO_POR_CODIGO("AOA")
        NAVEGANDO.NÓS_A_NOSA_CAIXA = New Lanrobex.Caixa(St) With {.Codigo_Caixa = "CX1"}
        NAVEGANDO.NÓS_A_MINHA_CAIXA = New Lanrobex.CaixaIndividual(St) With {.CodigoCaixaIndividual = "CXI1"}
        EU2.USER_NAME = "admin"
        MODULOSAFT.Data_do_Ultimo_documento = Now.AddDays(-1)
        Return St
    End Function

    ''' <summary>Runs the SQL on the copy; returns the rows it reads.</summary>
    Private Shared Function Consultar(ByVal St As String, ByVal Sql As String) As List(Of Object())
        Dim Linhas As New List(Of Object())
        Using Ligacao As New SqliteConnection("Data Source=" & St.Split("'"c)(3))
            Ligacao.Open()
            Using Leitor As SqliteDataReader = New SqliteCommand(Sql, Ligacao).ExecuteReader()
                While Leitor.Read()
                    Dim Valores(Leitor.FieldCount - 1) As Object
                    Leitor.GetValues(Valores)
                    Linhas.Add(Valores)
                End While
            End Using
        End Using
        Return Linhas
    End Function

    ''' <summary>Does what may end in message boxes; closes each one and returns their titles.</summary>
    Private Shared Function Avisos(ByVal Acao As Action) As List(Of String)
        Dim Titulos As New List(Of String)
        Using Relogio As New Timer With {.Interval = 200}
            AddHandler Relogio.Tick, Sub()
                                         For Each Janela As Form In Application.OpenForms.Cast(Of Form)().Where(Function(F) F.Modal).ToList()
                                             Titulos.Add(Janela.Text)
                                             Janela.Close()
                                         Next
                                     End Sub
            Relogio.Start()
            Acao()
        End Using
        Return Titulos
    End Function

    ' The program runs in the user's Portuguese culture (its constants hold dates as "31-12-2026").
    Private Shared Sub EmPortugues(ByVal Acao As Action)
        Dim Antes As Globalization.CultureInfo = Threading.Thread.CurrentThread.CurrentCulture
        Threading.Thread.CurrentThread.CurrentCulture = New Globalization.CultureInfo("pt-PT")
        Try
            Acao()
        Finally
            Threading.Thread.CurrentThread.CurrentCulture = Antes
        End Try
    End Sub

    ' Picks the product in the combo and adds the quantity with the screen's add button.
    Private Shared Sub Adicionar(ByVal Combo As ComboBox, ByVal Quantidade As NumericUpDown, ByVal Botao As Button, ByVal Nome As String, ByVal Qtd As Integer)
        Combo.SelectedIndex = Combo.Items.IndexOf(Nome)
        Quantidade.Value = Qtd
        Avisos(AddressOf Botao.PerformClick)
    End Sub

    ' Enter typed in a box, as the keyboard hands it to the box's KeyPress.
    Private Shared Sub Enter(ByVal Caixa As TextBox, ByVal Texto As String)
        Caixa.Text = Texto
        GetType(Control).GetMethod("OnKeyPress", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(Caixa, {New KeyPressEventArgs(Chr(13))})
    End Sub

    <Fact>
    Public Sub EncomendaComDoisProdutosEhConfirmada()
        EmPortugues(Sub()
                        Dim St As String = Sessao()
                        Dim Codigo As String
                        Using Ecra As New FrmTelaDeVenda2021_NE
                            Ecra.rodapeCodigoTipoDocumento.Text = "NE"
                            Ecra.rodapeCodigoCliente.Text = "CLN1"
                            Ecra.Show()
                            Codigo = Ecra.rodapeCodigoFactura.Text
                            Assert.Equal("Ana Kiala", Ecra.rodapeApelido.Text)
                            Adicionar(Ecra.comboProduto, Ecra.TextBox1, Ecra.botaoAddProduto, "Arroz", 2)
                            ' The second is found by its manual code.
                            Enter(Ecra.textoPesquisaPorCodigo, "A2")
                            Assert.Equal("Feijão", Ecra.textoDescricaoProduto.Text)
                            Ecra.TextBox1.Value = 3
                            Avisos(AddressOf Ecra.botaoAddProduto.PerformClick)
                            Assert.Equal(2, Ecra.tabelaProdutos.Rows.Count)
                            ' 2 x 1000 + 3 x 500, with 14% VAT.
                            Assert.Equal(3990.0, CDbl(Ecra.rodapeTotalGeralaPagar.Text))
                            ' Less than the order costs handed over keeps it from being confirmed.
                            Ecra.textoValorCaixa.Text = "3000"
                            Assert.False(Ecra.botaoConfirmarSo.Enabled)
                            Ecra.textoValorCaixa.Text = "4000"
                            Assert.True(Ecra.botaoConfirmarSo.Enabled, Ecra.legendaValidaPagamento.Text)
                            Assert.Equal("JALNEVAN/Notificação", Avisos(AddressOf Ecra.botaoConfirmarSo.PerformClick).Single())
                        End Using
                        Dim Encomenda = Consultar(St, "SELECT Confirmada, CodigoDoDocumentoNoSaft, CodigoCliente, ValorVenda FROM tb03Encomendas WHERE CodigoVenda = '" & Codigo & "'").Single()
                        Assert.Equal({True, "NE " & Now.Year & "/1", "CLN1", 3500.0}, {CBool(Encomenda(0)), Encomenda(1), Encomenda(2), CDbl(Encomenda(3))})
                        Dim Linhas = Consultar(St, "SELECT CodigoProduto, Quantidade FROM tb03DetalheEncomendas WHERE CodigoVenda = '" & Codigo & "' ORDER BY CodigoProduto")
                        Assert.Equal({"PR1:2", "PR2:3"}, Linhas.Select(Function(L) L(0) & ":" & CDbl(L(1))))
                    End Sub)
    End Sub

    <Fact>
    Public Sub ProformaComDoisProdutosEhConfirmada()
        EmPortugues(Sub()
                        Dim St As String = Sessao()
                        Dim Codigo As String
                        Using Ecra As New FrmTelaDeVenda2021_PP555
                            Ecra.rodapeCodigoTipoDocumento.Text = "PP"
                            Ecra.rodapeCodigoCliente.Text = "CLN1"
                            Ecra.Show()
                            Codigo = Ecra.rodapeCodigoFactura.Text
                            ' Nothing is paid on a pro-forma: products are all it needs.
                            Adicionar(Ecra.comboProduto, Ecra.TextBox1, Ecra.botaoAddProduto, "Arroz", 1)
                            ' The barcode reader adds one of the product it reads.
                            Avisos(Sub() Enter(Ecra.TextBox8, "5602"))
                            Assert.Equal(2, Ecra.tabelaProdutos.Rows.Count)
                            Assert.True(Ecra.botaoConfirmarSo.Enabled, Ecra.legendaValidaPagamento.Text)
                            Assert.Equal("JALNEVAN/Notificação", Avisos(AddressOf Ecra.botaoConfirmarSo.PerformClick).Single())
                        End Using
                        Dim Proforma = Consultar(St, "SELECT Confirmada, CodigoDoDocumentoNoSaft, CodigoCliente, ValorVenda FROM tb03VendasMercadoriaProf WHERE CodigoVenda = '" & Codigo & "'").Single()
                        Assert.Equal({True, "PP " & Now.Year & "/1", "CLN1", 1500.0}, {CBool(Proforma(0)), Proforma(1), Proforma(2), CDbl(Proforma(3))})
                        Dim Linhas = Consultar(St, "SELECT CodigoProduto, Quantidade FROM tb03DetalheVendaMercadoriasProf WHERE CodigoVenda = '" & Codigo & "' ORDER BY CodigoProduto")
                        Assert.Equal({"PR1:1", "PR2:1"}, Linhas.Select(Function(L) L(0) & ":" & CDbl(L(1))))
                    End Sub)
    End Sub

    <Fact>
    Public Sub ConversaoCarregaAEncomendaDada()
        EmPortugues(Sub()
                        Dim St As String = Sessao()
                        Dim Encomendas As New Lanrobex.Encomenda444(St)
                        Dim Codigo As String = Encomendas.ADICIONAR_VENDA_INICIALIZADA("CX1", "CXI1", Now.Year, "CLN1", "Ana Kiala", Now, "NE", "5000000000", "923000000", "P", "", "", "admin", "admin", "Admin", "47190", "Aqui")
                        ' An order is converted once confirmed.
                        Consultar(St, "UPDATE tb03Encomendas SET Confirmada = 1 WHERE CodigoVenda = '" & Codigo & "'")
                        Dim Linhas As New Lanrobex.EncomendaDetalhes444(St)
                        Avisos(Sub()
                                   Linhas.ADICIONAR1111(Codigo, "PR1", "Arroz", 1000, 2, 140, 14, Now.Date, "0", "Unidade", "Sem isenção", "IVA", "0", "NOR", "IVA 14%", "IVA", 0, "", "", "", Now)
                                   Linhas.ADICIONAR1111(Codigo, "PR2", "Feijão", 500, 3, 70, 14, Now.Date, "0", "Unidade", "Sem isenção", "IVA", "0", "NOR", "IVA 14%", "IVA", 0, "", "", "", Now)
                               End Sub)
                        Using Ecra As New FrmConverterParaVENDA
                            Ecra.rodapeCodigoTipoDocumento.Text = "FR"
                            Ecra.rodapeCodigoEntidade.Text = Codigo
                            Ecra.rodapeCodigoPreFactura.Text = Codigo
                            Ecra.rodapeCodigoPreFacturaAGT.Text = "NE 2026E/1"
                            Ecra.rodapeNomeEntidade.Text = "Encomenda"
                            Ecra.rodapeEhParaServico.Text = "False"
                            ' The load needs the series of the sale it makes (FR); without it, it stopped on the error.
                            Assert.Empty(Avisos(AddressOf Ecra.Show))
                            Assert.Equal({"Arroz", "Feijão"}, Ecra.tabelaProdutos.Rows.Cast(Of DataGridViewRow)().Select(Function(L) CStr(L.Cells(3).Value)))
                            Assert.Equal("Ana Kiala", Ecra.legendaNomeDoCliente.Text)
                            Assert.Equal(3990.0, CDbl(Ecra.rodapeTotalGeralaPagar.Text))
                        End Using
                    End Sub)
    End Sub

    ' A click on the price of the product picked lets only a user who manages products (the admin) edit
    ' the product; a cashier without that right is told he may not, on both screens.
    <Fact>
    Public Sub OPrecoSoAbreOProdutoAQuemGereProdutos()
        EmPortugues(Sub()
                        Dim St As String = Sessao()
                        Assert.True(Torvalor.UniversalForms.Utilizador.GRAVAR(St, "caixa1", "Ana Caixa", "1234", Torvalor.UniversalForms.Utilizador.CODIGO_DO_TIPO(St, "Caixa"), True))
                        Try
                            For Each Utilizador As String In {"caixa1", "admin"}
                                EU2.USER_NAME = Utilizador
                                EUPOSSO.EXECUTAR_PRIVILEGIOS()
                                Using Ecra As New FrmTelaDeVenda2021_NE
                                    Ecra.rodapeCodigoTipoDocumento.Text = "NE"
                                    Ecra.rodapeCodigoCliente.Text = "CLN1"
                                    Avisos(AddressOf Ecra.Show)
                                    Ecra.comboProduto.SelectedIndex = Ecra.comboProduto.Items.IndexOf("Arroz")
                                    EditarProduto(Sub() HotelViagensPeloMenuTests.Clicar(Ecra.textoPrecoUnitarioVisulizacao), Ecra.rodapeEhChefeDeVendas.Text, Utilizador = "admin")
                                End Using
                                Using Ecra As New FrmTelaDeVenda2021_PP555
                                    Ecra.rodapeCodigoTipoDocumento.Text = "PP"
                                    Ecra.rodapeCodigoCliente.Text = "CLN1"
                                    Avisos(AddressOf Ecra.Show)
                                    Ecra.comboProduto.SelectedIndex = Ecra.comboProduto.Items.IndexOf("Arroz")
                                    EditarProduto(Sub() HotelViagensPeloMenuTests.Clicar(Ecra.textoPrecoUnitarioVisulizacao), Ecra.rodapeEhChefeDeVendas.Text, Utilizador = "admin")
                                End Using
                            Next
                        Finally
                            EU2.USER_NAME = ""
                            EUPOSSO.EXECUTAR_PRIVILEGIOS()
                        End Try
                    End Sub)
    End Sub

    ' Editar endereço de descarga on the pro-forma lists the client's addresses; the one picked becomes
    ' the delivery address.
    <Fact>
    Public Sub ProformaTomaOEnderecoDeDescargaEscolhido()
        EmPortugues(Sub()
                        Dim St As String = Sessao()
                        Call New Lanrobex.EnderecosDeCliente(St, "Cliente").ADICIONAR("CLN1", "AO", "Luanda", "Luanda", "Rua da Missão", "7", "", "Vazio")
                        Using Ecra As New FrmTelaDeVenda2021_PP555
                            Ecra.rodapeCodigoTipoDocumento.Text = "PP"
                            Ecra.rodapeCodigoCliente.Text = "CLN1"
                            Avisos(AddressOf Ecra.Show)
                            Assert.Empty(DefinicoesPeloMenuTests.Conduzir(Of FrmEscolherEndereco)(AddressOf Ecra.botaoCambiarEndereco.PerformClick, Sub(Janela) Janela.botaoEscolher.PerformClick()))
                            Assert.Contains("Rua da Missão", Ecra.rodapeEnderecoLegivel.Text)
                        End Using
                    End Sub)
    End Sub

    ''' <summary>The sale screen's product editing, as Editar starts it: the screen lets a user who manages
    ''' products edit (its flag, EhChefeDeVendas); another is only told he may not.</summary>
    Friend Shared Sub EditarProduto(ByVal Editar As Action, ByVal EhChefeDeVendas As String, ByVal GereProdutos As Boolean)
        Assert.Equal(GereProdutos, CBool(EhChefeDeVendas))
        If Not GereProdutos Then Assert.Equal({"MessageBoxForm"}, RHPeloMenuTests.Modais(Editar))
    End Sub

End Class
