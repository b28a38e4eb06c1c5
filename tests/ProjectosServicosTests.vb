Imports System.Windows.Forms
Imports PelvoBex
Imports Xunit

' SERVIÇOS / G. PROJECTOS (CC): the price a service takes with the first-run preferences, a project's FT,
' its map and its parts, from the panel the tile shows and the windows it opens, on a copy of the
' jalnevan database the build makes.
Public Class ProjectosServicosTests

    ' The PS preferences as the login reads them (the first run's PS_CadaServicoTemPrecoEstatico): a
    ' project's "Serviço" → "Novo serviço" saves the service at the price typed in its price box, and
    ' the window adds it to the project's pro-forma at that price.
    <Fact>
    Public Sub UmServicoNovoLevaOPrecoAteAoProjecto()
        HotelViagensPeloMenuTests.NaSessao(ServicosFeitosTests.Projecto, Sub(St)
            NAVEGANDO.NÓS_GOSTAMOS.DE_FACTURAS_de_PS = New Lanrobex.PreferenciasDePS(St).BUSCAR_PREFERENCIAS_da_factura()
            Using Janela As New Form, Painel As New Fz02MenuServicos114
                Janela.Controls.Add(Painel)
                Janela.Show()
                ServicosFeitosTests.UmServico(Painel)
                Painel.tabelaProdutos.Rows(0).Selected = True
                ServicosPeloMenuTests.Janelas(AddressOf Painel.Button2.PerformClick,
                    Sub(Ecra As frm013AddServicoRealizado)
                        ServicosPeloMenuTests.Janelas(Sub() ServicosERotasTests.Ligar(Ecra.botaoAddNovoServico),
                            Sub(S As F02Servicos13)
                                Assert.True(S.textoPrecoSemIVA.Enabled)
                                S.comboCategoria.SelectedItem = "Oficina"
                                S.textoDesignacao.Text = "Alinhamento"
                                S.comboImposto.SelectedItem = "IVA 14%"
                                S.textoPrecoSemIVA.Text = "8000"
                                S.botaoAdicionar.PerformClick()
                            End Sub)
                        Ecra.botaoAdicionar.PerformClick()
                    End Sub)
            End Using
            Assert.Equal(8000.0, CDbl(SplitFormsTests.Consultar(St, "SELECT PrecoDeVenda FROM tb011Servicos WHERE Designacao = 'Alinhamento'")(0)))
            Assert.Equal(8000.0, CDbl(SplitFormsTests.Consultar(St, "SELECT D.PrecoUnitario FROM tb011DetalheServicosRealizadosProf D, tb14ProJectosDeCC P WHERE D.CodigoVendaServico = P.CodigoVendaServicoProF")(0)))
        End Sub)
    End Sub

    ' A project's "Mão de obra" answered with Cancel (no value) saves nothing and leaves the panel at work.
    <Fact>
    Public Sub AMaoDeObraCanceladaNaoGravaNada()
        HotelViagensPeloMenuTests.NaSessao(ServicosFeitosTests.Projecto, Sub(St)
            Using Janela As New Form, Painel As New Fz02MenuServicos114
                Janela.Controls.Add(Painel)
                Janela.Show()
                ServicosFeitosTests.UmServico(Painel)
                Painel.tabelaProdutos.Rows(0).Selected = True
                SplitFormsTests.FecharAvisosDurante(AddressOf Painel.Button3.PerformClick)
            End Using
            Assert.Equal(0.0, CDbl(SplitFormsTests.Consultar(St, "SELECT P.MaoDeObra FROM tb011VendasServicosProf P, tb14ProJectosDeCC J WHERE P.CodigoVendaServico = J.CodigoVendaServicoProF")(0)))
        End Sub)
    End Sub

    ' A project's services done, its pro-forma turned into an FT (PRÓ-FORMAS → Gerar FT, confirmed): the
    ' project names the FT, and its edit (a double click on its row) is refused with the panel's message.
    <Fact>
    Public Sub AFacturaDeUmProjectoMarcaOFacturadoERecusaAEdicao()
        HotelViagensPeloMenuTests.NaSessao(ServicosFeitosTests.Projecto, Sub(St)
            Using Janela As New Form, Painel As New Fz02MenuServicos114
                Janela.Controls.Add(Painel)
                Janela.Show()
                ServicosFeitosTests.UmServicoComDoisServicosFeitos(Painel)
            End Using
            ServicosFeitosTests.GerarFT(CStr(SplitFormsTests.Consultar(St, "SELECT CodigoVendaServicoProF FROM tb14ProJectosDeCC")(0)), Sub(F) F.botaoConfirmarSo.PerformClick())
            Dim Factura As String = CStr(SplitFormsTests.Consultar(St, "SELECT CodigoVendaServico FROM tb011VendasServicos WHERE Confirmada = 1")(0))
            Assert.Equal({Factura, "FT"}, SplitFormsTests.Consultar(St, "SELECT CodigoVendaServicoReal, TipoDeEmissao FROM tb14ProJectosDeCC").Select(Function(V) CStr(V)))
            Using Janela As New Form, Painel As New Fz02MenuServicos114
                Janela.Controls.Add(Painel)
                Janela.Show()
                Painel.tabelaProdutos.Rows(0).Selected = True
                Assert.Equal({"Já emitiu factura para este projecto!" & vbCrLf & "Portanto, não poderá editá-lo."},
                             VendasPeloMenuTests.Conduzir(Sub() GetType(DataGridView).GetMethod("OnCellDoubleClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(Painel.tabelaProdutos, {New DataGridViewCellEventArgs(2, 0)})))
            End Using
        End Sub)
    End Sub

    ' Two projects, one given an employee and one saved with none, as the project screen allows:
    ' "Mapa" opens the map of both (the session's preferences as the login reads them).
    <Fact>
    Public Sub OMapaMostraUmProjectoSemFuncionario()
        HotelViagensPeloMenuTests.NaSessao(ServicosFeitosTests.Projecto & "INSERT INTO tb02Funcionarios (Numeracao, CodigoFuncionario, Nome, Excluido) VALUES (91, 'FUN91', 'Carlos Mateus', 0);", Sub(St)
            Dim Responsaveis As New List(Of String)
            Using New MenataJuntoAoAnfitriao
                NAVEGANDO.NÓS_GOSTAMOS = New Lanrobex.Preferencias(St)
            End Using
            Using Janela As New Form, Painel As New Fz02MenuServicos114
                Janela.Controls.Add(Painel)
                Janela.Show()
                ServicosFeitosTests.UmServico(Painel)
                ServicosPeloMenuTests.Janelas(AddressOf Painel.botaoNovo.PerformClick, Sub(F As F014Projectos)
                                                                                         F.textoDesignacao.Text = "Pintura do muro"
                                                                                         F.comboCategoria.SelectedItem = "Mecânica"
                                                                                         F.comboCliente.SelectedItem = "Joana Silva"
                                                                                         F.comboFuncionario.SelectedItem = "Carlos Mateus"
                                                                                         F.textoPreco.Text = "5000"
                                                                                         F.botaoAdicionar.PerformClick()
                                                                                     End Sub)
                VendasPeloMenuTests.Conduzir(AddressOf Painel.botaoInventarioServicos.PerformClick,
                                             Function(Ecra)
                                                 Dim Mapa = TryCast(Ecra, F02RelatMapaProjecos)
                                                 Return Mapa IsNot Nothing AndAlso VendasPeloMenuTests.Depois(Mapa, Sub() Responsaveis.AddRange(VendasPeloMenuTests.Linhas(Mapa.ReportViewer1).Cast(Of ProjectosCcRELATORIO01)().Select(Function(P) P.ResponsavelDoProjecto)))
                                             End Function)
            End Using
            Assert.Equal({Nothing, "Carlos Mateus"}, Responsaveis.OrderBy(Function(R) R))
        End Sub)
    End Sub

    ' A project's "Peças" records a part; opened again, the window lists it.
    <Fact>
    Public Sub AsPecasDeUmProjectoReabertasListamAsGravadas()
        HotelViagensPeloMenuTests.NaSessao(ServicosFeitosTests.Projecto, Sub(St)
            Call New Lanrobex.Material(St).ADICIONAR_MATERIAL1("Filtro de óleo", "", True, 2500)
            Dim Listadas As Integer = -1
            Using Janela As New Form, Painel As New Fz02MenuServicos114
                Janela.Controls.Add(Painel)
                Janela.Show()
                ServicosFeitosTests.UmServico(Painel)
                Painel.tabelaProdutos.Rows(0).Selected = True
                ServicosPeloMenuTests.Janelas(AddressOf Painel.Button1.PerformClick, Sub(Ecra As frm013AddPecas)
                                                                                          Ecra.comboProduto.SelectedItem = "Filtro de óleo"
                                                                                          Ecra.textoQuantidade.Text = "2"
                                                                                          Ecra.botaoAddProduto.PerformClick()
                                                                                      End Sub)
                Painel.tabelaProdutos.Rows(0).Selected = True
                ServicosPeloMenuTests.Janelas(AddressOf Painel.Button1.PerformClick, Sub(Ecra As frm013AddPecas) Listadas = Ecra.tabelaProdutos.Rows.Count)
            End Using
            Assert.Equal(1, Listadas)
        End Sub)
    End Sub

End Class
