Imports System.IO
Imports System.Reflection
Imports System.Windows.Forms
Imports Mono.Data.Sqlite
Imports PelvoBex
Imports Xunit

' The jobs of the REC. HUMANOS tile (employees, the attendance book, the HR settings, payroll) driven
' through the screens its menu opens, on a copy of the jalnevan database the build makes, with the
' session the start leaves; Dispose puts the session and the culture back.
<Collection("Sessao005")>
Public Class RHPeloMenuTests
    Implements IDisposable

    Private ReadOnly Cultura As Globalization.CultureInfo = Threading.Thread.CurrentThread.CurrentCulture
    Private ReadOnly Ligacao As Lanrobex.ApppConfig = VARIAVEIS_DE_CONEXAO.dalbenia
    Private ReadOnly Gostos As Lanrobex.Preferencias = NAVEGANDO.NÓS_GOSTAMOS
    Private ReadOnly Somos As Lanrobex.Parametros = NAVEGANDO.NÓS_SOMOS
    Private ReadOnly NossaCaixa As Lanrobex.Caixa = NAVEGANDO.NÓS_A_NOSA_CAIXA
    Private ReadOnly MinhaCaixa As Lanrobex.CaixaIndividual = NAVEGANDO.NÓS_A_MINHA_CAIXA
    Private ReadOnly Moedas As Lanrobex.Moeda = NAVEGANDO.NÓS_MOEDAS
    Private ReadOnly Livro As String = LivroDePontosJalnevanEP.dalbenia.String_de_Conexao
    Private ReadOnly St As String
    ' Two employees as the employee screen enters them: Rui in a category of 1000 Kz an hour, 8 hours a
    ' day, 22 days a month (176 000 a month), standard day 08H00-17H00; Eva without a bank account.
    Private ReadOnly Rui, Eva As String

    Public Sub New()
        Threading.Thread.CurrentThread.CurrentCulture = New Globalization.CultureInfo("pt-PT")
        St = Base("INSERT INTO tb02CategoriaFuncionario VALUES (1, 'C1', 'Técnico', 0, 1000, 1000, 1000, 1000, 8, 22, '', 1.5, '18', '60', 8, 0, 17, 0, 480, 1, 0, 1000);" &
                  "INSERT INTO tb02FuncoesParaFuncionario VALUES (1, 'FN1', 'Operador', 0, 18, 60, 0, '', 0);" &
                  "INSERT INTO tb12Bancos (Numeracao, CodigoDoBanco, Designacao, Abreviatura) VALUES (1, 'B1', 'Banco Um', 'BU');")
        VARIAVEIS_DE_CONEXAO.dalbenia = New Lanrobex.ApppConfig With {.String_de_Conexao = St, .Servidor = AppDomain.CurrentDomain.BaseDirectory}
        ' Preferencias' own constructor also reads MenataSystem beside the test host: the session takes
        ' the groups the HR screens read.
        Dim Sessao As Lanrobex.Preferencias = CType(Runtime.Serialization.FormatterServices.GetUninitializedObject(GetType(Lanrobex.Preferencias)), Lanrobex.Preferencias)
        Sessao.DE_PROGRAMADOR = New Lanrobex.ConstantesSIGENATICAS(St).BUSCAR_VARIAVEIS_DO_PROGRAMADOR()
        Sessao.DE_ESTADO = New Lanrobex.ConstantesDoEstado(St).BUSCAR_TODAS_CONSTANTES()
        Sessao.DE_GLOBAIS = New Lanrobex.PreferenciasGlobais(St).CRIA_PREFERENCIAS_GLOBAIS()
        Sessao.DE_EXPOSICAO = New Lanrobex.ConstantesExpostas(St).BUSCAR_VARIAVEIS_DE_ECRA()
        Sessao.DE_FACTURAS = New Lanrobex.PreferenciasDeFacturas(St).BUSCAR_TODAS()
        Sessao.DE_ECRAM = New Lanrobex.ConstantesDeResolucaoDeEcram(St).BUSCAR_VARIAVEIS_DE_ECRA()
        NAVEGANDO.NÓS_GOSTAMOS = Sessao
        NAVEGANDO.NÓS_SOMOS = New Lanrobex.Parametros(St)
        NAVEGANDO.NÓS_A_MINHA_CAIXA = New Lanrobex.CaixaIndividual(St) With {.CodigoCaixaIndividual = "CXI1"}
        EU2.USER_NAME = "admin"
        Dim Funcionarios As New Lanrobex.Funcionario(St)
        Rui = Funcionarios.ADICIONAR("Rui", "", "", "M", "Solteiro", New Date(1990, 1, 1), "BI1", New Date(2020, 1, 1), "Luanda", "", "", "Luanda", "", "", "", New Date(2024, 1, 1), "admin", "", "C1", "FN1", 1, "", "", "", "Angolana", "B1", "C1", "IB1")
        ' "Não possui conta bancária": the bank '0', account and IBAN "Vazio".
        Eva = Funcionarios.ADICIONAR("Eva", "Pai", "Mãe", "F", "Solteira", New Date(1992, 1, 1), "000000002LA041", New Date(2020, 1, 1), "Luanda", "Luanda", "Belas", "Luanda", "", "", "", New Date(2024, 1, 1), "admin", "", "C1", "FN1", 1, "Rua B", "923000000", "", "Angolana", "0", "Vazio", "Vazio")
    End Sub

    ''' <summary>The employee's photo, as the employee screen stores a picked picture (the screen shows it
    ''' when it opens him).</summary>
    Private Sub Fotografar(ByVal Codigo As String)
        Using Base As New SqliteConnection("Data Source=" & St.Split("'"c)(3)), Comando As New SqliteCommand("UPDATE tb02Funcionarios SET Fotografia = @Foto WHERE CodigoFuncionario = @Codigo", Base)
            Base.Open()
            Comando.Parameters.AddWithValue("@Foto", File.ReadAllBytes(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "100Foto.png")))
            Comando.Parameters.AddWithValue("@Codigo", Codigo)
            Comando.ExecuteNonQuery()
        End Using
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        VARIAVEIS_DE_CONEXAO.dalbenia = Ligacao
        NAVEGANDO.NÓS_GOSTAMOS = Gostos
        NAVEGANDO.NÓS_SOMOS = Somos
        NAVEGANDO.NÓS_A_NOSA_CAIXA = NossaCaixa
        NAVEGANDO.NÓS_A_MINHA_CAIXA = MinhaCaixa
        NAVEGANDO.NÓS_MOEDAS = Moedas
        LivroDePontosJalnevanEP.dalbenia.String_de_Conexao = Livro
        EU2.USER_NAME = ""
        Threading.Thread.CurrentThread.CurrentCulture = Cultura
    End Sub

    ''' <summary>Runs the job; each modal window it opens is handed once to Tratar (which may answer it)
    ''' and closed if still open; returns their types' names.</summary>
    Friend Shared Function Modais(ByVal Trabalho As Action, Optional ByVal Tratar As Action(Of Form) = Nothing) As List(Of String)
        Dim Nomes As New List(Of String)
        Dim Vistas As New HashSet(Of Form), Abertas As New HashSet(Of Form)
        Dim Erro As Exception = Nothing
        Using Relogio As New Timer With {.Interval = 200}
            AddHandler Relogio.Tick, Sub()
                                         For Each Janela As Form In Application.OpenForms.Cast(Of Form)().ToList()
                                             ' A window is answered at the tick after the one that first sees it, once its Load is over.
                                             If Janela.Modal AndAlso Not Abertas.Add(Janela) AndAlso Vistas.Add(Janela) Then
                                                 Nomes.Add(Janela.GetType().Name)
                                                 ' Answered after the tick, so a window it opens is seen by the next ticks.
                                                 ' A handler that throws fails the test with its exception, once the window is closed.
                                                 Janela.BeginInvoke(Sub()
                                                                        Try
                                                                            If Tratar IsNot Nothing Then Tratar(Janela)
                                                                        Catch Ex As Exception
                                                                            If Erro Is Nothing Then Erro = Ex
                                                                        Finally
                                                                            If Not Janela.IsDisposed AndAlso Janela.Visible Then Janela.Close()
                                                                        End Try
                                                                    End Sub)
                                             End If
                                         Next
                                     End Sub
            Relogio.Start()
            Trabalho()
        End Using
        If Erro IsNot Nothing Then Runtime.ExceptionServices.ExceptionDispatchInfo.Capture(Erro).Throw()
        Return Nomes
    End Function

    ''' <summary>A click of the mouse on a cell, as the grid takes it (Mono raises CellClick on the press,
    ''' before it selects the cell).</summary>
    Friend Shared Sub Clicar(ByVal Tabela As DataGridView, ByVal Linha As Integer, ByVal Coluna As Integer)
        Dim Zona As Drawing.Rectangle = Tabela.GetCellDisplayRectangle(Coluna, Linha, False)
        Dim Rato As New MouseEventArgs(MouseButtons.Left, 1, Zona.X + Zona.Width \ 2, Zona.Y + Zona.Height \ 2, 0)
        For Each Evento As String In {"OnMouseDown", "OnMouseUp"}
            GetType(DataGridView).GetMethod(Evento, BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(Tabela, {Rato})
        Next
    End Sub

    Private Function Consultar(ByVal Sql As String) As String
        Using Base As New SqliteConnection("Data Source=" & St.Split("'"c)(3)), Comando As New SqliteCommand(Sql, Base)
            Base.Open()
            Return Convert.ToString(Comando.ExecuteScalar())
        End Using
    End Function

    ' Funcionários (FzMenuFuncionarios2): a click on an employee's row enables edit and delete; Editar
    ' opens the employee without a bank account, as saved, and saves him again.
    <Fact>
    Public Sub FuncionarioSemContaBancariaEditadoPeloCliqueNaLinha()
        Fotografar(Eva)
        Using Janela As New Form With {.Size = New Drawing.Size(1200, 700)}, Menu As New FzMenuFuncionarios2 With {.Dock = DockStyle.Fill}
            Janela.Controls.Add(Menu)
            Janela.Show()
            Dim Linha As Integer = Menu.TABELA2.Rows.Cast(Of DataGridViewRow)().Single(Function(L) CStr(L.Cells(1).Value) = Eva).Index
            Clicar(Menu.TABELA2, Linha, 2)
            Assert.True(Menu.botaoEditar.Enabled)
            Dim Vistos As New List(Of String)
            Modais(AddressOf Menu.botaoEditar.PerformClick,
                   Sub(Ecra)
                       Dim Ficha = TryCast(Ecra, Frm02Funcionario)
                       If Ficha Is Nothing Then Vistos.Add(Ecra.Text) : Return
                       Vistos.AddRange({CStr(Ficha.selectorNaoPossuiContaBancaria.Checked), Ficha.comboBanco.Text, Ficha.rodapeCodigoDoBanco.Text})
                       Ficha.botaoAdicionar.PerformClick()
                   End Sub)
            Assert.Equal({"True", "Nenhum", "0", "Actualização de dados"}, Vistos)
        End Using
        Assert.Equal("0", Consultar("SELECT CodigoDoBanco FROM tb02Funcionarios WHERE CodigoFuncionario = '" & Eva & "'"))
    End Sub

    ' Funcionários → Declaração de serviço, with no company logo set: the declaration is written with the
    ' blank picture the build puts beside the program, under its number in three digits (the first, 001).
    <Fact>
    Public Sub DeclaracaoDeServicoSemLogotipoComONumeroEmTresAlgarismos()
        Dim Vistas As New List(Of String)
        Using Foto As New MenataJuntoAoAnfitriao("100Foto.png"), Janela As New Form With {.Size = New Drawing.Size(1200, 700)}, Menu As New FzMenuFuncionarios2 With {.Dock = DockStyle.Fill}
            Janela.Controls.Add(Menu)
            Janela.Show()
            Clicar(Menu.TABELA2, Menu.TABELA2.Rows.Cast(Of DataGridViewRow)().Single(Function(L) CStr(L.Cells(1).Value) = Rui).Index, 2)
            Try
                Modais(AddressOf Menu.botaoDeclaracaoDeServico.PerformClick, Sub(Ecra) Vistas.Add(Ecra.Text))
            Catch Ex As System.ComponentModel.Win32Exception
                ' The PDF written is then opened in the desktop's PDF viewer, which this machine has not.
            End Try
        End Using
        Assert.Equal({"É PARA EFEITO DE DE:", "JALNEVAN/Notificação"}, Vistas)
        Dim Leitor As New iTextSharp.text.pdf.PdfReader("DECLRui.pdf")
        Dim Pagina As String = System.Text.Encoding.ASCII.GetString(Leitor.GetPageContent(1))
        Leitor.Close()
        File.Delete("DECLRui.pdf")
        Assert.Contains("(001)Tj", Pagina)
    End Sub

    ' Definições → Painel de controlo (model 1, as installed): the "REC. HUMANDOS" node opens the HR
    ' settings at the first run's day and pay type, which save as they are.
    <Fact>
    Public Sub OPainelAbreAsDefinicoesDeRHQueSeGravam()
        Dim Vistos As New List(Of String)
        Using New MenataJuntoAoAnfitriao
            Dim Abertas = Modais(AddressOf ModuloModulos.ABRIR_PAINEL_DE_CONTROLO,
                                 Sub(Ecra)
                                     Dim Painel = TryCast(Ecra, FrmPainelDeControloM1)
                                     If Painel Is Nothing Then Return
                                     Dim Arvore = Painel.Controls.Find("MenuArvore", True).OfType(Of TreeView)().Single()
                                     Dim No As TreeNode = Arvore.Nodes.Cast(Of TreeNode)().Single(Function(N) N.Text = "REC. HUMANDOS")
                                     GetType(TreeView).GetMethod("OnNodeMouseClick", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(Arvore, {New TreeNodeMouseClickEventArgs(No, MouseButtons.Left, 1, 0, 0)})
                                     Dim Definicoes = Painel.Controls.Find("contentorSala", True).Single().Controls.OfType(Of Fz01ConfiguracoesRH)().Single()
                                     Vistos.AddRange({Definicoes.textoHoraEntrada1.Text, Definicoes.textoHoraSaida1.Text, Definicoes.comboTipoDeCalculo.Text})
                                     Definicoes.botaoGravar1.PerformClick()
                                 End Sub)
            Assert.Equal({"FrmPainelDeControloM1", "MessageBoxForm"}, Abertas)
        End Using
        Assert.Equal({"08H00", "17H00", "Salário Fixo"}, Vistos)
    End Sub

    ' The HR settings refuse an exit time whose minutes pass 59 (17H75): the day saved stays 17H00.
    <Fact>
    Public Sub UmaSaidaComMinutosAlemDe59NaoSeGrava()
        Using Menata As New MenataJuntoAoAnfitriao, Janela As New Form, Definicoes As New Fz01ConfiguracoesRH
            Janela.Controls.Add(Definicoes)
            Janela.Show()
            Definicoes.textoHoraSaida1.Text = "17H75"
            Assert.Equal({"MessageBoxForm"}, Modais(AddressOf Definicoes.botaoGravar1.PerformClick))
        End Using
        Dim Dia = New Lanrobex.ConstantesDoEstado(St).BUSCAR_TODAS_CONSTANTES()
        Assert.Equal({17, 0}, {Dia.Hora_de_Saida, Dia.Minuto_de_Saida})
    End Sub

    ' Liv. de Pontos (Fz01LivroDePontos): the day's page rubricated, every employee put on it, and a click
    ' on Rui's edit image marks him Presente for the first run's day, 08H00 to 17H00: 540 minutes worked,
    ' none wasted.
    <Fact>
    Public Sub UmDiaDePresencaComMinutosTrabalhados()
        Using Janela As New Form With {.Size = New Drawing.Size(1200, 700)}, Livro As New Fz01LivroDePontos With {.Dock = DockStyle.Fill}
            Janela.Controls.Add(Livro)
            Janela.Show()
            Modais(AddressOf Livro.botaoRubricar2.PerformClick)
            Modais(AddressOf Livro.AdicionarTodosFuncionáriosNoLivroToolStripMenuItem.PerformClick)
            Dim Linha As Integer = Livro.Tabela_Funcionario.Rows.Cast(Of DataGridViewRow)().Single(Function(L) CStr(L.Cells(1).Value) = Rui).Index
            Assert.Empty(Modais(Sub() Clicar(Livro.Tabela_Funcionario, Linha, 6)))
        End Using
        Assert.Equal("Presente|540|0", Consultar("SELECT Assinatura || '|' || CAST(MinutosTrabalhados AS INTEGER) || '|' || CAST(MinutosDisperdicados AS INTEGER) FROM tb02AssinaturaFuncionarios WHERE CodigoFuncionario = '" & Rui & "'"))
    End Sub

    ' Proc. Salarial (Fz01SalarioProcessa30) → Novo: a run left unconfirmed (no pre-expense) is cancelled
    ' and leaves no member behind; the next run pays each of the two employees his month once: base
    ' 176 000, the worker's INSS 3 % (5 280), the IRT of his bracket (15 815,20), net 154 904,80; the
    ' confirmed run's payslip (título de vencimento) shows them.
    <Fact>
    Public Sub ProcessamentoSalarialCanceladoEPagoComTituloDeVencimento()
        Using Janela As New Form With {.Size = New Drawing.Size(1200, 700)}, Lista As New Fz01SalarioProcessa30 With {.Dock = DockStyle.Fill}
            Janela.Controls.Add(Lista)
            Janela.Show()
            Assert.Equal({"FrmSalarioProcessa30"}, Modais(AddressOf Lista.botaoRubricar2.PerformClick))
            Assert.Equal("2", Consultar("SELECT COUNT(*) FROM tb02MembrosDaFolhaSalarial"))
            Lista.Tabela_Funcionario.Rows(0).Selected = True
            Modais(AddressOf Lista.botaoExcluir.PerformClick, Sub(Ecra) If Ecra.Text = "Confirmação de anulação!" Then Ecra.DialogResult = DialogResult.Yes)
            Assert.Equal("0|0", Consultar("SELECT (SELECT COUNT(*) FROM tb02ProcessamentoSalarial) || '|' || (SELECT COUNT(*) FROM tb02MembrosDaFolhaSalarial)"))

            Dim Folha As New List(Of String)
            Modais(AddressOf Lista.botaoRubricar2.PerformClick,
                   Sub(Ecra)
                       Dim Processa = TryCast(Ecra, FrmSalarioProcessa30)
                       If Processa Is Nothing Then Return
                       Folha.AddRange({CStr(Processa.tabelaProdutos.Rows.Count), Processa.rodapeSB.Text, Processa.rodapeINSS3.Text})
                       Processa.botaoNovo.PerformClick()
                   End Sub)
            Assert.Equal({"2", "352000", "10560"}, Folha)
            Dim Titulos As List(Of FolhaSalarialRELATORIO) = Nothing
            Lista.Tabela_Funcionario.Rows(0).Selected = True
            Assert.Equal({"FrmPresencasMensais"}, Modais(AddressOf Lista.botaoTituloVencimento.PerformClick,
                                                          Sub(Ecra) Titulos = CType(CType(Ecra, FrmPresencasMensais).ReportViewer1.LocalReport.DataSources.Single().Value, List(Of FolhaSalarialRELATORIO))))
            Assert.Equal({"EVA", "RUI"}, Titulos.Select(Function(T) T.NomeCompleto))
            For Each Titulo In Titulos
                Assert.Equal({176000.0, 5280.0}, {Titulo.SalarioBase, Titulo.Inss3})
                ' Taxable 170 720 in the 150 000-200 000 bracket: 12 500 + 16 % of 20 720.
                Assert.Equal(15815.2, Titulo.ValorIRT, 2)
                Assert.Equal(154904.8, Titulo.SalarioLiquido, 2)
            Next
        End Using
    End Sub

    ' Gestão de subsídios geral (FrmMenuSubssidios22): a taxable subsidy opened, its minimum typed and
    ' the edit cancelled; a new subsidy typed with its name alone is saved not taxable, with no minimum.
    <Fact>
    Public Sub SubsidioNovoDepoisDeUmaEdicaoCanceladaNaoEhTributavel()
        Using Menu As New frmMenuSoRH
            Modais(AddressOf Menu.GestãoDeSubsídiosGeralToolStripMenuItem.PerformClick,
                   Sub(Ecra)
                       Dim Subsidios = TryCast(Ecra, FrmMenuSubssidios22)
                       If Subsidios Is Nothing Then Return
                       Subsidios.Tabela.Rows.Cast(Of DataGridViewRow)().Single(Function(L) CStr(L.Cells(1).Value) = "BOSS").Selected = True
                       Subsidios.botaoEditar.PerformClick()
                       Subsidios.textoValorMinimo.Text = "500"
                       Subsidios.botaoCancelar.PerformClick()
                       Subsidios.botaoNovo.PerformClick()
                       Subsidios.textoDesignacao.Text = "Subsídio de férias"
                       Subsidios.botaoGravar.PerformClick()
                   End Sub)
        End Using
        Assert.Equal("False|0", Consultar("SELECT Impostavel || '|' || CAST(ValorMinimo AS INTEGER) FROM tb02CategoriasDeSubssidio WHERE Designacao = 'Subsídio de férias'"))
    End Sub

    ' Funcionários → Guia de marcha after a Declaração de serviço: the order number runs per document type
    ' and year, so the first travel order is 001 as the declaration was (ADICIONAR_DOCUMENTO with the
    ' arguments the two documents pass).
    <Fact>
    Public Sub AGuiaDeMarchaTemANumeracaoDoSeuTipo()
        Dim Documentos As New Lanrobex.DocumentosRh(St)
        Assert.Equal(1, Documentos.ADICIONAR_DOCUMENTO(Rui, "DS", "Banco"))
        Assert.Equal(1, Documentos.ADICIONAR_DOCUMENTO(Rui, "GM", "Guia"))
        Assert.Equal(2, Documentos.ADICIONAR_DOCUMENTO(Rui, "DS", "Escola"))
    End Sub

    ' The run's expense total is what the two employees cost, each net 154 905 (the member keeps
    ' it whole) + IRT 15 815,20 + the worker's INSS 5 280 + the employer's INSS 14 080 (8 %).
    <Fact>
    Public Sub ADespesaDoProcessamentoIncluiOINSSDoFuncionario()
        Using Janela As New Form With {.Size = New Drawing.Size(1200, 700)}, Lista As New Fz01SalarioProcessa30 With {.Dock = DockStyle.Fill}
            Janela.Controls.Add(Lista)
            Janela.Show()
            Dim Despesa As String = Nothing
            Modais(AddressOf Lista.botaoRubricar2.PerformClick, Sub(Ecra) If TypeOf Ecra Is FrmSalarioProcessa30 Then Despesa = CType(Ecra, FrmSalarioProcessa30).rodapeDespesaTotal.Text)
            Assert.Equal(2 * (154905 + 15815.2 + 5280 + 14080), CDbl(Despesa), 2)
        End Using
    End Sub

    ' Funções (FrmFuncionarioFuncao) → Editar: the role opens with its own name in black and no
    ' notice, as only another role's name counts as taken.
    <Fact>
    Public Sub AFuncaoAbertaParaEditarNaoSeDaPorRepetida()
        Using Funcoes As New FrmFuncionarioFuncao
            Funcoes.Show()
            Funcoes.Tabela.Rows.Cast(Of DataGridViewRow)().Single(Function(L) CStr(L.Cells(1).Value) = "FN1").Selected = True
            Funcoes.botaoEditar.PerformClick()
            Assert.Equal({"Operador", "Black", "False"}, {Funcoes.textoDesignacao.Text, Funcoes.textoDesignacao.ForeColor.Name, CStr(Funcoes.legendaValidacao2.Visible)})
        End Using
    End Sub

    ' The state's parameters (Fz00ConfiguracaoDeConstantes): the dollar's rate changed and saved, the
    ' currency keeps the name and abbreviation stored.
    <Fact>
    Public Sub OsParametrosDoEstadoGravadosGuardamAMoeda()
        Dim Procurador As New Lanrobex.ProcuradorDePreferencias(St)
        Procurador.ACTUALIZAR_PREFERENCIA_STRING("EMPRESA_NomeDaMoeda", "Kwanza angolano")
        Procurador.ACTUALIZAR_PREFERENCIA_STRING("EMPRESA_ApelidoDaMoeda", "Kz")
        Using Menata As New MenataJuntoAoAnfitriao, Janela As New Form, Constantes As New Fz00ConfiguracaoDeConstantes
            Janela.Controls.Add(Constantes)
            Janela.Show()
            Constantes.textoDolar.Text = "900"
            Assert.Equal({"MessageBoxForm"}, Modais(AddressOf Constantes.botaoGravar.PerformClick))
        End Using
        Dim Estado = New Lanrobex.ConstantesDoEstado(St).BUSCAR_TODAS_CONSTANTES()
        Assert.Equal({"900", "Kwanza angolano", "Kz"}, {CStr(Estado.A7_Cambi_do_Dolar1), Estado.NomeDaMoeda, Estado.ApelidoDaMoeda})
    End Sub

    ' The third parties' rights (FzPrivTerceiros): Controlo total ticked for a user with none, and the
    ' panel left, the user holds the three rights.
    <Fact>
    Public Sub OControloTotalDeTerceirosSeGrava()
        Consultar("INSERT INTO Usuarios (Username, CodigoFuncionario) VALUES ('ana', '" & Eva & "')")
        Using Janela As New Form, Direitos As New FzPrivTerceiros, Outro As New TextBox
            Direitos.rodapeUsername.Text = "ana"
            Janela.Controls.AddRange({Direitos, Outro})
            Janela.Show()
            Direitos.selectorA00SuperGestorRh.Checked = True
            Janela.ValidateChildren()
        End Using
        Dim Direito = New Lanrobex.PrivilegiosDaTerceiros(St).BUSCAR_POR_USERNAME("ana")
        Assert.Equal({True, True, True}, {Direito.D01_Gerir_Clientes, Direito.D02_Gerir_Fornecedores, Direito.D03_Gerir_Terceiros_avancado})
    End Sub

End Class

' The time clock (004) from its start: the sign-in (F000LOGIN) on the server folder, as its splash opens it.
<Collection("Livro de pontos")>
Public Class RelogioDePontoPrimeiroDiaTests

    ' The first sign-in of the day, on a first run's database, opens today's page at the first run's day
    ' (08H00-17H00) and the employee's menu, where he clocks in.
    <Fact>
    Public Sub APrimeiraAssinaturaDoDiaAbreAPaginaDeHoje()
        Dim Antes As String = LivroDePontosJalnevanEP.dalbenia.String_de_Conexao
        Dim Pasta As String = Path.Combine(Path.GetTempPath(), Guid.NewGuid().ToString("N"))
        Directory.CreateDirectory(Path.Combine(Pasta, "Dados", "Bancos"))
        Dim Banco As String = Path.Combine(Pasta, "Dados", "Bancos", "jalnevan.accdb")
        File.Copy(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "Dados", "Bancos", "jalnevan.accdb"), Banco)
        Dim St As String = "Provider='Microsoft.ACE.OLEDB.12.0';Data Source='" & Banco & "'"
        Using Ligacao As New SqliteConnection("Data Source=" & Banco), Comando As New SqliteCommand("INSERT INTO tb02CategoriaFuncionario VALUES (1, 'C1', 'Técnico', 0, 1000, 1000, 1000, 1000, 8, 22, '', 1.5, '18', '60', 8, 0, 17, 0, 480, 1, 0, 1000);" &
                                                                                                   "INSERT INTO tb02FuncoesParaFuncionario VALUES (1, 'FN1', 'Operador', 0, 18, 60, 0, '', 0);", Ligacao)
            Ligacao.Open()
            Comando.ExecuteNonQuery()
        End Using
        ' An employee entered as the employee screen does; his signature code is his employee code.
        Dim Rui As String = New Lanrobex.Funcionario(St).ADICIONAR("Rui", "", "", "M", "Solteiro", New Date(1990, 1, 1), "BI1", New Date(2020, 1, 1), "Luanda", "", "", "Luanda", "", "", "", New Date(2024, 1, 1), "admin", "", "C1", "FN1", 1, "", "", "", "Angolana", "0", "Vazio", "Vazio")
        Try
            Dim Menu As New List(Of String)
            Using Entrada As New LivroDePontosJalnevanEP.F000LOGIN
                Entrada.rodapeCaminhoDoServidor.Text = Pasta
                Entrada.Show()
                Entrada.textoSenha.Text = Rui
                Dim Abertas = RHPeloMenuTests.Modais(AddressOf Entrada.botaoEntrar.PerformClick,
                                                     Sub(Ecra)
                                                         Dim Principal = TryCast(Ecra, LivroDePontosJalnevanEP.FrmMENUPRINCIPAL)
                                                         If Principal Is Nothing Then Return
                                                         Menu.Add(Principal.textoNomeCompleto.Text)
                                                         Principal.botaoEntrada.PerformClick()
                                                         Menu.Add(CStr(Principal.botaoEntrada.Visible))
                                                     End Sub)
                Assert.Equal({"FrmMENUPRINCIPAL", "MessageBoxForm"}, Abertas)
            End Using
            Assert.Equal({"Olá, Sr. Rui", "False"}, Menu)
            Dim Pagina As New Lanrobex.PaginaDoLivroDePontos(St)
            Assert.True(Pagina.EXISTE_UMA_PAGINA_PARA_HOJE(Now.Date))
            Dim Assinante = New Lanrobex.AssinaturaDoLivroDePontos(St).BUSCAR_ASSINATURA_DE_UM_FUNCIONÁRIO7777777777777777(Pagina.BUSCAR_CODIGO_DE_UMA_PAGINA_DO_LIVRO_DESTA_DATA(Now.Date), Rui)
            Assert.True(Assinante.Assinoua_entrada)
        Finally
            LivroDePontosJalnevanEP.dalbenia.String_de_Conexao = Antes
        End Try
    End Sub

End Class
