Imports System.IO
Imports System.Windows.Forms
Imports PelvoBex
Imports Xunit

' The screens that PelvoBex's area menus open, on a copy of the jalnevan database the build makes:
' the first-run rows their jobs rest on.
Public Class PelvoBexAberturaTests
    Implements IDisposable

    Private ReadOnly Antes As Lanrobex.Preferencias = NAVEGANDO.NÓS_GOSTAMOS, Ligacao As Lanrobex.ApppConfig = VARIAVEIS_DE_CONEXAO.dalbenia
    Private ReadOnly Cultura As Globalization.CultureInfo = Threading.Thread.CurrentThread.CurrentCulture

    ' The program runs in the user's culture (its dates are written day first).
    Public Sub New()
        Threading.Thread.CurrentThread.CurrentCulture = New Globalization.CultureInfo("pt-PT")
    End Sub

    ''' <summary>Points the program at the copy, in a session that holds no group yet (the test adds the ones
    ''' it needs); Dispose puts the program's connection and session back.</summary>
    Private Shared Function Sessao(ByVal St As String) As Lanrobex.Preferencias
        VARIAVEIS_DE_CONEXAO.dalbenia = New Lanrobex.ApppConfig With {.String_de_Conexao = St}
        NAVEGANDO.NÓS_GOSTAMOS = CType(Runtime.Serialization.FormatterServices.GetUninitializedObject(GetType(Lanrobex.Preferencias)), Lanrobex.Preferencias)
        Return NAVEGANDO.NÓS_GOSTAMOS
    End Function

    Public Sub Dispose() Implements IDisposable.Dispose
        NAVEGANDO.NÓS_GOSTAMOS = Antes
        VARIAVEIS_DE_CONEXAO.dalbenia = Ligacao
        Threading.Thread.CurrentThread.CurrentCulture = Cultura
    End Sub

    ''' <summary>Runs the job; closes each modal window it opens; returns their types' names.</summary>
    Private Shared Function Abertas(ByVal Trabalho As Action) As List(Of String)
        Dim Nomes As New List(Of String)
        Using Relogio As New Timer With {.Interval = 200}
            AddHandler Relogio.Tick, Sub()
                                         For Each Janela As Form In Application.OpenForms.Cast(Of Form)().ToList()
                                             If Janela.Modal Then Nomes.Add(Janela.GetType().Name) : Janela.Close()
                                         Next
                                     End Sub
            Relogio.Start()
            Trabalho()
        End Using
        Return Nomes
    End Function

    ' The settings tile and the menus' control-panel items open the panel model the install leaves;
    ' the product-category items open the categories of the depth the sales settings start at.
    <Fact>
    Public Sub OPainelEAsCategoriasAbremNosModelosDaInstalacao()
        Dim St As String = Base()
        Dim Gostos As Lanrobex.Preferencias = Sessao(St)
        Gostos.DE_EXPOSICAO = New Lanrobex.ConstantesExpostas(St).BUSCAR_VARIAVEIS_DE_ECRA()
        Gostos.DE_FACTURAS = New Lanrobex.PreferenciasDeFacturas(St).BUSCAR_TODAS()
        Gostos.DE_PROGRAMADOR = New Lanrobex.ConstantesSIGENATICAS(St).BUSCAR_VARIAVEIS_DO_PROGRAMADOR()
        Assert.Equal({"FrmPainelDeControloM1"}, Abertas(AddressOf ModuloModulos.ABRIR_PAINEL_DE_CONTROLO))
        Assert.Equal({"FrmMenuCategoriaSoN1"}, Abertas(AddressOf ModuloModulos.ABRIR_CATEGORIA_DE_PRODUTOS))
    End Sub

    ' The daily backup on a new install makes no alternative copy and warns of no missing folder.
    <Fact>
    Public Sub ACopiaAlternativaNaoEstaDefinidaNaInstalacao()
        Dim St As String = Base()
        Dim Estado = New Lanrobex.ConstantesDoEstado(St).BUSCAR_TODAS_CONSTANTES()
        Dim Feita As Boolean
        Assert.Empty(Abertas(Sub() Feita = New Lanrobex.CopiasSigenatica(St).EXECTAR_UM_BACK_UP_ALTERNATIVO(False, True, St.Split("'"c)(3), Estado.Local_do_BackUp_Secundario)))
        Assert.True(Feita)
    End Sub

    ' FrmMenuReset puts the preferences back as the install has them: its groups hold the install's
    ' switches and the date of the last document, which the sales update.
    <Fact>
    Public Sub OResetRepoeAsPreferenciasDaInstalacao()
        Dim St As String = Base()
        Dim Procurador As New Lanrobex.ProcuradorDePreferencias(St)
        Procurador.ACTUALIZAR_PREFERENCIA_booleana("GERAL_EmpresaJaFoiConfigurada", True)
        Procurador.ACTUALIZAR_PREFERENCIA_booleana("AindaNaoterminamoDeInstalar", False)
        Assert.True(Lanrobex.ClasseGeralAGT.ACTUALIZAR_DATA_DO_ULTIMO_DOCUMENTO(St, New Date(2020, 5, 4)))
        Assert.Equal(New Date(2020, 5, 4), Lanrobex.ClasseGeralAGT.BUSCAR_DATA_DO_ULTIMO_DOCUMENTO(St).Date)

        Assert.True(Procurador.ZERRAR_PREFERENCIAS_BOOLEANAS())
        Assert.True(Procurador.ZERRAR_PREFERENCIAS_BOOLEANAS_ACTIVAS1())
        Assert.True(Procurador.ZERRAR_PREFERENCIAS_DATAS())
        Assert.False(Procurador.BUSCAR_VALO_DE_UMA_PREFERENCIA_Booleana("GERAL_EmpresaJaFoiConfigurada"))
        Assert.True(Procurador.BUSCAR_VALO_DE_UMA_PREFERENCIA_Booleana("AindaNaoterminamoDeInstalar"))
        Assert.Equal(Now.Date, Lanrobex.ClasseGeralAGT.BUSCAR_DATA_DO_ULTIMO_DOCUMENTO(St).Date)
    End Sub

    ' The company's first-run screen finds the install's default country among the countries.
    <Fact>
    Public Sub OPaisPadraoDaInstalacaoEstaNaListaDePaises()
        Dim St As String = Base()
        Dim Padrao As String = New Lanrobex.ProcuradorDePreferencias(St).BUSCAR_VALO_DE_UMA_PREFERENCIA_STRING("NomePaisPadrao")
        Assert.Equal({Padrao}, Torvalor.UniversalForms.Pais.LISTAR_TODOS_NOMES(St, True))
    End Sub

    ' The security settings open on the install's login attempts, password and backup days, each
    ' within the range its field takes.
    <Fact>
    Public Sub ASegurancaAbreNosValoresDaInstalacao()
        Dim St As String = Base()
        Sessao(St)
        Dim Estado = New Lanrobex.ConstantesDoEstado(St).BUSCAR_TODAS_CONSTANTES()
        Using Painel As New FzConfiguracaoDeSeguranca
            Assert.InRange(Estado.U1_Limite_de_tentativas_de_login, Painel.textoLimiteDeTentativas.Minimum, Painel.textoLimiteDeTentativas.Maximum)
            Assert.InRange(Estado.U1_Tempo_da_senha, Painel.textoTempoDaSenha.Minimum, Painel.textoTempoDaSenha.Maximum)
            Assert.InRange(Estado.U1_Tempo_da_Back_up, Painel.textoTempoDeCopia.Minimum, Painel.textoTempoDeCopia.Maximum)
        End Using
    End Sub

    ' The sales menu's "my sales" panel builds its controls: the menu sets its module label.
    <Fact>
    Public Sub OPainelDasVendasConstroiOsSeusControlos()
        Using Painel As New Fz03MenuVendaAdinheiro
            Painel.rodapeCodigoModulo.Text = "VD"
            Assert.Contains(Painel.Tabela, Painel.contentorPrincipal.Controls.Cast(Of Control)())
        End Using
    End Sub

    ' The time book's "add every employee to the page" runs on the install's pay-calculation type: with
    ' none missing from the page it says so.
    <Fact>
    Public Sub OLivroAdicionaOsFuncionariosNoTipoDeCalculoDaInstalacao()
        Dim St As String = Base()
        Sessao(St).DE_ESTADO = New Lanrobex.ConstantesDoEstado(St).BUSCAR_TODAS_CONSTANTES()
        Using Painel As New Fz01LivroDePontos
            Assert.Equal({"MessageBoxForm"}, Abertas(AddressOf Painel.AdicionarTodosFuncionáriosNoLivroToolStripMenuItem.PerformClick))
        End Using
    End Sub

    ' The economic-activity list (the install's activities), the exemption-reason list (the AGT's) and the day's
    ' shifts show each record in their grids' own columns.
    <Fact>
    Public Sub AsListasDeActividadesMotivosETurnosMostramOsRegistos()
        Dim St As String = Base()
        Sessao(St).DE_PROGRAMADOR = New Lanrobex.ConstantesSIGENATICAS(St).BUSCAR_VARIAVEIS_DO_PROGRAMADOR()
        Using Actividades As New F03MenuActEcon, Motivos As New FrmMotivodDeIsencao
            Actividades.Show()
            Motivos.Show()
            Assert.Equal(New Lanrobex.ActividadesEconomicas(St).Listar_Todas_Categorias().Count, Actividades.Tabela.Rows.Count)
            Assert.NotEqual(0, Actividades.Tabela.Rows.Count)
            Assert.Equal(New Lanrobex.MotivoDeIsencao(St).LISTAR_TODOS().Count, Motivos.Tabela.Rows.Count)
            Assert.NotEqual(0, Motivos.Tabela.Rows.Count)
        End Using
        Call New Lanrobex.CaixaIndividual(St).ADICIONAR1(0, Now.Date, "CX1", "admin")
        Using Janela As New Form, Turnos As New Fz02Turnos
            Janela.Controls.Add(Turnos)
            Assert.Empty(Abertas(AddressOf Janela.Show))
            Assert.Equal(1, Turnos.Tabela_Funcionario.Rows.Count)
        End Using
    End Sub

End Class
