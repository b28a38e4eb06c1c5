Imports System.IO
Imports Mono.Data.Sqlite
Imports Xunit

' The jobs of the screens written for PelvoBex's menus (issue 14), through the business classes they
' call, on a copy of the jalnevan database the build makes.
Public Class PelvoBexScreensTests

    ''' <summary>A fresh copy of the built jalnevan database with the rows of the SQL added; returns its connection string.</summary>
    Private Shared Function Base(ByVal Sql As String) As String
        Dim Origem As String = Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "Dados", "Bancos", "jalnevan.accdb")
        Dim Caminho As String = Path.Combine(Path.GetTempPath(), Guid.NewGuid().ToString("N") & ".accdb")
        File.Copy(Origem, Caminho)
        Using Ligacao As New SqliteConnection("Data Source=" & Caminho)
            Ligacao.Open()
            Using Comando As New SqliteCommand(Sql, Ligacao)
                Comando.ExecuteNonQuery()
            End Using
        End Using
        Return "Provider='Microsoft.ACE.OLEDB.12.0';Data Source='" & Caminho & "'"
    End Function

    ' Two clients as the program writes them: every text column filled, the figures at zero.
    Private Const Clientes As String =
        "INSERT INTO tb01CategoriaClientes (Numeracao, CodigoCategoriaCliente, Designacao, Excluido) VALUES (91, 'CATX', 'Particulares', 0);" &
        "INSERT INTO tb01Clientes (Numeracao, CodigoCliente, Designacao, CodigoCategoriaCliente, Excluido, LimiteDeCredito, NumeroComprasDeProduto, NumeroComprasDeServicos, VolumeDeCompras, SaldoContacorrente, DataDaPrimeiraCompra, DataDaUltimaCompra, DataRegisto, Endereco, Telefone1, Telefone2, Email, Site, Contribuinte, Comentario, CodigoDeContas, NomeCidade, CodigoPostal, NumeroDoFax, IdAutoFacturacao, EnderecoDeExpedicao, EnderecoDeFacturacao, CodigoProvincia, CodigoMunicipio, CodigoPais, NomeDaRua, NumeroDaPorta, NomeDeContactoNaEmpresa, CompanyName, EnderecoPadraoXML, CanalDeNotificacao, GeneroDoCliente, TipoDeContabilidade) " &
        "SELECT 91, 'CLX1', 'Ana Kiala', 'CATX', 0, 0, 0, 0, 0, 0, '2026-01-05', '2026-01-05', '2026-01-05', '', '', '', '', '', '', '', '', '', '', '', '', '', '', '', '', '', '', '', '', '', '', '', '', '' UNION ALL SELECT 92, 'CLX2', 'Bento Nzau', 'CATX', 0, 0, 0, 0, 0, 0, '2026-01-05', '2026-01-05', '2026-01-05', '', '', '', '', '', '', '', '', '', '', '', '', '', '', '', '', '', '', '', '', '', '', '', '', '';"

    ' FzReciclagem2: lists a table's excluded rows, restores one, deletes another for good.
    <Fact>
    Public Sub ReciclagemListaRestauraEExcluiDefinitivamente()
        Dim St As String = Base(Clientes & "UPDATE tb01Clientes SET Excluido = 1 WHERE CodigoCliente IN ('CLX1', 'CLX2');")
        Dim Lixo As New Lanrobex.Reciclagem(St)
        Dim Lista = Lixo.LISTAR_DADOS("tb01Clientes", "CodigoCliente", "Designacao")
        Assert.Equal({"CLX1", "CLX2"}, Lista.Where(Function(R) R.Codigo.StartsWith("CLX")).Select(Function(R) R.Codigo))
        Assert.Equal("Ana Kiala", Lista.First(Function(R) R.Codigo = "CLX1").Nome)

        Assert.True(Lixo.RESTAURAR("tb01Clientes", "CodigoCliente", "CLX1"))
        Assert.True(Lixo.EXCLUIR_DEFINITIVAMENTE("tb01Clientes", "CodigoCliente", "CLX2"))
        Assert.Empty(Lixo.LISTAR_DADOS("tb01Clientes", "CodigoCliente", "Designacao").Where(Function(R) R.Codigo.StartsWith("CLX")))
        Assert.Equal("Ana Kiala", New Lanrobex.Cliente(St, "Cliente").BUSCAR_NOME_DE_UM_CLIENTE_POR_CODIGO("CLX1"))
    End Sub

    ' Fz02MenuClientes: lists the clients (or those whose name holds the text) and excludes one.
    <Fact>
    Public Sub PainelDeClientesListaPesquisaEExclui()
        Dim St As String = Base(Clientes)
        Dim Entidades As New Lanrobex.Cliente(St, "Cliente")
        Dim Lista = Entidades.LISTAR_CLINTES("Cliente").Where(Function(C) C.Codigo_Cliente.StartsWith("CLX")).ToList()
        Assert.Equal({"Ana Kiala", "Bento Nzau"}, Lista.Select(Function(C) C.Nome_Cliente))
        Assert.Equal("Particulares", Lista(0).Nome_Categoria)
        Assert.Equal({"CLX2"}, Entidades.LISTAR_CLINTES_POR_NOME_LIKE("Cliente", "nzau").Select(Function(C) C.Codigo_Cliente))

        Assert.True(Entidades.EXCLUIR11("CLX2"))
        Assert.Equal({"CLX1"}, Entidades.LISTAR_CLINTES("Cliente").Where(Function(C) C.Codigo_Cliente.StartsWith("CLX")).Select(Function(C) C.Codigo_Cliente))
    End Sub

    ' FrmTiposDeDocumentos: the types still without a series are listed; a series given to one type
    ' for each origin puts it in order, and one given to all puts every type in order.
    <Fact>
    Public Sub SeriesAtribuidasPoemOsTiposDeDocumentoEmDia()
        Dim St As String = Base("INSERT INTO tb100TiposDocAGT (Numeracao, CodigoTipoDocumento, Designacao, Apelido, Modulo, Comentario, Excluido, CodigoSerieAplicacao, CodigoSerieManual, CodigoSerieIntegrado) VALUES " &
                                "(1, 'FT', 'Factura', 'FT', 'Vendas', '', 0, 'Vazio', 'Vazio', 'Vazio'), (2, 'RC', 'Recibo', 'RC', 'Vendas', '', 0, '2026A', 'Vazio', '2026A');")
        Dim Tipos As New Lanrobex.TiposDeDocumentos(St)
        Assert.False(Lanrobex.Seriedor.TODAS_AS_SERIES_ESTAO_EM_DIAS(St))
        Assert.Equal({"FT", "RC"}, Tipos.LISTAR_TODOS_TIPOS_DE_DOCUMENTO(True, True, True).Select(Function(T) T.Codigo_Tipo))

        Assert.True(Tipos.ACTUALIZAR_UMA_SERIE("RC", "M", "2026A"))
        Assert.True(Lanrobex.Seriedor.TODAS_AS_SERIES_DESTE_DOCUMENTO_ESTAO_EM_DIAS(St, "RC"))
        Assert.Equal({"FT"}, Tipos.LISTAR_TODOS_TIPOS_DE_DOCUMENTO(True, True, True).Select(Function(T) T.Codigo_Tipo))

        Assert.True(Tipos.ATRIBUIR_SERIE_A_TODOS_DOCUMENTOS_so_P("2026B"))
        Assert.True(Lanrobex.Seriedor.TODAS_AS_SERIES_ESTAO_EM_DIAS(St))
    End Sub

End Class
