Imports System.Windows.Forms
Imports PelvoBex
Imports Xunit

' 005's sale screens brought in with their pieces (issues 13-15), driven under Xvfb on the session
' of SplitFormsTests (a copy of the built jalnevan database).
Public Class VendaOutrasTests

    ''' <summary>
    ''' Runs the job in SplitFormsTests' session, in the user's Portuguese culture, with the till,
    ''' the company, the document series "2026A" of type VD and FR, the unit UNI01 and the groups of preferences the
    ''' sale screens read, as the start and the till leave them; puts back what it set.
    ''' </summary>
    Private Shared Sub NaSessao(ByVal Trabalho As Action(Of String))
        Dim Cultura As Globalization.CultureInfo = Threading.Thread.CurrentThread.CurrentCulture
        Dim Caixa = NAVEGANDO.NÓS_A_NOSA_CAIXA, MinhaCaixa = NAVEGANDO.NÓS_A_MINHA_CAIXA, Somos = NAVEGANDO.NÓS_SOMOS
        ' The program's constants hold dates as "31-12-2026".
        Threading.Thread.CurrentThread.CurrentCulture = New Globalization.CultureInfo("pt-PT")
        Try
            Dim St As String = SplitFormsTests.Sessao()
            SplitFormsTests.Consultar(St, "INSERT INTO tb100TiposDocAGT (Numeracao, CodigoTipoDocumento, Designacao, Apelido, Modulo, Comentario, Excluido, CodigoSerieAplicacao, CodigoSerieManual, CodigoSerieIntegrado) VALUES " &
                                      "(1, 'VD', 'Venda a dinheiro', 'VD', 'Vendas', '', 0, '2026A', 'Vazio', 'Vazio'), (2, 'FR', 'Factura-recibo', 'FR', 'Vendas', '', 0, '2026A', 'Vazio', 'Vazio')")
            SplitFormsTests.Consultar(St, "INSERT INTO tb03UnidadeProdutos (Numeracao, CodigoUnidadeProduto, Designacao, Excluido, Abreviatura) VALUES (1, 'UNI01', 'Peça', 0, 'pc')")
            NAVEGANDO.NÓS_GOSTAMOS.DE_ECRAM = New Lanrobex.ConstantesDeResolucaoDeEcram(St).BUSCAR_VARIAVEIS_DE_ECRA()
            NAVEGANDO.NÓS_GOSTAMOS.DE_GLOBAIS = New Lanrobex.PreferenciasGlobais(St).CRIA_PREFERENCIAS_GLOBAIS()
            NAVEGANDO.NÓS_GOSTAMOS.DE_TESOURARIA = New Lanrobex.ConstantesDeTesouraria(St).BUSCAR_TODAS_CONSTANTES()
            NAVEGANDO.NÓS_GOSTAMOS.DE_BANCOS = New Lanrobex.ContaBancariaINF(St).buscar()
            NAVEGANDO.NÓS_A_NOSA_CAIXA = New Lanrobex.Caixa(St) With {.Codigo_Caixa = "CX1"}
            NAVEGANDO.NÓS_A_MINHA_CAIXA = New Lanrobex.CaixaIndividual(St) With {.CodigoCaixaIndividual = "CXI1"}
            NAVEGANDO.NÓS_SOMOS = New Lanrobex.Parametros(St) With {.EnderecoXML = "Vazio"}
            ' The key the documents are signed with, which the start reads from MenataSystem.
            Dim Menata As String = "Provider='Microsoft.ACE.OLEDB.12.0';Data Source='" & IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "MenataSystem.accdb") & "'"
            VARIAVEIS_DE_CONEXAO.dalbenia.NsabiYamePrivada = CStr(SplitFormsTests.Consultar(Menata, "SELECT Valor FROM VariaveisDeSistema WHERE Nome = 'MyNsabi'")(0))
            Trabalho(St)
        Finally
            Threading.Thread.CurrentThread.CurrentCulture = Cultura
            NAVEGANDO.NÓS_A_NOSA_CAIXA = Caixa
            NAVEGANDO.NÓS_A_MINHA_CAIXA = MinhaCaixa
            NAVEGANDO.NÓS_SOMOS = Somos
        End Try
    End Sub

    ''' <summary>A laundry-category product in unit UNI01 at the price given, as the product screens add it; returns its code.</summary>
    Private Shared Function Produto(ByVal St As String, ByVal Nome As String, ByVal Preco As Double) As String
        Dim Categoria As String = CStr(SplitFormsTests.Consultar(St, "SELECT CodigoMicroCategoriaProduto FROM tb03MicroCategoriaProdutos WHERE Designacao = 'Lavagem'")(0))
        Return New Lanrobex.Produto(St).ADICIONAR1("IVA", Nome, Preco, Categoria, "UNI01", 1, 0, 100, "", 0, "FIFO", Nome, "Preço fixo", "0", True, False, "0", "", "", Preco,
                                                   False, 0, "%", 14, "IVA", "Sem isenção", "IMP01", 0, "IVA 14%", "NOR", Nome, False, False, "Lavagem", "Peça", "pc", Now.AddYears(1))
    End Function

    Private Shared Function Linhas(ByVal Tabela As DataGridView) As List(Of DataGridViewRow)
        Return Tabela.Rows.Cast(Of DataGridViewRow)().ToList()
    End Function

    ' F02TelaDeVendaMBrisalor (the simple sale screen): two products go into the basket; the same
    ' product chosen again adds to its line; a line removed leaves the other.
    <Fact>
    Public Sub VendaSimplesLevaDoisProdutosESomaORepetido()
        NaSessao(Sub(St)
                     Produto(St, "Arroz", 1000)
                     Produto(St, "Feijão", 500)
                     Dim Venda As String
                     Using Ecra As New F02TelaDeVendaMBrisalor
                         Ecra.Show()
                         Venda = Ecra.rodapeCodigoFactura.Text
                         For Each Escolha In {("Arroz", "1"), ("Feijão", "2"), ("Arroz", "1")}
                             Ecra.comboProduto.SelectedItem = Escolha.Item1
                             Ecra.textoQuantidade.Text = Escolha.Item2
                             Ecra.botaoAddProduto.PerformClick()
                         Next
                         Dim Cesto = Linhas(Ecra.tabelaProdutos)
                         Assert.Equal({"Arroz", "Feijão"}, Cesto.Select(Function(L) CStr(L.Cells(1).Value)).OrderBy(Function(N) N))
                         Assert.Equal({2, 2}, Cesto.Select(Function(L) CInt(L.Cells(3).Value)))
                         Assert.Equal(Cesto.Sum(Function(L) CDbl(L.Cells(4).Value)), CDbl(Ecra.rodapeTotalBrutoComIVA.Text), 4)

                         Cesto.First(Function(L) CStr(L.Cells(1).Value) = "Feijão").Selected = True
                         Ecra.ExcluirEsteProdutoToolStripMenuItem.PerformClick()
                         Assert.Equal(1, Ecra.tabelaProdutos.Rows.Count)
                     End Using
                     Assert.Equal(1L, SplitFormsTests.Consultar(St, "SELECT COUNT(*) FROM tb03DetalheVendaMercadorias WHERE CodigoVenda = '" & Venda & "'")(0))
                 End Sub)
    End Sub

    ' FrmTelaDeVenda2021_SelriZo (a laundry order): the two services of the open order fill the
    ' basket when the service dialog closes; the confirmation stays off until what is handed over
    ' covers the total; confirmed, the order is numbered and signed, with the pickup date.
    <Fact>
    Public Sub EncomendaDeLavandariaComDoisServicosEhConfirmada()
        NaSessao(Sub(St)
                     Dim Encomendas As New Lanrobex.Encomenda444(St)
                     Dim Codigo As String = Encomendas.ADICIONAR_VENDA_INICIALIZADA("CX1", "CXI1", 2026, "0", "Consumidor Final", Now, "FR", "", "", "P", "Vazio", "Vazio", "ana", "ana", "Ana", "47190", "Aqui")
                     Dim Linha As New Lanrobex.EncomendaDetalhes444(St)
                     ' The line insert shows a message box of its own, which is closed.
                     For Each Servico In {("Lavar camisa", 1000.0, 2.0), ("Passar calça", 500.0, 1.0)}
                         Dim Servico1 = Servico
                         SplitFormsTests.FecharAvisosDurante(Sub() Linha.ADICIONAR1111(Codigo, Produto(St, Servico1.Item1, Servico1.Item2), Servico1.Item1, Servico1.Item2, Servico1.Item3, 0, 0, Now, "0", "Peça", "Sem isenção", "IVA", "0", "IMP01", "IVA 14%", "IVA", 0, "Branco", "", "", Now))
                     Next
                     Dim Levantamento As Date = Now.Date.AddDays(2)
                     Dim Abrir = Function(Pago As Boolean) As FrmTelaDeVenda2021_SelriZo
                                     Dim Ecra As New FrmTelaDeVenda2021_SelriZo
                                     Ecra.rodapeCodigoTipoDocumento.Text = "FR"
                                     Ecra.rodapeCodigoFactura.Text = Codigo
                                     Ecra.rodapeCodigoSerie.Text = "2026A"
                                     Ecra.textoDataLevantamento.Value = Levantamento
                                     If Pago Then
                                         ' Paid in cash, as the payment panel leaves the footers.
                                         Ecra.rodapeTaxaCambio.Text = "1"
                                         For Each Rodape In {Ecra.rodapeValorEntregue, Ecra.rodapeValorCaixa}
                                             Rodape.Text = "2500"
                                         Next
                                         Ecra.rodapeValorBanco.Text = "0"
                                         Ecra.rodapeValorPrazo.Text = "0"
                                         Ecra.rodapeFormasDePagamento.Text = Lanrobex.ModoPgmtoConverter.DE_NUMEROS_PARA_XML_E_TOTAIS("Numerário", "NU", "", 2500).Texto
                                     End If
                                     Ecra.Show()
                                     SplitFormsTests.ClicarEFecharAviso(Ecra.Button1)
                                     Return Ecra
                                 End Function
                     Using Ecra = Abrir(False)
                         Assert.Equal({"Lavar camisa", "Passar calça"}, Linhas(Ecra.tabelaProdutos).Select(Function(L) CStr(L.Cells(1).Value)))
                         Assert.Equal(2500.0, CDbl(Ecra.rodapeTotalGeralaPagar.Text), 2)
                         Assert.False(Ecra.botaoConfirmarSo.Enabled)
                         Assert.Equal("O valor entregue é inferior ao Valor líquido!", Ecra.legendaValidaPagamento.Text)
                     End Using
                     Using Ecra = Abrir(True)
                         Assert.True(Ecra.botaoConfirmarSo.Enabled, Ecra.legendaValidaPagamento.Text)
                         SplitFormsTests.ClicarEFecharAviso(Ecra.botaoConfirmarSo)
                     End Using
                     Dim Confirmada As Object() = SplitFormsTests.Consultar(St, "SELECT Confirmada, CodigoDoDocumentoNoSaft, DataEntregaPrevista, ValorCaixa FROM tb03Encomendas WHERE CodigoVenda = '" & Codigo & "'")
                     Assert.True(CBool(Confirmada(0)))
                     Assert.StartsWith("FR 2026A/", CStr(Confirmada(1)))
                     Assert.Equal(Levantamento, CDate(Confirmada(2)).Date)
                     Assert.Equal(2500.0, CDbl(Confirmada(3)), 2)
                 End Sub)
    End Sub

    ' FrmDetalheDetalhadoServico (from FrmTelaDeVendaPS23): a new service line shows no description;
    ' the one typed is saved on the line of the document's own table (here the pro-forma's).
    <Fact>
    Public Sub DescricaoDoServicoFicaNaLinhaDaProforma()
        NaSessao(Sub(St)
                     For Each Tabela In {"tb011DetalheServicosRealizados", "tb011DetalheServicosRealizadosProf"}
                         SplitFormsTests.Consultar(St, "INSERT INTO " & Tabela & " (CodigoItemVenda, CodigoVendaServico, DetalhesDetalhadosXML) VALUES ('IT1', 'PS1', 'Vazio')")
                     Next
                     Using Ecra As New FrmDetalheDetalhadoServico
                         Ecra.rodapeCodigoVenda.Text = "PS1"
                         Ecra.rodapeCodigoDetalhe.Text = "IT1"
                         Ecra.rodapeEhProforma.Text = "True"
                         Ecra.Show()
                         Assert.Equal("", Ecra.textoDescricao.Text)
                         Ecra.textoDescricao.Text = "Lavagem a seco, sem goma"
                         Ecra.botaoGuardar.PerformClick()
                         Assert.True(Ecra.IsDisposed)
                     End Using
                     Assert.Equal("Lavagem a seco, sem goma", SplitFormsTests.Consultar(St, "SELECT DetalhesDetalhadosXML FROM tb011DetalheServicosRealizadosProf WHERE CodigoItemVenda = 'IT1'")(0))
                     Assert.Equal("Vazio", SplitFormsTests.Consultar(St, "SELECT DetalhesDetalhadosXML FROM tb011DetalheServicosRealizados WHERE CodigoItemVenda = 'IT1'")(0))
                 End Sub)
    End Sub

    ' FrmNCBView (from FzConfigVendas): in test mode the template chosen is previewed on the sample
    ' collection note.
    <Fact>
    Public Sub ModeloDaNotaDeCobrancaEhVistoNaNotaDeExemplo()
        NaSessao(Sub(St)
                     Using Ecra As New FrmNCBView
                         Ecra.rodapeTestando.Text = "Teste"
                         Ecra.rodapeModelo.Text = "NCB01"
                         Ecra.Show()
                         Dim Fonte = Ecra.ReportViewer1.LocalReport.DataSources.Single()
                         Assert.Equal("DsCobrancaNCB01", Fonte.Name)
                         Assert.Equal("FT 2020/008", CType(Fonte.Value, List(Of CobrancaRELATORIO)).Single().CodigoDocumentoAGT)
                     End Using
                 End Sub)
    End Sub

    ' F001CliForne (the client form): a deposit typed in the prompt raises the client's balance and
    ' is listed among the client's movements, on the deposits' document code (GERAL).
    <Fact>
    Public Sub DepositoSobeOSaldoDoCliente()
        NaSessao(Sub(St)
                     SplitFormsTests.Consultar(St, "INSERT INTO tb01Clientes (Numeracao, CodigoCliente, Designacao, SaldoContacorrente, Excluido) VALUES (91, 'CLX1', 'Ana Kiala', 200, 0)")
                     Using Ecra As New F001CliForne
                         Ecra.rodapeCodigoCliente.Text = "CLX1"
                         Ecra.rodapeEntidade.Text = "Cliente"
                         ' The prompt gets 1500 and its OK; the notice and the slip that follow are closed.
                         Using Relogio As New Timer With {.Interval = 200}
                             AddHandler Relogio.Tick, Sub()
                                                          For Each Janela As Form In Application.OpenForms.Cast(Of Form)().Where(Function(F) F.Modal).ToList()
                                                              Dim Caixas = Janela.Controls.Cast(Of Control)().SelectMany(Function(C) C.Controls.Cast(Of Control)().Concat({C})).ToList()
                                                              Dim Texto = Caixas.OfType(Of TextBox)().FirstOrDefault()
                                                              If Texto IsNot Nothing AndAlso Texto.Text = "" Then
                                                                  Texto.Text = "1500"
                                                                  Caixas.OfType(Of Button)().First(Function(B) B.DialogResult = DialogResult.OK).PerformClick()
                                                              Else
                                                                  Janela.Close()
                                                              End If
                                                          Next
                                                      End Sub
                             Relogio.Start()
                             GetType(LinkLabel).GetMethod("OnLinkClicked", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).Invoke(Ecra.botaoDeposito, {New LinkLabelLinkClickedEventArgs(Nothing)})
                         End Using
                         Assert.Equal(1700.0, CDbl(Ecra.rodapeSaldoCorrente.Text), 2)
                         Dim Movimento = Linhas(Ecra.tabelaMovimentos).Single()
                         Assert.Equal({"GERAL", "Depósito"}, {CStr(Movimento.Cells(4).Value), CStr(Movimento.Cells(5).Value)})
                     End Using
                     Assert.Equal(1700.0, CDbl(SplitFormsTests.Consultar(St, "SELECT SaldoContacorrente FROM tb01Clientes WHERE CodigoCliente = 'CLX1'")(0)), 2)
                 End Sub)
    End Sub

End Class
