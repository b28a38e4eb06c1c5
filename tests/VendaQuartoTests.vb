' Seeds a free room whose night costs 10000 plus 14% VAT, points the program's shared globals at
' that session, sells the room through the rooms panel and checks what the sale stored.
' VenderPeloPainel double-clicks the panel's grid. That opens the sale screen as a modal dialog,
' so a 200 ms timer does the work inside the dialog while the double-click call is blocked. The
' session's tills, currency, parameters, signing key and user are all set before the sale, because
' the panel and screen read them. The Finally block restores or clears each global the test
' touched, so later tests do not inherit them.
Imports System.Windows.Forms
Imports PelvoBex
Imports Xunit

' The hotel's room sale (FrmTelaDeVendaQuarto) opened from the rooms panel (Fz02MenuQuartosDepreciando)
' as a receptionist opens it, driven under Xvfb on a copy of the jalnevan database the build makes.
Public Class VendaQuartoTests

    ' A free room of a category whose night is a general service of 10000 with 14% VAT, and cash paid
    ' into the till (the FR's series is a first-run row). The panel sells to client '0', the final consumer that the
    ' schema's first run makes.
    Private Const Quarto As String =
        "INSERT INTO tb17CategoriaQuartos (Numeracao, CodigoCategoriaQuarto, Designacao, DescricaoParaLegenda, Comentario, Excluido) VALUES (1, 'CQ1', 'Duplo', '', '', 0);" &
        "INSERT INTO tb17Quartos (Numeracao, CodigoCategoriaQuarto, CodigoQuarto, CodigoDeBarras, Designacao, NumeroDeCamas, EstaOcupado, EstadoDoQuartoPT, DataHoraLivre, CodigoCliente, Comentario, Excluido) VALUES (1, 'CQ1', 'QT1', '', 'Quarto 101', 2, 0, 'Livre', '2026-01-05', '0', '', 0);" &
        "INSERT INTO tb011CategoriaServicos (Numeracao, CodigoCategoriaServico, Designacao, Comentario, Excluido) VALUES (1, 'CS1', 'Hotelaria', '', 0);" &
        "INSERT INTO tb011Servicos (Numeracao, CodigoCategoriaServico, CodigoServico, CodigoDeBarras, Designacao, QuantidadeGrossista, PrecoDeVenda, ValeIVA, ValePrecoFixo, PrecoFixoDeCompra, DataRegisto, EmPromocao, DescontoDePromocao, CodigoDoImposto, CodigoDoImpostoAGT, NomeDoImposto, TaxaDoImposto, CodigoCategoriaImpostoAGT, CodigoMotivo, DesignacaoDoMotivo, TempoDeGarantia, Excluido, CodigoBasePartida, CodigoBaseChegada, Comentario, CodigoTipoRetencao, PossuiRetencaoNaFonte, TaxaRetencaoNaFonte, NomeRetencaoNaFonte, CodigoTipoRetencaoAGT, DescricaoRetencaoAGT) " &
        "VALUES (1, 'CS1', 'SV1', '', 'Alojamento', 1, '10000', 1, 1, '0', '2026-01-05', 0, '0', 'IMP01', 'NOR', 'IVA 14%', '14', 'IVA', 'IVA', 'Sem isenção', 0, 0, '', '', '', 'Padrao', 'False', 0, '', '', '');" &
        "INSERT INTO tb17ServicosDoQuarto (Numeracao, CodigoCategoriaQuarto, CodigoServico, CodigoServicoDoQuarto, DesignacaoDoServico, PrecoDeVendaSemIva, TempoEmHoras, Excluido) VALUES (1, 'CQ1', 'SV1', 'SQ1', 'Noite', 10000, 24, 0);" &
        "UPDATE tb100FormasDePgmto SET Conta = 'Caixa', Comentario = '';"

    <Fact>
    Public Sub VendaDoQuartoPeloPainelEhConfirmadaEOcupaOQuarto()
        ' The culture, connection settings and preferences are kept here because the test
        ' overwrites these shared globals; Finally puts them back.
        Dim Cultura As Globalization.CultureInfo = Threading.Thread.CurrentThread.CurrentCulture
        Dim Ligacao As Lanrobex.ApppConfig = VARIAVEIS_DE_CONEXAO.dalbenia
        Dim Gostos As Lanrobex.Preferencias = NAVEGANDO.NÓS_GOSTAMOS
        ' CDbl and the screens parse the amounts under the thread's culture, so that culture is
        ' fixed for the whole test.
        Threading.Thread.CurrentThread.CurrentCulture = New Globalization.CultureInfo("pt-PT")
        Try
            ' Every data object built below gets St, so it works on the same session that received
            ' the seed rows.
            Dim St As String = SplitFormsTests.Sessao()
            SplitFormsTests.Consultar(St, Quarto)
            ' The session the start and the opened till leave; no copies, so nothing is printed.
            NAVEGANDO.NÓS_GOSTAMOS.DE_ECRAM = New Lanrobex.ConstantesDeResolucaoDeEcram(St).BUSCAR_VARIAVEIS_DE_ECRA()
            NAVEGANDO.NÓS_GOSTAMOS.DE_GLOBAIS = New Lanrobex.PreferenciasGlobais(St).CRIA_PREFERENCIAS_GLOBAIS()
            NAVEGANDO.NÓS_GOSTAMOS.DE_FACTURAS_de_PS = New Lanrobex.PreferenciasDePS(St)
            NAVEGANDO.NÓS_A_NOSA_CAIXA = New Lanrobex.Caixa(St) With {.Codigo_Caixa = "CXG1"}
            NAVEGANDO.NÓS_A_MINHA_CAIXA = New Lanrobex.CaixaIndividual(St) With {.CodigoCaixaIndividual = "CXI1"}
            NAVEGANDO.NÓS_MOEDAS = New Lanrobex.Moeda(St) With {.CodigoMoeda = "AOA", .TaxaDeCambio = 1}
            NAVEGANDO.NÓS_SOMOS = New Lanrobex.Parametros(St) With {.EnderecoXML = "Vazio"}
            ' Each run makes a fresh key pair; ToXmlString(True) includes the private parameters,
            ' which are stored as the private key.
            Using Rsa As New Security.Cryptography.RSACryptoServiceProvider(512)
                VARIAVEIS_DE_CONEXAO.dalbenia.NsabiYamePrivada = Rsa.ToXmlString(True)
            End Using
            EU2.USER_NAME = "admin"

            Dim Codigo As String = VenderPeloPainel()
            Dim Venda As Object() = SplitFormsTests.Consultar(St, "SELECT Confirmada, ValorVenda, ImpostoDeConsumo, ValorCaixa, CodigoDoDocumentoNoSaft FROM tb011VendasServicos WHERE CodigoVendaServico = '" & Codigo & "'")
            Assert.True(CBool(Venda(0)))
            ' VAT is 10000 × 14% = 1400, so the till receives 10000 + 1400 = 11400.
            Assert.Equal({10000.0, 1400.0, 11400.0}, {CDbl(Venda(1)), CDbl(Venda(2)), CDbl(Venda(3))})
            ' The series is fresh, so this sale is the first FR of the year and takes number 1.
            Assert.Equal("FR " & Now.Year & "/1", Venda(4))
            Dim Linha As Object() = SplitFormsTests.Consultar(St, "SELECT CodigoServico, Quantidade FROM tb011DetalheServicosRealizados WHERE CodigoVendaServico = '" & Codigo & "'")
            ' The quantity goes through CDbl before ToString, so it compares as "1" whether it was
            ' stored as text or as a number.
            Assert.Equal({"SV1", "1"}, {Linha(0), CDbl(Linha(1)).ToString()})
            Assert.Equal(1400.0, CDbl(SplitFormsTests.Consultar(St, "SELECT ValorTotalDoImposto FROM tb100DocumentosSaft WHERE CodigoDocumento = 'FR " & Now.Year & "/1'")(0)))
            Dim Ocupacao As Object() = SplitFormsTests.Consultar(St, "SELECT CodigoServicoQuarto, CodigoCliente, ValorTotal FROM tb17OcupacoesDeQuarto WHERE CodigoQuarto = 'QT1'")
            ' The occupation records the VAT-inclusive 11400 and client '0', the client the panel
            ' sells to.
            Assert.Equal({"SQ1", "0", "11400"}, {Ocupacao(0), Ocupacao(1), CDbl(Ocupacao(2)).ToString()})
            Assert.True(CBool(SplitFormsTests.Consultar(St, "SELECT EstaOcupado FROM tb17Quartos WHERE CodigoQuarto = 'QT1'")(0)))
        Finally
            ' The tills, currency and parameters did not exist before the test, so they are
            ' cleared rather than restored.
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

    ''' <summary>
    ''' Double-clicks the panel's only room, which opens the sale as a dialog; once it shows, takes
    ''' the room's night, pays and confirms. Message boxes are closed as they show; returns the
    ''' sale's code.
    ''' </summary>
    Private Shared Function VenderPeloPainel() As String
        ' The timer's handler writes these two values, and they are read after the Using ends. An
        ' assertion that fails inside a tick is kept in Falha instead of being lost in the message
        ' loop.
        Dim Codigo As String = Nothing
        Dim Falha As Exception = Nothing
        Using Janela As New Form, Painel As New Fz02MenuQuartosDepreciando, Relogio As New Timer With {.Interval = 200}
            Janela.Controls.Add(Painel)
            Janela.Show()
            AddHandler Relogio.Tick, Sub()
                                         ' Each tick closes every modal window except the sale
                                         ' screen, such as message boxes.
                                         Dim Avisos = Application.OpenForms.Cast(Of Form)().Where(Function(F) F.Modal AndAlso TypeOf F IsNot FrmTelaDeVendaQuarto).ToList()
                                         Avisos.ForEach(Sub(F) F.Close())
                                         Dim Ecra As FrmTelaDeVendaQuarto = Application.OpenForms.OfType(Of FrmTelaDeVendaQuarto)().FirstOrDefault()
                                         ' The sale is worked only on a tick where no other window
                                         ' was closed. Once Codigo is set, later ticks do nothing,
                                         ' so the sale is driven exactly once.
                                         If Avisos.Count > 0 OrElse Ecra Is Nothing OrElse Codigo IsNot Nothing Then Return
                                         Codigo = Ecra.rodapeCodigoFactura.Text
                                         Try
                                             Assert.Equal("Quarto 101", Ecra.comboQuartos.Text)
                                             Ecra.comboServico.SelectedIndex = Ecra.comboServico.Items.IndexOf("Noite")
                                             Ecra.Button1.PerformClick()
                                             ' Button1 adds the selected service, so the basket
                                             ' holds one line: the night.
                                             Assert.Equal(1, Ecra.tabelaProdutos.Rows.Count)
                                             Assert.Equal(11400.0, CDbl(Ecra.rodapeTotalGeralaPagar.Text))
                                             ' Less than the total keeps the sale from being confirmed.
                                             Ecra.textoValorCaixa.Text = "10000"
                                             Assert.False(Ecra.botaoConfirmarSo.Enabled)
                                             Ecra.textoValorCaixa.Text = "11400"
                                             Ecra.botaoConfirmarSo.PerformClick()
                                         Catch Erro As Exception
                                             Falha = Erro
                                         End Try
                                         ' If confirmation left the screen open, closing it ends
                                         ' the dialog so that the blocked double-click call can
                                         ' return.
                                         If Not Ecra.IsDisposed AndAlso Ecra.Visible Then Ecra.Close()
                                     End Sub
            Relogio.Start()
            Painel.tabelaProdutos.Rows(0).Selected = True
            ' OnCellDoubleClick is protected, so it is called by reflection on column 1 of row 0.
            ' The call does not return while the sale dialog is open, and the timer's ticks run
            ' inside the dialog's message loop.
            GetType(DataGridView).GetMethod("OnCellDoubleClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(Painel.tabelaProdutos, {New DataGridViewCellEventArgs(1, 0)})
            ' By this point the dialog has closed, so the timer is stopped before the Using
            ' disposes it.
            Relogio.Stop()
        End Using
        ' A failure kept by a tick is thrown here, wrapped, so that the test fails with the
        ' original error as the inner exception.
        If Falha IsNot Nothing Then Throw New Exception("A venda do quarto falhou", Falha)
        Return Codigo
    End Function

End Class
