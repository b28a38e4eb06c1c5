' Loads every product flagged as excluded from table tb03Produtos and turns each one into a report
' row of this same class, ordered by product name. LISTAR_PRODUTOS opens an OleDb connection and
' reads the rows by column position. It formats prices in the session currency, asks
' ProdutoRelatorioAjuda for the units sold, and fills company, user, signature and date fields
' from NAVEGANDO, EU2 and ChefeAssinateRESUMO, giving those fields the same values on every row.
' The connection is closed in a Finally block, whether the list is built or reading fails.
Imports Torvalor
Imports Torvalor.UniversalForms

''' <summary>
''' Each instance is one line of the report, and the class also holds the method that builds those
''' lines.
''' </summary>
Public Class ProdutosExcluidosRELATORIO

    Property NumeroOrdem As String
    Property CodigoProduto As String
    Property CodigoProdutoManual As String
    Property NomeDoProduto As String
    Property CorDoProduto As String
    
    Property DataExpiracao As Date
    ''' <summary>
    ''' Filled by implicitly converting DataExpiracao to a string, so its format follows the current
    ''' culture.
    ''' </summary>
    Property DataExpiracaoTexto As String
    Property QuantidadesVendidas As Integer
    Property MetodoDeCusteio As String
    Property MotivoDaExclusao As String
    Property ApelidoDaMoeda As String

    Property PrecoDeCompra As Double
    Property PrecoDeCompraTexto As String

    Property PrecoDeVenda As Double
    Property PrecoDeVendaTexto As String

    Property DadosDoCabecalho As String
    Property NifdaEmpresa As String
    Property EnderecoEmpresa As String
    Property TelefoneEmpresa As String
    Property EmailEmpresa As String

    Property EstoqueExistente As Integer


    ''' <summary>
    ''' Holds four labelled lines, NIF, ENDEREÇO, EMAIL and TELEFONE, joined with vbCrLf, with no
    ''' line break after the last one.
    ''' </summary>
    Property CabecalhoDoRelatorio As String

    Property NomeDoSenhorUtilizador As String
    Property NomeDoGerente As String
    Property NomeDeUsuario As String
    Property NomeEmpresa As String
    Property NomeDoUtilizador As String
    Property TituloDoRelatorio As String
    Property AssinaturaDoResponsavel As String
    Property DataAssinatura As String
    Property FotoDados As String
    Property RodapePublicidadeJALNEVAN As String


    Function LISTAR_PRODUTOS(ByVal Modelo_para_o_pogramador50 As String) As List(Of ProdutosExcluidosRELATORIO)

        ' Read once before the loop, so every row of one call uses the same currency code for both
        ' prices.
        Dim Moeda__ As String = NAVEGANDO.NÓS_GOSTAMOS.DE_ESTADO.ApelidoDaMoeda

        'Variáveis
        Dim SQL_CMD As OleDb.OleDbCommand
        Dim SQL_CON As OleDb.OleDbConnection
        Dim SQL_RD As OleDb.OleDbDataReader
        Dim SQL As String
        Dim CriterioDeOrdenacao As String

        Dim Titulo As String = "LISTAGEM DE PRODUTOS INACTIVOS (EXCLUÍDOS)"

        

        Dim CustoTotalDoEstoque As Double

        Dim NifDaEmpresa_ As String
        Dim EnderecoEmpresa_ As String

        Dim TelefoneEmpresa_ As String
        Dim EmailEmpresa_ As String

        Dim DETERMINAR_DIA As String
        Dim DETERMINAR_MES As String


        'INICIALIZAÇÕES
        SQL_CON = New OleDb.OleDbConnection
        SQL_CMD = New OleDb.OleDbCommand

        'String de Conexão
        SQL_CON.ConnectionString = VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao
        SQL_CON.Open()
        Try
        CriterioDeOrdenacao = " ORDER BY Designacao ASC"

        'SQL
        Dim A1, A2, A3, A4, CAMPOS_BASE As String

        ' The order of these columns fixes the SQL_RD indexes 0 to 7 read in the loop, so adding
        ' or moving a column shifts them. Each part except the last ends with a comma, which keeps
        ' the joined text a valid column list.
        A1 = "CodigoProduto, Designacao, PrecoDeVenda, Comentario,"
        A2 = "PrecoFixoDeCompra,"
        A3 = "CodigoProdutoExterno, EstoqueActual, DataExpiracao"
        A4 = ""

        CAMPOS_BASE = A1 & A2 & A3 & A4

        ' Only rows with Excluido = True are returned, and the ORDER BY Designacao ASC sort makes
        ' the numbering follow name order.
        SQL = "SELECT " & CAMPOS_BASE & " FROM tb03Produtos where Excluido = True" & _
        CriterioDeOrdenacao & ""



        SQL_CMD.CommandText = SQL
        SQL_CMD.CommandType = CommandType.Text
        SQL_CMD.Connection = SQL_CON
        SQL_RD = SQL_CMD.ExecuteReader
        'SQL
        CustoTotalDoEstoque = 0

        
        Dim FolhaActiva As List(Of ProdutosExcluidosRELATORIO)

        FolhaActiva = New List(Of ProdutosExcluidosRELATORIO)

        Dim Numero As Integer

        Numero = 0

        While SQL_RD.Read

            Dim LinhaActiva As ProdutosExcluidosRELATORIO


            LinhaActiva = New ProdutosExcluidosRELATORIO

            ' The order number comes from the local counter Numero and is increased after each
            ' row, so every call starts counting again from 001.
            LinhaActiva.NumeroOrdem = Converter_Numero_inteiro_em_String_e_definir_o_Comprimento(Numero + 1, 3)

            ' Columns 0, 1, 2, 4, 6 and 7 are assigned straight to typed properties, so a NULL in
            ' any of them makes the conversion throw and ends the whole listing.
            LinhaActiva.CodigoProduto = SQL_RD(0)
            LinhaActiva.NomeDoProduto = SQL_RD(1)
            LinhaActiva.PrecoDeVenda = SQL_RD(2)

            ' ToString turns a NULL Comentario into an empty string, and this column is what the
            ' report shows as the exclusion reason.
            LinhaActiva.MotivoDaExclusao = SQL_RD(3).ToString()
            LinhaActiva.PrecoDeCompra = SQL_RD(4)

            ' Also read through ToString, so a missing external code becomes an empty string
            ' instead of failing.
            LinhaActiva.CodigoProdutoManual = SQL_RD(5).ToString()
            LinhaActiva.EstoqueExistente = SQL_RD(6)

            LinhaActiva.DataExpiracao = SQL_RD(7)
            LinhaActiva.DataExpiracaoTexto = LinhaActiva.DataExpiracao

            ' The currency code is taken from the session.
            LinhaActiva.PrecoDeCompraTexto = COLOCAR_NO_FORMATO_CLIENTE(LinhaActiva.PrecoDeCompra, False, Moeda__, 4)
            LinhaActiva.PrecoDeVendaTexto = COLOCAR_NO_FORMATO_CLIENTE(LinhaActiva.PrecoDeVenda, False, Moeda__, 4)

            LinhaActiva.QuantidadesVendidas = ProdutoRelatorioAjuda.QUANTAS_UNIDADES_DE_PRODUTO_JA_FORAM_VENDIDAS_CONTANDO_OS_DEVOLVIDO(LinhaActiva.CodigoProduto)

            LinhaActiva.NifdaEmpresa = NAVEGANDO.NÓS_SOMOS.Contribuinte
            LinhaActiva.EmailEmpresa = NAVEGANDO.NÓS_SOMOS.Email
            LinhaActiva.TelefoneEmpresa = NAVEGANDO.NÓS_SOMOS.Telefones
            LinhaActiva.EnderecoEmpresa = NAVEGANDO.NÓS_SOMOS.Sede

            NifDaEmpresa_ = "NIF: " & LinhaActiva.NifdaEmpresa & vbCrLf
            EnderecoEmpresa_ = "ENDEREÇO: " & LinhaActiva.EnderecoEmpresa & vbCrLf
            EmailEmpresa_ = "EMAIL: " & LinhaActiva.EmailEmpresa & vbCrLf
            TelefoneEmpresa_ = "TELEFONE: " & LinhaActiva.TelefoneEmpresa


            LinhaActiva.CabecalhoDoRelatorio = NifDaEmpresa_ & EnderecoEmpresa_ & EmailEmpresa_ & TelefoneEmpresa_

            LinhaActiva.NomeDoSenhorUtilizador = EU2.NOME_COMPLETO
            LinhaActiva.NomeDeUsuario = EU2.USER_NAME


            ' The signature is looked up again on every row with the "GST" code, and
            ' NomeDoUtilizador then repeats the same text.
            LinhaActiva.AssinaturaDoResponsavel = ChefeAssinateRESUMO.BUSCAR_UMA_ASSINATURA_COMPLETA(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao, "GST")
            LinhaActiva.NomeDoUtilizador = LinhaActiva.AssinaturaDoResponsavel

            LinhaActiva.NomeEmpresa = UCase(NAVEGANDO.NÓS_SOMOS.Designacao)


            LinhaActiva.TituloDoRelatorio = Titulo

            ' The day is padded to two digits, so on day 5 it gives "05" and the line reads like
            ' "<PROVINCE>, AOS 05 DE <month name> DE <year>".
            DETERMINAR_DIA = Converter_Numero_inteiro_em_String_e_definir_o_Comprimento(Now.Day, 2)
            DETERMINAR_MES = BUSCAR_NOME_APARTIR_DO_NUMERO(Now.Month)

            LinhaActiva.DataAssinatura = UCase(NAVEGANDO.NÓS_SOMOS.Provincia) & ", AOS " & DETERMINAR_DIA & " DE " & DETERMINAR_MES & " DE " & Now.Year


            
            LinhaActiva.RodapePublicidadeJALNEVAN = NAVEGANDO.NÓS_GOSTAMOS.DE_PROGRAMADOR.SIGE_InfoRodapeSIGE

            ' The logo path is the company photo folder with "/Logo.png" appended.
            LinhaActiva.FotoDados = VARIAVEIS_DE_CONEXAO.dalbenia.Pasta_de_Fotos_da_Empresa & "/Logo.png"


            FolhaActiva.Add(LinhaActiva)
 
            Numero = Numero + 1
        End While

        'Devolver
        Return FolhaActiva
        Finally
        'Desligar / Fechar Conexão
        SQL_CON.Close()
        End Try

    End Function


End Class
