' Drives the client-account and treasury screens end to end: each test seeds rows through the
' Lanrobex classes or plain SQL, opens the real form, menu item or button, and then checks the
' grids and the tables. Durante is the shared engine. A Windows Forms timer ticks while a dialog's
' modal loop runs, hands each new modal window once to a responder, and closes the windows the
' responder declines. Responders that must press a button queue the press with BeginInvoke, so it
' runs after the tick handler has returned. Shared session state, such as the current till and
' EU2.USER_NAME, is set before the screens are opened.
Imports System.Windows.Forms
Imports PelvoBex
Imports Xunit

' 005's clients' current account, the till's shift close and the treasury's budget, driven
' through the screens the menus open, in VendaOutrasTests' session (a copy of the built jalnevan database).
Public Class ContasTesourariaPeloMenuTests

    ''' <summary>
    ''' Runs the job while a timer answers each modal window it opens: Responder gets the window and
    ''' says whether it handled it; the others are closed.
    ''' </summary>
    Private Shared Sub Durante(ByVal Trabalho As Action, ByVal Responder As Func(Of Form, Boolean))
        ' Windows already given to the responder, so a window it left open is not answered again
        ' on the next tick, 200 ms later.
        Dim Tratadas As New List(Of Form)
        Using Relogio As New Timer With {.Interval = 200}
            AddHandler Relogio.Tick, Sub()
                                         ' Ticks only reach this handler while a message loop
                                         ' runs, in practice inside the dialog that Trabalho
                                         ' opened. ToList takes a snapshot, since closing a window
                                         ' changes Application.OpenForms during the loop.
                                         For Each Janela As Form In Application.OpenForms.Cast(Of Form)().Where(Function(F) F.Modal).ToList()
                                             If Tratadas.Contains(Janela) Then Continue For
                                             Tratadas.Add(Janela)
                                             ' Closing a declined window ends its ShowDialog,
                                             ' which lets Trabalho carry on or return.
                                             If Not Responder(Janela) Then Janela.Close()
                                         Next
                                     End Sub
            Relogio.Start()
            ' Trabalho runs on this thread, and the timer is disposed as soon as it returns, so no
            ' tick carries over into later code.
            Trabalho()
        End Using
    End Sub

    Private Shared Function Controlos(ByVal Pai As Control) As IEnumerable(Of Control)
        ' Depth first, with each control's descendants listed before the control itself; Pai
        ' itself is not included.
        Return Pai.Controls.Cast(Of Control)().SelectMany(Function(C) Controlos(C).Concat({C}))
    End Function

    Private Shared Function Coluna(ByVal Tabela As DataGridView, ByVal Indice As Integer) As String()
        ' CStr turns an empty cell (Nothing) into Nothing, so a blank cell shows as Nothing in the
        ' array rather than as "".
        Return Tabela.Rows.Cast(Of DataGridViewRow)().Select(Function(L) CStr(L.Cells(Indice).Value)).ToArray()
    End Function

    ' F001CliForne, as the clients' panel opens it to edit a client: a sale on credit, a receipt and a
    ' deposit typed in the prompt are each a row of the current account, with its own debit, credit and
    ' balance; the deposit's slip names the client.
    <Fact>
    Public Sub ContaCorrenteListaCadaMovimentoComOSeuSaldo()
        VendaOutrasTests.NaSessao(
            Sub(St)
                ' Runs the clients' SQL, so that client CLX1 exists; the deposit slip later
                ' expects that client's name.
                SplitFormsTests.Consultar(St, PelvoBexScreensTests.Clientes)
                Dim Movimentos As New Lanrobex.MovimentoDoCliente(St, "Cliente")
                ' The amount goes in the same argument for the sale and the receipt. The rows
                ' checked below expect the sale to be booked as a debit and the receipt as a
                ' credit.
                Movimentos.CRIAR_MOVIMENTO_FINANCEIRO_DO_CLIENTE88880(St, "CLX1", "Venda", "FT", "FT 2026A/1", 10000, 0, "admin")
                Movimentos.CRIAR_MOVIMENTO_FINANCEIRO_DO_CLIENTE88880(St, "CLX1", "Emissão de recibo", "RE", "RE 2026A/1", 4000, 0, "admin")
                Dim NomeNoTalao As String = ""
                Using Ficha As New F001CliForne
                    Ficha.rodapeEntidade.Text = "Cliente"
                    Ficha.rodapeCodigoCliente.Text = "CLX1"
                    ' LinkLabel has no PerformClick, so its protected OnLinkClicked is invoked
                    ' through reflection. This runs the deposit handler synchronously, inside
                    ' Durante, so its dialogs get answered.
                    Durante(Sub() GetType(LinkLabel).GetMethod("OnLinkClicked", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).Invoke(Ficha.botaoDeposito, {New LinkLabelLinkClickedEventArgs(Nothing)}),
                            Function(Janela)
                                If TypeOf Janela Is FrtTalaoDeDeposito Then
                                    NomeNoTalao = CStr(CType(Janela, FrtTalaoDeDeposito).tabela.Rows(0).Cells(1).Value)
                                    ' Returning False lets Durante close the slip once its name
                                    ' has been read.
                                    Return False
                                End If
                                ' Any other modal with a TextBox is taken to be the amount prompt;
                                ' a window without one, such as a message box, is declined and
                                ' closed.
                                Dim Texto = Controlos(Janela).OfType(Of TextBox)().FirstOrDefault()
                                If Texto Is Nothing Then Return False
                                Texto.Text = "25000"
                                Controlos(Janela).OfType(Of Button)().First(Function(B) B.DialogResult = DialogResult.OK).PerformClick()
                                ' True keeps Durante from closing the prompt, since pressing OK
                                ' has already closed it.
                                Return True
                            End Function)
                    Assert.Equal({"MOV000001", "MOV000002", "MOV000003"}, Coluna(Ficha.tabelaMovimentos, 1))
                    ' The typed deposit is the third row, and its document type reads GERAL.
                    Assert.Equal({"FT", "RE", "GERAL"}, Coluna(Ficha.tabelaMovimentos, 4))
                End Using
                Assert.Equal("Ana Kiala", NomeNoTalao)
                ' Each row gives debit, credit, opening and closing balance, where closing =
                ' opening − debit + credit: 0 − 10000 = −10000, then −10000 + 4000 = −6000, then
                ' −6000 + 25000 = 19000.
                For Each Linha In {({"MOV000001", 10000.0, 0.0, 0.0, -10000.0}), ({"MOV000002", 0.0, 4000.0, -10000.0, -6000.0}), ({"MOV000003", 0.0, 25000.0, -6000.0, 19000.0})}
                    Dim Lida = SplitFormsTests.Consultar(St, "SELECT ValorDebito, ValorCredito, SaldoInicial, SaldoFinal FROM tb01MovimentosDoCliente WHERE CodigoMovimento = '" & CStr(Linha(0)) & "'")
                    ' CDbl on both sides puts the stored numbers and the expected values into one
                    ' type before they are compared.
                    Assert.Equal(Linha.Skip(1).Select(Function(V) CDbl(V)).ToArray(), Lida.Select(Function(V) CDbl(V)).ToArray())
                Next
            End Sub)
    End Sub

    ' TESOURARIA > Fechar caixa (ModuloCAIXA.IR_FECHAR_A_CAIXA_DE_HOJE): a shift opened with 5000 that
    ' sold 3000 in cash and paid a 1500 expense expects 8000 in the till, as the till's own summary
    ' (MeuSaldoDeHoje) counts it; closing posts the sale's takings to the treasury as a receipt of the shift.
    <Fact>
    Public Sub FechoDoTurnoLancaAsVendasNaTesouraria()
        VendaOutrasTests.NaSessao(
            Sub(St)
                Dim Turnos As New Lanrobex.CaixaIndividual(St)
                ' Opens a shift on till CX1 with 5000 in hand; ADICIONAR1 returns the new shift's
                ' code, which ties the sale, the expense and the closing to it.
                Dim Turno As String = Turnos.ADICIONAR1(5000, Now.Date, "CX1", "admin")
                ' Makes the new shift the session's current till; the closing below is then run
                ' against it.
                NAVEGANDO.NÓS_A_MINHA_CAIXA = Turnos.BUSCAR_CAIXA_POR_CODIGO_CAIXA_INDIVIDUAL(Turno)
                EU2.USER_NAME = "admin"
                ' A 3000 cash sale on this shift, not yet posted to the treasury
                ' (LancadaNaTesouraria 0); the closing is expected to post it.
                SplitFormsTests.Consultar(St, "INSERT INTO tb03VendasMercadoria (CodigoVenda, CodigoCaixa, ValorVenda, ValorCaixa, ValorBanco, ValorCliente, EstadoDoDocumento, LancadaNaTesouraria, CodigoCaixaIndividual) VALUES ('VD01', 'CX1', 3000, 3000, 0, 0, 'N', 0, '" & Turno & "')")
                ' Call is needed to invoke a method directly on a New instance. This expense
                ' leaves 5000 + 3000 − 1500 = 8000 expected in the till.
                Call New Lanrobex.Gastos(St).ADICIONAR("CX1", Turno, "0", "SN", 1500, Now.Date, "admin", 0, 1500, "Água", "0", "Despesa", False, True, "0")
                Dim Esperado As String = ""
                Durante(AddressOf ModuloCAIXA.IR_FECHAR_A_CAIXA_DE_HOJE,
                        Function(Janela)
                            If Not TypeOf Janela Is frmVendasNaoLancadasNaTeso Then Return False
                            Dim Fecho = CType(Janela, frmVendasNaoLancadasNaTeso)
                            ' Turned off so that no report window opens during the closing.
                            Fecho.selectorMostrarRelatorio.Checked = False
                            ' "Fechar o App" would end the test host (End).
                            Fecho.selectorFecharApp.Checked = False
                            Fecho.textoValorInformado.Text = "8000"
                            ' Read after the 8000 is typed; for a correct count, the label should
                            ' say the figures match.
                            Esperado = Fecho.legendaValidaValores.Text
                            ' Queued, so the click runs after this tick handler returns and any
                            ' dialogs it raises are still answered by later ticks. The form is
                            ' closed afterwards if the click left it open, so ShowDialog ends.
                            Fecho.BeginInvoke(New Action(Sub()
                                                             Fecho.botaoLancarPS.PerformClick()
                                                             If Not Fecho.IsDisposed Then Fecho.Close()
                                                         End Sub))
                            Return True
                        End Function)
                Assert.Equal("Os dados estão correctos!", Esperado)
                Dim Fechado = SplitFormsTests.Consultar(St, "SELECT ValorFinal, EstaAberto FROM tb05CaixasIndividual WHERE CodigoCaixaIndividual = '" & Turno & "'")
                ' The shift keeps the counted 8000 as its final value and is no longer open
                ' (EstaAberto 0).
                Assert.Equal({8000.0, 0.0}, {CDbl(Fechado(0)), CDbl(Fechado(1))})
                Assert.True(CBool(SplitFormsTests.Consultar(St, "SELECT LancadaNaTesouraria FROM tb03VendasMercadoria WHERE CodigoVenda = 'VD01'")(0)))
                Dim Receita = SplitFormsTests.Consultar(St, "SELECT ValorGasto, ValorCaixa FROM tb08Gastos WHERE Operacao = 'Receita' AND CodigoCaixaIndividual = '" & Turno & "'")
                ' The posted sale appears in tb08Gastos as a Receita of the shift, for 3000, all
                ' of it in cash.
                Assert.Equal({3000.0, 3000.0}, {CDbl(Receita(0)), CDbl(Receita(1))})
            End Sub)
    End Sub

    ' TESOURARIA > Relatório > Diário and Geral: the treasury writes a till's takings as a "Receita"; a day
    ' with a receipt of 3000 and an expense of 1500 counts 3000 in and 1500 out on both reports.
    <Fact>
    Public Sub RelatoriosDoDiaEGeralContamAReceitaComoEntrada()
        VendaOutrasTests.NaSessao(
            Sub(St)
                ' Creates today's diary together with its general till; the till's code is then
                ' read back by date.
                Assert.True(New Lanrobex.Diario(St).ADICIONAR_DIARIO_INCLUIR_CAIXA_GERAL(Now.Date, False, "admin"))
                Dim Caixa As String = New Lanrobex.Caixa(St).BUSCAR_CAIXA_POR_DATA(Now.Date).Codigo_Caixa
                Dim Turno As String = New Lanrobex.CaixaIndividual(St).ADICIONAR1(5000, Now.Date, Caixa, "admin")
                Dim Registos As New Lanrobex.Gastos(St)
                Registos.ADICIONAR(Caixa, Turno, "0", "FR1", 3000, Now.Date, "admin", 0, 3000, "Vendas", "0", "Receita", False, True, "0")
                Registos.ADICIONAR(Caixa, Turno, "0", "SN", 1500, Now.Date, "admin", 0, 1500, "Água", "0", "Despesa", False, True, "0")
                Dim Diario As List(Of EntradasMaisSaidasRELATORIO) = Nothing, Geral As List(Of EntradasMaisSaidasUniversalRELATORIO) = Nothing
                Using Tesouraria As New frmMenuSoTesouraria
                    ' The Diário item opens its report modally. The responder takes the list bound
                    ' to the report's only data source and returns False, so the report is closed.
                    Durante(AddressOf Tesouraria.itemDiario.PerformClick,
                            Function(Janela)
                                If TypeOf Janela Is frmRelatorioGastosDia Then Diario = CType(Janela, frmRelatorioGastosDia).ReportViewer1.LocalReport.DataSources.Single().Value
                                Return False
                            End Function)
                    Durante(AddressOf Tesouraria.GeralToolStripMenuItem.PerformClick,
                            Function(Janela)
                                If TypeOf Janela Is frmRelatorioGastosGeraisM1 Then Geral = CType(Janela, frmRelatorioGastosGeraisM1).ReportViewer1.LocalReport.DataSources.Single().Value
                                Return False
                            End Function)
                End Using
                ' The last row carries the totals: 3000 in, 1500 out, and a day's balance of 3000
                ' − 1500 = 1500.
                Assert.Equal({3000.0, 1500.0, 1500.0}, {Diario.Last().ValorTotalEntradas, Diario.Last().ValorTotalSaidas, Diario.Last().SaldoDoDia})
                ' The general report is checked for its totals in and out only.
                Assert.Equal({3000.0, 1500.0}, {Geral.Last().ValorTotalEntradas, Geral.Last().ValorTotalSaidas})
            End Sub)
    End Sub

    ' TESOURARIA > Relatório > Diário reads one cash session: a second session opened the same day
    ' keeps its entries to itself.
    <Fact>
    Public Sub RelatorioDoDiaLevaSoOsRegistosDaSuaCaixa()
        VendaOutrasTests.NaSessao(
            Sub(St)
                Assert.True(New Lanrobex.Diario(St).ADICIONAR_DIARIO_INCLUIR_CAIXA_GERAL(Now.Date, False, "admin"))
                Dim Caixa As String = New Lanrobex.Caixa(St).BUSCAR_CAIXA_POR_DATA(Now.Date).Codigo_Caixa
                ' A second till on the same day, the afternoon one (14:00–22:00), with its own
                ' code.
                Dim Outra As String = New Lanrobex.Caixa(St).ADICIONAR(Now.Date, "Tarde", "14:00", "22:00", 0, 0, "admin", "admin")
                Dim Registos As New Lanrobex.Gastos(St)
                ' Entries are posted without a shift ("0"): two on the first till and one of 700
                ' on the second.
                Registos.ADICIONAR(Caixa, "0", "0", "FR1", 3000, Now.Date, "admin", 0, 3000, "Vendas", "0", "Receita", False, True, "0")
                Registos.ADICIONAR(Outra, "0", "0", "FR2", 700, Now.Date, "admin", 0, 700, "Vendas da tarde", "0", "Receita", False, True, "0")
                Registos.ADICIONAR(Caixa, "0", "0", "SN", 1500, Now.Date, "admin", 0, 1500, "Água", "0", "Despesa", False, True, "0")
                Dim Diario As List(Of EntradasMaisSaidasRELATORIO) = EntradasMaisSaidasRELATORIO.LISTAR_VENDAS_DESTE_USUARIO_DURANTE_UM_DIA(Caixa, True, False)
                ' Only the first till's two entries are listed, and its totals of 3000 and 1500
                ' leave the 700 out.
                Assert.Equal({"FR1", "SN"}, Diario.Select(Function(L) L.NumeroFactura))
                Assert.Equal({3000.0, 1500.0}, {Diario.Last().ValorTotalEntradas, Diario.Last().ValorTotalSaidas})
                Assert.Equal("FR2", EntradasMaisSaidasRELATORIO.LISTAR_VENDAS_DESTE_USUARIO_DURANTE_UM_DIA(Outra, True, False).Single().NumeroFactura)
            End Sub)
    End Sub

    ' TESOURARIA > Orçamento (Fz02MenuPreGastos): Receita and Despesa add the month's lines in the
    ' treasury's entry form; Aprovar turns the expense into a payment order.
    <Fact>
    Public Sub OrcamentoRegistaLinhasEAprovaAOrdemDeSaque()
        VendaOutrasTests.NaSessao(
            Sub(St)
                ' Adds, after the clients, supplier Casa Lunda and two categories, one of nature
                ' Despesa and one of nature Receita, which the entry form can offer.
                SplitFormsTests.Consultar(St, PelvoBexScreensTests.Clientes &
                                          "INSERT INTO tb01Fornecedores (Numeracao, CodigoFornecedor, Designacao, Contribuinte, Excluido) VALUES (91, 'FOX1', 'Casa Lunda', '', 0);" &
                                          "INSERT INTO tb00CategoriasGastos (Numeracao, CodigoCategoriaGasto, Designacao, Natureza, Excluido) VALUES (91, 'CG1', 'Rendas', 'Despesa', 0), (92, 'CG2', 'Serviços', 'Receita', 0);")
                EU2.USER_NAME = "admin"
                ' The budget panel is hosted in a Form that is shown, so the panel gets its handle
                ' and loads before its buttons are clicked.
                Using Janela As New Form, Orcamento As New Fz02MenuPreGastos
                    Janela.Controls.Add(Orcamento)
                    Janela.Show()
                    ' Each line holds the button's name, the client or supplier chosen, the amount
                    ' and the comment.
                    For Each Linha In {({"botaoAddReceita", "Ana Kiala", "20000", "Serviços prestados"}), ({"botaoAddDespesa", "Casa Lunda", "7000", "Renda do armazém"})}
                        Dim Botao = Controlos(Orcamento).OfType(Of Button)().Single(Function(B) B.Name = Linha(0))
                        Durante(AddressOf Botao.PerformClick,
                                Function(Aberta)
                                    If Not TypeOf Aberta Is frmCompras Then Return False
                                    Dim Entrada = CType(Aberta, frmCompras)
                                    ' The counterpart is picked by the text shown in the combo
                                    ' box.
                                    Entrada.combCliForne.SelectedIndex = Entrada.combCliForne.Items.IndexOf(Linha(1))
                                    Entrada.comboCategoria.SelectedIndex = 0
                                    Entrada.textoPrecoCompra.Text = Linha(2)
                                    Entrada.textoComentario.Text = Linha(3)
                                    ' Same queued press-then-close pattern as in the shift
                                    ' closing, so that Gravar's own dialogs are still answered.
                                    Entrada.BeginInvoke(New Action(Sub()
                                                                       Entrada.botaoGravar2.PerformClick()
                                                                       If Not Entrada.IsDisposed Then Entrada.Close()
                                                                   End Sub))
                                    Return True
                                End Function)
                    Next
                    ' The receipt shows as Entrada and the expense as Saída, in the order they
                    ' were added.
                    Assert.Equal({"Entrada", "Saída"}, Coluna(Orcamento.tabelaProdutos, 4))
                    Assert.Equal({"Serviços prestados", "Renda do armazém"}, Coluna(Orcamento.tabelaProdutos, 6))
                    ' The expense row is selected, so Aprovar acts on it; ClicarEFecharAviso
                    ' dismisses the notice that follows.
                    Orcamento.tabelaProdutos.Rows(1).Selected = True
                    SplitFormsTests.ClicarEFecharAviso(Orcamento.botaoAprovar)
                    Assert.Equal("Autorizado", CStr(Orcamento.tabelaProdutos.Rows(1).Cells(7).Value))
                End Using
                Dim Ordem = SplitFormsTests.Consultar(St, "SELECT CodigoOrdemSaque, ValordoSaque, FinalidadeDoSque, Executada FROM tb08OrdensDeSaque")
                ' The payment order takes code OS01, the expense's 7000 and its comment as its
                ' purpose, and is not yet executed (checked next).
                Assert.Equal({"OS01", "7000", "Renda do armazém"}, {CStr(Ordem(0)), CStr(Ordem(1)), CStr(Ordem(2))})
                Assert.False(CBool(Ordem(3)))
            End Sub)
    End Sub

    ' TESOURARIA > Tesouraria (Fz02MenuGastos) filtered by a category: an expense already reversed
    ' (its opposite entry booked, as FrmGastosExtorno books it) is not reversed a second time.
    <Fact>
    Public Sub UmLancamentoJaExtornadoNaoSeExtornaDeNovoNaCategoria()
        VendaOutrasTests.NaSessao(
            Sub(St)
                ' The session's current till is marked open before the expense is posted and
                ' reversed.
                NAVEGANDO.NÓS_A_MINHA_CAIXA.EstaAberto = True
                Dim Registos As New Lanrobex.Gastos(St)
                Dim Despesa As String = Registos.ADICIONAR("CX1", "CXI1", "0", "SN", 1500, Now.Date, "admin", 0, 1500, "Renda", "ODS", "Despesa", False, True, "0")
                ' FAZER_EXTORNO books the opposite entry, so tb08Gastos holds two rows from here
                ' on.
                Assert.True(Registos.FAZER_EXTORNO("CX1", "CXI1", "admin", Despesa, "Engano", True))
                Dim Abertas As New List(Of String)
                Using Janela As New Form, Lancamentos As New Fz02MenuGastos
                    Janela.Controls.Add(Lancamentos)
                    Janela.Show()
                    Lancamentos.comboCategoria.SelectedIndex = Lancamentos.comboCategoria.Items.IndexOf("Ordens de saque")
                    ' Single also checks that the expense appears exactly once under the category
                    ' filter.
                    Lancamentos.tabelaProdutos.Rows.Cast(Of DataGridViewRow)().Single(Function(L) CStr(L.Cells(1).Value) = Despesa).Selected = True
                    Durante(AddressOf Lancamentos.EfectuarExtornoDaOperaçãoToolStripMenuItem.PerformClick,
                            Function(Janela2)
                                ' Every modal window's type is recorded, and each one is declined
                                ' and closed.
                                Abertas.Add(Janela2.GetType().Name)
                                Return False
                            End Function)
                End Using
                ' Only a message box opened, and no reversal form.
                Assert.Equal({"MessageBoxForm"}, Abertas)
                ' Still two rows, the expense and its single reversal, so no second reversal was
                ' booked.
                Assert.Equal("2", CStr(SplitFormsTests.Consultar(St, "SELECT COUNT(*) FROM tb08Gastos")(0)))
            End Sub)
    End Sub

    ' TESOURARIA > Saldos (FrmSaldosResumo): the year's only receipt, deleted in the treasury's list
    ' (Fz02MenuGastos' Excluir keeps the row, marked), counts as nothing coming in; a 1500 expense goes out.
    <Fact>
    Public Sub SaldosDoAnoComAUnicaReceitaExcluida()
        VendaOutrasTests.NaSessao(
            Sub(St)
                Dim Registos As New Lanrobex.Gastos(St)
                Dim Receita As String = Registos.ADICIONAR("CX1", "CXI1", "0", "FR1", 3000, Now.Date, "admin", 0, 3000, "Vendas", "0", "Receita", False, True, "0")
                ' Marks the receipt as deleted; the row itself stays in the table.
                Assert.True(Registos.EXCLUIR_PARA_RECICLAGEM(Receita))
                Registos.ADICIONAR("CX1", "CXI1", "0", "SN", 1500, Now.Date, "admin", 0, 1500, "Água", "0", "Despesa", False, True, "0")
                Using Saldos As New FrmSaldosResumo
                    ' Shown, so the form loads and fills its totals.
                    Saldos.Show()
                    ' The expected text is built with the same formatter and arguments for 0 and
                    ' 1500, so the check depends on the amounts and not on how they are formatted.
                    Assert.Equal(Torvalor.Converter.COLOCAR_NO_FORMATO_CLIENTE(0.0, True, "AOA", 4), Saldos.textoEntradas.ButtonText)
                    Assert.Equal(Torvalor.Converter.COLOCAR_NO_FORMATO_CLIENTE(1500.0, True, "AOA", 4), Saldos.textoSaidas.ButtonText)
                End Using
            End Sub)
    End Sub

End Class
