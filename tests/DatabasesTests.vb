Imports System.IO
Imports System.Reflection
Imports System.Security.Cryptography
Imports System.Text
Imports Xunit

' The three databases the build makes (Databases.targets): where the code opens them and what the start
' path reads from them. Read through Mono.Data.Sqlite (late bound) while the code's own data classes
' are still out of the build.
Public Class DatabasesTests

    ' The tests' own output folder stands for the program's folder (under `dotnet test` the process
    ' starts from the SDK's test host, so Application.StartupPath is not this folder).
    Private Shared ReadOnly Pasta As String = AppDomain.CurrentDomain.BaseDirectory.TrimEnd("/"c, "\"c)

    Private Shared Function Consultar(ByVal Ficheiro As String, ByVal Sql As String, ByVal ParamArray Valores() As Object) As List(Of Object())
        Dim Montagem = Assembly.Load("Mono.Data.Sqlite, Version=4.0.0.0, Culture=neutral, PublicKeyToken=0738eb9f132ed756")
        Dim Conexao As Object = Activator.CreateInstance(Montagem.GetType("Mono.Data.Sqlite.SqliteConnection"), "Data Source=" & Ficheiro & ";FailIfMissing=True")
        Dim Linhas As New List(Of Object())
        Conexao.Open()
        Try
            Dim Comando As Object = Conexao.CreateCommand()
            Comando.CommandText = Sql
            For Each Valor In Valores
                Dim P As Object = Comando.CreateParameter()
                P.Value = Valor
                Comando.Parameters.Add(P)
            Next
            Dim Leitor As Object = Comando.ExecuteReader()
            While Leitor.Read()
                Dim Linha(Leitor.FieldCount - 1) As Object
                Leitor.GetValues(Linha)
                Linhas.Add(Linha)
            End While
            Leitor.Close()
        Finally
            Conexao.Close()
        End Try
        Return Linhas
    End Function

    Private Shared Function Variavel(ByVal Nome As String) As String
        Return CStr(Consultar(Pasta & "/MenataSystem.accdb", "SELECT Valor FROM VariaveisDeSistema WHERE Nome = ?", Nome)(0)(0))
    End Function

    <Fact>
    Public Sub AsBasesEstaoOndeOCodigoAsAbre()
        ' 006's Aplicacao and 004's Aplicacao open these beside the program.
        Assert.True(File.Exists(Pasta & "/MenataSystem.accdb"))
        Assert.True(File.Exists(Pasta & "/TorvalorSystem.accdb"))
        ' ApppConfig: "Aqui" is the program's own folder, the business data under Dados/Bancos there.
        Assert.Equal("Aqui", Variavel("Servidor"))
        Assert.True(File.Exists(Pasta & "/Dados/Bancos/jalnevan.accdb"))
    End Sub

    <Fact>
    Public Sub OArranqueLeAsSuasVariaveis()
        ' F000021_Inicio: not a first run, so the login follows; the menus come from Package.
        Assert.NotEqual("SIM", UCase(Variavel("PrimeiraVez")))
        Assert.Equal("ALL", Variavel("Package"))
        ' The key pair must pass VERIFICAR_PARIDADE_DAS_CHAVES: sign with MyNsabi, verify with MyNsabiYeto.
        Dim Hash As Byte() = New SHA1Managed().ComputeHash(Encoding.UTF8.GetBytes("Texto de exemplo"))
        Using Rsa As New RSACryptoServiceProvider(1024)
            Rsa.FromXmlString(Variavel("MyNsabi"))
            Dim Assinatura As Byte() = Rsa.SignHash(Hash, CryptoConfig.MapNameToOID("SHA1"))
            Rsa.FromXmlString(Variavel("MyNsabiYeto"))
            Assert.True(Rsa.VerifyHash(Hash, CryptoConfig.MapNameToOID("SHA1"), Assinatura))
        End Using
    End Sub

    <Fact>
    Public Sub OsDadosRespondemAoLoginEAsPreferenciasDoArranque()
        Dim Banco As String = Pasta & "/Dados/Bancos/jalnevan.accdb"
        Dim St As String = "Provider='Microsoft.ACE.OLEDB.12.0';Data Source='" & Banco & "'"
        ' The administrator the code's installer keeps (Instalacao0), through 003's login class;
        ' user names compare without case, as in Access.
        Assert.True(Torvalor.UniversalForms.Utilizador.ESTE_USUARIO_EXISTE(St, "ADMIN", "admin"))
        Assert.False(Torvalor.UniversalForms.Utilizador.O_ADMIN_JA_ACTUALIZOU_SEUS_DADOS_INICIAIS(St))
        ' The preferences as the installer leaves them, through 006's reader of preferences.
        Dim Preferencias As New Lanrobex.ProcuradorDePreferencias(St)
        Assert.Equal("Angola", Preferencias.BUSCAR_VALO_DE_UMA_PREFERENCIA_STRING("NomePaisPadrao"))
        Assert.True(Preferencias.BUSCAR_VALO_DE_UMA_PREFERENCIA_Booleana("AindaNaoterminamoDeInstalar"))
        ' Only Demo modules: no licence serial is made.
        Assert.Equal(0L, Consultar(Banco, "SELECT COUNT(Serial) FROM tb00Registos WHERE Serial <> 'Demo'")(0)(0))
    End Sub

End Class
