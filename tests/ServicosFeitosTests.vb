Imports System.Windows.Forms
Imports PelvoBex
Imports Xunit

' SERVIÇOS: the services done on a service (project) and their price-list services, from the panel
' the tile shows and the windows it opens, on a copy of the jalnevan database the build makes.
Public Class ServicosFeitosTests

    ' A second service category beside the first-run 'Hotelaria', so the service form's list has no
    ' category chosen by itself.
    Private Const Oficina As String =
        "INSERT INTO tb011CategoriaServicos (Numeracao, CodigoCategoriaServico, Designacao, Comentario, Excluido) VALUES (11, 'CS1', 'Oficina', '', 0);"

    ' The services-done window of a service's pro-forma, "Novo serviço": a service saved with no
    ' withholding chosen (the form's rate still "Vazio") is saved without withholding and chosen in
    ' the window's list.
    <Fact>
    Public Sub ServicoSemRetencaoEhGravadoSemRetencao()
        HotelViagensPeloMenuTests.NaSessao(Oficina, Sub(St)
            Using Ecra As Form = ServicosFeitos()
                NovoServico(Ecra, Sub(S)
                                      S.comboCategoria.SelectedItem = "Oficina"
                                      S.textoDesignacao.Text = "Revisão geral"
                                      S.comboImposto.SelectedItem = "IVA 14%"
                                      S.botaoAdicionar.PerformClick()
                                  End Sub)
                Assert.Equal("Revisão geral", CType(Ecra, frm013AddServicoRealizado).comboServico.SelectedItem)
            End Using
            Dim Servico As Object() = SplitFormsTests.Consultar(St, "SELECT C.Designacao, S.PossuiRetencaoNaFonte, S.TaxaRetencaoNaFonte FROM tb011Servicos S, tb011CategoriaServicos C WHERE S.CodigoCategoriaServico = C.CodigoCategoriaServico AND S.Designacao = 'Revisão geral'")
            Assert.Equal("Oficina", CStr(Servico(0)))
            Assert.False(CBool(Servico(1)))
            Assert.Equal(0.0, CDbl(Servico(2)))
        End Sub)
    End Sub

    ' The same form with no category chosen: Salvar stays disabled with its message, and its click
    ' saves nothing.
    <Fact>
    Public Sub ServicoSemCategoriaEhRecusado()
        HotelViagensPeloMenuTests.NaSessao(Oficina, Sub(St)
            Using Ecra As Form = ServicosFeitos()
                NovoServico(Ecra, Sub(S)
                                      S.textoDesignacao.Text = "Troca de óleo"
                                      S.comboImposto.SelectedItem = "IVA 14%"
                                      Assert.False(S.botaoAdicionar.Enabled)
                                      Assert.Equal("Por favor, escolha uma categoria!", S.legendaValidacao.Text)
                                      HotelViagensPeloMenuTests.Clicar(S.botaoAdicionar)
                                      Assert.True(S.Visible)
                                      S.Close()
                                  End Sub)
            End Using
            Assert.Null(SplitFormsTests.Consultar(St, "SELECT 1 FROM tb011Servicos WHERE Designacao = 'Troca de óleo'"))
        End Sub)
    End Sub

    ' SERVIÇOS: Novo makes a service (project) and its pro-forma; "Serviço" records two services
    ' done on it; PRÓ-FORMAS, "Gerar FT" on that pro-forma confirms an FT of those services, signed
    ' and numbered, that names the pro-forma it comes from.
    <Fact>
    Public Sub OsServicosFeitosNumServicoViramFacturaPelasProformas()
        HotelViagensPeloMenuTests.NaSessao(Projecto, Sub(St)
            Using Janela As New Form, Painel As New Fz02MenuServicos114
                Janela.Controls.Add(Painel)
                Janela.Show()
                UmServicoComDoisServicosFeitos(Painel)
            End Using
            Dim Proforma As String = CStr(SplitFormsTests.Consultar(St, "SELECT CodigoVendaServicoProF FROM tb14ProJectosDeCC")(0))
            GerarFT(Proforma, Sub(F) F.botaoConfirmarSo.PerformClick())
            Dim Factura As Object() = SplitFormsTests.Consultar(St, "SELECT CodigoVendaServico, Confirmada, ValorVenda, CodigoDoDocumentoNoSaft, QuatroDigitosDoHash, CodigoDaPreFactura FROM tb011VendasServicos WHERE TipoDeEmissao = 'FT'")
            Assert.True(CBool(Factura(1)))
            Assert.Equal(15000.0, CDbl(Factura(2)))
            Assert.StartsWith("FT " & Now.Year & "/", CStr(Factura(3)))
            Assert.NotEqual("", CStr(Factura(4)))
            Assert.Equal(Proforma, CStr(Factura(5)))
            Assert.Equal("SV1,SV2", CStr(SplitFormsTests.Consultar(St, "SELECT group_concat(CodigoServico) FROM (SELECT CodigoServico FROM tb011DetalheServicosRealizados WHERE CodigoVendaServico = '" & CStr(Factura(0)) & "' ORDER BY CodigoServico)")(0)))
        End Sub)
    End Sub

    ' The same pro-forma, "Gerar FR", paid in cash: the FR keeps its payment (the default method, NU,
    ' for the whole 17100), and its SAF-T record holds the net total (15000, before VAT) apart from the
    ' gross (17100).
    <Fact>
    Public Sub AFacturaReciboDasProformasGuardaAFormaDePagamentoEOTotalSemIVA()
        HotelViagensPeloMenuTests.NaSessao(Projecto, Sub(St)
            Using Janela As New Form, Painel As New Fz02MenuServicos114
                Janela.Controls.Add(Painel)
                Janela.Show()
                UmServicoComDoisServicosFeitos(Painel)
            End Using
            Dim Proforma As String = CStr(SplitFormsTests.Consultar(St, "SELECT CodigoVendaServicoProF FROM tb14ProJectosDeCC")(0))
            Using Janela As New Form, Painel As New Fz013MenuPSUniversalPROF
                Painel.rodapeEhProForma.Text = "True"
                Painel.rodapeCodigoModulo.Text = "PS"
                Janela.Controls.Add(Painel)
                Janela.Show()
                Painel.Tabela.ClearSelection()
                Painel.Tabela.Rows.Cast(Of DataGridViewRow)().Single(Function(L) CStr(L.Cells(1).Value) = Proforma).Selected = True
                Conduzir(AddressOf Painel.Button2.PerformClick, Sub(F As FrmConvetePSProfParaReal)
                                                                    F.textoValorCaixa.Text = "17100"
                                                                    F.botaoConfirmarSo.PerformClick()
                                                                End Sub)
            End Using
            Dim Factura As Object() = SplitFormsTests.Consultar(St, "SELECT Confirmada, FormasDePagamento, CodigoDoDocumentoNoSaft FROM tb011VendasServicos WHERE TipoDeEmissao = 'FR'")
            Assert.True(CBool(Factura(0)))
            Assert.StartsWith("<Payment><PaymentMechanism>NU</PaymentMechanism><PaymentAmount>17100.00</PaymentAmount>", CStr(Factura(1)))
            Dim Saft As Object() = SplitFormsTests.Consultar(St, "SELECT NetTotalEstatico, GrossTotalNoHash FROM tb100DocumentosSaft WHERE CodigoDocumento = '" & CStr(Factura(2)) & "'")
            Assert.Equal({"15000.00", "17100.00"}, {CStr(Saft(0)), CStr(Saft(1))})
        End Sub)
    End Sub

    ' The services sold by the user (F03MenuRelatorioVendasServicos, "Detalhado" ticked): the
    ' individual report lists each of his two services sold, not his one-line summary.
    <Fact>
    Public Sub RelatorioIndividualDetalhadoListaCadaServicoVendido()
        HotelViagensPeloMenuTests.NaSessao("INSERT INTO tb07VendasServicos (CodigoVendaServico, CodigoCliente, ApelidoCliente, DataRegistoDiario, Username, ValorVendaServico, ValorCaixa, ValorBanco, ValorCliente) VALUES " &
                                           "('S1', '0', 'Consumidor final', '2026-12-10 08:00:00', 'admin', 1000, 1000, 0, 0), ('S2', '0', 'Consumidor final', '2026-12-10 09:00:00', 'admin', 500, 500, 0, 0);", Sub(St)
            Using Relatorio As New F03RelatorioIndividualVendaServico
                Relatorio.rodapeInicio.Text = CStr(New Date(2026, 12, 10))
                Relatorio.rodapeFim.Text = CStr(New Date(2026, 12, 10, 23, 59, 59))
                Relatorio.rodapeTipoRelatorio.Text = "Detalhado"
                Relatorio.Show()
                Dim Linhas = Assert.IsType(Of List(Of PrServicoAllUsersDetalhadoRELATORIO01))(Relatorio.ReportViewer1.LocalReport.DataSources.Single().Value)
                Assert.Equal({"S1", "S2"}, Linhas.Select(Function(L) L.CodigoVendaServico))
            End Using
        End Sub)
    End Sub

    ' The services and client of ServicosPeloMenuTests, and a service (project) category.
    Friend Const Projecto As String = ServicosPeloMenuTests.Servicos & "INSERT INTO tb14CategoriaProjecto (Numeracao, CodigoCategoriaProjecto, Designacao, Comentario, Excluido) VALUES (1, 'CP1', 'Mecânica', '', 0);"

    ''' <summary>
    ''' SERVIÇOS (the panel): Novo saves a service (project) for Joana Silva with its pro-forma; its row
    ''' chosen, "Serviço" records two services done on it, in the session of an administrator with the
    ''' till open.
    ''' </summary>
    Friend Shared Sub UmServicoComDoisServicosFeitos(ByVal Painel As Fz02MenuServicos114)
        NAVEGANDO.NÓS_A_MINHA_CAIXA.EstaAberto = True
        NAVEGANDO.NÓS_GOSTAMOS.DE_TESOURARIA = New Lanrobex.ConstantesDeTesouraria(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao).BUSCAR_TODAS_CONSTANTES()
        ' The administrator's rights, as the login reads them: the pro-forma the service's form
        ' makes is listed for the users who see every user's documents.
        EUPOSSO.EXECUTAR_PRIVILEGIOS()
        UmServico(Painel)
        Painel.tabelaProdutos.Rows(0).Selected = True
        Conduzir(AddressOf Painel.Button2.PerformClick, Sub(F As frm013AddServicoRealizado)
                                                            For Each Nome As String In {"Revisão geral", "Troca de óleo"}
                                                                F.comboServico.SelectedItem = Nome
                                                                F.botaoAdicionar.PerformClick()
                                                            Next
                                                            F.Close()
                                                        End Sub)
    End Sub

    ''' <summary>SERVIÇOS (the panel): Novo saves a service (project) of the category Mecânica for Joana Silva, with its pro-forma.</summary>
    Friend Shared Sub UmServico(ByVal Painel As Fz02MenuServicos114)
        Conduzir(AddressOf Painel.botaoNovo.PerformClick, Sub(F As F014Projectos)
                                                              F.textoDesignacao.Text = "Reparação do carro"
                                                              F.comboCategoria.SelectedItem = "Mecânica"
                                                              F.comboCliente.SelectedItem = "Joana Silva"
                                                              F.textoPreco.Text = "20000"
                                                              F.botaoAdicionar.PerformClick()
                                                          End Sub)
    End Sub

    ''' <summary>PRÓ-FORMAS (the services' pro-formas, as the menu opens them): "Gerar FT" on the document alone chosen, and the action in the window it opens.</summary>
    Friend Shared Sub GerarFT(ByVal Documento As String, ByVal Accao As Action(Of FrmConvetePSProfParaReal))
        Using Janela As New Form, Painel As New Fz013MenuPSUniversalPROF
            Painel.rodapeEhProForma.Text = "True"
            Painel.rodapeCodigoModulo.Text = "PS"
            Janela.Controls.Add(Painel)
            Janela.Show()
            Painel.Tabela.ClearSelection()
            Painel.Tabela.Rows.Cast(Of DataGridViewRow)().Single(Function(L) CStr(L.Cells(1).Value) = Documento).Selected = True
            Conduzir(AddressOf Painel.Button1.PerformClick, Accao)
        End Using
    End Sub

    ''' <summary>Runs the job; when a window of type T opens, does the action in it (messages get their first button).</summary>
    Private Shared Sub Conduzir(Of T As Form)(ByVal Abrir As Action, ByVal Accao As Action(Of T))
        HotelViagensPeloMenuTests.Conduzir(Abrir, New Dictionary(Of Type, Action(Of Form)) From {{GetType(T), Sub(F) Accao(CType(F, T))}})
    End Sub

    ''' <summary>The services-done window as the panel's "Serviço" opens it for a service's pro-forma.</summary>
    Private Shared Function ServicosFeitos() As Form
        Dim Ecra As New frm013AddServicoRealizado
        Ecra.rodapeEhProForma.Text = "True"
        Ecra.rodapeCodigoFactura.Text = "FP1"
        Ecra.Show()
        Return Ecra
    End Function

    ''' <summary>Clicks "Novo serviço" and does the action in the service form that opens.</summary>
    Private Shared Sub NovoServico(ByVal Ecra As Form, ByVal Accao As Action(Of F02Servicos13))
        Conduzir(Sub() ServicosERotasTests.Ligar(CType(Ecra, frm013AddServicoRealizado).botaoAddNovoServico), Accao)
    End Sub

End Class
