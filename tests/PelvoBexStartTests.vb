Imports System.IO
Imports Torvalor.UniversalForms
Imports Xunit

' PelvoBex's start: the checks frmLoginNovo.FAZER_LOGIN makes before it lets a user in, through the
' classes it calls, on a copy of the jalnevan database the build makes.
Public Class PelvoBexStartTests

    <Fact>
    Public Sub OAdministradorEntraEUmaSenhaErradaERecusada()
        Dim Origem As String = Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "Dados", "Bancos", "jalnevan.accdb")
        Dim Caminho As String = Path.Combine(Path.GetTempPath(), Guid.NewGuid().ToString("N") & ".accdb")
        File.Copy(Origem, Caminho)
        Dim St As String = "Provider='Microsoft.ACE.OLEDB.12.0';Data Source='" & Caminho & "'"

        ' In FAZER_LOGIN's order: no odd characters, the user with his password, this economic year,
        ' the document series; then ENTRAR_MESMO.
        Assert.True(Torvalor.Validar.NAO_EXISTEM_CARACTERES_ESTRANHOS_DE_SENHA("admin" & "admin"))
        Assert.True(Utilizador.ESTE_USUARIO_EXISTE(St, "admin", "admin"))
        Assert.True(New Lanrobex.AnoEconomico(St).ESTE_ANO_ECONOMICO_EXISTE(Now.Year))
        Assert.True(Lanrobex.Seriedor.TODAS_AS_SERIES_ESTAO_EM_DIAS(St))

        ' Refused: a wrong password, an empty one, and a quote meant for the SQL.
        Assert.False(Utilizador.ESTE_USUARIO_EXISTE(St, "admin", "errada"))
        Assert.False(Utilizador.ESTE_USUARIO_EXISTE(St, "admin", ""))
        Assert.False(Torvalor.Validar.NAO_EXISTEM_CARACTERES_ESTRANHOS_DE_SENHA("admin" & "' OR ''='"))
    End Sub

    <Fact>
    Public Sub ALogoAlternativaTomaOLugarDaLogoEFaltandoNaoHaTroca()
        ' F000021_Inicio: the logo saved as Logo2.png (Logo.png was in use) becomes Logo.png.
        Dim Pasta As String = Directory.CreateDirectory(Path.Combine(Path.GetTempPath(), Guid.NewGuid().ToString("N"))).FullName
        File.WriteAllText(Path.Combine(Pasta, "Logo.png"), "velha")
        File.WriteAllText(Path.Combine(Pasta, "Logo2.png"), "nova")
        Assert.True(PelvoBex.Fotografia.RENOMEAR_A_LOGO_ALTERNATIVA(Pasta))
        Assert.Equal("nova", File.ReadAllText(Path.Combine(Pasta, "Logo.png")))
        Assert.False(File.Exists(Path.Combine(Pasta, "Logo2.png")))

        ' No alternative logo: the rename fails, so the start keeps the deletion flag set.
        Assert.False(PelvoBex.Fotografia.RENOMEAR_A_LOGO_ALTERNATIVA(Pasta))
        Assert.Equal("nova", File.ReadAllText(Path.Combine(Pasta, "Logo.png")))
    End Sub

    ' The start opens today's journal when EXISTE_UM_E_UM_SO_DIARIO_PARA_HOHE1 finds not exactly one: with
    ' two already there (a repeated open), the open is refused and no third journal or register is added.
    <Fact>
    Public Sub ComDoisDiariosDeHojeNaoSeAbreUmTerceiro()
        Dim Antes As Globalization.CultureInfo = Threading.Thread.CurrentThread.CurrentCulture
        Threading.Thread.CurrentThread.CurrentCulture = New Globalization.CultureInfo("pt-PT")
        Try
            Dim Hoje As String = Now.Date.ToString("yyyy-MM-dd HH:mm:ss", Globalization.CultureInfo.InvariantCulture)
            Dim St As String = Base("INSERT INTO tb05Diario (DataRegistoDiario, Username, AnoFiscal, UsuarioMesmo) VALUES ('" & Hoje & "', 'admin', " & Now.Year & ", 'admin'), ('" & Hoje & "', 'admin', " & Now.Year & ", 'admin');")
            Dim Diario As New Lanrobex.Diario(St)
            Assert.False(Diario.EXISTE_UM_E_UM_SO_DIARIO_PARA_HOHE1(Now.Date))
            Dim Aberto As Boolean = True
            RHPeloMenuTests.Modais(Sub() Aberto = Diario.ADICIONAR_DIARIO_INCLUIR_CAIXA_GERAL(Now.Date, False, "admin"))
            Assert.False(Aberto)
            Assert.Equal({2L, 0L}, {CLng(SplitFormsTests.Consultar(St, "SELECT COUNT(*) FROM tb05Diario")(0)), CLng(SplitFormsTests.Consultar(St, "SELECT COUNT(*) FROM tb05Caixas")(0))})
        Finally
            Threading.Thread.CurrentThread.CurrentCulture = Antes
        End Try
    End Sub

    ' ENTRAR_MESMO: a user whose employee (Usuarios links the two) is on holiday today is told so and not
    ' let in; the first-run admin, linked to no employee, is not on holiday.
    <Fact>
    Public Sub UmUtilizadorDeFeriasNaoEntra()
        Dim Antes As Globalization.CultureInfo = Threading.Thread.CurrentThread.CurrentCulture
        Dim Ligacao As Lanrobex.ApppConfig = PelvoBex.VARIAVEIS_DE_CONEXAO.dalbenia, Utilizador0 As String = PelvoBex.EU2.USER_NAME
        Threading.Thread.CurrentThread.CurrentCulture = New Globalization.CultureInfo("pt-PT")
        Try
            Dim St As String = BancoDeTeste.Base()
            PelvoBex.VARIAVEIS_DE_CONEXAO.dalbenia = New Lanrobex.ApppConfig With {.String_de_Conexao = St}
            Assert.True(Utilizador.GRAVAR(St, "caixa1", "Ana Caixa", "1234", Utilizador.CODIGO_DO_TIPO(St, "Caixa"), True))
            Dim Ana As String = New Lanrobex.Funcionario(St).ADICIONAR_RESUMIDAMENTE("Ana Caixa", "F", "admin", "admin", "923000000")
            SplitFormsTests.Consultar(St, "INSERT INTO Usuarios (Username, CodigoFuncionario) VALUES ('caixa1', '" & Ana & "')")
            Call New Lanrobex.FeriasFuncionario(St).ADICIONAR_FERIA(Ana, Now.Date.AddDays(-1), Now.Date.AddDays(10), "Anuais", "admin", "admin")
            Assert.Equal(Ana, PelvoBex.Usuario1.BUSCAR("caixa1").CODIGO)
            Assert.Null(PelvoBex.Usuario1.BUSCAR("admin").CODIGO)
            PelvoBex.EU2.USER_NAME = ""
            Using Login As New PelvoBex.frmLoginNovo
                Dim Entrar As Reflection.MethodInfo = GetType(PelvoBex.frmLoginNovo).GetMethod("ENTRAR_MESMO", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)
                Assert.Equal({"MessageBoxForm"}, RHPeloMenuTests.Modais(Sub() Entrar.Invoke(Login, {"caixa1", "1234"})))
            End Using
            Assert.Equal("", PelvoBex.EU2.USER_NAME)
        Finally
            PelvoBex.VARIAVEIS_DE_CONEXAO.dalbenia = Ligacao
            PelvoBex.EU2.USER_NAME = Utilizador0
            Threading.Thread.CurrentThread.CurrentCulture = Antes
        End Try
    End Sub

    ' The session screens (contabilidade, encomendas, notificações) start the session on Load for the
    ' user and password in their boxes, as the login does: with a wrong password no session is made.
    <Fact>
    Public Sub OsEcrasDeSessaoRecusamUmaSenhaErrada()
        Dim Ligacao As Lanrobex.ApppConfig = PelvoBex.VARIAVEIS_DE_CONEXAO.dalbenia, Antes As String = PelvoBex.EU2.USER_NAME
        Dim AdminAntes As Boolean = PelvoBex.EUPOSSO.EMITIR_ADMINISTRAR_SISTEMA
        PelvoBex.VARIAVEIS_DE_CONEXAO.dalbenia = New Lanrobex.ApppConfig With {.String_de_Conexao = Base()}
        Try
            For Each Ecra As Windows.Forms.Form In {New PelvoBex.F000021_CONTABILIDADEG23, New PelvoBex.F000021_ENCOMENDA40444, New PelvoBex.F000021_NOTIFICACOES}
                Using Ecra
                    PelvoBex.EU2.USER_NAME = ""
                    PelvoBex.EUPOSSO.EMITIR_ADMINISTRAR_SISTEMA = False
                    Ecra.Controls.Find("textoSenha", True)(0).Text = "errada"
                    RHPeloMenuTests.Modais(Sub() Ecra.GetType().GetMethod("INICIALIZAR_VALORES_DA_EMPRESA_ACTUAL", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(Ecra, Nothing))
                    Assert.Equal("", PelvoBex.EU2.USER_NAME)
                    Assert.False(PelvoBex.EUPOSSO.EMITIR_ADMINISTRAR_SISTEMA)
                End Using
            Next
        Finally
            PelvoBex.VARIAVEIS_DE_CONEXAO.dalbenia = Ligacao
            PelvoBex.EU2.USER_NAME = Antes
            PelvoBex.EUPOSSO.EMITIR_ADMINISTRAR_SISTEMA = AdminAntes
        End Try
    End Sub

End Class
