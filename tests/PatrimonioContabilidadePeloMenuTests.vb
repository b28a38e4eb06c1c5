Imports System.IO
Imports System.Windows.Forms
Imports Mono.Data.Sqlite
Imports PelvoBex
Imports Xunit

' The G. PATRIMONIAL and CTBL. GERAL tiles' jobs, through their menus' own items and the
' screens they open, on a copy of the built jalnevan database in the session the login leaves.
Public Class PatrimonioContabilidadePeloMenuTests
    Implements IDisposable

    Private ReadOnly Ligacao As Lanrobex.ApppConfig = dalbenia
    Private ReadOnly Somos As Lanrobex.Parametros = NAVEGANDO.NÓS_SOMOS, Gostos As Lanrobex.Preferencias = NAVEGANDO.NÓS_GOSTAMOS
    Private ReadOnly Caixa As Lanrobex.Caixa = NAVEGANDO.NÓS_A_NOSA_CAIXA, MinhaCaixa As Lanrobex.CaixaIndividual = NAVEGANDO.NÓS_A_MINHA_CAIXA
    Private ReadOnly Moedas As Lanrobex.Moeda = NAVEGANDO.NÓS_MOEDAS, Utilizador As String = EU2.USER_NAME
    Private ReadOnly Cultura As Globalization.CultureInfo = Threading.Thread.CurrentThread.CurrentCulture
    Private ReadOnly Menata As New MenataJuntoAoAnfitriao
    Private ReadOnly St As String

    ''' <summary>
    ''' As the login leaves the program (frmLoginNovo.ENTRAR_MESMO), in the user's culture: the user,
    ''' the session read from the database, then today's journal with the general till. The session
    ''' also reads MenataSystem beside Application.StartupPath (the test host's folder), put there when
    ''' none is; the time clock's part reads the Servidor folder, the built one beside the tests.
    ''' </summary>
    Public Sub New()
        Threading.Thread.CurrentThread.CurrentCulture = New Globalization.CultureInfo("pt-PT")
        St = BancoDeTeste.Base()
        dalbenia = New Lanrobex.ApppConfig With {.String_de_Conexao = St, .Servidor = AppDomain.CurrentDomain.BaseDirectory.TrimEnd("/"c, "\"c)}
        EU2.Cria("admin")
        Iniciando.Carregar_Valores("admin")
        Call New Lanrobex.Diario(St).ADICIONAR_DIARIO_INCLUIR_CAIXA_GERAL(Now.Date, False, "admin")
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        dalbenia = Ligacao
        NAVEGANDO.NÓS_SOMOS = Somos
        NAVEGANDO.NÓS_GOSTAMOS = Gostos
        NAVEGANDO.NÓS_A_NOSA_CAIXA = Caixa
        NAVEGANDO.NÓS_A_MINHA_CAIXA = MinhaCaixa
        NAVEGANDO.NÓS_MOEDAS = Moedas
        EU2.USER_NAME = Utilizador
        Threading.Thread.CurrentThread.CurrentCulture = Cultura
        Menata.Dispose()
    End Sub

    ''' <summary>
    ''' Runs the job; each modal window it opens is handed once to Passo, which works it and says
    ''' whether it did; the others (message boxes among them) are closed.
    ''' </summary>
    Private Shared Sub Conduzir(ByVal Trabalho As Action, ByVal Passo As Func(Of Form, Boolean))
        Dim Vistas As New HashSet(Of Form)
        Using Relogio As New Timer With {.Interval = 200}
            AddHandler Relogio.Tick, Sub()
                                         For Each Janela As Form In Application.OpenForms.Cast(Of Form)().Where(Function(F) F.Modal AndAlso Vistas.Add(F)).ToList()
                                             If Not Passo(Janela) Then Janela.Close()
                                         Next
                                     End Sub
            Relogio.Start()
            Trabalho()
        End Using
    End Sub

    ''' <summary>Runs the job, closing the message boxes it shows (a timer does not tick again inside its
    ''' own handler under Mono, so a step that clicks inside Conduzir clicks through this).</summary>
    Private Shared Sub Avisado(ByVal Trabalho As Action)
        Conduzir(Trabalho, Function(Janela) False)
    End Sub

    ''' <summary>Every row the SQL gives, straight from the SQLite file.</summary>
    Private Function Linhas(ByVal Sql As String) As List(Of Object())
        Dim Lista As New List(Of Object())
        Using Base As New SqliteConnection("Data Source=" & St.Split("'"c)(3))
            Base.Open()
            Using Leitor = New SqliteCommand(Sql, Base).ExecuteReader()
                While Leitor.Read()
                    Dim Valores(Leitor.FieldCount - 1) As Object
                    Leitor.GetValues(Valores)
                    Lista.Add(Valores)
                End While
            End Using
        End Using
        Return Lista
    End Function

    Private Shared Function Coluna(ByVal Tabela As DataGridView, ByVal Indice As Integer) As List(Of String)
        Return Tabela.Rows.Cast(Of DataGridViewRow)().Where(Function(L) Not L.IsNewRow).Select(Function(L) CStr(L.Cells(Indice).Value)).ToList()
    End Function

    ' G. PATRIMONIAL > Categorias > Novo > Gravar: the category is saved with the screen's rate and
    ' life (20 %, 5 years) and listed.
    <Fact>
    Public Sub UmaCategoriaNovaEhGravadaELista()
        Dim Listadas As New List(Of String)
        Using Menu As New frmMenuSoPatrimunio
            Conduzir(AddressOf Menu.menuCategorias.PerformClick,
                     Function(Janela)
                         Dim Ecra = TryCast(Janela, F14CategoriasEJuros)
                         If Ecra Is Nothing Then Return False
                         Ecra.botaoNovo.PerformClick()
                         Ecra.textoDesignacao.Text = "Equipamento informático"
                         Avisado(AddressOf Ecra.botaoGravar.PerformClick)
                         Listadas.AddRange(Coluna(Ecra.Tabela, 2))
                         Ecra.Close()
                         Return True
                     End Function)
        End Using
        Assert.Equal({"Equipamento informático"}, Listadas)
        Dim Gravada = Linhas("SELECT CodigoCategoriaImobilizado, Taxa, Tempo, UnidadeDeTempo FROM tb06CategoriaImobilizados").Single()
        Assert.Equal({"001", "20", "5", "Anos"}, Gravada.Select(Function(V) CStr(V)))
    End Sub

    ' BENS (fzMenuImobilizados1, in the work area as the menu puts it) > Novo registers an asset of the
    ' category, bought two years ago; the list shows it and Visualizar its straight-line
    ' depreciation: 48 000 a year, 96 000 so far, 144 000 left.
    <Fact>
    Public Sub UmBemDaCategoriaMostraASuaAmortizacao()
        Lanrobex.CategoriaImobilizado.ADICIONAR(St, "Equipamento informático", 20, 5, "Anos", "1.1", "Corpórea", "Por Tempo de Vida Útil", "Sem comentário")
        Using Janela As New Form, Bens As New fzMenuImobilizados1
            Bens.Dock = DockStyle.Fill
            Janela.Controls.Add(Bens)
            Janela.Show()
            Conduzir(AddressOf Bens.botaoAdicionar.PerformClick,
                     Function(Aberta)
                         Dim Ficha = TryCast(Aberta, F14Imobilizados)
                         If Ficha Is Nothing Then Return False
                         Ficha.comboCategoria.SelectedItem = "Equipamento informático"
                         Ficha.textoDesignacao.Text = "Computador portátil"
                         Ficha.textoPreco.Text = "240000"
                         Ficha.dataCompra.Value = Now.Date.AddDays(-730)
                         Avisado(AddressOf Ficha.botaoGuardar.PerformClick)
                         Return True
                     End Function)
            Assert.Equal({"Computador portátil"}, Coluna(Bens.Tabela, 2))
        End Using
        Dim Valores As New List(Of String)
        Using Janela As New Form, Bens As New fzMenuImobilizados1
            Janela.Controls.Add(Bens)
            Janela.Show()
            Assert.Equal({"Computador portátil"}, Coluna(Bens.Tabela, 2))
            Bens.Tabela.Rows(0).Selected = True
            Conduzir(AddressOf Bens.botaoCategoria.PerformClick,
                     Function(Aberta)
                         Dim Ficha = TryCast(Aberta, FImobilizadoDemonstracao)
                         If Ficha Is Nothing Then Return False
                         Valores.AddRange({Ficha.textoAmortizacaoTotal.Text, Ficha.textoAmortizacaoAcumulada.Text, Ficha.textoValorResidual.Text})
                         Ficha.Close()
                         Return True
                     End Function)
        End Using
        Assert.Equal({48000.0, 96000.0, 144000.0}.Select(Function(V) Format(V, "###,##.00")), Valores)
    End Sub

    ' Ferramentas > PGC: an account is added under a class of the chart (the first-run classes) and
    ' shows under it.
    <Fact>
    Public Sub UmaContaEhAdicionadaNumaClasse()
        Dim Contas As New List(Of String), Ramos As New List(Of String)
        Using Menu As New frmMenuSoCtblGeral
            Conduzir(AddressOf Menu.UmToolStripMenuItem.PerformClick,
                     Function(Janela)
                         Dim Plano = TryCast(Janela, FMenuPGC)
                         If Plano Is Nothing Then Return False
                         Plano.TreeView1.SelectedNode = Plano.TreeView1.Nodes.Cast(Of TreeNode)().Single(Function(N) N.Text = "4-Meios monetários")
                         Dim Painel = Plano.Panel5.Controls.OfType(Of FzContas)().Single()
                         Painel.textoConta.Text = "45"
                         Painel.comboNatureza.Text = "Devedora"
                         Painel.textoDesignacao.Text = "Caixa"
                         Avisado(AddressOf Painel.Button1.PerformClick)
                         Contas.AddRange(Coluna(Painel.tabelaProdutos, 2))
                         Plano.ActualizarOPGCToolStripMenuItem.PerformClick()
                         Ramos.AddRange(Plano.TreeView1.Nodes.Cast(Of TreeNode)().Single(Function(N) N.Text = "4-Meios monetários").Nodes.Cast(Of TreeNode)().Select(Function(N) N.Text))
                         Plano.Close()
                         Return True
                     End Function)
        End Using
        Assert.Equal({"Caixa"}, Contas)
        Assert.Equal({"45-Caixa"}, Ramos)
        Assert.Equal({"4", "45", "Caixa", "Devedora"}, Linhas("SELECT Classe, Conta, Designacao, Natureza FROM tb09Contas").Single().Select(Function(V) CStr(V)))
    End Sub

    Private Const Contas As String = "INSERT INTO tb09Contas (Numeracao, Classe, Conta, Designacao, Natureza) VALUES (1, 4, 45, 'Caixa', 'Devedora'), (2, 6, 62, 'Prestações de serviços', 'Credora');"

    ''' <summary>The lines given (account, D or C, amount) are added one by one in FLancamentoPersonal, as
    ''' Diversos000's Adicionar opens it.</summary>
    Private Shared Sub Adicionar(ByVal Diversos As Diversos000, ByVal ParamArray Lancamentos() As (Conta As String, Operacao As String, Valor As String))
        For Each Lancamento In Lancamentos
            Conduzir(AddressOf Diversos.botaoAdicionar.PerformClick,
                     Function(Janela)
                         Dim Linha = TryCast(Janela, FLancamentoPersonal)
                         If Linha Is Nothing Then Return False
                         Linha.textoConta.Text = Lancamento.Conta
                         Linha.comboOperação.Text = Lancamento.Operacao
                         Linha.textoValor.Text = Lancamento.Valor
                         Avisado(AddressOf Linha.Button1.PerformClick)
                         Return True
                     End Function)
        Next
    End Sub

    ' LANÇAMENTOS > Diversos: a line on an account that is not in the chart is listed (its name not
    ' identified) instead of breaking the list; Lançar refuses lines whose debits and credits differ.
    <Fact>
    Public Sub UmaContaInexistenteEhListadaEODesequilibrioRecusado()
        Using Base As New SqliteConnection("Data Source=" & St.Split("'"c)(3)), Comando As New SqliteCommand(Contas, Base)
            Base.Open()
            Comando.ExecuteNonQuery()
        End Using
        Dim Nomes As New List(Of String)
        Using Menu As New frmMenuSoCtblGeral
            Conduzir(AddressOf Menu.subMenuLancamentoDiverso.PerformClick,
                     Function(Janela)
                         Dim Diversos = TryCast(Janela, Diversos000)
                         If Diversos Is Nothing Then Return False
                         Adicionar(Diversos, ("99", "D", "500"), ("62", "C", "400"))
                         Nomes.AddRange(Coluna(Diversos.tabela, 2))
                         Avisado(AddressOf Diversos.botaoLancar.PerformClick)
                         Diversos.Close()
                         Return True
                     End Function)
        End Using
        Assert.Equal({"Nome não identificado", "Prestações de serviços"}, Nomes)
        Assert.Empty(Linhas("SELECT * FROM tb05Lancamentos"))
        Assert.Equal(2, Linhas("SELECT * FROM tbAjudaLancamentoContabil").Count)
    End Sub

    ' A balanced entry made in Diversos (Caixa 500 against services) shows in the trial balance that
    ' the menu's "Balancete" item opens (F02PreRelatBalancete2, today): each account's debit
    ' and credit, and the totals agree.
    <Fact>
    Public Sub OBalanceteMostraOLancamentoEquilibrado()
        Using Base As New SqliteConnection("Data Source=" & St.Split("'"c)(3)), Comando As New SqliteCommand(Contas, Base)
            Base.Open()
            Comando.ExecuteNonQuery()
        End Using
        Dim Balancete As New List(Of BalanceteDeVerifRELATORIO01)
        Using Menu As New frmMenuSoCtblGeral
            Conduzir(AddressOf Menu.subMenuLancamentoDiverso.PerformClick,
                     Function(Janela)
                         Dim Diversos = TryCast(Janela, Diversos000)
                         If Diversos Is Nothing Then Return False
                         Adicionar(Diversos, ("45", "D", "500"), ("62", "C", "500"))
                         Avisado(AddressOf Diversos.botaoLancar.PerformClick)
                         Diversos.Close()
                         Return True
                     End Function)
            Conduzir(AddressOf Menu.subMenuBalancete.PerformClick,
                     Function(Janela)
                         If TypeOf Janela Is F02PreRelatBalancete2 Then
                             Conduzir(AddressOf CType(Janela, F02PreRelatBalancete2).Button1.PerformClick,
                                      Function(Relatorio)
                                          If Not TypeOf Relatorio Is FBalanceteDeVerif Then Return False
                                          Balancete.AddRange(CType(CType(Relatorio, FBalanceteDeVerif).ReportViewer1.LocalReport.DataSources.Single().Value, IEnumerable(Of BalanceteDeVerifRELATORIO01)))
                                          Relatorio.Close()
                                          Return True
                                      End Function)
                             Janela.Close()
                             Return True
                         End If
                         Return False
                     End Function)
        End Using
        Assert.Empty(Linhas("SELECT * FROM tbAjudaLancamentoContabil"))
        Assert.Equal({("45", "Caixa", 500.0, 0.0), ("62", "Prestações de serviços", 0.0, 500.0)},
                     Balancete.Select(Function(C) (C.CodigoDaConta, C.NomeDaConta, C.ValorDebito, C.ValorCredito)).OrderBy(Function(C) C.CodigoDaConta))
        Assert.All(Balancete, Sub(C) Assert.Equal("Green", C.CorDoLancamento))
    End Sub

    ' A balanced entry in cents (Caixa 0,10 and 0,20 against services 0,30), made in Diversos, leaves
    ' today's trial balance without posting errors.
    <Fact>
    Public Sub OBalanceteDeCentimosEquilibradosNaoAcusaErros()
        Using Base As New SqliteConnection("Data Source=" & St.Split("'"c)(3)), Comando As New SqliteCommand(Contas, Base)
            Base.Open()
            Comando.ExecuteNonQuery()
        End Using
        Using Menu As New frmMenuSoCtblGeral
            Conduzir(AddressOf Menu.subMenuLancamentoDiverso.PerformClick,
                     Function(Janela)
                         Dim Diversos = TryCast(Janela, Diversos000)
                         If Diversos Is Nothing Then Return False
                         Adicionar(Diversos, ("45", "D", "0,10"), ("45", "D", "0,20"), ("62", "C", "0,30"))
                         Avisado(AddressOf Diversos.botaoLancar.PerformClick)
                         Diversos.Close()
                         Return True
                     End Function)
        End Using
        Dim Balancete = BalanceteDeVerifRELATORIO01.LISTAR_OPERACOES_DO_DIA(Now.Date, Now.Date)
        Assert.Equal({"45", "62"}, Balancete.Select(Function(C) C.CodigoDaConta).OrderBy(Function(C) C))
        Assert.All(Balancete, Sub(C) Assert.Equal("Green", C.CorDoLancamento))
    End Sub

    ' A day the month lacks (31 of February, "Um Dia") is told as an invalid date, and no trial
    ' balance opens.
    <Fact>
    Public Sub UmDiaQueOMesNaoTemNaoAbreOBalancete()
        Dim Abertas As New List(Of String)
        Using Menu As New frmMenuSoCtblGeral
            Conduzir(AddressOf Menu.subMenuBalancete.PerformClick,
                     Function(Janela)
                         Dim Pedido = TryCast(Janela, F02PreRelatBalancete2)
                         If Pedido Is Nothing Then Return False
                         Pedido.comboTempo.SelectedIndex = 1
                         Pedido.textoDia1.Text = "31"
                         Pedido.textoMes1.Text = "02"
                         Conduzir(AddressOf Pedido.Button1.PerformClick,
                                  Function(Aberta)
                                      If Aberta IsNot Pedido Then Abertas.Add(Aberta.GetType().Name)
                                      Return Aberta Is Pedido
                                  End Function)
                         Pedido.Close()
                         Return True
                     End Function)
        End Using
        Assert.Equal({"MessageBoxForm"}, Abertas)
    End Sub

    ' DOCUMENTOS > "Relatório de vendas" (IR_PARA_MRELATORIO_DE_VENDAS) puts the sales report in the menu's
    ' work area, on the sales activity.
    <Fact>
    Public Sub OItemRelatorioDeVendasAbreORelatorioDeVendas()
        Using Menu As New frmMenuSoCtblGeral
            Menu.Show()
            Menu.subMenuVendaRelatorio.PerformClick()
            Dim Relatorio = Menu.contentorSala.Controls.OfType(Of fz02MenuRelatAdminEXPO)().Single()
            Assert.Equal("Venda", Relatorio.rodapeActividade.Text)
            Assert.Equal("Todos", Relatorio.comboNomes.Text)
        End Using
    End Sub

    ' CAIXA > Abrir opens the user's till with its opening balance (the menu's footer shows today's
    ' till), and MOVIMENTOS > NOVO then opens the entry form instead of asking for the till.
    <Fact>
    Public Sub ACaixaAbertaNoMenuDeixaLancarUmMovimentoNovo()
        Dim Abertas As New List(Of String)
        Using Menu As New frmMenuSoCtblGeral
            Menu.Show()
            Conduzir(AddressOf Menu.opcaoAbrirCaixa.PerformClick,
                     Function(Janela)
                         Dim Abertura = TryCast(Janela, FrmCaixaIndividual)
                         If Abertura Is Nothing Then Return False
                         Abertura.textoValorInicial.Text = "10000"
                         Abertura.botaoLancarPS.PerformClick()
                         Return True
                     End Function)
            Assert.True(NAVEGANDO.NÓS_A_MINHA_CAIXA.EstaAberto)
            Assert.Equal("0001", Menu.rodapeCodigoCaixa.Text)
            Menu.ToolStripButton1.PerformClick()
            Dim Movimentos = Menu.contentorSala.Controls.OfType(Of Fz02MenuLancamentosCTBL)().Single()
            Conduzir(AddressOf Movimentos.botaoAddReceita.PerformClick,
                     Function(Janela)
                         Abertas.Add(Janela.GetType().Name)
                         Return False
                     End Function)
        End Using
        Assert.Equal({"frmCompras"}, Abertas)
        Assert.Equal(10000.0, CDbl(Linhas("SELECT ValorInicial FROM tb05CaixasIndividual").Single()(0)))
    End Sub

    ' FrmCategoriaImobilizado > Editar > Gravar: a category stored with depreciation by mileage keeps
    ' its type when edited and saved.
    <Fact>
    Public Sub UmaCategoriaEditadaGuardaOSeuTipoDeAmortizacao()
        Lanrobex.CategoriaImobilizado.ADICIONAR(St, "Viaturas", 25, 4, "Anos", "1.1", "Corpórea", "Por Kilometragem", "Sem comentário")
        Using Ecra As New FrmCategoriaImobilizado
            Ecra.Show()
            Ecra.Tabela.Rows(0).Selected = True
            Ecra.botaoEditar.PerformClick()
            Avisado(AddressOf Ecra.botaoGravar.PerformClick)
        End Using
        Assert.Equal("Por Kilometragem", CStr(Linhas("SELECT TipoAmortizacao FROM tb06CategoriaImobilizados").Single()(0)))
    End Sub

End Class
