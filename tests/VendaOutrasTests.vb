Imports System.Windows.Forms
Imports PelvoBex
Imports Xunit

' 005's other sale screens, driven under Xvfb on the session
' of SplitFormsTests (a copy of the built jalnevan database).
Public Class VendaOutrasTests

    ''' <summary>
    ''' Runs the job in SplitFormsTests' session, in the user's Portuguese culture, with the till,
    ''' the company, the unit UNI01 (a first-run row) and the groups of preferences the
    ''' sale screens read, as the start and the till leave them; puts back what it set.
    ''' </summary>
    Friend Shared Sub NaSessao(ByVal Trabalho As Action(Of String))
        Dim Cultura As Globalization.CultureInfo = Threading.Thread.CurrentThread.CurrentCulture
        Dim Caixa = NAVEGANDO.NÓS_A_NOSA_CAIXA, MinhaCaixa = NAVEGANDO.NÓS_A_MINHA_CAIXA, Somos = NAVEGANDO.NÓS_SOMOS, Moedas = NAVEGANDO.NÓS_MOEDAS
        ' The program's constants hold dates as "31-12-2026".
        Threading.Thread.CurrentThread.CurrentCulture = New Globalization.CultureInfo("pt-PT")
        Try
            Dim St As String = SplitFormsTests.Sessao()
            NAVEGANDO.NÓS_GOSTAMOS.DE_ECRAM = New Lanrobex.ConstantesDeResolucaoDeEcram(St).BUSCAR_VARIAVEIS_DE_ECRA()
            NAVEGANDO.NÓS_GOSTAMOS.DE_GLOBAIS = New Lanrobex.PreferenciasGlobais(St).CRIA_PREFERENCIAS_GLOBAIS()
            NAVEGANDO.NÓS_GOSTAMOS.DE_TESOURARIA = New Lanrobex.ConstantesDeTesouraria(St).BUSCAR_TODAS_CONSTANTES()
            NAVEGANDO.NÓS_GOSTAMOS.DE_BANCOS = New Lanrobex.ContaBancariaINF(St).buscar()
            NAVEGANDO.NÓS_A_NOSA_CAIXA = New Lanrobex.Caixa(St) With {.Codigo_Caixa = "CX1"}
            NAVEGANDO.NÓS_A_MINHA_CAIXA = New Lanrobex.CaixaIndividual(St) With {.CodigoCaixaIndividual = "CXI1"}
            NAVEGANDO.NÓS_SOMOS = New Lanrobex.Parametros(St) With {.EnderecoXML = "Vazio"}
            NAVEGANDO.NÓS_MOEDAS = New Lanrobex.Moeda(St) With {.CodigoMoeda = "AOA", .TaxaDeCambio = 1}
            ' The key the documents are signed with, which the start reads from MenataSystem.
            Dim Menata As String = "Provider='Microsoft.ACE.OLEDB.12.0';Data Source='" & IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "MenataSystem.accdb") & "'"
            VARIAVEIS_DE_CONEXAO.dalbenia.NsabiYamePrivada = CStr(SplitFormsTests.Consultar(Menata, "SELECT Valor FROM VariaveisDeSistema WHERE Nome = 'MyNsabi'")(0))
            Trabalho(St)
        Finally
            Threading.Thread.CurrentThread.CurrentCulture = Cultura
            NAVEGANDO.NÓS_A_NOSA_CAIXA = Caixa
            NAVEGANDO.NÓS_A_MINHA_CAIXA = MinhaCaixa
            NAVEGANDO.NÓS_SOMOS = Somos
            NAVEGANDO.NÓS_MOEDAS = Moedas
        End Try
    End Sub

    ''' <summary>A laundry-category product in unit UNI01 at the price given, as the product screens add it; returns its code.</summary>
    Friend Shared Function Produto(ByVal St As String, ByVal Nome As String, ByVal Preco As Double) As String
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

    ' FrmTelaDeVenda2021_SelriZo (a laundry order), opened as the pre-invoice screen opens it for the
    ' laundry: a new order for the customer takes two services from the service dialog; the
    ' confirmation stays off until what is handed over covers the total; confirmed, the order is
    ' numbered and signed, with the pickup date and what was paid in cash.
    <Fact>
    Public Sub EncomendaDeLavandariaComDoisServicosEhConfirmada()
        NaSessao(Sub(St)
                     SplitFormsTests.Consultar(St, PelvoBexScreensTests.Clientes & "UPDATE tb100FormasDePgmto SET Conta = 'Caixa', Comentario = '';")
                     Produto(St, "Lavar camisa", 1000)
                     Produto(St, "Passar calça", 500)
                     Dim Codigo As String, Levantamento As Date
                     Using Ecra As New FrmTelaDeVenda2021_SelriZo
                         Ecra.rodapeCodigoFactura.Text = "Novo"
                         Ecra.rodapeCodigoCliente.Text = "CLX1"
                         Ecra.rodapeCodigoTipoDocumento.Text = "NE"
                         Ecra.Show()
                         Codigo = Ecra.rodapeCodigoFactura.Text
                         Assert.Equal("Ana Kiala", Ecra.rodapeApelido.Text)
                         Servir(Ecra.Button1, "Lavar camisa", 2)
                         Servir(Ecra.Button1, "Passar calça", 1)
                         Assert.Equal({"Lavar camisa", "Passar calça"}, Linhas(Ecra.tabelaProdutos).Select(Function(L) CStr(L.Cells(1).Value)))
                         Dim Total As Double = CDbl(Ecra.rodapeTotalGeralaPagar.Text)
                         Assert.Equal(2850.0, Total, 2)
                         Ecra.textoValorCaixa.Text = "2000"
                         Assert.False(Ecra.botaoConfirmarSo.Enabled)
                         Assert.Equal("O valor entregue é inferior ao Valor líquido!", Ecra.legendaValidaPagamento.Text)
                         Ecra.textoValorCaixa.Text = "3000"
                         Assert.True(Ecra.botaoConfirmarSo.Enabled, Ecra.legendaValidaPagamento.Text)
                         Levantamento = Ecra.textoDataLevantamento.Value.Date
                         SplitFormsTests.ClicarEFecharAviso(Ecra.botaoConfirmarSo)
                         Assert.True(Ecra.IsDisposed)
                     End Using
                     Dim Confirmada As Object() = SplitFormsTests.Consultar(St, "SELECT Confirmada, CodigoDoDocumentoNoSaft, DataEntregaPrevista, ValorCaixa, ValorLiquidoEntregue FROM tb03Encomendas WHERE CodigoVenda = '" & Codigo & "'")
                     Assert.True(CBool(Confirmada(0)))
                     Assert.StartsWith("NE " & Now.Year & "/", CStr(Confirmada(1)))
                     Assert.Equal(Levantamento, CDate(Confirmada(2)).Date)
                     Assert.Equal({2850.0, 3000.0}, {CDbl(Confirmada(3)), CDbl(Confirmada(4))})
                 End Sub)
    End Sub

    ''' <summary>
    ''' Opens the laundry service dialog with the button and adds the service in the quantity given;
    ''' the notices it shows are closed.
    ''' </summary>
    Private Shared Sub Servir(ByVal Botao As Button, ByVal Servico As String, ByVal Quantidade As Integer)
        Dim Servidos As New List(Of Form)
        Using Relogio As New Timer With {.Interval = 200}
            AddHandler Relogio.Tick, Sub()
                                         For Each Janela As Form In Application.OpenForms.Cast(Of Form)().Where(Function(F) F.Modal And Not Servidos.Contains(F)).ToList()
                                             Dim Dialogo = TryCast(Janela, FrmAddServicoEncoLava)
                                             If Dialogo Is Nothing Then
                                                 Janela.Close()
                                             Else
                                                 Servidos.Add(Dialogo)
                                                 Dialogo.comboProduto.SelectedItem = Servico
                                                 Dialogo.TextBox1.Value = Quantidade
                                                 ' Clicked after this tick, so that the timer closes the notices the click shows.
                                                 Dialogo.BeginInvoke(New Action(AddressOf Dialogo.botaoAddProduto.PerformClick))
                                             End If
                                         Next
                                     End Sub
            Relogio.Start()
            Botao.PerformClick()
        End Using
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
    ' is listed among the client's movements, on the deposits' document code (GERAL); the prompt
    ' cancelled before deposits nothing.
    <Fact>
    Public Sub DepositoSobeOSaldoDoCliente()
        NaSessao(Sub(St)
                     SplitFormsTests.Consultar(St, "INSERT INTO tb01Clientes (Numeracao, CodigoCliente, Designacao, SaldoContacorrente, Excluido) VALUES (91, 'CLX1', 'Ana Kiala', 200, 0)")
                     Using Ecra As New F001CliForne
                         Ecra.rodapeCodigoCliente.Text = "CLX1"
                         Ecra.rodapeEntidade.Text = "Cliente"
                         SplitFormsTests.FecharAvisosDurante(Sub() GetType(LinkLabel).GetMethod("OnLinkClicked", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).Invoke(Ecra.botaoDeposito, {New LinkLabelLinkClickedEventArgs(Nothing)}))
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
