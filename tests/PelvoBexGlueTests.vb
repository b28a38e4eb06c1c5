Imports System.IO
Imports PelvoBex
Imports Xunit

' 005's session glue: the start keeps its ApppConfig in VARIAVEIS_DE_CONEXAO.dalbenia, and
' Iniciando.Carregar_Valores loads from that database the session every screen reads (NAVEGANDO).
' ApppConfig itself reads Servidor beside Application.StartupPath, which under `dotnet test` is the
' SDK's test host folder, so the start's own CRIAR_VARIAVEIS_DE_CONEXAO is not run here.
Public Class PelvoBexGlueTests

    ' Carregar_Valores also reads MenataSystem.accdb beside Application.StartupPath (PreferenciasModulares),
    ' which under `dotnet test` is the SDK's test host folder: the built file is put there for the test
    ' when none is.
    <Fact>
    Public Sub ASessaoLeAsPreferenciasDaBaseDoArranqueEReleApósUmaAlteracao()
        ' A copy of the built database, so the built one stays as the installer leaves it.
        Dim Banco As String = Path.Combine(Path.GetTempPath(), Guid.NewGuid().ToString("N") & ".accdb")
        File.Copy(AppDomain.CurrentDomain.BaseDirectory.TrimEnd("/"c, "\"c) & "/Dados/Bancos/jalnevan.accdb", Banco)
        Dim Ligacao As Lanrobex.ApppConfig = dalbenia
        Dim Cultura As Globalization.CultureInfo = Threading.Thread.CurrentThread.CurrentCulture
        ' The user's culture, in which the program's constants hold their dates ("31-12-2026").
        Threading.Thread.CurrentThread.CurrentCulture = New Globalization.CultureInfo("pt-PT")
        Dim Menata As New MenataJuntoAoAnfitriao
        Try
            ' Servidor, the folder whose Dados/Bancos the time clock's part reads: the built one beside the tests.
            dalbenia = New Lanrobex.ApppConfig With {.String_de_Conexao = "Provider='Microsoft.ACE.OLEDB.12.0';Data Source='" & Banco & "'",
                                                    .Servidor = AppDomain.CurrentDomain.BaseDirectory.TrimEnd("/"c, "\"c)}
            Dim Procurador As New Lanrobex.ProcuradorDePreferencias(String_de_Conexao)
            Procurador.ACTUALIZAR_PREFERENCIA_booleana("JALNEVAN_WeAreTesting", True)
            Iniciando.Carregar_Valores("admin")
            Assert.True(NAVEGANDO.NÓS_GOSTAMOS.DE_PROGRAMADOR.SIGE_Estamos_em_teste)

            ' After a setting is saved the screens call Carregar_Valores again and see the new value.
            Procurador.ACTUALIZAR_PREFERENCIA_booleana("JALNEVAN_WeAreTesting", False)
            Iniciando.Carregar_Valores("admin")
            Assert.False(NAVEGANDO.NÓS_GOSTAMOS.DE_PROGRAMADOR.SIGE_Estamos_em_teste)
            ' The user's own till: none opened today in the built database.
            Assert.False(NAVEGANDO.NÓS_A_MINHA_CAIXA.Existe)
        Finally
            dalbenia = Ligacao
            Threading.Thread.CurrentThread.CurrentCulture = Cultura
            Menata.Dispose()
            File.Delete(Banco)
        End Try
    End Sub

    ' The catalogue copy (TransferenciaProdutoseServicos): a super-category with no comment, ordinary data,
    ' is copied with its comment left empty (NULL) and the copy reports every row written.
    <Fact>
    Public Sub ACopiaDasSuperCategoriasLevaUmaLinhaSemComentario()
        Dim Origem As String = Base("DELETE FROM tb03SuperCategoriaProdutos;" &
            "INSERT INTO tb03SuperCategoriaProdutos (Numeracao, CodigoSuperCategoriaProduto, Designacao, Comentario, Expira, Excluido) VALUES (7, 'SC7', 'Bebidas', NULL, 0, 0);")
        Dim Destino As String = Base("DELETE FROM tb03SuperCategoriaProdutos;")
        Try
            Assert.True(TransferenciaProdutoseServicos.TRANSFERIR_SUPER_CATEGORIAS(Origem, Destino))
            Using Conexao As New Mono.Data.Sqlite.SqliteConnection("Data Source=" & Destino.Split("'"c)(3))
                Conexao.Open()
                Using Leitor = New Mono.Data.Sqlite.SqliteCommand("SELECT Numeracao, Designacao, Comentario FROM tb03SuperCategoriaProdutos", Conexao).ExecuteReader()
                    Assert.True(Leitor.Read())
                    Assert.Equal(7L, CLng(Leitor(0)))
                    Assert.Equal("Bebidas", CStr(Leitor(1)))
                    Assert.True(Leitor.IsDBNull(2))
                    Assert.False(Leitor.Read())
                End Using
            End Using
        Finally
            File.Delete(Origem.Split("'"c)(3))
            File.Delete(Destino.Split("'"c)(3))
        End Try
    End Sub

    ' The master-data copy (TransferenciaUNIVERSAL): each customer keeps its own number (Numeracao), from
    ' which the program draws the next one, rather than all arriving as 1.
    <Fact>
    Public Sub ACopiaDosClientesGuardaONumeroDeCadaUm()
        Dim Clientes As String = "INSERT INTO tb01Clientes (Numeracao, CodigoCliente, Designacao, CodigoCategoriaCliente, Excluido, LimiteDeCredito, NumeroComprasDeProduto, NumeroComprasDeServicos, VolumeDeCompras, SaldoContacorrente, DataDaPrimeiraCompra, DataDaUltimaCompra, DataRegisto, Endereco, Telefone1, Telefone2, Email, Site, Contribuinte, Comentario, CodigoDeContas, NomeCidade, CodigoPostal, NumeroDoFax, IdAutoFacturacao, EnderecoDeExpedicao, EnderecoDeFacturacao, CodigoProvincia, CodigoMunicipio, CodigoPais, NomeDaRua, NumeroDaPorta, NomeDeContactoNaEmpresa, CompanyName, EnderecoPadraoXML, CanalDeNotificacao, GeneroDoCliente, TipoDeContabilidade) " &
            "SELECT 4, 'CLX1', 'Ana Kiala', '0', 0, 0, 0, 0, 0, 0, '2026-01-05', '2026-01-05', '2026-01-05', '', '', '', '', '', '', '', '', '', '', '', '', '', '', '', '', '', '', '', '', '', '', '', '', '' UNION ALL SELECT 5, 'CLX2', 'Bento Nzau', '0', 0, 0, 0, 0, 0, 0, '2026-01-05', '2026-01-05', '2026-01-05', '', '', '', '', '', '', '', '', '', '', '', '', '', '', '', '', '', '', '', '', '', '', '', '', '';"
        Dim Origem As String = Base("DELETE FROM tb01Clientes;" & Clientes)
        Dim Destino As String = Base("DELETE FROM tb01Clientes;")
        Try
            Assert.True(TransferenciaUNIVERSAL.B1_TRANSFERIR_CLIENTES(Origem, Destino))
            Using Conexao As New Mono.Data.Sqlite.SqliteConnection("Data Source=" & Destino.Split("'"c)(3))
                Conexao.Open()
                Assert.Equal("CLX1=4;CLX2=5", CStr(New Mono.Data.Sqlite.SqliteCommand("SELECT group_concat(CodigoCliente || '=' || Numeracao, ';') FROM (SELECT CodigoCliente, Numeracao FROM tb01Clientes ORDER BY CodigoCliente)", Conexao).ExecuteScalar()))
            End Using
        Finally
            File.Delete(Origem.Split("'"c)(3))
            File.Delete(Destino.Split("'"c)(3))
        End Try
    End Sub

End Class
