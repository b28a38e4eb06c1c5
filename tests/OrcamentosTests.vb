Imports System.Windows.Forms
Imports PelvoBex
Imports Xunit

' ORÇAMENTOS (the services' quotes, Fz013MenuPSUniversalPROF) once a service (project) exists: the
' service's own pro-forma (FP), unconfirmed for the project's whole life, is no quote left open, so a new
' quote opens, is saved and turns into a confirmed invoice; on a copy of the jalnevan database the build
' makes, with the services, client and session of ServicosPeloMenuTests.
Public Class OrcamentosTests
    Implements IDisposable

    Private ReadOnly Servicos As New ServicosPeloMenuTests()

    Public Sub Dispose() Implements IDisposable.Dispose
        Servicos.Dispose()
    End Sub

    ''' <summary>SERVIÇOS: Novo saves a service of the category Mecânica for Joana Silva, as its form does.</summary>
    Private Sub UmServicoPeloPainel()
        SplitFormsTests.Consultar(Servicos.St, "INSERT INTO tb14CategoriaProjecto (Numeracao, CodigoCategoriaProjecto, Designacao, Comentario, Excluido) VALUES (1, 'CAT01', 'Mecânica', '', 0)")
        Using Janela As New Form, Projectos As New Fz02MenuServicos114
            Janela.Controls.Add(Projectos)
            Janela.Show()
            ServicosFeitosTests.UmServico(Projectos)
        End Using
    End Sub

    ' With a service saved: ORÇAMENTOS → Pró-Forma → the client → two services → Confirmar saves the
    ' quote (OR; its print is closed); Gerar FT on it confirms its invoice of the same value, numbered
    ' and signed, shown in A4 with the two services (the first-run print preferences as the login reads them).
    <Fact>
    Public Sub UmOrcamentoViraFacturaDepoisDeUmServico()
        UmServicoPeloPainel()
        Dim Linhas As New List(Of String)
        Using New MenataJuntoAoAnfitriao
            NAVEGANDO.NÓS_GOSTAMOS = New Lanrobex.Preferencias(Servicos.St)
            Using Janela As New Form, Painel As New Fz013MenuPSUniversalPROF
                Painel.rodapeEhProForma.Text = "True"
                Painel.rodapeCodigoModulo.Text = "PS"
                Janela.Controls.Add(Painel)
                Janela.Show()
                VendasPeloMenuTests.Conduzir(AddressOf Painel.Button3.PerformClick, AddressOf Orcamento)
                Painel.Tabela.Rows.Cast(Of DataGridViewRow)().Single(Function(Linha) CStr(Linha.Cells(13).Value) = "OR").Selected = True
                VendasPeloMenuTests.Conduzir(AddressOf Painel.Button1.PerformClick,
                    Function(Ecra)
                        Dim Impressa = TryCast(Ecra, FrmFacturaBig2023)
                        If Impressa IsNot Nothing Then Linhas.AddRange(VendasPeloMenuTests.Linhas(Impressa.ReportViewer1).Cast(Of FactServicoRELATORIO)().Select(Function(L) L.NomeServico))
                        Dim Conversao = TryCast(Ecra, FrmConvetePSProfParaReal)
                        Return Conversao IsNot Nothing AndAlso VendasPeloMenuTests.Depois(Conversao, AddressOf Conversao.botaoConfirmarSo.PerformClick)
                    End Function)
            End Using
        End Using
        Dim Factura As Object() = SplitFormsTests.Consultar(Servicos.St, "SELECT ValorVenda, CodigoDoDocumentoNoSaft, QuatroDigitosDoHash FROM tb011VendasServicos WHERE Confirmada = 1")
        Assert.Equal(15000.0, CDbl(Factura(0)))
        Assert.StartsWith("FT " & Now.Year & "/", CStr(Factura(1)))
        Assert.NotEqual("", CStr(Factura(2)))
        Assert.Equal({"Revisão geral", "Troca de óleo"}, Linhas)
    End Sub

    ' With a service saved: ORÇAMENTOS → Pró-Forma → the client → two services → Confirmar saves the
    ' quote (OR), which is no purchase: the client's volume of purchases and current account move by
    ' nothing.
    <Fact>
    Public Sub UmOrcamentoNaoContaNasComprasDoCliente()
        UmServicoPeloPainel()
        Using New MenataJuntoAoAnfitriao
            NAVEGANDO.NÓS_GOSTAMOS = New Lanrobex.Preferencias(Servicos.St)
            Using Janela As New Form, Painel As New Fz013MenuPSUniversalPROF
                Painel.rodapeEhProForma.Text = "True"
                Painel.rodapeCodigoModulo.Text = "PS"
                Janela.Controls.Add(Painel)
                Janela.Show()
                VendasPeloMenuTests.Conduzir(AddressOf Painel.Button3.PerformClick, AddressOf Orcamento)
            End Using
        End Using
        Assert.Equal("OR", CStr(SplitFormsTests.Consultar(Servicos.St, "SELECT TipoDeEmissao FROM tb011VendasServicosProf WHERE Confirmada = 1")(0)))
        Assert.Equal(0.0, CDbl(SplitFormsTests.Consultar(Servicos.St, "SELECT VolumeDeCompras FROM tb01Clientes WHERE CodigoCliente = 'CL1'")(0)))
        Assert.Equal(0.0, CDbl(SplitFormsTests.Consultar(Servicos.St, "SELECT TOTAL(ValorMovimento) FROM tb01MovimentosDoCliente WHERE CodigoCliente = 'CL1'")(0)))
    End Sub

    ' A service's FT made from its pro-forma among the pro-formas (as SERVIÇOS → Criar documento → Factura
    ' makes it, VendaServicoMecanico013REAL on the pro-forma tables) is the open document until it is
    ' turned into an invoice and marked effectivated (ASSINAR_PROFORMA_EFECTIVADA, as Gerar FT does).
    <Fact>
    Public Sub AFacturaDeUmServicoFicaAbertaAteSerEfectivada()
        UmServicoPeloPainel()
        Dim Projecto As Object() = SplitFormsTests.Consultar(Servicos.St, "SELECT CodigoVendaServicoProF, CodigoProjecto FROM tb14ProJectosDeCC")
        Dim Factura As String = New Lanrobex.VendaServicoMecanico013REAL(Servicos.St, True).CONVERTER_PROFORMA_PARA_NORMAL(CStr(Projecto(0)), "CXG1", Now.Date, "admin", "admin", "admin", CStr(Projecto(1)), "FT")
        Dim Proformas As New Lanrobex.VendaServicoMecanico013REAL23(Servicos.St, True)
        Assert.Equal(Factura, Proformas.BUSCAR_VENDA_QUE_ESTA_ABERTA().Codigo_Venda)
        Assert.True(Proformas.ASSINAR_PROFORMA_EFECTIVADA(Factura))
        Assert.False(Proformas.EXISTE_UMA_VENDA_NAO_CONCLUIDA())
    End Sub

    ' A budget's items (Fz02MenuRubricaDoOcmto99): each row's hidden Id, which delete and approve send
    ' on, holds the item's own code, not its budget's.
    <Fact>
    Public Sub CadaRubricaDoOrcamentoLevaOSeuCodigo()
        SplitFormsTests.Consultar(Servicos.St, "INSERT INTO tb00ClasseGastos (Numeracao, CodigoClasseGasto, Designacao, Apelido) VALUES (1, 'CL1', 'Gerais', 'Gerais');" &
            "INSERT INTO tb00CategoriasGastos (Numeracao, CodigoCategoriaGasto, Designacao, Comentario, Natureza, SubContaPai, Apelido, CodigoClasseGasto) VALUES (91, 'CG1', 'Rendas', '', 'Despesa', '', 'Rendas', 'CL1');" &
            "INSERT INTO tb08RubricasDoOrcamento (CodigoRubricaOrcamento, CodigoCategoriaGasto, NomeCategoriaGasto, CodigoOrcamento, AnoFiscal, CodigoMes, DataRegistoDiario, Nomedeusuario, ValorPrevisto, ValorRealizado, SaldoDaRubrica, Natureza) " &
            "VALUES ('0091', 'CG1', 'Rendas', 'OME01', 2026, 3, '2026-03-01 00:00:00', 'admin', 500, 120, 380, 'Despesa');")
        Using Janela As New Form, Rubricas As New Fz02MenuRubricaDoOcmto99
            Rubricas.rodapeCodigoOrcamento.Text = "OME01"
            Janela.Controls.Add(Rubricas)
            Janela.Show()
            Assert.Equal({"0091"}, Rubricas.tabelaProdutos.Rows.Cast(Of DataGridViewRow)().Select(Function(Linha) CStr(Linha.Cells(1).Value)))
        End Using
    End Sub

    ''' <summary>The quote's windows: Joana Silva in the first, then the two services, confirmed.</summary>
    Private Shared Function Orcamento(ByVal Ecra As Form) As Boolean
        If TypeOf Ecra Is FrmPreFactura Then
            Dim Escolha = CType(Ecra, FrmPreFactura)
            Return VendasPeloMenuTests.Depois(Escolha, Sub()
                                                           Escolha.comboClientes.SelectedIndex = Escolha.comboClientes.Items.IndexOf("Joana Silva")
                                                           Escolha.botaoContinuar.PerformClick()
                                                       End Sub)
        End If
        Dim Venda = TryCast(Ecra, FrmTelaDeVendaPS23)
        Return Venda IsNot Nothing AndAlso VendasPeloMenuTests.Depois(Venda, Sub()
                                                                                 For Each Nome As String In {"Revisão geral", "Troca de óleo"}
                                                                                     Venda.comboProduto.SelectedIndex = Venda.comboProduto.Items.IndexOf(Nome)
                                                                                     Venda.botaoAdicionarServico.PerformClick()
                                                                                 Next
                                                                                 Venda.botaoConfirmarSo.PerformClick()
                                                                             End Sub)
    End Function

End Class
