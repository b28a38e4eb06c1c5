Imports System.IO
Imports System.Windows.Forms
Imports Mono.Data.Sqlite
Imports PelvoBex
Imports Xunit

' The jobs of the HR screens that 005's menus open, through the business classes they
' call, on a copy of the jalnevan database the build makes, made the session's database as the start
' leaves it (the code reads VARIAVEIS_DE_CONEXAO.dalbenia and NAVEGANDO); each test puts the session
' and the culture back as it found them.
<Collection("Sessao005")>
Public Class PelvoBexRHTests
    Implements IDisposable

    Private ReadOnly Cultura As Globalization.CultureInfo = Threading.Thread.CurrentThread.CurrentCulture
    Private ReadOnly Ligacao As Lanrobex.ApppConfig = VARIAVEIS_DE_CONEXAO.dalbenia
    Private ReadOnly Gostos As Lanrobex.Preferencias = NAVEGANDO.NÓS_GOSTAMOS
    Private ReadOnly Somos As Lanrobex.Parametros = NAVEGANDO.NÓS_SOMOS
    Private St As String
    ' The employee the tests enter, as the employee screen enters him.
    Private Rui As String

    Public Sub New()
        ' The program runs in the user's Portuguese culture (its constants hold dates as "31-12-2026").
        Threading.Thread.CurrentThread.CurrentCulture = New Globalization.CultureInfo("pt-PT")
        Dim Caminho As String = Path.Combine(Path.GetTempPath(), Guid.NewGuid().ToString("N") & ".accdb")
        File.Copy(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "Dados", "Bancos", "jalnevan.accdb"), Caminho)
        Using Base As New SqliteConnection("Data Source=" & Caminho)
            Base.Open()
            Call New SqliteCommand("INSERT INTO tb02CategoriaFuncionario VALUES (1, 'C1', 'Técnico', 0, 1000, 1000, 1000, 1000, 8, 22, '', 1.5, '18', '60', 8, 0, 17, 0, 480, 1, 0, 1000);" &
                                   "INSERT INTO tb02FuncoesParaFuncionario VALUES (1, 'FN1', 'Operador', 0, 18, 60, 0, '', 0);" &
                                   "INSERT INTO tb12Bancos (CodigoDoBanco, Designacao, Abreviatura) VALUES ('B1', 'Banco Um', 'BU');", Base).ExecuteNonQuery()
        End Using
        St = "Provider='Microsoft.ACE.OLEDB.12.0';Data Source='" & Caminho & "'"
        VARIAVEIS_DE_CONEXAO.dalbenia = New Lanrobex.ApppConfig With {.String_de_Conexao = St}
        ' Preferencias' own constructor also reads MenataSystem beside the test host: the session takes
        ' the groups the HR screens read.
        Dim Sessao As Lanrobex.Preferencias = CType(Runtime.Serialization.FormatterServices.GetUninitializedObject(GetType(Lanrobex.Preferencias)), Lanrobex.Preferencias)
        Sessao.DE_PROGRAMADOR = New Lanrobex.ConstantesSIGENATICAS(St).BUSCAR_VARIAVEIS_DO_PROGRAMADOR()
        Sessao.DE_ESTADO = New Lanrobex.ConstantesDoEstado(St).BUSCAR_TODAS_CONSTANTES()
        NAVEGANDO.NÓS_GOSTAMOS = Sessao
        NAVEGANDO.NÓS_SOMOS = New Lanrobex.Parametros(St)
        Rui = New Lanrobex.Funcionario(St).ADICIONAR("Rui", "", "", "M", "Solteiro", New Date(1990, 1, 1), "BI1", New Date(2020, 1, 1), "Luanda", "", "", "Luanda", "", "", "", New Date(2024, 1, 1), "admin", "", "C1", "FN1", 1, "", "", "", "Angolana", "B1", "", "")
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        VARIAVEIS_DE_CONEXAO.dalbenia = Ligacao
        NAVEGANDO.NÓS_GOSTAMOS = Gostos
        NAVEGANDO.NÓS_SOMOS = Somos
        Threading.Thread.CurrentThread.CurrentCulture = Cultura
    End Sub

    ''' <summary>Runs a business call that ends in a message box, and closes the box when it shows.</summary>
    Private Shared Sub FecharAviso(ByVal Accao As Action)
        Using Relogio As New Timer With {.Interval = 200}
            AddHandler Relogio.Tick, Sub()
                                         For Each Janela As Form In Application.OpenForms.Cast(Of Form)().ToList()
                                             If Janela.Modal Then Janela.Close()
                                         Next
                                     End Sub
            Relogio.Start()
            Accao()
        End Using
    End Sub

    ' FrmNossaFolhaSalarial: the sheet of a salary run lists its members; run "0" previews the month.
    <Fact>
    Public Sub FolhaSalarialDeUmProcessamentoEDoMes()
        Dim Codigo As String = New Lanrobex.ProcessamentoSalarial30(St).ADICIONAR(Now.Date, "SALÁRIOS", Now.Year, Now.Month, 0, 0, "", "admin", "admin", False, "Salário Fixo")
        Dim Folha = FolhaSalarialRELATORIO.CRIAR_LISTA_DA_FOLHA_PROCESSADA(Codigo, False)
        Assert.Equal({"RUI"}, Folha.Select(Function(F) F.NomeCompleto))
        Assert.Equal(1, Folha.Single().GlobalFuncionarios)
        Assert.Equal({"Rui"}, FolhaSalarialRELATORIO.CRIAR_LISTA_DA_FOLHA_NAO_PROCESSADA(Now.Year, Now.Month).Select(Function(F) F.NomeCompleto))
    End Sub

    ' FrmPresencasMensais: an employee's pay slip for a month, and his attendance of the month.
    <Fact>
    Public Sub TituloDeVencimentoEPresencasDoMes()
        Dim Titulo = FolhaSalarialRELATORIO.CRIAR_UM_TITULO_DE_VENCIMENTO_NAO_PROCESSADO(Rui, Now.Year, Now.Month)
        Assert.Equal({"Rui", "Operador"}, {Titulo.NomeCompleto, Titulo.NomeDaFuncao})
        ' Two days of the book, as the time clock leaves them once the day is over.
        Using Base As New SqliteConnection("Data Source=" & St.Split("'"c)(3))
            Base.Open()
            Call New SqliteCommand("INSERT INTO tb02AssinaturaFuncionarios (CodigoPaginaLivro, CodigoFuncionario, Assinatura, DataRegisto, Username, FaltaJustificada, ComentarioJustificacao, HoraEntrada, MinutoEntrada, HoraSaida, MinutoSaida, DescricaoDaFalta) VALUES " &
                                   "('P1', '" & Rui & "', 'Presente', '2026-03-02 00:00:00', 'admin', 0, '', 8, 5, 17, 0, 'Nenhuma'), ('P2', '" & Rui & "', 'Faltoso', '2026-03-03 00:00:00', 'admin', 0, '', 8, 0, 8, 0, 'Doente');", Base).ExecuteNonQuery()
        End Using
        Dim Presencas = PaginaDoLivroRELATORIO01.CRIAR(Rui, 3, 2026)
        Assert.Equal({"08H05", "--: --"}, Presencas.Select(Function(P) P.HoraDeEntrada))
        Assert.Equal({"Não", "Doente"}, {Presencas(1).Justificada, Presencas(1).Comentario})
    End Sub

    ' F_Teste_dos_calculos: the salary of the month worked out for the employee; staff cost is net
    ' pay with the employer's charges.
    <Fact>
    Public Sub DemonstracaoDoCalculoSalarial()
        Dim Linhas = FolhaDeSalarioDemostracaoRELATORIO01.CRIAR_FOLHA_DE_SALARIO_INDIVIDUAL(Rui, Now.Year, Now.Month)
        Assert.All(Linhas, Sub(L) Assert.Equal("Rui", L.Nome_Funcionario))
        Dim Linha = Linhas(0)
        Assert.Equal(Linha.SalarioLiquido + Linha.INSS11 + Linha.IRT, Linha.DespessaDoPessoal)
    End Sub

    ' FrmAssinaturaDigitalLiteral signs an employee in and out by hand; the roll-call summaries
    ' (FrmResumoDaChamada001 for a period, 001K for a page) list the signature.
    <Fact>
    Public Sub AssinaturaPeloAdministradorNoResumoDaChamada()
        Dim Paginas As New Lanrobex.PaginaDoLivroDePontos(St)
        Assert.True(Paginas.ADICIONAR_PAGINA_NO_LIVRO(Now.Date, "admin", "admin", "Rubricado", 8, 0, 17, 0, False, False, "Salário Fixo"))
        Dim Pagina As String = Paginas.BUSCAR_CODIGO_DE_UMA_PAGINA_DO_LIVRO_DESTA_DATA(Now.Date)
        Assert.True(New Lanrobex.AssinaturaDoLivroDePontos(St).ASSINAR_SAIDA_DO_FUNCIONARIO_PELO_ADMIN(Rui, Pagina, "Presente", Now.Date, 8, 17, 10, 30, "Sem descrição", Now.Date.AddHours(8).AddMinutes(10), Now.Date.AddHours(17).AddMinutes(30), False))

        Dim Periodo = Paginas.LISTAR_PAGINAS_DESTE_PERIODO(Now.Date.AddDays(-1), Now.Date).Select(Function(P) P.Codigo_Pagina)
        Dim Assinatura = FrmResumoDaChamada001K.ASSINATURAS_DAS_PAGINAS(Periodo).Single()
        Assert.Equal({"Rui", "Presente"}, {Assinatura.NomeDoFuncionario, Assinatura.Assinatura})
        Assert.Equal({8, 10, 17, 30}, {Assinatura.HoraEntrada, Assinatura.MinutoEntrada, Assinatura.HoraSaida, Assinatura.MinutoSaida})
        Assert.Equal("Rui", FrmResumoDaChamada001K.ASSINATURAS_DAS_PAGINAS({Pagina}).Single().NomeDoFuncionario)
    End Sub

    ' FrmMenuDeslocacoes22: a travel category is added, changed and excluded.
    <Fact>
    Public Sub CategoriasDeDeslocacao()
        Dim Categorias As New Lanrobex.CategoriaDeslocacao(St)
        Dim Codigo As String = Categorias.ADICIONAR("Província", "", 5000)
        Assert.True(Categorias.ACTUALIZAR(Codigo, "Província", "Fora de Luanda", 7500))
        Dim Categoria = Categorias.Listar_Todas_Categorias_Detalhadas().Single(Function(C) C.Codigo_Categoria = Codigo)
        Assert.Equal({"Fora de Luanda", "7500"}, {Categoria.Comentario, CStr(Categoria.Valor)})
        Assert.True(Categorias.EXCLUIR(Codigo))
        Assert.DoesNotContain(Codigo, Categorias.Listar_Todas_Categorias_Detalhadas().Select(Function(C) C.Codigo_Categoria))
    End Sub

    ' F02Deslocacoes: a travel of the employee is added under its category and listed.
    <Fact>
    Public Sub DeslocacoesDoFuncionario()
        Dim Categoria As String = New Lanrobex.CategoriaDeslocacao(St).ADICIONAR("Província", "", 5000)
        Dim Deslocacoes As New Lanrobex.Deslocacao(St)
        FecharAviso(Sub() Deslocacoes.ADICIONAR_DESLOCACAO(Rui, Now.Date, Now.Date, "Benguela", "admin", "admin", 2, Categoria))
        Dim Deslocacao = Deslocacoes.LISTAR_DESLOCACOES_DE_UM_FUNCIONARIO(Rui).Single()
        Assert.Equal({"Província", "Benguela", "2"}, {Deslocacao.NomeCategoria, Deslocacao.Comentario, CStr(Deslocacao.Quantidade)})
        Assert.Equal(2, Deslocacoes.CONTA_DESLOCACOES_DE_UM_MES(Rui, Now.Month, Now.Year))
    End Sub

    ' F02HorasExtras: overtime of the employee is added, listed and its hours changed.
    <Fact>
    Public Sub HorasExtrasDoFuncionario()
        Dim Horas As New Lanrobex.HoraExtra(St)
        FecharAviso(Sub() Horas.ADICIONAR_HORA_EXTRA(Rui, Now.Date, Now.Date, "Inventário", "admin", "admin", 3))
        Dim Hora = Horas.LISTAR_HORAS_EXTRAS_DE_UM_FUNCIONARIO(Rui).Single()
        Assert.Equal({"Inventário", "3"}, {Hora.Comentario, CStr(Hora.Quantidade)})
        FecharAviso(Sub() Horas.ACTUALIZAR(Hora.Codigo_Hora_Extra, 5))
        Assert.Equal(5, Horas.LISTAR_HORAS_EXTRAS_DE_UM_FUNCIONARIO(Rui).Single().Quantidade)
    End Sub

    ' FrmMenuSubssidios22 gives the overtime category a tax-free limit; the month's overtime under it
    ' is not taxed in the salary calculation.
    <Fact>
    Public Sub HorasExtrasAbaixoDoLimiteNaoSaoTributadas()
        Dim Horas As New Lanrobex.HoraExtra(St)
        FecharAviso(Sub() Horas.ADICIONAR_HORA_EXTRA(Rui, Now.Date, Now.Date, "Inventário", "admin", "admin", 3))
        Assert.True(New Lanrobex.CategoriaSubssidio(St).ACTUALIZAR("HEX", "Horas extras", True, 1000000, "Hora", ""))
        Dim Extras = New Lanrobex.SubssidioMensalGeral(St, Rui, Now.Month, Now.Year).Lista_Subssidios_de_Horas_Extras.Single()
        Assert.True(Extras.Total > 0)
        Assert.Equal({0, Extras.Total}, {Extras.Tributável, Extras.N_Tributável})
    End Sub

    ' F_Ferias: a holiday period is added, which puts the employee on holiday, and then suspended.
    <Fact>
    Public Sub PlanoDeFerias()
        Dim Ferias As New Lanrobex.FeriasFuncionario(St)
        Dim Codigo As String = Ferias.ADICIONAR_FERIA(Rui, Now.Date.AddDays(-1), Now.Date.AddDays(10), "Anuais", "admin", "admin")
        Assert.Equal({Codigo}, Ferias.LISTAR_FERIAS_DE_FUNCIONARIOS_RESUMIDOS(Rui).Select(Function(F) F.Codigo_Feria))
        Assert.True(Ferias.ESTE_FUNCIONARIO_ESTA_DE_FERIA_HOJE(Rui, Now))
        Assert.True(Ferias.ACTUALIZAR_Estado_De_suspensao(Codigo, True))
        Assert.True(Ferias.LISTAR_FERIAS_DE_FUNCIONARIOS_RESUMIDOS(Rui).Single().Suspensas)
        Assert.False(Ferias.ESTE_FUNCIONARIO_ESTA_DE_FERIA_HOJE(Rui, Now))
    End Sub

    ' F02RelatDeBonificacao: each seller's bonus is the rate of what he sold in the period.
    <Fact>
    Public Sub BonificacaoDosVendedores()
        Using Base As New SqliteConnection("Data Source=" & St.Split("'"c)(3))
            Base.Open()
            Call New SqliteCommand("INSERT INTO tb03VendasMercadoria (CodigoVenda, EstadoDoDocumento, DataRegistoDiario, Username, ValorVenda, ValorTributaval, ValorCliente, ValorCaixa, ValorBanco, DescontoComercial, DescontoFinanceiro, ImpostoDeConsumo, ValorAdiantado) VALUES " &
                                   "('V1', 'N', '" & Now.Date.ToString("yyyy-MM-dd HH:mm:ss") & "', 'ana', 100000, 100000, 0, 60000, 40000, 0, 0, 0, 0);", Base).ExecuteNonQuery()
        End Using
        Dim Bonus = New BonusDeVendasRELATORIO01(St).LISTAR_SO_VENDEDORES("Venda", Now.Date, Now.Date, 5).Single()
        Assert.Equal({"ana", "100000", "5000"}, {Bonus.Username, CStr(Bonus.TotalDaVenda), CStr(Bonus.TotalDoBonus)})
    End Sub
End Class
