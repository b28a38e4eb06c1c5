Imports System.Windows.Forms
Imports PelvoBex
Imports Xunit

' The MEU HOTEL and AG. VIAGENS jobs through the screens their menus open, driven under
' Xvfb on a copy of the jalnevan database the build makes: the room's tile (FzMeuQuartosBacana17)
' for a reservation, a room sale and its cancelling, the travel panel (Fz02MenuViagens) for a new
' trip and its tickets, and the buses' screen.
Public Class HotelViagensPeloMenuTests

    ' What the hotel's screens make before a sale: a room category with its night at 15000 (the
    ' general service 'HT' is a first-run row) and a free room of it.
    Private Const Quarto As String =
        "INSERT INTO tb17CategoriaQuartos (Numeracao, CodigoCategoriaQuarto, Designacao, DescricaoParaLegenda, Comentario, Excluido) VALUES (1, 'CQ1', 'Duplo', '', '', 0);" &
        "INSERT INTO tb17Quartos (Numeracao, CodigoCategoriaQuarto, CodigoQuarto, CodigoDeBarras, Designacao, NumeroDeCamas, EstaOcupado, EstadoDoQuartoPT, DataHoraLivre, CodigoCliente, Comentario, Excluido) VALUES (1, 'CQ1', 'QT1', '', 'Quarto 101', 2, 0, 'Livre', '2026-01-05', '0', '', 0);" &
        "INSERT INTO tb17ServicosDoQuarto (Numeracao, CodigoCategoriaQuarto, CodigoServico, CodigoServicoDoQuarto, DesignacaoDoServico, PrecoDeVendaSemIva, TempoEmHoras, Excluido) VALUES (1, 'CQ1', 'HT', 'SQ1', 'Noite', 15000, 24, 0);" &
        "UPDATE tb100FormasDePgmto SET Conta = 'Caixa', Comentario = '';"

    ' What the travel screens make before a ticket: two bases, a driver, a bus of three seats and a
    ' route between the bases at 5000 with 14% VAT.
    Friend Const Viagem As String =
        "INSERT INTO tb02Funcionarios (Numeracao, CodigoFuncionario, Nome, Excluido) VALUES (91, 'FUN91', 'Carlos Mateus', 0);" &
        "INSERT INTO tb09Agencias (Numeracao, CodigoAgencia, Designacao, Excluido) VALUES (1, 'AG1', 'Luanda', 0), (2, 'AG2', 'Benguela', 0);" &
        "INSERT INTO tb09CategoriaAutocarros (Numeracao, CodigoCategoriaAutocarro, Designacao, Excluido) VALUES (1, 'CA1', 'Executivo', 0);" &
        "INSERT INTO tb09Autocarros (Numeracao, CodigoCategoriaAutocarro, CodigoAutocarro, Designacao, CodigoDeBarras, Cor, Matricula, NumeroDeAssentos, Comentario, Excluido) VALUES (1, 'CA1', 'AUT1', 'Macon 1', 'M1', 'Azul', 'LD-10-20-AA', 3, '', 0);" &
        "INSERT INTO tb09Assentos (Numeracao, CodigoAutocarro, CodigoAssento, Designacao, Estado, EstaOcupado, Comentario, Excluido, EhParaDeficientes) VALUES (1, 'AUT1', 'AS1', 'A1', 'Bom', 0, '', 0, 0), (2, 'AUT1', 'AS2', 'A2', 'Bom', 0, '', 0, 0), (3, 'AUT1', 'AS3', 'A3', 'Bom', 0, '', 0, 0);" &
        "INSERT INTO tb011Servicos (Numeracao, CodigoCategoriaServico, CodigoServico, CodigoDeBarras, Designacao, QuantidadeGrossista, PrecoDeVenda, ValeIVA, ValePrecoFixo, PrecoFixoDeCompra, DataRegisto, EmPromocao, DescontoDePromocao, CodigoDoImposto, CodigoDoImpostoAGT, NomeDoImposto, TaxaDoImposto, CodigoCategoriaImpostoAGT, CodigoMotivo, DesignacaoDoMotivo, TempoDeGarantia, Excluido, CodigoBasePartida, CodigoBaseChegada, Comentario, CodigoTipoRetencao, PossuiretencaoNaFonte, TaxaRetencaoNaFonte, NomeRetencaoNaFonte, CodigoTipoRetencaoAGT, DescricaoRetencaoAGT) " &
        "VALUES (2, 'HT', 'RT1', '', 'Luanda - Benguela', 1, '5000', 1, 1, '0', '2026-01-05', 0, '0', 'IMP01', 'NOR', 'IVA 14%', '14', 'IVA', 'IVA', 'Sem isenção', 0, 0, 'AG1', 'AG2', 'Lobito', 'Padrao', 'False', 0, '', '', '');" &
        "UPDATE tb100FormasDePgmto SET Conta = 'Caixa', Comentario = '';"

    ' MEU HOTEL, a room's tile, "Reservar Este Quarto": two nights of the room are reserved for the
    ' client, worth both nights.
    <Fact>
    Public Sub ReservaDeDuasNoitesValeAsDuas()
        NaSessao(Quarto, Sub(St)
                             Conduzir(Sub() Tile().opcaoReservarEsteQuarto.PerformClick(),
                                      New Dictionary(Of Type, Action(Of Form)) From {
                                          {GetType(FrmPreFactura), Sub(F) ClienteFinal(F)},
                                          {GetType(Frm17Reserva), Sub(F)
                                                                      Dim R = CType(F, Frm17Reserva)
                                                                      R.comboServico.SelectedItem = "Noite"
                                                                      R.textoQuantidade2.Value = 2
                                                                      R.textoValorAdiantado.Text = "5000"
                                                                      R.botaoContinuar.PerformClick()
                                                                  End Sub}})
                             Dim Reserva As Object() = SplitFormsTests.Consultar(St, "SELECT CodigoQuarto, CodigoCliente, Quantidade, ValorTotal, ValorAdiantado FROM tb17Reservas")
                             Assert.Equal({"QT1", "0", "2", "30000", "5000"}, Reserva.Select(Function(V) V.ToString()))
                         End Sub)
    End Sub

    ' The same reservation, its night chosen first and its entry day then moved three days on, the
    ' advance cleared: it is saved for that day, with nothing paid in advance.
    <Fact>
    Public Sub ReservaParaOutroDiaSemAdiantamentoFicaNesseDia()
        Dim Dia As Date = Now.Date.AddDays(3)
        NaSessao(Quarto, Sub(St)
                             Conduzir(Sub() Tile().opcaoReservarEsteQuarto.PerformClick(),
                                      New Dictionary(Of Type, Action(Of Form)) From {
                                          {GetType(FrmPreFactura), Sub(F) ClienteFinal(F)},
                                          {GetType(Frm17Reserva), Sub(F)
                                                                      Dim R = CType(F, Frm17Reserva)
                                                                      R.comboServico.SelectedItem = "Noite"
                                                                      R.textoDataEntrada.Value = Dia
                                                                      R.textoValorAdiantado.Text = ""
                                                                      R.botaoContinuar.PerformClick()
                                                                  End Sub}})
                             Dim Reserva As Object() = SplitFormsTests.Consultar(St, "SELECT DataHoraEntrada, DataHoraSaida, ValorTotal, ValorAdiantado FROM tb17Reservas")
                             Assert.Equal({Dia, Dia.AddDays(1)}, {CDate(Reserva(0)).Date, CDate(Reserva(1)).Date})
                             Assert.Equal({15000.0, 0.0}, {CDbl(Reserva(2)), CDbl(Reserva(3))})
                         End Sub)
    End Sub

    ' MEU HOTEL, RELATÓRIOS > Lista de Quartos: the room's row names its category, and the
    ' category's legend goes apart.
    <Fact>
    Public Sub ListaDeQuartosNomeiaACategoriaDoQuarto()
        NaSessao(Quarto & "UPDATE tb17CategoriaQuartos SET DescricaoParaLegenda = 'Duas camas';", Sub(St)
                             Dim Q As QuartosRELATORIO = QuartosRELATORIO.LISTAR_QUARTOS(False).Single()
                             Assert.Equal({"Duplo", "Duas camas"}, {Q.NomeCategoria, Q.DescricaoCategoria})
                         End Sub)
    End Sub

    ' MEU HOTEL, a room's tile, "Adicionar Hóspede" > "Nova Factura Recibo": a category made on the
    ' way leaves the room in place; two nights go in through the stay's screen (Frm17DefineTempo),
    ' and the FR is confirmed, numbered, with its VAT at 14%; the room is taken for the stay.
    <Fact>
    Public Sub VendaDoQuartoPeloTileEhConfirmadaComOIVAAtaxa()
        NaSessao(Quarto, Sub(St)
                             Conduzir(Sub() Tile().NovaFacturaReciboToolStripMenuItem.PerformClick(),
                                      New Dictionary(Of Type, Action(Of Form)) From {
                                          {GetType(FrmPreFactura), Sub(F)
                                                                       Clicar(CType(F, FrmPreFactura).botaoAddModelo)
                                                                       ClienteFinal(F)
                                                                   End Sub},
                                          {GetType(F001CliForneCatMenu), Sub(F)
                                                                             Dim C = CType(F, F001CliForneCatMenu)
                                                                             C.botaoAdicionar.PerformClick()
                                                                             C.textoNome.Text = "Hóspedes"
                                                                             C.botaoSalavar.PerformClick()
                                                                             C.Close()
                                                                         End Sub},
                                          {GetType(FrmTelaDeVendaQuartoResumo), Sub(F)
                                                                                    Dim V = CType(F, FrmTelaDeVendaQuartoResumo)
                                                                                    Assert.Equal("QT1", V.rodapeCodigoQuarto.Text)
                                                                                    V.Button2.PerformClick()
                                                                                    Assert.Equal(1, V.tabelaProdutos.Rows.Count)
                                                                                    Assert.Equal(34200.0, CDbl(V.rodapeTotalGeralaPagar.Text))
                                                                                    V.textoValorCaixa.Text = "34200"
                                                                                    V.botaoConfirmarSo.PerformClick()
                                                                                End Sub},
                                          {GetType(Frm17DefineTempo), Sub(F) DuasNoites(F)}})
                             Dim Venda As Object() = SplitFormsTests.Consultar(St, "SELECT Confirmada, ValorVenda, ImpostoDeConsumo, CodigoDoDocumentoNoSaft FROM tb011VendasServicos")
                             Assert.True(CBool(Venda(0)))
                             Assert.Equal({30000.0, 4200.0}, {CDbl(Venda(1)), CDbl(Venda(2))})
                             Assert.StartsWith("FR ", CStr(Venda(3)))
                             Dim Linha As Object() = SplitFormsTests.Consultar(St, "SELECT CodigoServico, Quantidade FROM tb011DetalheServicosRealizados")
                             Assert.Equal({"HT", "2"}, {CStr(Linha(0)), CDbl(Linha(1)).ToString()})
                             Assert.Equal({"SQ1", "30000"}, SplitFormsTests.Consultar(St, "SELECT CodigoServicoQuarto, ValorTotal FROM tb17OcupacoesDeQuarto").Select(Function(V) CStr(V)))
                             Assert.True(CBool(SplitFormsTests.Consultar(St, "SELECT EstaOcupado FROM tb17Quartos WHERE CodigoQuarto = 'QT1'")(0)))
                         End Sub)
    End Sub

    ' A room sale from the tile while a client holds a reservation of the room for two hours of
    ' tomorrow: two nights from now take in those hours, so the stay's screen shows the room taken,
    ' by that client, and offers no Continuar.
    <Fact>
    Public Sub EstadiaQueCobreUmaReservaMostraOQuartoIndisponivel()
        Dim Amanha As String = Now.Date.AddDays(1).ToString("yyyy-MM-dd")
        Dim Legenda As String = "", Mensagem As String = "", Continuar As Boolean = True
        NaSessao(Quarto & "INSERT INTO tb01Clientes (Numeracao, CodigoCliente, Designacao, Excluido) VALUES (91, 'CLX1', 'Ana Kiala', 0);" &
                 "INSERT INTO tb17Reservas (Numeracao, CodigoReserva, CodigoQuarto, CodigoServicoDoQuarto, CodigoCliente, DataRegisto, DataHoraRegisto, TempoEmHoras, DataHoraEntrada, DataHoraSaida, CodigoDocumentoAGT, EstadoDaReserva, ValorTotal, ValorAdiantado, Comentario, Excluido) VALUES " &
                 "(1, 'RSV000001', 'QT1', 'SQ1', 'CLX1', '" & Amanha & "', '" & Amanha & " 09:00:00', '2', '" & Amanha & " 12:00:00', '" & Amanha & " 14:00:00', 'Vazio', 'P', 0, 0, '', 0);",
                 Sub(St)
                     Conduzir(Sub() Tile().NovaFacturaReciboToolStripMenuItem.PerformClick(),
                              New Dictionary(Of Type, Action(Of Form)) From {
                                  {GetType(FrmPreFactura), Sub(F) ClienteFinal(F)},
                                  {GetType(FrmTelaDeVendaQuartoResumo), Sub(F)
                                                                            Dim V = CType(F, FrmTelaDeVendaQuartoResumo)
                                                                            V.Button2.PerformClick()
                                                                            V.Close()
                                                                        End Sub},
                                  {GetType(Frm17DefineTempo), Sub(F)
                                                                  Dim T = CType(F, Frm17DefineTempo)
                                                                  T.comboServico.SelectedItem = "Noite"
                                                                  T.textoQuantidade.Value = 2
                                                                  Legenda = T.legendaControlaReserva.Text
                                                                  Mensagem = T.legendaDadosDeOcupacao.Text
                                                                  Continuar = T.botaoContinuar.Visible
                                                                  T.botaoSair.PerformClick()
                                                              End Sub}})
                 End Sub)
        Assert.Equal("Quarto Indisponível!", Legenda)
        Assert.Contains("Nome do Cliente: Ana Kiala", Mensagem)
        Assert.False(Continuar)
    End Sub

    ' The room sale's Cancelar, after the stay went in: the sale, its line and the stay go; the
    ' room is free again.
    <Fact>
    Public Sub VendaDoQuartoCanceladaNaoDeixaLinhaEOQuartoFicaLivre()
        NaSessao(Quarto, Sub(St)
                             Conduzir(Sub() Tile().NovaFacturaReciboToolStripMenuItem.PerformClick(),
                                      New Dictionary(Of Type, Action(Of Form)) From {
                                          {GetType(FrmPreFactura), Sub(F) ClienteFinal(F)},
                                          {GetType(FrmTelaDeVendaQuartoResumo), Sub(F)
                                                                                    Dim V = CType(F, FrmTelaDeVendaQuartoResumo)
                                                                                    V.Button2.PerformClick()
                                                                                    Assert.Equal(1, V.tabelaProdutos.Rows.Count)
                                                                                    Assert.True(CBool(SplitFormsTests.Consultar(St, "SELECT EstaOcupado FROM tb17Quartos WHERE CodigoQuarto = 'QT1'")(0)))
                                                                                    V.botaoAnular.PerformClick()
                                                                                End Sub},
                                          {GetType(Frm17DefineTempo), Sub(F) DuasNoites(F)}})
                             Assert.Null(SplitFormsTests.Consultar(St, "SELECT * FROM tb011VendasServicos"))
                             Assert.Null(SplitFormsTests.Consultar(St, "SELECT * FROM tb011DetalheServicosRealizados"))
                             Assert.False(CBool(SplitFormsTests.Consultar(St, "SELECT EstaOcupado FROM tb17Quartos WHERE CodigoQuarto = 'QT1'")(0)))
                         End Sub)
    End Sub

    ' AG. VIAGENS, the travel panel's "Add novo": a trip of the route is made with the bus's three
    ' seats, all free, and the routes' window lists the route with its bases and stops.
    <Fact>
    Public Sub ViagemNovaTemOsAssentosDoAutocarro()
        NaSessao(Viagem, Sub(St)
                             Using Janela As New Form, Painel As New Fz02MenuViagens
                                 Janela.Controls.Add(Painel)
                                 Janela.Show()
                                 Conduzir(Sub() Painel.botaoAddNovo.PerformClick(),
                                          New Dictionary(Of Type, Action(Of Form)) From {
                                              {GetType(FrmViagemDetalhes), Sub(F)
                                                                               Dim V = CType(F, FrmViagemDetalhes)
                                                                               V.comboRota.SelectedItem = "Luanda - Benguela"
                                                                               V.comboBasePartida.SelectedItem = "Luanda"
                                                                               V.comboBaseChegada.SelectedItem = "Benguela"
                                                                               V.comboAutocarro.SelectedItem = "Macon 1"
                                                                               V.comboMotorista.SelectedItem = "Carlos Mateus"
                                                                               V.botaoGravar.PerformClick()
                                                                           End Sub}})
                                 Assert.Equal(1, Painel.tabelaProdutos.Rows.Count)
                                 Assert.Equal({"3", "3"}, {CStr(Painel.tabelaProdutos.Rows(0).Cells(4).Value), CStr(Painel.tabelaProdutos.Rows(0).Cells(5).Value)})
                             End Using
                             Assert.Equal(3L, SplitFormsTests.Consultar(St, "SELECT COUNT(*) FROM tb09AssentosDaViagem WHERE EstaOcupado = 0")(0))
                             Using Rotas As New F09MenuRotas
                                 Rotas.Show()
                                 Dim Rota As DataGridViewRow = Rotas.contentorSala.Controls.OfType(Of DataGridView)().Single().Rows.Cast(Of DataGridViewRow)().Single(Function(L) CStr(L.Cells(0).Value) = "RT1")
                                 Assert.Equal({"Luanda - Benguela", "Luanda", "Benguela", "Lobito"}, {1, 2, 3, 5}.Select(Function(C) CStr(Rota.Cells(C).Value)))
                             End Using
                         End Sub)
    End Sub

    ' AG. VIAGENS, the travel panel's "FACTURA RECIBO" on a trip, twice: each ticket is an FR
    ' confirmed and numbered, its seat is taken and the trip's vacancies go down by two.
    <Fact>
    Public Sub DoisBilhetesOcupamDoisAssentos()
        NaSessao(Viagem, Sub(St)
                             Dim CodigoViagem As String = New Lanrobex.Viagem(St).ADICIONAR1("RT1", "AG1", "AG2", "FUN91", "FUN91", "AUT1", "Luanda - Benguela", Now, Now.AddHours(8), 5700, "", "08:00", "16:00")
                             Using Janela As New Form, Painel As New Fz02MenuViagens
                                 Janela.Controls.Add(Painel)
                                 Janela.Show()
                                 For Each Assento As String In {"A1", "A3"}
                                     Painel.tabelaProdutos.Rows(0).Selected = True
                                     Conduzir(Sub() GetType(DataGridView).GetMethod("OnCellDoubleClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(Painel.tabelaProdutos, {New DataGridViewCellEventArgs(1, 0)}),
                                              New Dictionary(Of Type, Action(Of Form)) From {
                                                  {GetType(FrmTelaDeVendaBilhetes), Sub(F)
                                                                                        Dim B = CType(F, FrmTelaDeVendaBilhetes)
                                                                                        B.comboAssento.SelectedItem = Assento
                                                                                        Assert.Equal(5700.0, CDbl(B.rodapeTotalGeralaPagar.Text))
                                                                                        B.textoValorCaixa.Text = "5700"
                                                                                        B.botaoConfirmarSo.PerformClick()
                                                                                    End Sub}})
                                 Next
                                 Assert.Equal("1", CStr(Painel.tabelaProdutos.Rows(0).Cells(5).Value))
                             End Using
                             Assert.Equal(2L, SplitFormsTests.Consultar(St, "SELECT COUNT(*) FROM tb011VendasServicos WHERE Confirmada = 1 AND CodigoDoDocumentoNoSaft LIKE 'FR %'")(0))
                             Assert.Equal("A1,A3", SplitFormsTests.Consultar(St, "SELECT group_concat(ApelidoAssento) FROM (SELECT ApelidoAssento FROM tb09AssentosDaViagem WHERE EstaOcupado = 1 ORDER BY ApelidoAssento)")(0))
                             Assert.Equal(1L, CLng(SplitFormsTests.Consultar(St, "SELECT Vagas FROM tb09Viagens WHERE CodigoViagem = '" & CodigoViagem & "'")(0)))
                         End Sub)
    End Sub

    ' AG. VIAGENS, "Autocarros": with two buses the screen lists both, one value a column. (Its load
    ' reads the colours from MenataSystem beside the test host, which is not there, so the list is
    ' loaded as the load goes on to do.)
    <Fact>
    Public Sub AutocarrosSaoListados()
        NaSessao(Viagem & "INSERT INTO tb09Autocarros (Numeracao, CodigoCategoriaAutocarro, CodigoAutocarro, Designacao, CodigoDeBarras, Cor, Matricula, NumeroDeAssentos, Comentario, Excluido) VALUES (2, 'CA1', 'AUT2', 'Higer 2', 'H2', 'Branco', 'LD-30-40-BB', 40, '', 0);",
                 Sub(St)
                     Using Ecra As New F09Autocarros7777
                         GetType(F09Autocarros7777).GetMethod("CARREGAR_TABELA_GERAL", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(Ecra, {""})
                         Assert.Equal({"Higer 2|Branco|Executivo", "Macon 1|Azul|Executivo"}, Ecra.Tabela2.Rows.Cast(Of DataGridViewRow)().Select(Function(L) L.Cells(2).Value & "|" & L.Cells(5).Value & "|" & L.Cells(6).Value))
                     End Using
                 End Sub)
    End Sub

    ' AG. VIAGENS, "Autocarros", Novo: a bus named as one already there cannot be saved (Gravar stays
    ' off) until its name changes.
    <Fact>
    Public Sub AutocarroComNomeRepetidoNaoSeGrava()
        NaSessao(Viagem, Sub(St)
                             Using Menata As New MenataJuntoAoAnfitriao, Ecra As New F09Autocarros7777
                                 Ecra.Show()
                                 Ecra.botaoNovo.PerformClick()
                                 Ecra.comboCategoria.SelectedItem = "Executivo"
                                 Ecra.textoCodigoDeBarras.Text = "M2"
                                 Ecra.comboCor.Text = "Verde"
                                 Ecra.textoMatricula.Text = "LD-11-22-BB"
                                 Ecra.textoDesignacao.Text = "Macon 1"
                                 Assert.False(Ecra.botaoGravar.Enabled)
                                 Ecra.textoDesignacao.Text = "Macon 2"
                                 Assert.True(Ecra.botaoGravar.Enabled)
                             End Using
                         End Sub)
    End Sub

    ' MEU HOTEL, Tabelas > Gerir Quartos (F17Quarto): the room picked and Excluir confirmed goes to
    ' the recycle bin.
    <Fact>
    Public Sub QuartoExcluidoVaiParaAReciclagem()
        NaSessao(Quarto, Sub(St)
                             Using Menata As New MenataJuntoAoAnfitriao, Ecra As New F17Quarto
                                 Ecra.Show()
                                 Ecra.Tabela2.Rows(0).Selected = True
                                 Conduzir(Sub() Ecra.Button1.PerformClick(), New Dictionary(Of Type, Action(Of Form)))
                             End Using
                             Assert.True(CBool(SplitFormsTests.Consultar(St, "SELECT Excluido FROM tb17Quartos WHERE CodigoQuarto = 'QT1'")(0)))
                         End Sub)
    End Sub

    ' MEU HOTEL, Tabelas > Gerir Quartos, Novo: the room is saved with the bar code typed for it.
    <Fact>
    Public Sub QuartoNovoGuardaOCodigoDeBarras()
        NaSessao(Quarto, Sub(St)
                             Using Menata As New MenataJuntoAoAnfitriao, Ecra As New F17Quarto
                                 Ecra.Show()
                                 Ecra.botaoNovo.PerformClick()
                                 Ecra.comboCategoria.SelectedItem = "Duplo"
                                 Ecra.textoDesignacao.Text = "Quarto 102"
                                 Ecra.textoCodigoDeBarras.Text = "QB102"
                                 Conduzir(Sub() Ecra.botaoGravar.PerformClick(), New Dictionary(Of Type, Action(Of Form)))
                             End Using
                             Assert.Equal("QB102", SplitFormsTests.Consultar(St, "SELECT CodigoDeBarras FROM tb17Quartos WHERE Designacao = 'Quarto 102'")(0))
                         End Sub)
    End Sub

    ''' <summary>The room's tile as the rooms panel (Fz02MenuQuartosBacana17) makes it, shown.</summary>
    Private Shared Function Tile() As FzMeuQuartosBacana17
        Dim Janela As New Form
        Dim Ladrilho As New FzMeuQuartosBacana17
        Ladrilho.rodapeCodigoQuarto.Text = "QT1"
        Janela.Controls.Add(Ladrilho)
        Janela.Show()
        Return Ladrilho
    End Function

    ''' <summary>A click on a control that is not a button (the picker's picture links).</summary>
    Friend Shared Sub Clicar(ByVal Controlo As Control)
        GetType(Control).GetMethod("OnClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(Controlo, {EventArgs.Empty})
    End Sub

    ''' <summary>Chooses the final consumer in the client picker and goes on.</summary>
    Private Shared Sub ClienteFinal(ByVal F As Form)
        Dim P = CType(F, FrmPreFactura)
        P.comboClientes.Text = "CONSUMIDOR FINAL"
        P.botaoContinuar.PerformClick()
    End Sub

    ''' <summary>Two nights of the room's "Noite" in the stay's screen.</summary>
    Private Shared Sub DuasNoites(ByVal F As Form)
        Dim T = CType(F, Frm17DefineTempo)
        T.comboServico.SelectedItem = "Noite"
        T.textoQuantidade.Value = 2
        T.botaoContinuar.PerformClick()
    End Sub

    ''' <summary>
    ''' Runs Abrir, which opens the job's first dialog, while a timer acts once on each dialog of a
    ''' type the table names (their actions may open the next ones) and answers every message box
    ''' with its first button (Sim/OK). Rethrows what an action threw.
    ''' </summary>
    Friend Shared Sub Conduzir(ByVal Abrir As Action, ByVal Accoes As Dictionary(Of Type, Action(Of Form)))
        Dim Tratados As New HashSet(Of Form)
        Dim Falha As Exception = Nothing
        Using Relogio As New Timer With {.Interval = 150}
            AddHandler Relogio.Tick, Sub()
                                         For Each F As Form In Application.OpenForms.Cast(Of Form)().ToList()
                                             If Not F.Visible OrElse Tratados.Contains(F) Then Continue For
                                             ' Each action runs from the form's own queue, not inside the tick, so
                                             ' the timer goes on ticking in the dialogs it opens.
                                             Dim Dialogo As Form = F
                                             If F.GetType().Name = "MessageBoxForm" Then
                                                 Tratados.Add(F)
                                                 F.BeginInvoke(New Action(Sub() Dialogo.Controls.OfType(Of Button)().OrderBy(Function(B) B.Left).First().PerformClick()))
                                             ElseIf Accoes.ContainsKey(F.GetType()) Then
                                                 Tratados.Add(F)
                                                 F.BeginInvoke(New Action(Sub()
                                                                              Try
                                                                                  Accoes(Dialogo.GetType())(Dialogo)
                                                                              Catch Erro As Exception
                                                                                  If Falha Is Nothing Then Falha = Erro
                                                                                  Dialogo.Close()
                                                                              End Try
                                                                          End Sub))
                                             End If
                                         Next
                                     End Sub
            Relogio.Start()
            Abrir()
            Relogio.Stop()
        End Using
        If Falha IsNot Nothing Then Throw New Exception("O trabalho falhou", Falha)
    End Sub

    ''' <summary>
    ''' Runs the job on a copy of the built database with the rows its screens would have made, in
    ''' the session the start and the opened till leave (no copies, so nothing is printed).
    ''' </summary>
    Friend Shared Sub NaSessao(ByVal Sql As String, ByVal Trabalho As Action(Of String))
        Dim Cultura As Globalization.CultureInfo = Threading.Thread.CurrentThread.CurrentCulture
        Dim Ligacao As Lanrobex.ApppConfig = VARIAVEIS_DE_CONEXAO.dalbenia
        Dim Gostos As Lanrobex.Preferencias = NAVEGANDO.NÓS_GOSTAMOS
        Threading.Thread.CurrentThread.CurrentCulture = New Globalization.CultureInfo("pt-PT")
        Try
            Dim St As String = SplitFormsTests.Sessao()
            SplitFormsTests.Consultar(St, Sql)
            NAVEGANDO.NÓS_GOSTAMOS.DE_ECRAM = New Lanrobex.ConstantesDeResolucaoDeEcram(St).BUSCAR_VARIAVEIS_DE_ECRA()
            NAVEGANDO.NÓS_GOSTAMOS.DE_GLOBAIS = New Lanrobex.PreferenciasGlobais(St).CRIA_PREFERENCIAS_GLOBAIS()
            NAVEGANDO.NÓS_GOSTAMOS.DE_FACTURAS_de_PS = New Lanrobex.PreferenciasDePS(St)
            NAVEGANDO.NÓS_A_NOSA_CAIXA = New Lanrobex.Caixa(St) With {.Codigo_Caixa = "CXG1", .EstadoEmPortugues = "Aberto"}
            NAVEGANDO.NÓS_A_MINHA_CAIXA = New Lanrobex.CaixaIndividual(St) With {.CodigoCaixaIndividual = "CXI1"}
            NAVEGANDO.NÓS_MOEDAS = New Lanrobex.Moeda(St) With {.CodigoMoeda = "AOA", .TaxaDeCambio = 1}
            NAVEGANDO.NÓS_SOMOS = New Lanrobex.Parametros(St) With {.EnderecoXML = "Vazio"}
            Using Rsa As New Security.Cryptography.RSACryptoServiceProvider(512)
                VARIAVEIS_DE_CONEXAO.dalbenia.NsabiYamePrivada = Rsa.ToXmlString(True)
            End Using
            EU2.USER_NAME = "admin"
            Trabalho(St)
        Finally
            VARIAVEIS_DE_CONEXAO.dalbenia = Ligacao
            NAVEGANDO.NÓS_GOSTAMOS = Gostos
            NAVEGANDO.NÓS_A_NOSA_CAIXA = Nothing
            NAVEGANDO.NÓS_A_MINHA_CAIXA = Nothing
            NAVEGANDO.NÓS_MOEDAS = Nothing
            NAVEGANDO.NÓS_SOMOS = Nothing
            EU2.USER_NAME = ""
            Threading.Thread.CurrentThread.CurrentCulture = Cultura
        End Try
    End Sub

End Class
