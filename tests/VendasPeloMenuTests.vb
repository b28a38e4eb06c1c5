Imports System.Windows.Forms
Imports PelvoBex
Imports Xunit

' 005's sales from VENDAS e STOCK, driven through the panels the sales menu (frmMenuSoVendas)
' puts in its room: FACTURAS (Fz03MenuVendaAdinheiro), PRÓ-FORMAS (Fz03MenuProforma) and ENCOMENDAS
' (Fz03MenuEncomenda444), in VendaOutrasTests' session (a copy of the built jalnevan database).
Public Class VendasPeloMenuTests

    ''' <summary>
    ''' Runs the job on the panel the menu builds (Preparar sets what the menu sets on it), shown as the
    ''' menu's room shows it, for a session with two clients, two products with ten of each in stock, the
    ''' admin's rights (as the login reads them) and a shift opened today on the day's open till.
    ''' </summary>
    Friend Shared Sub NoPainel(Of T As {UserControl, New})(ByVal Preparar As Action(Of T), ByVal Trabalho As Action(Of String, T))
        VendaOutrasTests.NaSessao(
            Sub(St)
                ' The session adds a cash payment form of its own, which the built database now holds.
                SplitFormsTests.Consultar(St, PelvoBexScreensTests.Clientes & "DELETE FROM tb100FormasDePgmto WHERE Comentario IS NULL;")
                For Each Artigo In {("Sumo", 1000.0), ("Água", 500.0)}
                    Call New Lanrobex.LoteEstoque(St).INSERIR_PRODUTO_NO_ESTOQUE11(VendaOutrasTests.Produto(St, Artigo.Item1, Artigo.Item2), "0", CStr(Artigo.Item2 * 0.6), Now.AddYears(1),
                                                                                   Now.ToString("dd-MM-yyyy"), Now.ToString("dd-MM-yyyy"), "", "admin", 10, Artigo.Item2 * 0.6, 0, 0, "F1", "admin")
                Next
                EU2.USER_NAME = "admin"
                EUPOSSO.EXECUTAR_PRIVILEGIOS()
                MODULOSAFT.Data_do_Ultimo_documento = Now.AddDays(-1)
                NAVEGANDO.NÓS_GOSTAMOS.DE_ESTADO = New Lanrobex.ConstantesDoEstado(St).BUSCAR_TODAS_CONSTANTES()
                NAVEGANDO.NÓS_GOSTAMOS.DE_AGT = New Lanrobex.PreferenciasDocAGT(St).BUSCAR_TODAS()
                NAVEGANDO.NÓS_GOSTAMOS.LISTA_DE_BANCOS = New Lanrobex.ContaBancariaINF(St).LISTAR_BANCOS()
                NAVEGANDO.NÓS_A_NOSA_CAIXA.EstadoEmPortugues = "ABERTO"
                Dim Turnos As New Lanrobex.CaixaIndividual(St)
                NAVEGANDO.NÓS_A_MINHA_CAIXA = Turnos.BUSCAR_CAIXA_POR_CODIGO_CAIXA_INDIVIDUAL(Turnos.ADICIONAR1(0, Now.Date, "CX1", "admin"))
                Using Sala As New Form With {.Width = 1400, .Height = 800}, Painel As New T With {.Dock = DockStyle.Fill}
                    Preparar(Painel)
                    Sala.Controls.Add(Painel)
                    Sala.Show()
                    Trabalho(St, Painel)
                End Using
            End Sub)
    End Sub

    ''' <summary>The sales panel as IR_PARA_MENU_VENDAS sets it.</summary>
    Friend Shared Sub DasVendas(ByVal Painel As Fz03MenuVendaAdinheiro)
        Painel.rodapeCodigoModulo.Text = "VD"
    End Sub

    ''' <summary>
    ''' Runs the job while a timer takes each modal window it opens once: a message box is answered
    ''' Yes and its text kept; any other window goes to Passo, which says whether it took it (the rest
    ''' are closed). Returns the messages' texts; an exception the program throws meanwhile fails it.
    ''' </summary>
    Friend Shared Function Conduzir(ByVal Trabalho As Action, Optional ByVal Passo As Func(Of Form, Boolean) = Nothing) As List(Of String)
        Dim Textos As New List(Of String), Vistas As New List(Of Form)
        Dim Mensagem = GetType(MessageBox).GetNestedType("MessageBoxForm", Reflection.BindingFlags.NonPublic).GetField("msgbox_text", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)
        Using Relogio As New Timer With {.Interval = 200}
            AddHandler Relogio.Tick, Sub()
                                         Dim Novas = Application.OpenForms.Cast(Of Form)().Where(Function(F) F.Modal And Not Vistas.Contains(F)).ToList()
                                         Vistas.AddRange(Novas)
                                         For Each Janela As Form In Novas
                                             If Mensagem.DeclaringType.IsInstanceOfType(Janela) Then
                                                 Textos.Add(CStr(Mensagem.GetValue(Janela)))
                                                 Janela.DialogResult = DialogResult.Yes
                                             ElseIf Passo Is Nothing OrElse Not Passo(Janela) Then
                                                 Janela.Close()
                                             End If
                                         Next
                                     End Sub
            Relogio.Start()
            ' An exception of the program's is kept (Mono would otherwise close every window) and fails the test.
            Dim Falha As Exception = Nothing
            Dim Guardar As New Threading.ThreadExceptionEventHandler(Sub(Origem, Erro) Falha = If(Falha, Erro.Exception))
            AddHandler Application.ThreadException, Guardar
            Try
                Trabalho()
            Finally
                RemoveHandler Application.ThreadException, Guardar
            End Try
            If Falha IsNot Nothing Then Throw New InvalidOperationException("O programa falhou: " & Falha.Message, Falha)
        End Using
        Return Textos
    End Function

    Private Shared ReadOnly Mostrada As Reflection.FieldInfo = GetType(Form).GetField("shown_raised", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)

    ''' <summary>Runs the steps on the window once it has been shown (after the timer's tick), and closes it if they leave it open.</summary>
    Friend Shared Function Depois(ByVal Janela As Form, ByVal Passos As Action) As Boolean
        Dim Correr As Action = Nothing
        Correr = Sub()
                     If Janela.IsDisposed Then Return
                     If Not CBool(Mostrada.GetValue(Janela)) Then
                         Janela.BeginInvoke(Correr)
                         Return
                     End If
                     Try
                         Passos()
                     Finally
                         If Not Janela.IsDisposed Then Janela.Close()
                     End Try
                 End Sub
        Janela.BeginInvoke(Correr)
        Return True
    End Function

    ''' <summary>Two of the first product and three of the second into the sale screen's basket, as a cashier picks them.</summary>
    Private Shared Sub Encher(ByVal Produto As ComboBox, ByVal Quantidade As NumericUpDown, ByVal Adicionar As Button)
        For Each Escolha In {("Sumo", 2), ("Água", 3)}
            Produto.SelectedIndex = Produto.Items.IndexOf(Escolha.Item1)
            Quantidade.Value = Escolha.Item2
            Adicionar.PerformClick()
        Next
    End Sub

    ''' <summary>The screen gets the basket (and 4000 handed over, where it takes cash) and is confirmed.</summary>
    Private Shared Function Confirmar(ByVal Ecra As Form, ByVal Produto As ComboBox, ByVal Quantidade As NumericUpDown, ByVal Adicionar As Button, ByVal Confirmacao As Button, ByVal Caixa As TextBox) As Boolean
        Return Depois(Ecra, Sub()
                                Encher(Produto, Quantidade, Adicionar)
                                If Caixa IsNot Nothing Then Caixa.Text = "4000"
                                Confirmacao.PerformClick()
                            End Sub)
    End Function

    ''' <summary>
    ''' The pre-invoice screen (FrmPreFactura) the menus open for a document to a client: Continuar with
    ''' no client chosen, then with the client; the sale, pro-forma or order screen it opens gets the
    ''' basket (the order 4000 paid ahead) and is confirmed.
    ''' </summary>
    Friend Shared Function ParaOCliente(ByVal Janela As Form) As Boolean
        If TypeOf Janela Is FrmPreFactura Then
            Dim Escolha = CType(Janela, FrmPreFactura)
            Return Depois(Escolha, Sub()
                                       Escolha.botaoContinuar.PerformClick()
                                       Escolha.comboClientes.SelectedIndex = Escolha.comboClientes.Items.IndexOf("Ana Kiala")
                                       Escolha.botaoContinuar.PerformClick()
                                   End Sub)
        ElseIf TypeOf Janela Is FrmTelaDeVenda2021_FR Then
            Dim Venda = CType(Janela, FrmTelaDeVenda2021_FR)
            Return Confirmar(Venda, Venda.comboProduto, Venda.TextBox1, Venda.botaoAddProduto, Venda.botaoConfirmarSo, Nothing)
        ElseIf TypeOf Janela Is FrmTelaDeVenda2021_PP555 Then
            Dim Proforma = CType(Janela, FrmTelaDeVenda2021_PP555)
            Return Confirmar(Proforma, Proforma.comboProduto, Proforma.TextBox1, Proforma.botaoAddProduto, Proforma.botaoConfirmarSo, Nothing)
        ElseIf TypeOf Janela Is FrmTelaDeVenda2021_NE Then
            Dim Encomenda = CType(Janela, FrmTelaDeVenda2021_NE)
            Return Confirmar(Encomenda, Encomenda.comboProduto, Encomenda.TextBox1, Encomenda.botaoAddProduto, Encomenda.botaoConfirmarSo, Encomenda.textoValorCaixa)
        End If
        Return False
    End Function

    ''' <summary>Selects the panel's row of the document and runs the panel's option on it.</summary>
    Friend Shared Function NaLinha(ByVal Tabela As DataGridView, ByVal Documento As String, ByVal Opcao As Action, Optional ByVal Passo As Func(Of Form, Boolean) = Nothing) As List(Of String)
        Tabela.ClearSelection()
        Tabela.Rows.Cast(Of DataGridViewRow)().Single(Function(L) L.Cells.Cast(Of DataGridViewCell)().Any(Function(C) CStr(C.Value) = Documento)).Selected = True
        Return Conduzir(Opcao, Passo)
    End Function

    Private Shared Function Ler(ByVal St As String, ByVal Sql As String) As Object()
        Return SplitFormsTests.Consultar(St, Sql)
    End Function

    ''' <summary>The rows of the report's (first) data source, which the viewer shows.</summary>
    Friend Shared Function Linhas(ByVal Relatorio As Microsoft.Reporting.WinForms.ReportViewer) As IList
        Return CType(Relatorio.LocalReport.DataSources(0).Value, IList)
    End Function

    ' FACTURAS > Fact/Recibo: two products paid in cash; less than the total keeps the confirmation off
    ' with its message; 5000 gives 1010 change, and the FR is confirmed, numbered, signed, paid into the
    ' till and its receipt shown.
    <Fact>
    Public Sub FacturaReciboPagaEmDinheiroComTrocoEhAssinadaEMostraOTalao()
        NoPainel(Of Fz03MenuVendaAdinheiro)(AddressOf DasVendas, Sub(St, Painel)
            Dim Recusa As String = "", Troco As String = "", Talao As Integer = -1
            Conduzir(AddressOf Painel.botaoFacturaRecibo.PerformClick,
                     Function(Janela)
                         If TypeOf Janela Is FrmFacturaBig2023 Then Talao = Linhas(CType(Janela, FrmFacturaBig2023).ReportViewer1).Count : Return False
                         Dim Ecra = TryCast(Janela, FrmTelaDeVenda2021_FR)
                         If Ecra Is Nothing Then Return False
                         Return Depois(Ecra, Sub()
                                                 Encher(Ecra.comboProduto, Ecra.TextBox1, Ecra.botaoAddProduto)
                                                 Ecra.textoValorCaixa.Text = "3000"
                                                 Recusa = Ecra.legendaValidaPagamento.Text & " " & Ecra.botaoConfirmarSo.Enabled
                                                 Ecra.textoValorCaixa.Text = "5000"
                                                 Troco = Ecra.rodapeValorTroco.Text
                                                 Ecra.botaoConfirmarSo.PerformClick()
                                             End Sub)
                     End Function)
            Assert.Equal("O valor entregue é inferior ao Valor líquido! False", Recusa)
            Assert.Equal(1010.0, CDbl(Troco))
            Assert.Equal(2, Talao)
            Dim Venda = Ler(St, "SELECT Confirmada, CodigoDoDocumentoNoSaft, LENGTH(QuatroDigitosDoHash), ValorCaixa, ValorCliente, ValorLiquidoEntregue, CodigoCliente FROM tb03VendasMercadoria")
            Assert.True(CBool(Venda(0)))
            Assert.Equal("FR " & Now.Year & "/1", Venda(1))
            Assert.Equal({4.0, 3990.0, 0.0, 5000.0}, {CDbl(Venda(2)), CDbl(Venda(3)), CDbl(Venda(4)), CDbl(Venda(5))})
            Assert.Equal("0", Venda(6))
            Assert.Equal("FR " & Now.Year & "/1", CStr(Painel.Tabela.Rows(0).Cells(1).Value))
        End Sub)
    End Sub

    ' FACTURAS > Fact/Recibo: with the quantity box emptied, Adicionar puts nothing in the basket and
    ' asks for a valid quantity.
    <Fact>
    Public Sub QuantidadeVaziaPedeUmaQuantidadeValida()
        NoPainel(Of Fz03MenuVendaAdinheiro)(AddressOf DasVendas, Sub(St, Painel)
            Dim Cesto As Integer = -1
            Dim Avisos = Conduzir(AddressOf Painel.botaoFacturaRecibo.PerformClick,
                                  Function(Janela)
                                      Dim Ecra = TryCast(Janela, FrmTelaDeVenda2021_FR)
                                      If Ecra Is Nothing Then Return False
                                      Return Depois(Ecra, Sub()
                                                              Ecra.comboProduto.SelectedIndex = Ecra.comboProduto.Items.IndexOf("Sumo")
                                                              Ecra.TextBox1.Controls.OfType(Of TextBox)().Single().Text = ""
                                                              Ecra.botaoAddProduto.PerformClick()
                                                              Cesto = Ecra.tabelaProdutos.Rows.Count
                                                          End Sub)
                                  End Function)
            Assert.Contains(Avisos, Function(A) A.EndsWith("POR FAVOR INDIQUE UMA QUANTIDADE VÁLIDA"))
            Assert.Equal(0, Cesto)
        End Sub)
    End Sub

    ''' <summary>FACTURAS > Factura: an FT of the two products to the client, through the pre-invoice screen; returns its messages.</summary>
    Private Shared Function Facturar(ByVal Painel As Fz03MenuVendaAdinheiro) As List(Of String)
        Return Conduzir(AddressOf Painel.botaoFactura.PerformClick, AddressOf ParaOCliente)
    End Function

    ' FACTURAS > Factura, then Recibo: the pre-invoice screen refuses to go on with no client; the FT to
    ' the client is signed and owed; the receipt (RC) pays all of it and is shown.
    <Fact>
    Public Sub FacturaAoClienteEhPagaPorUmRecibo()
        NoPainel(Of Fz03MenuVendaAdinheiro)(AddressOf DasVendas, Sub(St, Painel)
            Assert.Contains("Por favor, seleccione um Cliente!", Facturar(Painel))
            Dim Factura As String = "FT " & Now.Year & "/1"
            Assert.Equal({3990.0, 3990.0}, Ler(St, "SELECT ValorKilapi, ValorResidual FROM tb08KilapiDado WHERE CodigoDocumentoAGT = '" & Factura & "' AND CodigoCliente = 'CLX1'").Select(Function(V) CDbl(V)))
            Dim Recibo As Integer = -1
            NaLinha(Painel.Tabela, Factura, AddressOf Painel.botaoRecibo.PerformClick,
                    Function(Janela)
                        If TypeOf Janela Is FrmReciboPagamento23 Then Return Depois(Janela, AddressOf CType(Janela, FrmReciboPagamento23).botaoConfirmarSo.PerformClick)
                        If TypeOf Janela Is FrtReciboShort Then Recibo = Linhas(CType(Janela, FrtReciboShort).ReportViewer1).Count
                        Return False
                    End Function)
            Assert.Equal(1, Recibo)
            Assert.Equal({"RC " & Now.Year & "/1", "3990"}, Ler(St, "SELECT CodigoDocAGT, ValorRecibo FROM tb100RecibosDePagamento WHERE CodigoVendaOuPs = '" & Factura & "'").Select(Function(V) CStr(V)))
            Assert.Equal(0.0, CDbl(Ler(St, "SELECT ValorResidual FROM tb08KilapiDado WHERE CodigoDocumentoAGT = '" & Factura & "'")(0)))
        End Sub)
    End Sub


    ' FACTURAS > Factura, a client registered on the pre-invoice screen's new-client tab: he is saved
    ' with the country and province chosen there (Benguela), and the FT goes on to him.
    <Fact>
    Public Sub ClienteNovoDaPreFacturaFicaComAProvinciaEscolhida()
        NoPainel(Of Fz03MenuVendaAdinheiro)(AddressOf DasVendas, Sub(St, Painel)
            Dim Venda As Boolean = False
            Conduzir(AddressOf Painel.botaoFactura.PerformClick,
                     Function(Janela)
                         If TypeOf Janela Is FrmTelaDeVenda2021_FR Then Venda = True : Return False
                         Dim Escolha = TryCast(Janela, FrmPreFactura)
                         If Escolha Is Nothing Then Return False
                         Return Depois(Escolha, Sub()
                                                    Escolha.TabControl1.SelectedTab = Escolha.paginaNooCliente
                                                    Escolha.textoDesignacao.Text = "Carlos Lutete"
                                                    Escolha.textoTelefone.Text = "923456789"
                                                    Escolha.comboPais.SelectedItem = "Angola"
                                                    Escolha.comboProvincia.SelectedItem = "Benguela"
                                                    Escolha.comboCidade.SelectedIndex = 0
                                                    Escolha.textoRua.Text = "Rua do Comércio"
                                                    Escolha.textoPorta.Text = "12"
                                                    Escolha.comboCategoria.SelectedItem = "Particulares"
                                                    Escolha.textoLimiteDeCredito.Text = "50000"
                                                    Escolha.Button2.PerformClick()
                                                End Sub)
                     End Function)
            Assert.True(Venda)
            Assert.Equal({"Angola", "Benguela"}, Ler(St, "SELECT CodigoPais, CodigoProvincia FROM tb01Clientes WHERE Designacao = 'Carlos Lutete'").Select(Function(V) CStr(V)))
        End Sub)
    End Sub
    ' VENDAS e STOCK > Todos documentos de facturação (FrtFacturacaoHorizontal, as the menu opens it): the
    ' FT of the two products is listed with its VAT, 2 x 140 + 3 x 70 = 490.
    <Fact>
    Public Sub FacturacaoDetalhadaMostraOIvaDaFactura()
        NoPainel(Of Fz03MenuVendaAdinheiro)(AddressOf DasVendas, Sub(St, Painel)
            Facturar(Painel)
            Using Relatorio As New FrtFacturacaoHorizontal
                Relatorio.rodapeActividade.Text = "Todas"
                Relatorio.rodapeModelo.Text = "01"
                Relatorio.rodapeCodigoCaixaIndividual.Text = "Vazio"
                Relatorio.Show()
                Dim Linha = Linhas(Relatorio.ReportViewer1).Cast(Of FacturacaoDetalhadoRELATORIO)().Single()
                Assert.Equal({"FT " & Now.Year & "/1", "490"}, {Linha.CodigoVendaAGT, CStr(Linha.ValorDoIva)})
            End Using
        End Sub)
    End Sub

    ''' <summary>Makes the FT (Facturar) and runs the panel's option on its row; the window of type J it opens gets the steps.</summary>
    Private Shared Function NaFactura(Of J As Form)(ByVal Painel As Fz03MenuVendaAdinheiro, ByVal Opcao As Action, ByVal Passos As Action(Of J)) As List(Of String)
        Facturar(Painel)
        Return NaLinha(Painel.Tabela, "FT " & Now.Year & "/1", Opcao, Function(Janela) TypeOf Janela Is J AndAlso Depois(Janela, Sub() Passos(CType(Janela, J))))
    End Function

    ' FACTURAS > N. Crédito on the FT: with no line moved, or no reason, the note is refused with its
    ' message; the first product's line with a reason gives a signed NC against the FT.
    <Fact>
    Public Sub NotaDeCreditoRectificaAFactura()
        NoPainel(Of Fz03MenuVendaAdinheiro)(AddressOf DasVendas, Sub(St, Painel)
            Dim Factura As String = "FT " & Now.Year & "/1"
            Dim Avisos = NaFactura(Of FrmNotaCredito10)(Painel, AddressOf Painel.botaoNotaCredito.PerformClick,
                                                        Sub(Nota)
                                                            Nota.botaoGravar.PerformClick()
                                                            Nota.tabelaFactura.Rows(0).Selected = True
                                                            Nota.Button4.PerformClick()
                                                            Nota.botaoGravar.PerformClick()
                                                            Nota.textoMotivo.SelectedIndex = Nota.textoMotivo.Items.IndexOf("Rectificação da factura")
                                                            Nota.botaoGravar.PerformClick()
                                                        End Sub)
            Assert.Equal({"O valor da nota deve ser maior que zero!", "Por favor informe um motivo da emissão deta nota!"}, Avisos.Take(2))
            Dim Emitida = Ler(St, "SELECT CodigoDoDocumentoNoSaft, CodigoVendaOrigemAGT, ValorVenda, MotivoDaEmissao, LENGTH(QuatroDigitosDoHash) FROM tb03ContraVendasMercadoria")
            Assert.Equal({"NC " & Now.Year & "/1", Factura, "2000", "Rectificação da factura", "4"}, Emitida.Select(Function(V) CStr(V)))
        End Sub)
    End Sub

    ' FACTURAS > Anular venda on the FT: with no reason it is refused; with one the FT is cancelled with
    ' its reason and its debt with it.
    <Fact>
    Public Sub FacturaEhAnuladaComOSeuMotivo()
        NoPainel(Of Fz03MenuVendaAdinheiro)(AddressOf DasVendas, Sub(St, Painel)
            Dim Avisos = NaFactura(Of FrmVendaAnulador)(Painel, AddressOf Painel.itemAnularVenda.PerformClick,
                                                        Sub(Anulador)
                                                            Anulador.selectorApresentar.Checked = False
                                                            Anulador.Button3.PerformClick()
                                                            Anulador.textoMotivo.Text = "Cliente desistiu"
                                                            Anulador.Button3.PerformClick()
                                                        End Sub)
            Assert.Contains("Por favor informe um motivo da anulação", Avisos)
            Assert.DoesNotContain(Avisos, Function(A) A.StartsWith("Falha"))
            Assert.Equal({"A", "Cliente desistiu"}, Ler(St, "SELECT EstadoDoDocumento, MotivoDaAlteracaoDoEstado FROM tb03VendasMercadoria").Select(Function(V) CStr(V)))
            Assert.True(CBool(Ler(St, "SELECT Anulado FROM tb08KilapiDado")(0)))
        End Sub)
    End Sub

    ' FACTURAS > 2ª Via and Gerar nota de entrega on an FR: the reprint shows the document's two lines on A4 (the first run's FR size),
    ' the delivery note (the install's model SNE06, one record of all the lines) both products.
    <Fact>
    Public Sub SegundaViaENotaDeEntregaMostramAsLinhas()
        NoPainel(Of Fz03MenuVendaAdinheiro)(AddressOf DasVendas, Sub(St, Painel)
            Conduzir(AddressOf Painel.botaoFacturaRecibo.PerformClick,
                     Function(Janela)
                         Dim Ecra = TryCast(Janela, FrmTelaDeVenda2021_FR)
                         If Ecra Is Nothing Then Return False
                         Return Depois(Ecra, Sub()
                                                 Encher(Ecra.comboProduto, Ecra.TextBox1, Ecra.botaoAddProduto)
                                                 Ecra.textoValorCaixa.Text = "4000"
                                                 Ecra.botaoConfirmarSo.PerformClick()
                                             End Sub)
                     End Function)
            Dim Documento As String = "FR " & Now.Year & "/1"
            Dim Mostradas As New Dictionary(Of String, IList)
            Dim Guardar = Function(Janela As Form)
                              If TypeOf Janela Is FrmFacturaBig2023 Then Mostradas(Janela.GetType().Name) = Linhas(CType(Janela, FrmFacturaBig2023).ReportViewer1)
                              If TypeOf Janela Is FrmNotasView2023 Then Mostradas(Janela.GetType().Name) = Linhas(CType(Janela, FrmNotasView2023).ReportViewer1)
                              Return False
                          End Function
            NaLinha(Painel.Tabela, Documento, AddressOf Painel.botaoSegundaVia.PerformClick, Guardar)
            NaLinha(Painel.Tabela, Documento, AddressOf Painel.opcaoNotaDeEntrega.PerformClick, Guardar)
            Assert.Equal(2, Mostradas("FrmFacturaBig2023").Count)
            Assert.Equal("Sumo Água", String.Join(" ", {"Sumo", "Água"}.Where(Function(Nome) CType(Mostradas("FrmNotasView2023")(0), NotaEntregaUniversalRELATORIO).TodosNomes.Contains(Nome))))
        End Sub)
    End Sub

    ''' <summary>Runs Gerar on the document's row of the panel: what was handed over is typed, first too little (kept with the confirmation's state), then enough.</summary>
    Private Shared Function Converter(ByVal Tabela As DataGridView, ByVal Documento As String, ByVal Gerar As Button, ByVal Pouco As String, ByVal Bastante As String) As String
        Dim Recusa As String = ""
        NaLinha(Tabela, Documento, AddressOf Gerar.PerformClick,
                Function(Janela)
                    Dim Ecra = TryCast(Janela, FrmConverterParaVENDA)
                    If Ecra Is Nothing Then Return False
                    Return Depois(Ecra, Sub()
                                            Ecra.textoValorCaixa.Text = Pouco
                                            Recusa = Ecra.legendaValidaPagamento.Text & " " & Ecra.botaoConfirmarSo.Enabled
                                            Ecra.textoValorCaixa.Text = Bastante
                                            Ecra.botaoConfirmarSo.PerformClick()
                                        End Sub)
                End Function)
        Return Recusa
    End Function

    ' PRÓ-FORMAS > Pró-forma of two products to the client, then Gerar FR: 1000 handed over is refused,
    ' 5000 makes the pro-forma into a signed FR paid in cash.
    <Fact>
    Public Sub ProformaEhConvertidaNumaFacturaRecibo()
        NoPainel(Of Fz03MenuProforma)(Sub(Painel)
                                      End Sub, Sub(St, Painel)
            Conduzir(AddressOf Painel.botaoProforma.PerformClick, AddressOf ParaOCliente)
            Dim Proforma As String = "PP " & Now.Year & "/1"
            Assert.Equal(3500.0, CDbl(Ler(St, "SELECT ValorVenda FROM tb03VendasMercadoriaProf WHERE CodigoDoDocumentoNoSaft = '" & Proforma & "'")(0)))
            Assert.Equal("O valor entregue é inferior ao Valor líquido! False", Converter(Painel.Tabela, Proforma, Painel.botaoFacturaRecibo3, "1000", "5000"))
            Dim Venda = Ler(St, "SELECT CodigoDoDocumentoNoSaft, LENGTH(QuatroDigitosDoHash), ValorVenda, ImpostoDeConsumo, ValorCaixa, ValorLiquidoEntregue, CodigoCliente FROM tb03VendasMercadoria WHERE Confirmada")
            Assert.Equal({"FR " & Now.Year & "/1", "4", "3500", "490", "3990", "5000", "CLX1"}, Venda.Select(Function(V) CStr(V)))
        End Sub)
    End Sub

    ' ENCOMENDAS > Encomenda of two products to the client, paid ahead, then Gerar FR: the order becomes
    ' a signed FR whose lines keep the order's prices without VAT.
    <Fact>
    Public Sub EncomendaEhConvertidaNumaFacturaRecibo()
        NoPainel(Of Fz03MenuEncomenda444)(Sub(Painel)
                                              Painel.rodapeCodigoModulo.Text = "VD"
                                              Painel.rodapeRequerente.Text = "ENCO"
                                          End Sub, Sub(St, Painel)
            Conduzir(AddressOf Painel.botaoProforma.PerformClick, AddressOf ParaOCliente)
            Dim Encomenda As String = "NE " & Now.Year & "/1"
            Assert.Equal(3990.0, CDbl(Ler(St, "SELECT ValorAdiantado FROM tb03Encomendas WHERE CodigoDoDocumentoNoSaft = '" & Encomenda & "'")(0)))
            Converter(Painel.Tabela, Encomenda, Painel.botaoFacturaRecibo3, "", "")
            Dim Venda = Ler(St, "SELECT CodigoVenda, CodigoDoDocumentoNoSaft, LENGTH(QuatroDigitosDoHash), ValorVenda, ValorAdiantado FROM tb03VendasMercadoria WHERE Confirmada")
            Assert.Equal({"FR " & Now.Year & "/1", "4", "3500", "3990"}, Venda.Skip(1).Select(Function(V) CStr(V)))
            Assert.Equal("1000 500", String.Join(" ", Ler(St, "SELECT group_concat(CAST(PrecoUnitario AS INTEGER), ' ') FROM (SELECT PrecoUnitario FROM tb03DetalheVendaMercadorias WHERE CodigoVenda = '" & CStr(Venda(0)) & "' ORDER BY PrecoUnitario DESC)").Select(Function(V) CStr(V))))
        End Sub)
    End Sub

    ' Top dos produtos mais vendidos (FzMenuRankingProdutos, as the sales menu sets it): the count box
    ' emptied and Recarregar asks for a number of rows instead of failing, and the panel opens silent.
    <Fact>
    Public Sub RankingDeProdutosSemContagemPedeUmNumero()
        Dim Avisos = Conduzir(Sub() NoPainel(Of FzMenuRankingProdutos)(Sub(Painel) Painel.ComboBox1.SelectedIndex = 0, Sub(St, Painel)
            Painel.textoTotalaMostrar.Text = ""
            Painel.botaoAdicionar.PerformClick()
        End Sub))
        Assert.Equal({"Por favor, indique um número de linhas válido"}, Avisos)
    End Sub

End Class
