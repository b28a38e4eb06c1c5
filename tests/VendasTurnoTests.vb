Imports System.Windows.Forms
Imports PelvoBex
Imports Xunit

' 005's sales and the till on the first run's preferences: the 2ª Via of a pro-forma and of an
' order, an FT's part in the shift's close and the treasury, and the shift's opening from the sales menu.
' Driven as VendasPeloMenuTests drives the panels.
Public Class VendasTurnoTests

    ''' <summary>The names and quantities of the lines in each pro-forma view (FrmProformaView2023) the job opens.</summary>
    Private Shared Function Vistas(ByVal Mostradas As List(Of String)) As Func(Of Form, Boolean)
        Return Function(Janela)
                   Dim Vista = TryCast(Janela, FrmProformaView2023)
                   If Vista Is Nothing Then Return False
                   Return VendasPeloMenuTests.Depois(Vista, Sub() Mostradas.Add(String.Join(" ", VendasPeloMenuTests.Linhas(Vista.ReportViewer1).Cast(Of Object)().Select(Function(L) CallByName(L, "NomeProduto", CallType.Get) & "x" & CallByName(L, "QtdProduto", CallType.Get)))))
               End Function
    End Function

    ' PRÓ-FORMAS > Pró-forma of the two products to the client, then 2ª Via on its row: the first run's
    ' size (A4) and model (PP01) show the pro-forma with its two lines.
    <Fact>
    Public Sub SegundaViaDaProformaMostraAsLinhas()
        VendasPeloMenuTests.NoPainel(Of Fz03MenuProforma)(Sub(Painel)
                                                           End Sub, Sub(St, Painel)
            VendasPeloMenuTests.Conduzir(AddressOf Painel.botaoProforma.PerformClick, AddressOf VendasPeloMenuTests.ParaOCliente)
            Dim Mostradas As New List(Of String)
            VendasPeloMenuTests.NaLinha(Painel.Tabela, "PP " & Now.Year & "/1", AddressOf Painel.opcaoFactura.PerformClick, Vistas(Mostradas))
            Assert.Equal({"Sumox2 Águax3"}, Mostradas)
        End Sub)
    End Sub

    ' ENCOMENDAS > Encomenda of the two products to the client, then 2ª Via on its row: the order is shown
    ' (the first run's models, NE01 / PP01) with its two lines, and the program goes on.
    <Fact>
    Public Sub SegundaViaDaEncomendaMostraAsLinhas()
        VendasPeloMenuTests.NoPainel(Of Fz03MenuEncomenda444)(Sub(Painel)
                                                               Painel.rodapeCodigoModulo.Text = "VD"
                                                               Painel.rodapeRequerente.Text = "ENCO"
                                                           End Sub, Sub(St, Painel)
            VendasPeloMenuTests.Conduzir(AddressOf Painel.botaoProforma.PerformClick, AddressOf VendasPeloMenuTests.ParaOCliente)
            Dim Mostradas As New List(Of String)
            VendasPeloMenuTests.NaLinha(Painel.Tabela, "NE " & Now.Year & "/1", AddressOf Painel.opcaoFactura.PerformClick, Vistas(Mostradas))
            Assert.Equal({"Sumox2 Águax3"}, Mostradas)
        End Sub)
    End Sub

    ' FACTURAS > Factura of the two products to the client, its Recibo, then a Fact/Recibo paid in cash;
    ' the shift's close (O meu Turno > Fechar) expects the opening plus the FR and the receipt (the FT on
    ' credit is no cash), and posting it puts each of them once into the treasury's cash.
    <Fact>
    Public Sub FacturaAPrazoNaoEntraNaCaixaDoTurnoAteAoSeuRecibo()
        VendasPeloMenuTests.NoPainel(Of Fz03MenuVendaAdinheiro)(AddressOf VendasPeloMenuTests.DasVendas, Sub(St, Painel)
            VendasPeloMenuTests.Conduzir(AddressOf Painel.botaoFactura.PerformClick, AddressOf VendasPeloMenuTests.ParaOCliente)
            VendasPeloMenuTests.NaLinha(Painel.Tabela, "FT " & Now.Year & "/1", AddressOf Painel.botaoRecibo.PerformClick,
                                        Function(Janela) TypeOf Janela Is FrmReciboPagamento23 AndAlso VendasPeloMenuTests.Depois(Janela, AddressOf CType(Janela, FrmReciboPagamento23).botaoConfirmarSo.PerformClick))
            VendasPeloMenuTests.Conduzir(AddressOf Painel.botaoFacturaRecibo.PerformClick,
                                         Function(Janela)
                                             Dim Ecra = TryCast(Janela, FrmTelaDeVenda2021_FR)
                                             Return Ecra IsNot Nothing AndAlso VendasPeloMenuTests.Depois(Ecra, Sub()
                                                                                                                 Ecra.comboProduto.SelectedIndex = Ecra.comboProduto.Items.IndexOf("Sumo")
                                                                                                                 Ecra.TextBox1.Value = 2
                                                                                                                 Ecra.botaoAddProduto.PerformClick()
                                                                                                                 Ecra.textoValorCaixa.Text = "3000"
                                                                                                                 Ecra.botaoConfirmarSo.PerformClick()
                                                                                                             End Sub)
                                         End Function)
            Dim Esperado As String = ""
            VendasPeloMenuTests.Conduzir(AddressOf ModuloCAIXA.IR_FECHAR_A_CAIXA_DE_HOJE,
                                         Function(Janela)
                                             Dim Fecho = TryCast(Janela, frmVendasNaoLancadasNaTeso)
                                             Return Fecho IsNot Nothing AndAlso VendasPeloMenuTests.Depois(Fecho, Sub()
                                                                                                                   Esperado = Fecho.rodapeValorInicial.Text & " + " & Fecho.rodapeCaixa.Text
                                                                                                                   Fecho.selectorFecharApp.Checked = False
                                                                                                                   Fecho.botaoLancarPS.PerformClick()
                                                                                                               End Sub)
                                         End Function)
            Assert.Equal("0 + 6270", Esperado)
            Dim Receitas = SplitFormsTests.Consultar(St, "SELECT group_concat(CAST(ValorCaixa AS INTEGER), ' ') FROM (SELECT ValorCaixa FROM tb08Gastos WHERE Operacao = 'Receita' ORDER BY ValorCaixa)")
            Assert.Equal("2280 3990", CStr(Receitas(0)))
        End Sub)
    End Sub

    ' A module's Abrir of the shift (here CTBL. GERAL > CAIXA > Abrir, which opens the shift's dialog as
    ' VENDAS e STOCK > APLICAÇÃO > O meu Turno > Abrir does, through ControladorDeCaixa), in the session
    ' the login leaves: the opening balance typed and Iniciar open the shift, and the dialog closes without
    ' hiding itself first (under Mono that left the module's window disabled), so the menu takes clicks.
    <Fact>
    Public Sub TurnoAbertoNoMenuDeixaOMenuUtilizavel()
        Using Sessao As New PatrimonioContabilidadePeloMenuTests, Menu As New frmMenuSoCtblGeral
            Menu.Show()
            Dim Escondida As Boolean = False, Fechada As Boolean = False
            VendasPeloMenuTests.Conduzir(AddressOf Menu.opcaoAbrirCaixa.PerformClick,
                                         Function(Janela)
                                             Dim Abertura = TryCast(Janela, FrmCaixaIndividual)
                                             If Abertura Is Nothing Then Return False
                                             AddHandler Abertura.FormClosing, Sub() Fechada = True
                                             AddHandler Abertura.VisibleChanged, Sub() Escondida = Escondida Or Not (Abertura.Visible Or Fechada)
                                             Return VendasPeloMenuTests.Depois(Abertura, Sub()
                                                                                             Abertura.textoValorInicial.Text = "10000"
                                                                                             Abertura.botaoLancarPS.PerformClick()
                                                                                         End Sub)
                                         End Function)
            Assert.True(NAVEGANDO.NÓS_A_MINHA_CAIXA.EstaAberto)
            Assert.True(Fechada And Not Escondida)
            Dim Activa = GetType(Form).Assembly.GetType("System.Windows.Forms.XplatUI").GetMethod("IsEnabled", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Static)
            Assert.True(CBool(Activa.Invoke(Nothing, {Menu.Handle})))
        End Using
    End Sub

    ' SERVIÇOS, LAVANDARIA and AG. VIAGENS > Mapa de Orçamentos: the map opens on the month up to today
    ' (start a month back, end today), not on a start a month after its end, which lists nothing.
    <Fact>
    Public Sub MapaDeOrcamentosAbreNoMesAteHoje()
        VendaOutrasTests.NaSessao(
            Sub(St)
                Dim Periodos As New List(Of String)
                Using Servicos As New frmMenuSoServicos23, Lavandaria As New frmMenuSoLavandariaMesmo, Viagens As New frmMenuSoAgViagem
                    For Each Item In {Servicos.OrçamentosEmitidosToolStripMenuItem, Lavandaria.OrçamentosEmitidosToolStripMenuItem, Viagens.OrçamentosEmitidosToolStripMenuItem}
                        VendasPeloMenuTests.Conduzir(AddressOf Item.PerformClick,
                                                     Function(Janela)
                                                         Dim Mapa = TryCast(Janela, FrtVendaServicosProforma32)
                                                         If Mapa IsNot Nothing Then Periodos.Add(CDate(Mapa.rodapeInicio.Text).ToString("dd-MM-yyyy") & " - " & CDate(Mapa.rodapeFim.Text).ToString("dd-MM-yyyy"))
                                                         Return False
                                                     End Function)
                    Next
                End Using
                Dim Esperado As String = Now.Date.AddMonths(-1).ToString("dd-MM-yyyy") & " - " & Now.Date.ToString("dd-MM-yyyy")
                Assert.Equal({Esperado, Esperado, Esperado}, Periodos)
            End Sub)
    End Sub

    ' VENDAS (simples) > Fechar caixa on the user's open shift: it is closed with its message, and the menu
    ' then holds it as closed (footer False), so a second Fechar says it is already closed.
    <Fact>
    Public Sub FecharCaixaNoMenuSimplesDeixaOTurnoFechado()
        VendaOutrasTests.NaSessao(
            Sub(St)
                Dim Turnos As New Lanrobex.CaixaIndividual(St)
                NAVEGANDO.NÓS_A_MINHA_CAIXA = Turnos.BUSCAR_CAIXA_POR_CODIGO_CAIXA_INDIVIDUAL(Turnos.ADICIONAR1(0, Now.Date, "CX1", "admin"))
                Using Menu As New frmMenuSoVendasSimples
                    Dim Avisos = VendasPeloMenuTests.Conduzir(AddressOf Menu.FecharCaixaToolStripMenuItem.PerformClick)
                    Assert.Equal("False", Menu.rodpeEstadoMinhaCaixa.Text)
                    Avisos.AddRange(VendasPeloMenuTests.Conduzir(AddressOf Menu.FecharCaixaToolStripMenuItem.PerformClick))
                    Assert.Equal({"A caixa foi fechada com sucesso!", "A caixa já se encontra fechada! Esta notificação só aparece na fase de testes"}, Avisos)
                End Using
            End Sub)
    End Sub

End Class
